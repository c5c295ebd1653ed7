''' <summary>
''' Opens the main window on the UI thread and checks its starting state: the menu captions, ten
''' page entries with the first selected, and that each of the ten YULAN_Pic and TR_TR slots exists.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowLoadsPageOneWithCaptionsFromTheLanguageFile()
        UiThread.Run(Sub()
                         Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                         f.Show()
                         Assert.Equal("File", f.FileTool.Text)
                         Assert.Equal("Find LED", f.FindLEDTool.Text)
                         Assert.Equal(0, f.led_pag.SelectedIndex)
                         Assert.Equal(10, f.led_pag.Items.Count)
                         ' Page captions are padded to three characters.
                         Assert.Equal("  1", f.La1.Text)
                         Assert.Equal(" 10", f.La10.Text)
                         For n As Integer = 1 To 10
                             Assert.NotNull(YULAN_Pic(n))
                             Assert.NotNull(TR_TR(n))
                         Next
                     End Sub)
    End Sub

End Class
