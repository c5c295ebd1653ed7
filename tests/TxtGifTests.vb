''' <summary>
''' Drives TXTgifForm against the main form's RTF1 rows on the shared UI thread. One test fills row
''' 3, plays it, saves it, and reopens it to see every field restored. Another appends an [ID004]
''' entry to a new row and cancels. The last sets DataRTF_Data directly and counts the frames
''' TxTGif_data builds.
''' </summary>
Public Class TxtGifTests

    <Fact>
    Public Sub TextAnimationRowIsPlayedStoredAndReadBack()
        UiThread.Run(Sub()
                         Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                         f.Show()
                         ' RTF1 and DataFile are restored from this copy in Finally, so the row
                         ' written here does not outlive the test even when an assert fails.
                         Dim keep As String = f.RTF1.Text
                         Try
                             LED_X = 64 : LED_Y = 16 : LED_Page = 0 : LED_No = 3
                             ' Row 3 is cleared first, so the later reopen can only show what
                             ' Button1 stored.
                             Data_RTF_Del(3)
                             f.TXTGif_Picture()
                             Dim t As TXTgifForm = newstm32.My.MyProject.Forms.TXTgifForm
                             Assert.False(f.Enabled)
                             ' With LED_X at 64, the preview box opens 66 pixels wide.
                             Assert.Equal(66, t.PictureBox1.Width)
                             t.TextBox1.Text = "Hi there"
                             t.Font1.Text = Font_Str(0)
                             t.RiText1.PerformClick()
                             t.X_ID.Value = -2 : t.Y_ID.Value = 3
                             t.GifAction.SelectedIndex = 3 : t.FontSize1.SelectedIndex = 2 : t.Color1.SelectedIndex = 2
                             Assert.Equal(Color.Red, t.TextBox1.ForeColor)
                             ' Play runs the animation, and 400 ms of message loop lets it draw an
                             ' image of LED_X by LED_Y. The second click turns Timer1 off.
                             t.TxTGifPlay.PerformClick()
                             UiThread.Pump(400)
                             Assert.Equal(New Size(64, 16), t.PictureBox1.Image.Size)
                             t.TxTGifPlay.PerformClick()
                             Assert.False(t.Timer1.Enabled)
                             ' Button1 saves the row: the main form is enabled again, row 3 gets a
                             ' preview image, and TA_TA(3) is left disabled.
                             t.Button1.PerformClick()
                             Assert.True(f.Enabled)
                             Assert.NotNull(YULAN_Pic(3).Image)
                             Assert.False(TA_TA(3).Enabled)
                             Data_RTF_Load(3)
                             ' The stored row holds the font name between [GTFONT] markers and the
                             ' text between [GTEXT] markers, after its leading digits.
                             Assert.Equal("800020301001061103022[GTFONT]" & Font_Str(0) & "[GTFONT][GTEXT]Hi there[GTEXT]", DataRTF_Data)

                             f.TXTGif_Picture()
                             t = newstm32.My.MyProject.Forms.TXTgifForm
                             Assert.Equal("Hi there", t.TextBox1.Text)
                             Assert.Equal(Font_Str(0), t.Font1.Text)
                             Assert.True(t.RiText1.Checked)
                             Assert.False(t.LeftText1.Checked)
                             Assert.Equal(HorizontalAlignment.Right, t.TextBox1.TextAlign)
                             Assert.Equal(New Decimal() {-2, 3}, New Decimal() {t.X_ID.Value, t.Y_ID.Value})
                             Assert.Equal(New Integer() {3, 2, 2}, New Integer() {t.GifAction.SelectedIndex, t.FontSize1.SelectedIndex, t.Color1.SelectedIndex})
                             ' Cancelling a row that already holds data leaves it stored, unlike
                             ' the new row in the next test.
                             t.Button2.PerformClick()
                             Data_RTF_Load(3)
                             Assert.StartsWith("8", DataRTF_Data)
                         Finally
                             f.RTF1.Text = keep
                             IO.File.WriteAllText(DataFile, keep)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub CancelOnANewRowClearsIt()
        UiThread.Run(Sub()
                         Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                         f.Show()
                         LED_X = 64 : LED_Y = 16 : LED_Page = 0 : LED_No = 4
                         Data_RTF_Del(4)
                         f.TXTGif_Picture()
                         ' An [ID004] entry is appended while the form is open for the cleared row
                         ' 4. Cancel must remove every [ID004], and InStr returns 0 when none is
                         ' left.
                         f.RTF1.AppendText("[ID004]000230100[ID004]")
                         newstm32.My.MyProject.Forms.TXTgifForm.Button2.PerformClick()
                         Assert.True(f.Enabled)
                         Assert.Equal(0, InStr(f.RTF1.Text, "[ID004]"))
                     End Sub)
    End Sub

    ''' <summary>One cycle of each style per text screen: style 0 = 30 + 38 per screen, style 1 = 25 per screen, style 6 = 38 per screen + 28 to slide the last out.</summary>
    <Fact>
    Public Sub TxTGifDataSendsOneCycleOfFramesPerScreen()
        UiThread.Run(Sub()
                         newstm32.My.MyProject.Forms.MainForm.Show()
                         LED_X = 64 : LED_Y = 16
                         DataRTF_Data = "800020301100080800052[GTFONT]Arial[GTFONT][GTEXT]AB" & vbCrLf & "CD[GTEXT]"
                         ' Two screens, AB and CD, give 30 + 2 × 38 = 106 frames, and the length
                         ' holds 16 × 32 per frame.
                         Assert.Equal(106 * 16 * 32, TxTGif_data(1).Length)
                         Assert.Equal(106, TDW_ci)
                         ' The strings differ only in the style digits 00, 01 and 06. One screen
                         ' gives 25 frames for style 1, and 38 + 28 = 66 for style 6.
                         DataRTF_Data = "800020301100080801052[GTFONT]Arial[GTFONT][GTEXT]AB[GTEXT]"
                         Assert.Equal(25 * 16 * 32, TxTGif_data(1).Length)
                         Assert.Equal(25, TDW_ci)
                         DataRTF_Data = "800020301100080806052[GTFONT]Arial[GTFONT][GTEXT]AB[GTEXT]"
                         TxTGif_data(1)
                         Assert.Equal(66, TDW_ci)
                         ' Style 7 lays no frame over the text: right-aligned "AB" lights only the right half.
                         Dim b As Bitmap = newstm32.My.MyProject.Forms.TXTgifForm.TxT_Gif_Paly2_BMP(1, 1, 1, 1, 2, New Font("Arial", 11), 0, 0, Color.Red, 7)
                         ' lit scans a 32-column band across all 16 rows for a pixel with red
                         ' above 158. So lit(32) covers columns 32 to 63, and lit(0) covers
                         ' columns 0 to 31.
                         Dim lit = Function(x0 As Integer) Enumerable.Range(x0, 32).Any(Function(x) Enumerable.Range(0, 16).Any(Function(y) b.GetPixel(x, y).R > 158))
                         Assert.True(lit(32))
                         Assert.False(lit(0))
                         ' Twelve WWW joined by spaces make 47 characters. At 25 frames per screen
                         ' for style 1, a count of 50 or more means at least two screens.
                         DataRTF_Data = "800020301100080801052[GTFONT]Arial[GTFONT][GTEXT]" & String.Join(" ", Enumerable.Repeat("WWW", 12)) & "[GTEXT]"
                         TxTGif_data(1)
                         Assert.True(TDW_ci >= 50, "a long line wraps into several screens")
                     End Sub)
    End Sub

End Class
