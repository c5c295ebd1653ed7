''' <summary>
''' Lets the user pick picture files for the current LED slot, keeps track of the memory they take,
''' and writes the result into DataRTF_Data. Load sets the captions and the starting space (4K, or
''' 12K for LED type "F"), and Tu_Yu_ADD keeps that space and its label in step as files are added
''' or removed. Ok writes a row starting with "3", followed by the picture count and the bracketed
''' paths, then saves it and shows the first picture. With an empty list, Ok deletes the row and
''' resets the slot's settings instead. However the form closes, FormClosed clears the slot and
''' re-enables MainForm.
''' </summary>
Public Class PicForm
    ''' <summary>
    ''' Kilobytes of picture space still free; it drops below zero only inside Button1_Click, which
    ''' gives the space straight back.
    ''' </summary>
    Private Tu_Yu_data As Single = 4

    Private Sub PicForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim ID As Short
        ' Adding LED_Page * 10 leaves the remainder unchanged, so the slot is the last digit of
        ' LED_No, with 0 read as slot 10: LED_No 7 gives 7, and LED_No 10 gives 10.
        ID = (LED_No + LED_Page * 10) Mod 10
        If ID = 0 Then ID = 10
        Call Cler_bave(ID)
        MainForm.Enabled = True
        MainForm.PictureBox1.Focus()
    End Sub
    Private Sub PicForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        If LED_Type = "F" Then Tu_Yu_data = 12
        ' A count of zero changes no space and only writes the label.
        Tu_Yu_ADD(0)
        Me.Top = MainForm.Top + 90
        Me.Left = MainForm.Left + (MainForm.Width - Me.Width) / 2
    End Sub
    ' Each picture is one LED_X by LED_Y frame and costs LED_X*LED_Y/4/1024 K of the space left.
    Public Sub Tu_Yu_ADD(ByVal n As Short)
        ' Example: with LED_X = 64 and LED_Y = 16, one picture takes 64 * 16 / 4 / 1024 = 0.25K,
        ' so the 4K start holds 16 pictures; a negative n returns space.
        Tu_Yu_data -= ((n * LED_Y * LED_X) / 4) / 1024
        Label1.Text = GetINI("B&T", "B&TTRLABEL21", "", LanguageFile) & ":" & Tu_Yu_data & "K"
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim openFileDialog As New OpenFileDialog()
        With openFileDialog
            .Filter = "Picture files (*.bmp;*.jpg;*.png)|*.bmp;*.jpg;*.png"
            .Title = GetINI("Botext", "TIPSTEXT6", "", LanguageFile)
            .Multiselect = True
        End With
        If openFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The whole selection is charged at once, so it is accepted or refused as one batch.
            Tu_Yu_ADD(openFileDialog.FileNames.Length)
            ' Pictures that do not fit are not added and their space is given back.
            If Tu_Yu_data < 0 Then
                MessageBox.Show(GetINI("B&T", "B&TTRLABEL22", "", LanguageFile), GetINI("Botext", "TIPS1", "", LanguageFile), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Tu_Yu_ADD(-openFileDialog.FileNames.Length)
            Else
                ListBox1.Items.AddRange(openFileDialog.FileNames)
                ' Selecting the last added file raises SelectedIndexChanged, which loads that file
                ' into the preview.
                ListBox1.SelectedIndex = ListBox1.Items.Count - 1
            End If
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        ' Gives back exactly one picture's space, matching the one item removed.
        Tu_Yu_ADD(-1)
        PictureBox1.Image = Nothing
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex >= 0 Then PictureBox1.Image = Image.FromFile(ListBox1.SelectedItem)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim ID As Short
        Dim s, i As Integer
        ID = LED_No
        ' Char 1 becomes "3" and chars 2-9 are kept; s stays 3 only for a slot that already held
        ' pictures, so True_Win runs for a new one.
        If DataRTF_Data <> "" Then
            s = Val(Mid(DataRTF_Data, 1, 1))
            DataRTF_Data = "3" & Mid(DataRTF_Data, 2, 8)
            If s <> 3 Then s = 0
        Else
            DataRTF_Data = "300020301"
            s = 0
        End If

        MainForm.Gif_Boolean(LED_No, False)
        If ListBox1.Items.Count > 0 Then
            ' Chars 10-11 hold the picture count, then [PI0]path[PI0][PI1]path[PI1]...
            DataRTF_Data &= Format(ListBox1.Items.Count, "00")
            For i = 0 To ListBox1.Items.Count - 1
                DataRTF_Data &= "[PI" & i & "]" & ListBox1.Items(i) & "[PI" & i & "]"
            Next
            Call Data_RTF_Save(ID)
            If s = 0 Then Call True_Win(ID, 3, 0, 2, 3, 0, 1)
            ' The first listed picture becomes the slot's thumbnail.
            Call Pic_ID(ID, Image.FromFile(ListBox1.Items(0)))
        Else
            ' An empty list removes the row and puts the slot's effect, speed, hold and frame
            ' controls back to their defaults.
            Call Data_RTF_Del(LED_No)
            MainForm.TA_Picture(ID, "1Acton")
            MainForm.TS_Picture(ID, "3")
            MainForm.TT_Picture(ID, "3s")
            MainForm.TF_Picture(ID, "1Frame")
            Flase_Win(ID)
            Pic_ID(ID, Nothing)
        End If
        Me.Close()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()
    End Sub
End Class
