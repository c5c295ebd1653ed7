''' <summary>
''' Shown by LED_Sys1 before the hardware settings: OK opens LEDSysForm, Cancel returns to the main
''' window.
''' </summary>
Public Class LoginForm1

    Private Sub LoginForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = GetINI("MENU", "LEDSYS", "", LanguageFile)
        Me.Font = FontNew
        Me.Top = MainForm.Top + 80
        Me.Left = MainForm.Left + 150
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.Close()
        LEDSysForm.Show()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables the main window whichever way this closes; after OK, LEDSysForm's Load disables it again.
    ''' </summary>
    Private Sub LoginForm1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainForm.Enabled = True
        MainForm.PictureBox1.Focus()
    End Sub
End Class
