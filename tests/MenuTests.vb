Imports System.IO

''' <summary>
''' The main window's menus: program files, language, display type. Each test puts System.ini,
''' the language and the type back as it found them.
''' </summary>
Public Class MenuTests
    ''' <summary>
    ''' System.ini and the Language folder are read and written here, beside the application.
    ''' </summary>
    Private Shared ReadOnly Dir As String = newstm32.My.MyProject.Application.Info.DirectoryPath

    ''' <summary>Answers the file dialog the next click opens with a path, as a user types it.</summary>
    Private Shared Sub Answer(ByVal path As String)
        ' A WinForms timer ticks on the UI thread, so it still fires while the modal dialog opened
        ' by the next PerformClick runs its own message loop. It polls every 300 ms until a modal
        ' form with an accept button and an editable combo box is open.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms
                                   Dim box As ComboBox = Find(d)
                                   If d.Modal And d.AcceptButton IsNot Nothing And box IsNot Nothing Then
                                       ' The timer stops before clicking, so only this dialog gets
                                       ' the path and not one opened later.
                                       t.Stop()
                                       box.Text = path
                                       d.AcceptButton.PerformClick()
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Searches depth-first for the first combo box whose text can be typed (DropDown style). Find
    ''' also holds the result of the recursive call.
    ''' </summary>
    Private Shared Function Find(ByVal c As Control) As ComboBox
        For Each k As Control In c.Controls
            If TypeOf k Is ComboBox AndAlso CType(k, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then Return k
            Find = Find(k)
            If Find IsNot Nothing Then Return Find
        Next
        Return Nothing
    End Function

    Private Shared Sub Restoring(ByVal body As Action)
        UiThread.Run(Sub()
                         ' The file is read before body runs because clicks on type and language
                         ' write LED_Type and Language into System.ini.
                         Dim ini As String = File.ReadAllText(Dir & "/System.ini")
                         Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                         f.Show()
                         Dim x As Integer = LED_X, y As Integer = LED_Y
                         Try
                             body()
                         Finally
                             File.WriteAllText(Dir & "/System.ini", ini)
                             LanguageFile = Dir & "\Language\English.ini"
                             LED_Type = "F" : LED_X = x : LED_Y = y
                             ' SysText_ini is called after the globals are reset, so it runs with
                             ' English and type F.
                             SysText_ini()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub SavedProgramOpensAgainAfterNew()
        Restoring(Sub()
                      Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                      Dim path As String = IO.Path.GetTempPath() & "menutest.LEDF"
                      File.Delete(path)
                      Dim prog As String = "[ID001]20002030110008080600[TFONT]Arial[TFONT][TEXT]Hi[TEXT][ID001][ID002]20002030110008080600[TFONT]Arial[TFONT][TEXT]Yo[TEXT][ID002]"
                      f.led_pag.SelectedIndex = 0
                      f.RTF1.Text = prog
                      ' Answer must be started first: the save click shows a modal dialog and does
                      ' not return until the timer has typed the path and accepted it.
                      Answer(path) : f.asSaveFile1.PerformClick()
                      Assert.Equal(prog, File.ReadAllText(path))
                      f.NewFile1.PerformClick()
                      Assert.Equal("", f.RTF1.Text)
                      ' TR_TR(2) follows row 2's content: Empty after New, and TXT Text once the
                      ' file is opened again.
                      Assert.Equal("Empty", TR_TR(2).ToolTipText)
                      Answer(path) : f.OpenFile1.PerformClick()
                      Assert.Equal(prog, f.RTF1.Text)
                      Assert.Equal("TXT Text", TR_TR(2).ToolTipText)
                      ' Save goes back to the opened file without asking.
                      f.RTF1.Text = prog.Substring(0, 77)
                      ' No Answer is started here, so a dialog would block the test. The check
                      ' below shows that Save writes to the path that OpenFile1 kept.
                      f.SaveFile1.PerformClick()
                      Assert.Equal(prog.Substring(0, 77), File.ReadAllText(path))
                      f.NewFile1.PerformClick()
                      File.Delete(path)
                  End Sub)
    End Sub

    <Fact>
    Public Sub LanguageChoiceChangesCaptionsAndIsKept()
        Restoring(Sub()
                      Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                      f.NewFile1.PerformClick()
                      ' LTOOLS2 switches the captions at once and records the file name under
                      ' System, Language.
                      f.LTOOLS2.PerformClick()
                      Assert.Equal("文件(&F)", f.FileTool.Text)
                      Assert.Equal("空", TR_TR(1).ToolTipText)
                      Assert.Equal("Simplified Chinese.ini", GetINI("System", "Language", "", Dir & "\System.ini"))
                      ' Auto follows the culture: Taiwan gives Traditional Chinese.
                      Dim c As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                      ' The culture is changed only around the LTOOLS0 click and restored in
                      ' Finally, so the rest of the code runs in the original culture.
                      Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("zh-TW")
                      Try
                          f.LTOOLS0.PerformClick()
                      Finally
                          Threading.Thread.CurrentThread.CurrentCulture = c
                      End Try
                      Assert.Equal("幫助(&H)", f.HelpTool.Text)
                      Assert.EndsWith("Traditional Chinese.ini", LanguageFile)
                      f.LTOOLS1.PerformClick()
                      Assert.Equal("File", f.FileTool.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub FurtherLanguageFilesAreListed()
        Restoring(Sub()
                      Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                      Dim extra As String = Dir & "/Language/Test Lang.ini"
                      ' A copy of English.ini under a new name counts as an extra language, and
                      ' its menu entry shows the file name without .ini.
                      File.Copy(Dir & "/Language/English.ini", extra, True)
                      Try
                          ' Entries are rebuilt each time the drop-down opens: once the file is
                          ' deleted, opening it again hides LTOOLS4.
                          f.LanguageT.ShowDropDown()
                          Assert.Equal("Test Lang", f.LTOOLS4.Text)
                          Assert.True(f.LTOOLS4.Available)
                          ' One extra file fills LTOOLS4 only, so LTOOLS5 stays hidden.
                          Assert.False(f.LTOOLS5.Available)
                          f.LTOOLS4.PerformClick()
                          Assert.EndsWith("Test Lang.ini", LanguageFile)
                          f.LanguageT.HideDropDown()
                      Finally
                          File.Delete(extra)
                      End Try
                      f.LanguageT.ShowDropDown()
                      Assert.False(f.LTOOLS4.Available)
                      f.LanguageT.HideDropDown()
                  End Sub)
    End Sub

    <Fact>
    Public Sub TypeChoiceSetsTypeAndPaging()
        Restoring(Sub()
                      Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                      f.F16Tool.PerformClick()
                      Assert.True(f.led_pag.Enabled)
                      ' Page 2 is chosen so the A click below can be seen to reset LED_Page to 0.
                      f.led_pag.SelectedIndex = 2
                      ' A12 sets type A and LED_Y 12, saves the type, hides TimeTool and disables
                      ' paging.
                      f.A12Tool.PerformClick()
                      Assert.Equal("A", LED_Type)
                      Assert.Equal("A", GetINI("System", "LED_Type", "", Dir & "\System.ini"))
                      Assert.Equal(" Type:A", f.Type1.Text)
                      Assert.Equal(12, LED_Y)
                      Assert.False(f.TimeTool.Available)
                      Assert.False(f.led_pag.Enabled)
                      Assert.Equal(0, LED_Page)
                      ' ToolType steps on to B, which brings back what A hid.
                      f.ToolType.PerformClick()
                      Assert.Equal("B", LED_Type)
                      Assert.True(f.TimeTool.Available)
                      ' Type C disables paging, as A does.
                      f.C16Tool.PerformClick()
                      Assert.Equal("C", LED_Type)
                      Assert.False(f.led_pag.Enabled)
                      f.F16Tool.PerformClick()
                      Assert.Equal("F", GetINI("System", "LED_Type", "", Dir & "\System.ini"))
                      ' The rich-text editor opened next keeps the program's size list, whose index 3 is its default.
                      LED_No = 1 : Data_RTF_Del(1)
                      f.RtfTool.PerformClick()
                      Assert.Equal("8.1", newstm32.My.MyProject.Forms.RTFForm.FontSize1.Text)
                      newstm32.My.MyProject.Forms.RTFForm.Button2.PerformClick()
                  End Sub)
    End Sub

End Class
