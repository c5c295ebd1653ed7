''' <summary>
''' Runs clock sync through JiaoShiLED2 with and without a SignStandIn, and checks two helpers that
''' shape frames. With a sign, the sign reports today's date, the toolbar shows its port and type,
''' and the status takes B&amp;TTRLABEL12 from the language file. Without one, the port caption
''' returns to Auto Com and the status shows COM_Text9. A sign started with --badsum refuses the
''' checksum, and the status shows COM_Text2. In each case the window and the button are enabled
''' again afterwards.
''' </summary>
Public Class SerialTests

    <Fact>
    Public Sub ClockSyncSetsTheSignsClockAndWithoutASignSaysSo()
        UiThread.Run(Sub()
                         Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                         f.Show()
                         SendData_DF_Turn = False
                         Using sign As New SignStandIn()
                             f.JiaoShiLED2.PerformClick()
                             sign.WaitFor("serial clock " & Now.ToString("yyyy-MM-dd"))
                             UiThread.Pump(300)
                             Assert.Equal("/dev/ttyUSB0", f.ComTool1.Text)
                             Assert.Equal(" Type:F16320S", f.Type1.Text)
                             Assert.Equal(GetINI("B&T", "B&TTRLABEL12", "", LanguageFile), f.ZktextTool.Text)
                             Assert.True(f.Enabled And f.JiaoShiLED2.Enabled)
                         End Using
                         f.JiaoShiLED2.PerformClick()
                         Assert.Equal("Auto Com", f.ComTool1.Text)
                         Assert.Equal(GetINI("COMtext", "COM_Text9", "", LanguageFile), f.ZktextTool.Text)
                         Assert.True(f.Enabled And f.JiaoShiLED2.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ARefusedFrameEndsWithTheFailureText()
        UiThread.Run(Sub()
                         Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                         f.Show()
                         SendData_DF_Turn = False
                         Using sign As New SignStandIn("--badsum")
                             f.JiaoShiLED2.PerformClick()
                             sign.WaitFor("checksum refused")
                             UiThread.Pump(300)
                             Assert.Equal(GetINI("COMtext", "COM_Text2", "", LanguageFile), f.ZktextTool.Text)
                             Assert.True(f.Enabled And f.JiaoShiLED2.Enabled)
                         End Using
                     End Sub)
    End Sub

    <Fact>
    Public Sub FramesAreStuffedAndTheChecksumNeverReads7E()
        UiThread.Run(Sub()
                         Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                         ' Each 7E becomes 7D 01 and each 7D becomes 7D 02: F1 7E 11 7D turns into
                         ' F1 7D01 11 7D02.
                         Assert.Equal("F17D01117D02", f.Usa_Zy("F17E117D"))
                         Assert.Equal("7D", f.JYda("F10000008D"))
                         Assert.Equal("7F", f.JYda("F10000008E"))
                     End Sub)
    End Sub

End Class
