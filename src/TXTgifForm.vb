''' <summary>
''' Edits a text animation for the current LED slot: the user types text, chooses font, size,
''' colour, alignment, offsets and a style, and a timer plays a preview. Each timer step copies this
''' form's text and font into MainForm.TextBox1, so TxTGif_Long and TxT_Gif_Paly2_BMP count and draw
''' its lines with the same wraps; Txt_Gif_Data then adds the style's frame. GifPi, GifPii and
''' GifHold carry the preview position between ticks and are reset whenever play is switched. Ok
''' writes a row of type "8" holding all settings, the font name and the text, then saves the row
''' and the data file; empty text removes the row instead.
''' </summary>
Public Class TXTgifForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GifPi is the step within the style's cycle, GifPii is the 1-based screen shown (0 is blank),
    ''' and GifHold counts the ticks spent on the hold step.
    ''' </summary>
    Dim GifPi, GifPii, GifHold As Short

    Public Function Form2_ini() As Short
        GB1.Text = GetINI("MENU", "PREVIEW", "", LanguageFile)
        LeftText1.ToolTipText = GetINI("TRForm", "TRLABEL4", "", LanguageFile)
        ComeText1.ToolTipText = GetINI("TRForm", "TRLABEL5", "", LanguageFile)
        RiText1.ToolTipText = GetINI("TRForm", "TRLABEL6", "", LanguageFile)
        YLabel.Text = GetINI("TRForm", "TRLABEL8", "", LanguageFile) + ":"
        GB1.Font = FontNew
        LeftText1.Font = FontNew
        ComeText1.Font = FontNew
        RiText1.Font = FontNew
        YLabel.Font = FontNew
        If InStr(LanguageFile, "Espanol") <> 0 Then
            Button1.Text = "Okay"
            Button2.Text = "Cancelar"
        Else
            Button1.Text = "Ok"
            Button2.Text = "Cancel"
        End If
    End Function

    ''' <summary>
    ''' Number of text screens: the lines, soft wraps included, of the main window's TextBox1, which
    ''' TxTGif_data has filled (1 for an empty box).
    ''' </summary>
    Public Function TxTGif_Long() As Short
        ' The function's own return value is the line counter, starting at 0; with three lines,
        ' index 3 returns -1 and the count stops at 3.
        Do While MainForm.TextBox1.GetFirstCharIndexFromLine(TxTGif_Long) >= 0
            TxTGif_Long += 1
        Loop
    End Function

    ''' <summary>
    ''' Frame pi of style Style for screen pii (0 or past the last = blank): line pii of the main window's TextBox1
    ''' drawn LED_X by LED_Y, aligned 0/1/2 = L/C/R and shifted by XOff/YOff, then Txt_Gif_Data lays
    ''' the style's frame over it.
    ''' </summary>
    Public Function TxT_Gif_Paly2_BMP(ByVal pi As Integer, ByVal pii As Integer, ByVal MaxLong As Integer, ByVal frame As Integer, ByVal Align As Integer, ByVal font As Font, ByVal XOff As Integer, ByVal YOff As Integer, ByVal color As Color, ByVal style As Integer) As Bitmap
        Dim bmp As New Bitmap(LED_X, LED_Y)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.Clear(Color.Black)
        Dim tb As TextBox = MainForm.TextBox1
        Dim s As Integer = If(pii > 0, tb.GetFirstCharIndexFromLine(pii - 1), -1)
        If s >= 0 Then
            Dim e As Integer = tb.GetFirstCharIndexFromLine(pii)
            ' The last line has no next line, so it runs to the end of the text; e.g. for "AB" &
            ' vbCrLf & "CD", pii 1 takes characters 0 to 4 and trims them to "AB".
            If e < 0 Then e = tb.TextLength
            Dim fl() As TextFormatFlags = {TextFormatFlags.Left, TextFormatFlags.HorizontalCenter, TextFormatFlags.Right}
            TextRenderer.DrawText(g, tb.Text.Substring(s, e - s).TrimEnd(vbCr, vbLf), font, New Rectangle(XOff, YOff, LED_X, LED_Y), color, fl(Align) Or TextFormatFlags.NoPadding)
        End If
        g.Dispose()
        Return Txt_Gif_Data(style, bmp, frame)
    End Function

    Private Sub TXTgifForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = MainForm.Top + 130
        Me.Left = MainForm.Left + (MainForm.Width - Me.Width) / 2
    End Sub

    Private Sub TXTgifForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' With the timer off, no further preview steps run once the form has closed.
        Timer1.Enabled = False
        Text_Judge = False
        ' This is the same slot mapping as in PicForm: the last digit of LED_No, with 0 read as
        ' 10.
        Dim lednoint As Short = (LED_No + LED_Page * 10) Mod 10
        If lednoint = 0 Then lednoint = 10
        MainForm.Enabled = True
        Cler_bave(lednoint)
        MainForm.PictureBox1.Focus()
    End Sub

    Private Sub TxTGifPlay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxTGifPlay.CheckedChanged
        ' Play restarts from step 0 on screen 0, a blank frame, both when it is started and when
        ' it is stopped.
        GifPi = 0 : GifPii = 0 : GifHold = 0
        Timer1.Enabled = TxTGifPlay.Checked
    End Sub

    ''' <summary>
    ''' One preview step, paced like TxTGif_data: each style's cycle of steps, ten ticks held where
    ''' the text stands, and the next screen where the style changes it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim st As Short = GifAction.SelectedIndex
        ' Choose picks the hold step for style st (0-based, hence the +1): style 0 holds at step 1
        ' and style 1 at step 15. Once that step is reached, its frame is drawn on 11 ticks, ten
        ' of them with GifHold counting, before the next step.
        If GifPi = Choose(st + 1, 1, 15, 14, 12, 22, 1, 1) And GifHold < 10 Then
            GifHold += 1
        Else
            GifHold = 0
            ' These are the cycle lengths per style: the step runs 1 to L and then wraps, e.g.
            ' style 0 with L = 29 goes 29 Mod 29 + 1 = 1.
            GifPi = GifPi Mod Choose(st + 1, 29, 15, 14, 24, 44, 21, 28) + 1
            ' Refilling MainForm.TextBox1 with this form's font and text keeps its wrapped lines
            ' in step with the current settings before they are counted or drawn.
            MainForm.TextBox1.Font = TxTGif_Font()
            MainForm.TextBox1.Text = TextBox1.Text
            ' The next screen comes at the style's given step, 15 for style 0 and 11 for style 5;
            ' Mod TxTGif_Long + 1 wraps the screens from 1 to N.
            If GifPi = Choose(st + 1, 15, 1, 1, 1, 1, 11, 1) Then GifPii = GifPii Mod TxTGif_Long() + 1
        End If
        Preview_Set(PictureBox1, TxT_Gif_Paly2_BMP(GifPi, GifPii, 0, GifPi, TxTGif_Al(), MainForm.TextBox1.Font, X_ID.Value, Y_ID.Value, Colord(Color1.SelectedIndex), st))
    End Sub

    ''' <summary>The font sent: size index + 6 points, as TxTGif_data and Program_ini read it.</summary>
    Private Function TxTGif_Font() As Font
        Return New Font(Font1.Text, FontSize1.SelectedIndex + 6)
    End Function

    Private Function TxTGif_Al() As Short
        ' Centre wins over Right if both are checked; with none checked, the result is Left.
        If ComeText1.Checked Then Return 1
        If RiText1.Checked Then Return 2
        Return 0
    End Function

    Private Sub Color1_DrawItem(ByVal sender As Object, ByVal die As System.Windows.Forms.DrawItemEventArgs) Handles Color1.DrawItem
        ' Index -1 is passed when there is no item to draw, so nothing is painted.
        If die.Index = -1 Then Return
        die.DrawBackground()
        die.Graphics.DrawImage(Colorim(die.Index), die.Bounds.X + 2, die.Bounds.Y + 2, Color1.Width - 26, die.Bounds.Height - 3)
    End Sub

    Private Sub Color1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Color1.SelectedIndexChanged
        TextBox1.ForeColor = Colord(Color1.SelectedIndex)
    End Sub

    Private Sub Font1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Font1.SelectedIndexChanged, Font1.TextChanged, FontSize1.SelectedIndexChanged
        ' Until TXTGif_ini has chosen a size, FontSize1.Text is empty and the box keeps its font.
        On Error Resume Next
        TextBox1.Font = New Font(Font1.Text, CSng(FontSize1.Text))
    End Sub

    Private Sub LeftText1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LeftText1.Click, ComeText1.Click, RiText1.Click
        LeftText1.Checked = sender Is LeftText1
        ComeText1.Checked = sender Is ComeText1
        RiText1.Checked = sender Is RiText1
    End Sub

    Private Sub LeftText1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LeftText1.CheckedChanged, ComeText1.CheckedChanged, RiText1.CheckedChanged
        TextBox1.TextAlign = Choose(TxTGif_Al() + 1, HorizontalAlignment.Left, HorizontalAlignment.Center, HorizontalAlignment.Right)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim s As Integer = 0
        Dim strTmp As String
        Timer1.Enabled = False
        ' Characters 2 to 9 of an existing row are kept; True_Win runs only when the row was not
        ' already a text animation.
        If DataRTF_Data <> "" Then
            s = Val(Mid(DataRTF_Data, 1, 1))
            DataRTF_Data = "8" & Mid(DataRTF_Data, 2, 8)
        Else
            DataRTF_Data = "800020301"
        End If
        ' Text made only of spaces counts as empty and clears the slot.
        If Trim(TextBox1.Text) <> "" Then
            MainForm.Gif_Boolean(LED_No, True)
            If s <> 8 Then True_Win(LED_No, 8, 0, 2, 3, 0, 1)
            ' 10-12 L/C/R, 13-14 X+8, 15-16 Y+8, 17-18 style, 19-20 size index, 21 colour.
            DataRTF_Data &= IIf(LeftText1.Checked, "1", "0") & IIf(ComeText1.Checked, "1", "0") & IIf(RiText1.Checked, "1", "0") _
                & Format(X_ID.Value + 8, "00") & Format(Y_ID.Value + 8, "00") & Format(GifAction.SelectedIndex, "00") _
                & Format(FontSize1.SelectedIndex, "00") & Color1.SelectedIndex _
                & "[GTFONT]" & Font1.Text & "[GTFONT][GTEXT]" & TextBox1.Text & "[GTEXT]"
            ' The row now ends with the settings listed above; offsets are stored plus 8 so small
            ' negatives fit in two digits, e.g. an X of -3 is written as "05".
            Data_RTF_Save(LED_No)
            ' Characters 6 and 7 of the header are read back; a nonzero value is placed between
            ' the TIPSTEXT2 and TIPSTEXT3 texts, and zero uses TIPSTEXT4.
            s = Val(Mid(DataRTF_Data, 6, 2))
            If s <> 0 Then
                strTmp = GetINI("Botext", "TIPSTEXT2", "", LanguageFile) & s & GetINI("Botext", "TIPSTEXT3", "", LanguageFile)
            Else
                strTmp = GetINI("Botext", "TIPSTEXT4", "", LanguageFile)
            End If
            False_ATDW(LED_No, True, strTmp)
            ' The thumbnail draws the whole text at x -3 and at the chosen Y offset.
            Pic_ID(LED_No, Pil_TXT_BMP(TextBox1.Text, TxTGif_Font(), Color_Data_TXT(Color1.SelectedIndex), New Point(-3, Y_ID.Value), 0))
            ' RTF1's text is written to DataFile right away, so the change is on disk before the
            ' form closes.
            IO.File.WriteAllText(DataFile, MainForm.RTF1.Text)
        Else
            ' Empty text blanks the type and puts effect, speed, hold and frame back to their
            ' defaults before the row is deleted.
            MainForm.TR_Picture(LED_No, "")
            MainForm.TA_Picture(LED_No, "1Acton")
            MainForm.TS_Picture(LED_No, "3")
            MainForm.TT_Picture(LED_No, "3s")
            MainForm.TF_Picture(LED_No, "1Frame")
            Data_RTF_Del(LED_No)
            Pic_ID(LED_No, Nothing)
            Flase_Win(LED_No)
        End If
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
