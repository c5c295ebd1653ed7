''' <summary>The page editors, opened from a row's menu as MainForm opens them.</summary>
Public Class EditorTests
    ''' <summary>Main window shown, page 1 of a 320x16 sign of type F, the row emptied, then the editor opened from the row menu.</summary>
    Private Shared Function Open(ByVal row As Short, ByVal item As Func(Of MainForm, ToolStripMenuItem), Optional ByVal empty As Boolean = True) As MainForm
        Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
        f.Show()
        f.Enabled = True
        ' Every test works on the same sign geometry (320 columns by 16 rows, type F), and LED_No
        ' selects the row that the menu item's editor works on.
        LED_Page = 0 : LED_Type = "F" : LED_X = 320 : LED_Y = 16
        LED_No = row
        ' With empty set, the row's record is deleted and its preview picture cleared, so the
        ' editor opens as a new entry. Passing False instead reopens the row with whatever the
        ' previous OK stored, which the second half of each test relies on.
        If empty Then Data_RTF_Del(row) : Pic_ID(row, Nothing)
        ' The selector picks which row-menu item to use, and PerformClick runs MainForm's own
        ' handler for it, so the editor opens exactly as it does from the menu.
        item(f).PerformClick()
        UiThread.Pump(100)
        Return f
    End Function

    Private Shared Function Record(ByVal row As Short) As String
        Data_RTF_Load(row)
        Return DataRTF_Data
    End Function

    ''' <summary>Pixels lit in the channels of the given colour (antialiased or stretched too), and the leftmost and rightmost column holding one.</summary>
    Private Shared Function Lit(ByVal img As Image, ByVal c As Color, Optional ByRef left As Integer = 0, Optional ByRef right As Integer = 0) As Integer
        ' Copying into a new Bitmap lets GetPixel be used on whatever Image the control holds.
        Dim b As New Bitmap(img)
        ' left starts past the last column and right at -1, so an image with no matching pixel
        ' returns a count of 0 with left greater than right.
        left = b.Width : right = -1
        For x As Integer = 0 To b.Width - 1
            For y As Integer = 0 To b.Height - 1
                Dim p = b.GetPixel(x, y)
                ' Each channel is thresholded at 127 and compared with the target colour's
                ' channel. Yellow (255,255,0) therefore matches any pixel with R and G above 127
                ' and B at most 127, which is why antialiased or stretched shades still count.
                ' Since x only grows, right ends on the last matching column. Lit, the function's
                ' own return variable, starts at 0.
                If (p.R > 127) = (c.R > 127) And (p.G > 127) = (c.G > 127) And (p.B > 127) = (c.B > 127) Then Lit += 1 : left = Math.Min(left, x) : right = x
            Next
        Next
    End Function

    <Fact>
    Public Sub RichTextOkStoresStylesIconAndColoursPreviewsAndShowsThemSavesDataFile()
        UiThread.Run(Sub()
                         Dim f = Open(1, Function(m) m.RtfTool)
                         Dim r = newstm32.My.MyProject.Forms.RTFForm
                         ' A new rich text editor starts with its colour list enabled and its icon
                         ' button shown.
                         Assert.True(r.Color1.Enabled And r.PicButton1.Visible)
                         r.RichTextBox1.Text = "Hi 12 "
                         ' The caret goes to index 6, the end of "Hi 12 ", so the icon picked next
                         ' is inserted after the text. The record later shows it as the &019&
                         ' token.
                         r.RichTextBox1.SelectionStart = 6
                         r.PicButton1.PerformClick()
                         newstm32.My.MyProject.Forms.IconForm.P0.PerformClick()
                         r.Y_ID.Value = 2
                         UiThread.Pump(1500)
                         ' After the preview has had time to redraw, it must show yellow and no
                         ' red pixels at all.
                         Assert.InRange(Lit(r.PictureBox2.Image, Color.Yellow), 11, 99999)
                         Assert.Equal(0, Lit(r.PictureBox2.Image, Color.Red))
                         ' A length of 20 runs past the end of the text; RichTextBox clamps it.
                         ' Colour index 3, bold and centring are then applied before "!" is typed.
                         r.RichTextBox1.Select(3, 20)
                         r.Color1.SelectedIndex = 3
                         r.Bfont1.PerformClick()
                         r.ComeText1.PerformClick()
                         r.RichTextBox1.SelectedText = "!"
                         UiThread.Pump(1500)
                         ' Colour index 3 shows up as at least 6 lime pixels in the preview.
                         Assert.InRange(Lit(r.PictureBox2.Image, Color.Lime), 6, 99999)
                         r.Button1.PerformClick()
                         Dim s = Record(1)
                         ' Mid is 1-based. The first character of a record is the editor kind: "1"
                         ' here, and "2", "4", "5", "6" and "7" in the later tests.
                         Assert.Equal("1", Mid(s, 1, 1))
                         Assert.Equal("1000100", Mid(s, 10, 7))
                         Assert.Equal("10", Mid(s, 19, 2))
                         Assert.Equal("3", Mid(s, 23, 1))
                         ' Data_RTF_Find returns the record's section after the given tag, here
                         ' the edited text with its icon token.
                         Assert.Contains("&019&!", Data_RTF_Find(s, "[RTF]"))
                         Assert.InRange(Lit(YULAN_Pic(1).Image, Color.Yellow), 21, 99999)
                         Assert.InRange(Lit(YULAN_Pic(1).Image, Color.Lime), 6, 99999)
                         ' OK also writes the main window's RTF1 text to DataFile, so the file on
                         ' disk must equal it.
                         Assert.Equal(f.RTF1.Text, IO.File.ReadAllText(DataFile))

                         ' Reopening without emptying must restore every style the first pass
                         ' chose.
                         Open(1, Function(m) m.RtfTool, False)
                         r = newstm32.My.MyProject.Forms.RTFForm
                         Assert.True(r.Bfont1.Checked And r.ComeText1.Checked And Not r.LeftText1.Checked)
                         Assert.Equal(2, r.Y_ID.Value)
                         Assert.Equal(3, r.Color1.SelectedIndex)
                         Assert.Equal("Hi 12 &019&!", r.RichTextBox1.Text)
                         ' Emptying the text and pressing OK deletes the whole record and the main
                         ' window's preview.
                         r.RichTextBox1.Text = ""
                         r.Button1.PerformClick()
                         Assert.Equal("", Record(1))
                         Assert.Null(YULAN_Pic(1).Image)
                     End Sub)
    End Sub

    <Fact>
    Public Sub TextOkStoresSymbolAndCentresTheThumbnailByTheMeasuredWidth()
        UiThread.Run(Sub()
                         Dim f = Open(2, Function(m) m.TxTTool)
                         Dim t = newstm32.My.MyProject.Forms.TXTForm
                         t.TextBox1.Text = "ABC"
                         ' The caret is placed after "ABC" so the symbol from TP1 is appended. It
                         ' is stored as "ABC~1".
                         t.TextBox1.SelectionStart = 3
                         t.TP1.PerformClick()
                         t.ComeText1.PerformClick()
                         t.Button1.PerformClick()
                         Dim s = Record(2)
                         Assert.Equal("2", Mid(s, 1, 1))
                         Assert.Equal("010", Mid(s, 10, 3))
                         Assert.Equal("ABC~1", Data_RTF_Find(s, "[TEXT]"))
                         Assert.Equal(f.RTF1.Text, IO.File.ReadAllText(DataFile))
                         Dim l, r As Integer
                         Assert.InRange(Lit(YULAN_Pic(2).Image, Color.Yellow, l, r), 11, 99999)
                         ' Centring on the 320-column sign puts the middle of the lit columns near
                         ' 160. l + r between 310 and 350 allows that middle to fall anywhere from
                         ' 155 to 175.
                         Assert.InRange(l + r, 310, 350)

                         Open(2, Function(m) m.TxTTool, False)
                         t = newstm32.My.MyProject.Forms.TXTForm
                         Assert.Equal("ABC~1", t.TextBox1.Text)
                         Assert.True(t.ComeText1.Checked And Not t.LeftText1.Checked)
                         t.Button2.PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Public Sub TextLinesAreTheDisplayLinesOfTheWrappedBox()
        UiThread.Run(Sub()
                         Dim f = Open(2, Function(m) m.TxTTool, False)
                         newstm32.My.MyProject.Forms.TXTForm.Close()
                         f.TextBox1.Font = New Font("MS Shell Dlg 2", 8)
                         f.TextBox1.Width = 383
                         ' Thirty "ab " words (90 characters) fit on one display line at this font
                         ' and width of 383, so 1 line is expected. Sixty words wrap once, and the
                         ' hard break before "z" adds a third line.
                         f.TextBox1.Text = StrDup(30, "ab ")
                         Dim t = newstm32.My.MyProject.Forms.TXTForm
                         Assert.Equal(1S, t.GetLines())
                         f.TextBox1.Text = StrDup(60, "ab ") & vbCrLf & "z"
                         Assert.Equal(3S, t.GetLines())
                         ' Joining the lines rebuilds the text only if a wrapped line comes back
                         ' without any break and a hard-broken line comes back without its CrLf.
                         Assert.Equal(f.TextBox1.Text, t.GetLine(f.TextBox1, 0) & t.GetLine(f.TextBox1, 1) & vbCrLf & t.GetLine(f.TextBox1, 2))
                         ' Asking for an index past the last line gives "".
                         Assert.Equal("", t.GetLine(f.TextBox1, 3))
                     End Sub)
    End Sub

    <Fact>
    Public Sub LedFontRowsWrapByGlyphWidthsAndYoHasItsGlyph()
        UiThread.Run(Sub()
                         ' These test tables are set for the test only. Every entry of the first
                         ' 128 is "06" and of the next 128 is "01".
                         ZK_LED_Data = Replace(Space(128), " ", "06") & Replace(Space(128), " ", "01")
                         ZK_LED_Data_RN = StrDup(4096, "0"c) & StrDup(64, "1"c)
                         Try
                             LED_X = 30
                             Find_Lins_Data("ABC DEF")
                             ' "ABC " plus "DEF" does not fit in 30 columns, so the text splits
                             ' there, and slot 30 holds the line count as text ("2").
                             Assert.Equal({"ABC ", "DEF", "2"}, {TXT_ZK_String(0), TXT_ZK_String(1), TXT_ZK_String(30)})
                             Find_Lins_Data("A" & vbTab & "B CD")
                             ' The tab is dropped rather than placed on a line.
                             Assert.Equal({"AB ", "CD"}, {TXT_ZK_String(0), TXT_ZK_String(1)})
                             Find_Lins_Data("AB" & vbCrLf & "CD")
                             ' The CR stays at the end of the first line, and the LF is not kept
                             ' on either line.
                             Assert.Equal({"AB" & vbCr, "CD"}, {TXT_ZK_String(0), TXT_ZK_String(1)})
                             LED_X = 12
                             Find_Lins_Data(Replace(Space(40), " ", "A "))
                             ' Forty "A " words at width 12 give a count of "30" in slot 30.
                             Assert.Equal("30", TXT_ZK_String(30))
                             Assert.Equal("Aé", ZK_String_Long_L("Aéé"))
                             Assert.Equal(48, Lit(TxT_ZK_Bit1_RN("Ё"c, Color.Red), Color.Red))
                         Finally
                             ' The tables are cleared even when an assertion fails, so later tests
                             ' do not see them.
                             ZK_LED_Data = "" : ZK_LED_Data_RN = ""
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub GifOkStoresTheFileAndReopeningChargesItsFramesAgainstTheSpace()
        UiThread.Run(Sub()
                         Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "i5test.gif")
                         ' A blank 16×8 GIF is saved to the temp folder and used as the file to
                         ' load.
                         Using b As New Bitmap(16, 8)
                             b.Save(path, Imaging.ImageFormat.Gif)
                         End Using
                         Open(3, Function(m) m.GIFTool)
                         Dim g = newstm32.My.MyProject.Forms.GifForm
                         ' A path typed by hand fails to load until it is whole.
                         g.TextBox1.Text = path.Remove(path.Length - 1)
                         g.TextBox1.Text = path
                         Assert.NotNull(g.PictureBox1.Image)
                         g.Button5.PerformClick()
                         Assert.Equal("4", Mid(Record(3), 1, 1))
                         ' The row stores the GIF's path, not the image itself, under the [GIF00]
                         ' tag.
                         Assert.Equal(path, Data_RTF_Find(Record(3), "[GIF00]"))
                         Assert.NotNull(YULAN_Pic(3).Image)

                         Open(3, Function(m) m.GIFTool, False)
                         g = newstm32.My.MyProject.Forms.GifForm
                         Assert.Equal(path, g.TextBox1.Text)
                         ' On reopening, the label reports the space the file's frames take.
                         Assert.EndsWith(":10.75K", g.Label1.Text)
                         g.Button6.PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Public Sub ClockOkStoresFormatFieldsTextColourAndStay()
        UiThread.Run(Sub()
                         Open(4, Function(m) m.TimeTool)
                         Dim t = newstm32.My.MyProject.Forms.TimerForm
                         t.To1.SelectedIndex = 1
                         t.To2.Checked = False
                         t.Timetext1.Text = "T:"
                         t.TimeColor.SelectedIndex = 2
                         t.STTime.SelectedIndex = 0
                         Assert.InRange(Lit(t.PictureBox1.Image, Color.Lime), 21, 99999)
                         t.Button5.PerformClick()
                         Dim s = Record(4)
                         Assert.Equal("5", Mid(s, 1, 1))
                         ' The clock choices made above are stored as twelve fixed characters
                         ' starting at position 10.
                         Assert.Equal("101111111042", Mid(s, 10, 12))
                         Assert.Equal("wJ7mJ7DJ7yJ9HJ8FJ8S", Data_RTF_Find(s, "[TXTGS]"))
                         Dim l, r As Integer
                         Assert.InRange(Lit(YULAN_Pic(4).Image, Color.Lime, l, r), 21, 99999)
                         ' Only the rightmost lit column is bounded here, to between 100 and 320.
                         Assert.InRange(r, 100, 320)

                         Open(4, Function(m) m.TimeTool, False)
                         t = newstm32.My.MyProject.Forms.TimerForm
                         Assert.Equal(1, t.To1.SelectedIndex)
                         Assert.False(t.To2.Checked)
                         Assert.Equal(2, t.TimeColor.SelectedIndex)
                         Assert.Equal("T:", t.Timetext1.Text)
                         t.Button6.PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Public Sub NewCountdownOpensPreviewsLiveAndOkStoresTargetStyleDigitsColour()
        UiThread.Run(Sub()
                         Open(5, Function(m) m.DTTool)
                         Dim d = newstm32.My.MyProject.Forms.DtimerForm
                         ' A new countdown's target date starts at today.
                         Assert.Equal(Today, d.Do1.Value.Date)
                         d.Do1.Value = Today.AddDays(10)
                         d.Dg2.Checked = True
                         d.DTimetext1.Text = "D"
                         d.DTimeColor.SelectedIndex = 1
                         d.Do2.Value = d.Do2.Value.AddMinutes(1)
                         Assert.InRange(Lit(d.PictureBox1.Image, Color.Red), 21, 99999)
                         d.Button5.PerformClick()
                         Dim s = Record(5)
                         Assert.Equal("6", Mid(s, 1, 1))
                         ' The target date is stored as yyyyMMdd at positions 24 to 31.
                         Assert.Equal(Today.AddDays(10).ToString("yyyyMMdd"), Mid(s, 24, 8))
                         ' The style and digit choices sit at positions 38 to 41, and the colour
                         ' at position 45.
                         Assert.Equal("10011", Mid(s, 38, 4) & Mid(s, 45, 1))
                         Assert.InRange(Lit(YULAN_Pic(5).Image, Color.Red), 21, 99999)

                         Open(5, Function(m) m.DTTool, False)
                         d = newstm32.My.MyProject.Forms.DtimerForm
                         Assert.Equal(Today.AddDays(10), d.Do1.Value.Date)
                         Assert.True(d.Dg2.Checked And d.D03.Checked)
                         Assert.Equal(1, d.DTimeColor.SelectedIndex)
                         Assert.Equal("D", d.DTimetext1.Text)
                         d.Button6.PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Public Sub TemperatureOkStoresStyleFahrenheitCalibrationColour()
        UiThread.Run(Sub()
                         Open(6, Function(m) m.THTool)
                         Dim t = newstm32.My.MyProject.Forms.TeHuForm
                         t.TH1.SelectedIndex = 1
                         t.TH2.Checked = True
                         t.CheckBox1.Checked = True
                         ' The calibration takes a negative value, and the reopened editor must
                         ' give back exactly -3.
                         t.XiuZ1.Value = -3
                         t.TeHuColor.SelectedIndex = 2
                         t.Tetext1.Text = "T"
                         Assert.InRange(Lit(t.PictureBox1.Image, Color.Lime), 21, 99999)
                         t.Button5.PerformClick()
                         Dim s = Record(6)
                         Assert.Equal("7", Mid(s, 1, 1))
                         Assert.Equal("11", Mid(s, 10, 2))
                         Assert.Equal("211220", Mid(s, 14, 6))
                         Assert.InRange(Lit(YULAN_Pic(6).Image, Color.Lime), 21, 99999)

                         Open(6, Function(m) m.THTool, False)
                         t = newstm32.My.MyProject.Forms.TeHuForm
                         Assert.Equal(1, t.TH1.SelectedIndex)
                         Assert.True(t.TH2.Checked And t.CheckBox1.Checked)
                         Assert.Equal(-3, t.XiuZ1.Value)
                         Assert.Equal(2, t.TeHuColor.SelectedIndex)
                         Assert.Equal("T", t.Tetext1.Text)
                         t.Button6.PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Public Sub CancelOnANewRowLeavesItEmpty()
        UiThread.Run(Sub()
                         Dim tools() As Func(Of MainForm, ToolStripMenuItem) = {Function(m) m.RtfTool, Function(m) m.TxTTool, Function(m) m.GIFTool, Function(m) m.TimeTool, Function(m) m.DTTool, Function(m) m.THTool}
                         For Each tool In tools
                             ' Every editor kind is opened on row 7, which is emptied first.
                             Dim f = Open(7, tool)
                             ' Opening an editor writes the row's [ID007] tag into RTF1 at once,
                             ' before anything is confirmed.
                             Assert.Contains("[ID007]", f.RTF1.Text)
                             ' The editor is the last form opened, so closing it is a cancel
                             ' without OK.
                             Application.OpenForms(Application.OpenForms.Count - 1).Close()
                             ' Cancelling a new row must remove its tag again and leave the main
                             ' window enabled.
                             Assert.DoesNotContain("[ID007]", f.RTF1.Text)
                             Assert.True(f.Enabled)
                         Next
                     End Sub)
    End Sub
End Class
