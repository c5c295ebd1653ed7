''' <summary>
''' A text-entry dialog for one LED slot. The user types text, picks an alignment and inserts "~"
''' codes from the TP toolbar buttons. OK pushes the text into the main window's PilText, appends a
''' serialized record to DataRTF_Data, renders and stores a bitmap for LED_No, then writes
''' MainForm.RTF1's text to DataFile; empty text instead resets the slot. Every close path ends in
''' TXTForm_FormClosed, which re-enables MainForm and clears the slot through Cler_bave.
''' </summary>
Public Class TXTForm
    Inherits System.Windows.Forms.Form

#Region " 取得指定行 "
    ''' <summary>
    ''' Returns the text of a zero-based display line, without its line break; "" past the last line.
    ''' </summary>
    Public Function GetLine(ByVal Text As TextBoxBase, ByVal Line As Integer) As String
        ' GetFirstCharIndexFromLine returns -1 past the last line, which gives the "" result.
        Dim intIndex As Integer = Text.GetFirstCharIndexFromLine(Line)  '取得該行的索引 
        If intIndex < 0 Then Return ""
        Dim intEnd As Integer = Text.GetFirstCharIndexFromLine(Line + 1)
        If intEnd < 0 Then intEnd = Text.TextLength
        Return Text.Text.Substring(intIndex, intEnd - intIndex).TrimEnd(vbCr, vbLf)
    End Function
#End Region

    ''' <summary>
    ''' Counts the display lines, soft wraps included, of the main window's TextBox1, not this dialog's.
    ''' </summary>
    Public Function GetLines() As Int16
        Dim ilinecount As Int16
        ' The loop stops at the first line index that has no starting character.
        Do While MainForm.TextBox1.GetFirstCharIndexFromLine(ilinecount) >= 0
            ilinecount += 1
        Loop
        Return ilinecount
    End Function

    ''' <summary>
    ''' Fills captions and tooltips from the INI section "TRForm" in LanguageFile and applies
    ''' FontNew; only the button captions are hard-coded, picked by whether the language file path
    ''' contains "Espanol".
    ''' </summary>
    Public Function Form2_ini() As Int16
        NewTool1.ToolTipText = GetINI("TRForm", "TRLABEL0", "", LanguageFile)
        LeftText1.ToolTipText = GetINI("TRForm", "TRLABEL4", "", LanguageFile)
        ComeText1.ToolTipText = GetINI("TRForm", "TRLABEL5", "", LanguageFile)
        RiText1.ToolTipText = GetINI("TRForm", "TRLABEL6", "", LanguageFile)
        ' Len counts every character, line breaks included.
        Label1.Text = GetINI("TRForm", "TRLABEL11", "", LanguageFile) + ":" & Len(TextBox1.Text) & GetINI("TRForm", "TRLABEL12", "", LanguageFile)
        NewTool1.Font = FontNew
        LeftText1.Font = FontNew
        ComeText1.Font = FontNew
        RiText1.Font = FontNew
        Label1.Font = FontNew
        If InStr(LanguageFile, "Espanol") <> 0 Then
            Button1.Text = "Okay"
            Button2.Text = "Cancelar"
        Else
            Button1.Text = "Ok"
            Button2.Text = "Cancel"
        End If
    End Function
    Dim YL_ini_Ture As Boolean = True
    Dim Rtfstr As String = "" 'st control
    Dim TXT_Font_Name As String = "Arial"
    Dim TXT_Font_Size As Int16 = 12
    Dim TXT_Color As Color = Color.GreenYellow
    Dim mythread As System.Threading.Thread
    Sub TXTForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Text_Judge = False
        ' Maps the slot to 1..10 within its page: LED_No 3 on page 2 gives 23 Mod 10 = 3, and a
        ' result of 0 becomes 10.
        Dim lednoint As Int16 = (LED_No + LED_Page * 10) Mod 10
        If lednoint = 0 Then lednoint = 10
        MainForm.Enabled = True
' Any error from here on resumes at Up, so the cleanup restarts from Cler_bave.
Up:     On Error GoTo Up
        Cler_bave(lednoint)
        TextBox1.Text = Nothing
        GC.Collect()
        ReduceMemory()
        MainForm.PictureBox1.Focus()
    End Sub
    Private Sub TXTForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Form2_ini()
        Me.Top = MainForm.Top + 130
        ' Centres the dialog over MainForm: width 800 and dialog width 400 place it 200 px in from
        ' MainForm's left edge.
        Me.Left = MainForm.Left + (MainForm.Width - Me.Width) / 2
        ' Only TP1 to TP18 stay visible, although TP1_Click still handles the hidden buttons.
        TP19.Visible = False
        TP20.Visible = False
        TP21.Visible = False
        TP22.Visible = False
        TP23.Visible = False
        TP24.Visible = False
        TP25.Visible = False
        TP26.Visible = False
        TP27.Visible = False
        TP28.Visible = False
    End Sub

    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        ' With no selection, Rtfstr gets the text before the caret, found by copying into
        ' MainForm.TextBox1 and selecting from 0; a caret at 5 yields the first 5 characters.
        If TextBox1.SelectedText = "" Then
            MainForm.TextBox1.Text = TextBox1.Text
            MainForm.TextBox1.SelectionStart = 0
            MainForm.TextBox1.SelectionLength = TextBox1.SelectionStart
            Rtfstr = MainForm.TextBox1.SelectedText
        Else
            Rtfstr = TextBox1.SelectedText
        End If
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Label1.Text = GetINI("TRForm", "TRLABEL11", "", LanguageFile) + ":" & Len(TextBox1.Text) & GetINI("TRForm", "TRLABEL12", "", LanguageFile)

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        YL_ini_Ture = True
        Dim Brt As String
        Brt = Trim(TextBox1.Text)
        Text_Judge = False
        ' An error from Abort jumps to Callout, so saving still goes ahead.
        On Error GoTo Callout
        mythread.Abort()
Callout:
        Dim sta%
        ' Keeps characters 2 to 9 and puts "2" in front, so sta is 2 whenever data existed; empty
        ' data gets the default header and sta 0.
        If DataRTF_Data <> "" Then
            DataRTF_Data = Mid(DataRTF_Data, 2, 8)
            DataRTF_Data = "2" + DataRTF_Data
            sta = Val(Mid(DataRTF_Data, 1, 1))
        Else
            DataRTF_Data = "200020301"
            sta = 0
        End If
        If Brt <> "" Then
            ' Since sta can only be 0 or 2 here, the slot picture is rebuilt only when
            ' DataRTF_Data was empty.
            If sta = 0 Or sta = 4 Or sta = 6 Or sta = 7 Or sta = 5 Or sta = 8 Then
                MainForm.Gif_Boolean(LED_No, False)
                True_Win(LED_No, 0, 0, 2, 3, 0, 1)
                MainForm.TR_Picture(LED_No, "TXT")
            End If
            MainForm.PilText.Text = TextBox1.Text
            ' Selecting all text first makes the font and colour apply to the whole of PilText.
            MainForm.PilText.SelectAll()
            MainForm.PilText.SelectionFont = New Font(TextBox1.Font.Name, TextBox1.Font.Size)
            MainForm.PilText.SelectionColor = TextBox1.ForeColor
            TXT_Save(LED_No)
            ' The text is drawn with TextBox1's font and colour, offset 3 px left.
            Dim bm As System.Drawing.Bitmap = Pil_TXT_BMP(TextBox1.Text, TextBox1.Font, TextBox1.ForeColor, New Point(-3, 0), 0)
            Pic_ID(LED_No, bm)
            IO.File.WriteAllText(DataFile, MainForm.RTF1.Text)
        Else
            ' With blank text, the slot is reset to default picture settings, and its data and
            ' bitmap are removed.
            If sta = 2 Or sta = 0 Then
                MainForm.TR_Picture(LED_No, "")
                MainForm.TA_Picture(LED_No, "1Acton")
                MainForm.TS_Picture(LED_No, "3")
                MainForm.TT_Picture(LED_No, "3s")
                MainForm.TF_Picture(LED_No, "1Frame")
                Data_RTF_Del(LED_No)
                Pic_ID(LED_No, Nothing)
                Flase_Win(LED_No)
            End If
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Appends one record to the 9-character header in DataRTF_Data: three alignment flags, fixed
    ''' fields, then the font and text between markers. Left alignment, Arial and "Hi" give
    ''' "100080806" &amp; "00[TFONT]Arial[TFONT][TEXT]Hi[TEXT]".
    ''' </summary>
    Private Sub TXT_Save(ByVal ID As Int16)
        Dim Braks As String = ""
        If Me.LeftText1.Checked Then
            Braks += "1"
        Else
            Braks += "0"
        End If
        If Me.ComeText1.Checked Then
            Braks += "1"
        Else
            Braks += "0"
        End If
        If Me.RiText1.Checked Then
            Braks += "1"
        Else
            Braks += "0"
        End If
        Braks += "08"
        Braks += "08"
        Braks += "06"
        Braks += "0"
        Braks += "0"
        Braks += "[TFONT]" + TextBox1.Font.Name + "[TFONT]"
        Braks += "[TEXT]" + TextBox1.Text + "[TEXT]"
        DataRTF_Data += Braks
        Data_RTF_Save(ID)
    End Sub

    ''' <summary>
    ''' Cancel saves nothing; TXTForm_FormClosed still runs the shared cleanup.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        YL_ini_Ture = True
        Dim lednoint As Int16 = (LED_No + LED_Page * 10) Mod 10
        If lednoint = 0 Then lednoint = 10
        Text_Judge = False
        On Error GoTo Callout
        mythread.Abort()
Callout:
        Close()
    End Sub
    Dim LED_Ypian As Integer = 0
    Dim LED_Xpian As Integer = 0
    Dim LED_Al As Int16 = 0
    ''' <summary>
    ''' These run on Click and act only when the item is not yet checked, keeping the three
    ''' alignments exclusive; LED_Al records 0 for left, 1 for centre and 2 for right.
    ''' </summary>
    Private Sub LeftText1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LeftText1.Click
        If LeftText1.Checked <> True Then
            LeftText1.Checked = True
            ComeText1.Checked = False
            RiText1.Checked = False
            TextBox1.TextAlign = HorizontalAlignment.Left
            LED_Al = 0
        End If
    End Sub
    Private Sub ComeText1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComeText1.Click
        If ComeText1.Checked <> True Then
            ComeText1.Checked = True
            LeftText1.Checked = False
            RiText1.Checked = False
            TextBox1.TextAlign = HorizontalAlignment.Center
            LED_Al = 1
            LED_Xpian = 0
        Else
            LED_Al = 0
        End If
    End Sub

    Private Sub RiText1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RiText1.Click
        If RiText1.Checked <> True Then
            RiText1.Checked = True
            ComeText1.Checked = False
            LeftText1.Checked = False
            TextBox1.TextAlign = HorizontalAlignment.Right
            LED_Al = 2
        Else
            LED_Al = 0
        End If
    End Sub

    Private Sub NewTool1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTool1.Click
        TextBox1.Text = ""
    End Sub

    Private Sub TP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP17.Click, TP9.Click, TP8.Click, TP7.Click, TP6.Click, TP5.Click, TP4.Click, TP3.Click, TP28.Click, TP27.Click, TP26.Click, TP25.Click, TP24.Click, TP23.Click, TP22.Click, TP21.Click, TP20.Click, TP2.Click, TP19.Click, TP18.Click, TP16.Click, TP15.Click, TP14.Click, TP13.Click, TP12.Click, TP11.Click, TP10.Click, TP1.Click
        ' Takes the number from the button name and inserts "~" plus Chr(48 + n) at the caret: TP5
        ' inserts "~5" and TP12 inserts "~<".
        Dim ss As Integer = Val(Replace(CType(sender, System.Windows.Forms.ToolStripButton).Name, "TP", ""))
        TextBox1.Focus()
        TextBox1.SelectedText = "~" + Chr(48 + ss)
    End Sub

End Class
