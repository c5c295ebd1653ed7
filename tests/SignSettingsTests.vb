''' <summary>Each settings form against the stand-in: it reads the sign, then two written sets read back.</summary>
Public Class SignSettingsTests

    ''' <summary>Clicks a button of the form and lets the sign's answer to the command reach the form.</summary>
    Private Shared Sub Ask(ByVal sign As SignStandIn, ByVal button As Button, ByVal command As String)
        ' The output handler fills Lines from another thread, so it is cleared under the same
        ' lock. Clearing first keeps WaitFor from matching the reply to an earlier, identical
        ' command.
        SyncLock sign.Lines
            sign.Lines.Clear()
        End SyncLock
        button.PerformClick()
        ' WaitFor pumps window messages while it polls, so the form keeps running until the sign
        ' prints this command. If no reply arrives within 10 seconds, it throws a
        ' TimeoutException.
        sign.WaitFor("(command " & command & ")")
        ' Another 300 ms of the message loop gives the form time to show the reply before the
        ' caller checks its fields.
        UiThread.Pump(300)
    End Sub

    <Fact>
    Public Sub BrightnessAndTimerReadAndWriteBack()
        UiThread.Run(Sub()
                         Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                         f.Show()
                         ' The sign process lives only inside this Using. Disposing it kills the
                         ' process and deletes /dev/hidraw0 and /dev/ttyUSB0.
                         Using sign As New SignStandIn()
                             f.BDTTool1.PerformClick()
                             Dim b As BDT = newstm32.My.MyProject.Forms.BDT
                             ' The main form stays disabled while the settings form is open, and
                             ' is checked to be enabled again after the Using.
                             Assert.False(f.Enabled)
                             Ask(sign, b.Button1, "BB")
                             ' Before any write, the sign reports 9 and an unchecked box, so each
                             ' written set must differ from this.
                             Assert.Equal(9, b.TBar1.Value)
                             Assert.False(b.Che1.Checked)
                             ' Each pass writes with Button2 (BA), then zeroes or flips every
                             ' field, then reads with Button1 (BB). The asserts can only pass if
                             ' the values came back from the sign.
                             For Each v As Integer In {2, 6}
                                 b.TBar1.Value = v
                                 b.Che1.Checked = (v = 2)
                                 b.D01.Value = New Date(2011, 2, 1, v, 30, 0)
                                 Ask(sign, b.Button2, "BA")
                                 b.TBar1.Value = 0
                                 b.Che1.Checked = (v <> 2)
                                 b.D01.Value = New Date(2011, 2, 1)
                                 Ask(sign, b.Button1, "BB")
                                 Assert.Equal(v, b.TBar1.Value)
                                 Assert.Equal(v = 2, b.Che1.Checked)
                                 ' The time is compared only on the pass that wrote 2:30 with the
                                 ' box checked.
                                 If v = 2 Then Assert.Equal(New TimeSpan(2, 30, 0), b.D01.Value.TimeOfDay)
                             Next
                             ' The lowest level, 10%, is kept for the next opening.
                             b.TBar1.Value = 0
                             Ask(sign, b.Button2, "BA")
                             b.Close()
                             ' Reopening through the menu gives a new BDT default instance, which
                             ' shows 0 without any Button1 click.
                             f.BDTTool1.PerformClick()
                             b = newstm32.My.MyProject.Forms.BDT
                             Assert.Equal(0, b.TBar1.Value)
                             b.Close()
                         End Using
                         Assert.True(f.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub StartUpAnimationAndChargeIconReadAndWriteBack()
        UiThread.Run(Sub()
                         Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                         f.Show()
                         Using sign As New SignStandIn()
                             f.KJDH1.PerformClick()
                             Dim o As OFF_ON = newstm32.My.MyProject.Forms.OFF_ON
                             Assert.False(f.Enabled)
                             ' RadB2 is checked first, so the read has to move the choice back to
                             ' the sign's RadB1 and RadB3.
                             o.RadB2.Checked = True
                             Ask(sign, o.Button1, "DF")
                             Assert.True(o.RadB1.Checked And o.RadB3.Checked)
                             For Each anim As Boolean In {False, True}
                                 ' Each pass writes one pairing with Button2 (0F): RadB1 with
                                 ' RadB4 when anim is True, RadB2 with RadB3 when it is False.
                                 o.RadB1.Checked = anim : o.RadB2.Checked = Not anim
                                 o.RadB3.Checked = Not anim : o.RadB4.Checked = anim
                                 Ask(sign, o.Button2, "0F")
                                 ' These settings are the opposite of what was just written, so
                                 ' the read-back has to restore RadB1 and RadB3.
                                 o.RadB2.Checked = anim : o.RadB3.Checked = anim
                                 Ask(sign, o.Button1, "DF")
                                 Assert.Equal(anim, o.RadB1.Checked)
                                 Assert.Equal(Not anim, o.RadB3.Checked)
                             Next
                             o.Close()
                         End Using
                         Assert.True(f.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub HardwareSettingsOpenThroughLoginFormAndReadAndWriteBack()
        UiThread.Run(Sub()
                         Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                         f.Show()
                         Using sign As New SignStandIn()
                             f.LED_Sys1.PerformClick()
                             ' The menu item opens LoginForm1, and clicking its OK is what brings
                             ' up LEDSysForm.
                             newstm32.My.MyProject.Forms.LoginForm1.OK.PerformClick()
                             Dim h As LEDSysForm = newstm32.My.MyProject.Forms.LEDSysForm
                             Assert.True(h.Visible And Not f.Enabled)
                             ' Index 0 is set before the read, so the expected 320 can only come
                             ' from the sign's answer.
                             h.ComboBox2.SelectedIndex = 0
                             Ask(sign, h.Button3, "FB")
                             Assert.Equal("320", h.ComboBox2.Text)
                             Assert.Equal("16", h.ComboBox1.Text)
                             ' Pass 0 writes 64 by 8, ComboBox8 index 4, index 0 in four boxes,
                             ' and Sao8. Pass 1 writes 320 by 16, index 3, index 1, and Sao4.
                             For Each s As Integer In {0, 1}
                                 h.ComboBox2.Text = {"64", "320"}(s)
                                 h.ComboBox1.Text = {"8", "16"}(s)
                                 h.ComboBox8.SelectedIndex = 4 - s
                                 h.ComboBox7.SelectedIndex = s : h.ComboBox4.SelectedIndex = s : h.ComboBox3.SelectedIndex = s : h.ComboBox6.SelectedIndex = s
                                 ' In a one-line If, every colon-joined statement after Else
                                 ' belongs to Else, so ComboBox5 is set to 2 only on pass 1,
                                 ' matching the expected 2 * s.
                                 If s = 0 Then h.Sao8.Checked = True Else h.Sao4.Checked = True : h.ComboBox5.SelectedIndex = 2
                                 Ask(sign, h.Button2, "FA")
                                 ' These changes overwrite the written fields, so the assertions
                                 ' below can only pass through the read.
                                 h.ComboBox2.SelectedIndex = 5 : h.ComboBox8.SelectedIndex = 9 : h.ComboBox6.SelectedIndex = 1 - s : h.Sao16.Checked = True
                                 Ask(sign, h.Button3, "FB")
                                 Assert.Equal({"64", "320"}(s), h.ComboBox2.Text)
                                 Assert.Equal({"8", "16"}(s), h.ComboBox1.Text)
                                 Assert.Equal(4 - s, h.ComboBox8.SelectedIndex)
                                 Assert.Equal(s, h.ComboBox6.SelectedIndex)
                                 Assert.True(If(s = 0, h.Sao8, h.Sao4).Checked)
                                 Assert.Equal(2 * s, h.ComboBox5.SelectedIndex)
                             Next
                             ' The main form's type label reflects the last written set, 16 and
                             ' 320.
                             Assert.Equal(" Type:F16320", f.Type1.Text)
                             h.Button5.PerformClick()
                         End Using
                         Assert.True(f.Enabled)
                     End Sub)
    End Sub

End Class
