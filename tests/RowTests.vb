Imports System.Reflection

''' <summary>The ten program rows of the main window: content, settings, delete, editor, pages.</summary>
Public Class RowTests

    ' Shows the main window of a type F sign (ten pages) with the given program on page 0. The image lists hold blank art, so
    ' each image gets its index as red and an icon tells which image it is.
    Private Shared Function Start(ByVal program As String) As MainForm
        Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
        f.Show()
        ' An editor opened by an earlier test leaves the shared MainForm disabled, as the GIFTool
        ' test shows, so it is enabled again here.
        f.Enabled = True
        f.F16Tool.PerformClick()
        For Each il As ImageList In {f.SysA, f.SysS, f.SysT, f.SysF, f.SysI}
            Dim n As Integer = il.Images.Count
            ' 32-bit depth keeps the red value exact, so Ix reads back the index the image was
            ' drawn with. Color.FromArgb accepts only 0 to 255, so larger indexes cannot be drawn.
            il.ColorDepth = ColorDepth.Depth32Bit
            il.Images.Clear()
            For i As Integer = 0 To n - 1
                Dim b As New Bitmap(il.ImageSize.Width, il.ImageSize.Height)
                Graphics.FromImage(b).Clear(Color.FromArgb(i, 0, 0))
                il.Images.Add(b)
            Next
        Next
        f.RTF1.Text = program
        f.led_pag.SelectedIndex = 0
        ' Program_ini fills the row buttons and previews from RTF1's records.
        f.Program_ini()
        Return f
    End Function

    Private Shared Function Ix(ByVal b As ToolStripItem) As Integer
        ' An image drawn for index 18 has red 18 at every pixel, so Ix returns 18.
        Return CType(b.Image, Bitmap).GetPixel(2, 2).R
    End Function

    Private Shared Function Rec(ByVal f As MainForm, ByVal id As Short) As String
        ' Returns the text between the first and last [IDnnn] marker, or Nothing. For
        ' [ID002]30002030100[ID002], a is 1 and the second marker is at 19, so Mid takes 19 - 1 -
        ' 7 = 11 characters from position 8.
        Dim m As String = "[ID" & Str_3(id) & "]", a As Integer = InStr(f.RTF1.Text, m)
        Return If(a = 0, Nothing, Mid(f.RTF1.Text, a + 7, InStrRev(f.RTF1.Text, m) - a - 7))
    End Function

    ' Raises what a click of the user gives a control that the program handles by MouseUp or
    ' DoubleClick.
    Private Shared Sub Raise(ByVal c As Object, ByVal name As String)
        ' These handlers are protected, so reflection calls them directly with a left click at
        ' 2,2; PerformClick raises neither MouseUp nor DoubleClick.
        c.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)})
    End Sub

    Private Shared Sub CloseEditors()
        ' ToArray takes a copy because closing forms changes OpenForms during the loop.
        For Each e As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not TypeOf e Is MainForm Then e.Close()
        Next
    End Sub

    <Fact>
    Public Sub ContentMenuOpensTheEditorOfTheTypeAndAddsAPlaceholder()
        UiThread.Run(Sub()
                         Dim f As MainForm = Start("")
                         Raise(f.TR3, "OnMouseUp")
                         Assert.True(f.CTR1.Visible)
                         Assert.False(f.DelTool.Enabled)
                         f.GIFTool.PerformClick()
                         Assert.True(newstm32.My.MyProject.Forms.GifForm.Visible)
                         Assert.False(f.Enabled)
                         ' Choosing the GIF editor adds a placeholder record to row 3 and disables
                         ' the main window. Closing the editor without saving removes the record.
                         Assert.Equal("000230100", Rec(f, 3))
                         CloseEditors()
                         Assert.Null(Rec(f, 3))
                     End Sub)
    End Sub

    <Fact>
    Public Sub EachSettingWritesItsFieldAndComesBackAfterAPageChange()
        UiThread.Run(Sub()
                         Dim f As MainForm = Start("[ID002]30002030100[ID002][ID012]30101021100[ID012]")
                         Raise(f.TA2, "OnMouseUp")
                         f.ATO19.PerformClick()
                         ' ATO19 writes 18 into characters 2 and 3. S4Tool and ST6Tool then set
                         ' characters 4-5 and 6-7 to 04 and 05; TF2 puts 3 in character 8, and TZ2
                         ' turns character 9 from 1 to 0.
                         Assert.Equal("31803030100", Rec(f, 2))
                         Raise(f.TS2, "OnMouseUp")
                         f.S4Tool.PerformClick()
                         Raise(f.TT2, "OnMouseUp")
                         f.ST6Tool.PerformClick()
                         f.TF2.PerformClick()
                         f.TZ2.PerformClick()
                         Assert.Equal("31804053000", Rec(f, 2))
                         Raise(f.TS2, "OnMouseUp")
                         ' Values missing from the menus come from S7Other and OtherT1 and are
                         ' written as two digits.
                         f.S7Other.SelectedItem = "12"
                         Raise(f.TT2, "OnMouseUp")
                         f.OtherT1.SelectedItem = "20"
                         Assert.Equal("31812203000", Rec(f, 2))
                         ' Row 2 now shows ID012's 30101021100, so record IDs count page × 10 +
                         ' row. TZ2 shows icon 0 for a 1 in character 9, and icon 1 for a 0.
                         f.TPage2.PerformClick()
                         Assert.Equal(1, Ix(f.TA2))
                         Assert.Equal(0, Ix(f.TS2))
                         Assert.Equal(2, Ix(f.TT2))
                         Assert.Equal(1, Ix(f.TF2))
                         Assert.Equal(0, Ix(f.TZ2))
                         f.TPage1.PerformClick()
                         Assert.Equal(18, Ix(f.TA2))
                         Assert.Equal(6, Ix(f.TS2))
                         ' A value taken from a combo box shows icon 6, with the value as its
                         ' tooltip.
                         Assert.Equal("12", f.TS2.ToolTipText)
                         Assert.Equal(6, Ix(f.TT2))
                         Assert.Equal("20", f.TT2.ToolTipText)
                         Assert.Equal(3, Ix(f.TF2))
                         Assert.Equal(1, Ix(f.TZ2))
                         Assert.True(f.TA2.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub HoveringAnEffectPlaysItUntilTheMenuCloses()
        UiThread.Run(Sub()
                         Dim f As MainForm = Start("[ID001]30002030100[ID001]")
                         Raise(f.TA1, "OnMouseUp")
                         UiThread.Pump(100)
                         ' The real cursor is moved onto item ATO5; the pumps around it let the
                         ' menu and the hover timer run.
                         Cursor.Position = f.CTA1.PointToScreen(New Point(f.ATO5.Bounds.X + 20, f.ATO5.Bounds.Y + 5))
                         UiThread.Pump(300)
                         Assert.True(f.ActPil1.Visible)
                         Dim first As Image = f.ActPil1.Image
                         UiThread.Pump(300)
                         Assert.NotSame(first, f.ActPil1.Image)
                         f.CTA1.Close()
                         UiThread.Pump(100)
                         Assert.False(f.ActPil1.Visible)
                         first = f.ActPil1.Image
                         UiThread.Pump(200)
                         ' Once the menu is closed, the preview is hidden and no longer changes.
                         Assert.Same(first, f.ActPil1.Image)
                     End Sub)
    End Sub

    <Fact>
    Public Sub DelClearsTheRow()
        UiThread.Run(Sub()
                         Dim f As MainForm = Start("[ID004]30002030101[ID004]")
                         Raise(f.TR4, "OnMouseUp")
                         Assert.True(f.DelTool.Enabled)
                         ' DelTool asks for confirmation in a modal box. The timer fires inside
                         ' that box's loop, disposes itself so it runs once, and sets Yes on the
                         ' newest open form, which closes it.
                         Dim t As New Timer With {.Interval = 300, .Enabled = True}
                         AddHandler t.Tick, Sub()
                                                t.Dispose()
                                                Application.OpenForms.Cast(Of Form).Last().DialogResult = DialogResult.Yes
                                            End Sub
                         f.DelTool.PerformClick()
                         Assert.Null(Rec(f, 4))
                         Assert.False(f.TA4.Enabled)
                         Assert.Equal(1, Ix(f.TZ4))
                     End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOnAPreviewOpensItsEditor()
        UiThread.Run(Sub()
                         Dim f As MainForm = Start("[ID005]400020301[GIF00]/nothing.gif[GIF00][ID005]")
                         ' Row 5 holds a [GIF00] record, so its preview opens GifForm and sets
                         ' LED_No to 5.
                         Raise(f.PictureBox5, "OnDoubleClick")
                         Assert.True(newstm32.My.MyProject.Forms.GifForm.Visible)
                         Assert.Equal(5, LED_No)
                         CloseEditors()
                         Raise(f.PictureBox6, "OnDoubleClick")
                         Assert.True(newstm32.My.MyProject.Forms.TXTForm.Visible)
                         CloseEditors()
                     End Sub)
    End Sub

    <Fact>
    Public Sub EachPageShowsItsRowsAndIsRemembered()
        UiThread.Run(Sub()
                         Dim bmp As String = IO.Path.GetTempFileName()
                         Dim b As New Bitmap(8, 8)
                         b.Save(bmp, Imaging.ImageFormat.Bmp)
                         Dim ini As String = My.Application.Info.DirectoryPath + "\System.ini"
                         ' ID091 and ID092 are rows 1 and 2 of page 9. The first lists a missing
                         ' file before an 8 × 8 bitmap; the second lists an empty temporary file.
                         Dim f As MainForm = Start("[ID001]30002030101[ID001][ID091]30002030102[PI0]/gone.bmp[PI0][PI1]" & bmp & "[PI1][ID091]" &
                                                 "[ID092]30002030101[PI0]" & IO.Path.GetTempFileName() & "[PI0][ID092]")
                         Assert.True(f.TA1.Enabled)
                         ' From page 0, TPage1 wraps round to page 9 and stores it as LED_Pag.
                         f.TPage1.PerformClick()
                         Assert.Equal(9, f.led_pag.SelectedIndex)
                         Assert.Equal("9", GetINI("System", "LED_Pag", "", ini))
                         Assert.True(f.TA1.Enabled)
                         Assert.NotNull(f.PictureBox1.Image)
                         Assert.True(f.TA2.Enabled)
                         ' The empty file gives no preview, yet the row still counts as filled.
                         Assert.Null(f.PictureBox2.Image)
                         Assert.False(f.TA3.Enabled)
                         f.TPage2.PerformClick()
                         Assert.Equal(0, f.led_pag.SelectedIndex)
                         Assert.Null(f.PictureBox1.Image)
                         ' Page 3 has no records, and choosing it from the list is saved as well.
                         f.led_pag.SelectedIndex = 3
                         Assert.False(f.TA1.Enabled)
                         Assert.Equal("3", GetINI("System", "LED_Pag", "", ini))
                         f.led_pag.SelectedIndex = 0
                     End Sub)
    End Sub

End Class
