''' <summary>
''' Lets the user pick one GIF, previews it, and tracks a remaining capacity in K against the
''' animation's size before storing its path in the shared DataRTF_Data record for the current LED
''' slot. Load sets the capacity to 12 for LED_Type "F" and 4 otherwise. Choosing a file charges its
''' cost through Gif_Yu_ADD, and Gif_Last holds that cost so a later choice refunds it first.
''' TextBox1_TextChanged reloads the preview and sets Gif_P to whether it loaded, and Ok commits or
''' clears the slot based on it.
''' </summary>
Public Class GifForm
    Private Gif_P As Boolean = True
    Private Gif_Yu_data As Single = 4
    Private Gif_Last As Single = 0

    Private Sub GifForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim ID As Short
        ' The result is always 1 to 10 for non-negative inputs, since a remainder of 0 maps to 10:
        ' LED_No 3 on page 2 gives 23 Mod 10 = 3, and LED_No 10 on page 0 gives 0, then 10.
        ID = (LED_No + LED_Page * 10) Mod 10
        If ID = 0 Then ID = 10
        Call Cler_bave(ID)
        ' Re-enabling the main form here covers every way of closing: Ok, Cancel and the close
        ' box.
        MainForm.Enabled = True
        MainForm.PictureBox1.Focus()
    End Sub
    Private Sub GifForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GB1.Text = GetINI("MENU", "PREVIEW", "", LanguageFile)
        GB1.Font = FontNew
        GLabel1.Text = GetINI("PICTURES", "GLABEL1", "", LanguageFile) & ":"
        GLabel1.Font = FontNew
        Label1.Font = FontNew
        If InStr(LanguageFile, "Espanol") <> 0 Then
            Button5.Text = "Okay"
            Button6.Text = "Cancelar"
        Else
            Button5.Text = "Ok"
            Button6.Text = "Cancel" 
        End If

        If LED_Type = "F" Then
            Gif_Yu_data = 12
        Else
            Gif_Yu_data = 4
        End If
        Label1.Text = GetINI("B&T", "B&TTRLABEL21", "", LanguageFile) & ":" & Gif_Yu_data & "K"
        Me.Top = MainForm.Top + 90
        ' Places the dialog 90 pixels below the main form's top and centred across its width.
        Me.Left = MainForm.Left + (MainForm.Width - Me.Width) / 2
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim openFileDialog As New OpenFileDialog()

        With openFileDialog
            .Filter = "Gif files (*.Gif)|*.Gif;*.gif;*.GIF"
            .FilterIndex = 1
            .Title = GetINI("Botext", "TIPSTEXT6", "", LanguageFile)
            .Multiselect = False
            .ReadOnlyChecked = False
            .ShowReadOnly = True
        End With
        If openFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim filePath() As String
            Dim sFile As String = ""
            filePath = openFileDialog.FileNames
            sFile = filePath(0)
            Call Gif_Yu_ADD(sFile)
            ' When the balance goes negative, the file is rejected and the balance resets to 12K
            ' or 4K, as at load.
            If Gif_Yu_data < 0 Then
                ' Zeroed because the balance was reset, so the rejected file's cost must not be
                ' refunded by the next choice.
                Gif_Last = 0
                If MessageBox.Show(GetINI("B&T", "B&TTRLABEL22", "", LanguageFile), GetINI("Botext", "TIPS1", "", LanguageFile), MessageBoxButtons.OK, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                    If LED_Type = "F" Then
                        Label1.Text = GetINI("B&T", "B&TTRLABEL21", "", LanguageFile) & ":12K"
                        Gif_Yu_data = 12
                    Else
                        Label1.Text = GetINI("B&T", "B&TTRLABEL21", "", LanguageFile) & ":4K"
                        Gif_Yu_data = 4
                    End If
                End If
            Else
                ' Setting the text raises TextBox1_TextChanged, which loads a preview; the next
                ' lines dispose that image and load the file again.
                TextBox1.Text = sFile
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(sFile)
                Gif_P = True
            End If
        End If
    End Sub
    Public Function Gif_Yu_ADD(ByVal s As String) As Short
        ' The frame count comes from the first frame dimension; the bitmap is disposed before the
        ' cost is worked out so the file is not held open.
        Dim img As New Bitmap(s)
        Dim frameDim As New Imaging.FrameDimension(img.FrameDimensionsList(0))
        Dim intCount As Integer = img.GetFrameCount(frameDim)
        img.Dispose()
        ' Each chosen file subtracts its cost in K and the previous file's cost is added back.
        ' Example: 10 frames at LED_X 64 by LED_Y 16 gives 10*16*64/4/1024 = 2.5K.
        Dim cost As Single = CSng(((intCount * LED_Y * LED_X) / 4) / 1024)
        ' With a balance of 4, Gif_Last 0 and a cost of 2.5, the balance becomes 1.5; a following
        ' 1K file gives 1.5 + 2.5 - 1 = 3.
        Gif_Yu_data += Gif_Last - cost
        Gif_Last = cost
        Label1.Text = GetINI("B&T", "B&TTRLABEL21", "", LanguageFile) & ":" & Gif_Yu_data & "K"
    End Function

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim ID As Short
        Dim strTmp As String
        Dim s As Integer
        ID = LED_No
        If DataRTF_Data <> "" Then
            ' The first character is a kind marker: s stays 4 only if the record already began
            ' with 4. The record is rebuilt as "4" plus characters 2 to 9, and an empty record
            ' gets the default header.
            s = Val(Mid(DataRTF_Data, 1, 1))
            DataRTF_Data = Mid(DataRTF_Data, 2, 8)
            DataRTF_Data = "4" & DataRTF_Data
            If s <> 4 Then
                s = 0
            End If
        Else
            DataRTF_Data = "400020301"
            s = 0
        End If

        ' Commits only if a path is present and its last preview load succeeded; True_Win runs
        ' only when the record was not already kind 4.
        If TextBox1.Text <> "" And Gif_P Then
            If s = 0 Then
                Call True_Win(ID, 0, 0, 2, 3, 0, 1)
            End If
            Call Gif_Save(LED_No)
            MainForm.TA_Picture(ID, "1Acton")
            MainForm.TR_Picture(ID, "Gif")
            Call Pic_ID(ID, Bitmap.FromFile(TextBox1.Text))
        Else
            If s = 4 Or s = 0 Then
                ' Otherwise the slot's stored data is deleted and its fields are reset to defaults
                ' with no picture.
                Call Data_RTF_Del(LED_No)
                MainForm.TR_Picture(ID, "")
                MainForm.TA_Picture(ID, "1Acton")
                MainForm.TS_Picture(ID, "3")
                MainForm.TT_Picture(ID, "3s")
                MainForm.TF_Picture(ID, "1Frame")
                Flase_Win(ID)
                Pic_ID(ID, Nothing)
            End If
        End If

        ' Characters 6 and 7 are read as a number: for "400020301" they are "03", giving 3 and the
        ' message built with it.
        s = Val(Mid(DataRTF_Data, 6, 2))
        If s <> 0 Then
            strTmp = GetINI("Botext", "TIPSTEXT2", "", LanguageFile) & s & GetINI("Botext", "TIPSTEXT3", "", LanguageFile)
        Else
            strTmp = GetINI("Botext", "TIPSTEXT4", "", LanguageFile)
        End If
        Call False_ATDW(LED_No, True, strTmp)
        MainForm.Gif_Boolean(LED_No, True)
        Me.Close()
    End Sub
    Private Sub Gif_Save(ByVal ID As Short)
        Dim AAA As String = ""
        ' The path is wrapped in [GIF00] markers and appended after the nine-character header.
        AAA = AAA & "[GIF00]" & TextBox1.Text & "[GIF00]"
        DataRTF_Data &= AAA
        Call Data_RTF_Save(ID)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

   
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Any load failure, such as an empty, missing or non-image path, jumps to L0, which clears
        ' the preview and sets Gif_P to False so Ok will not commit.
        On Error GoTo L0
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Bitmap.FromFile(TextBox1.Text)
        Gif_P = True
        Exit Sub
L0:     Gif_P = False
        PictureBox1.Image = Nothing
    End Sub
End Class
