Imports System.IO

Public Class SerialSendTests

    <Fact>
    Public Sub FindLedListsTheSignAndSendsATwoRowProgram()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "serialsend" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Using sign As New SignStandIn("--out", dir)
            UiThread.Run(Sub()
                             Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
                             f.Show()
                             Dim keep As String = f.RTF1.Text, x As Integer = LED_X, y As Integer = LED_Y
                             LED_Type = "F"
                             f.RTF1.Text = "[ID001]20102030110008080620[TFONT]Arial[TFONT][TEXT]ABCDEFGHIB[TEXT][ID001]" &
                                 "[ID002]20202030110008080610[TFONT]Arial[TFONT][TEXT]Scrolling text over two screens: the quick brown fox jumps over the lazy dog[TEXT][ID002]"
                             ' Another font found before (a text animation's) leaves Arial's stand-in as it is.
                             FONT_Find(Font_Str(0))
                             f.FindLEDTool.PerformClick()
                             Dim c As FindCOM = newstm32.My.MyProject.Forms.FindCOM
                             Assert.Contains("F16320S-/dev/ttyUSB0(V1.0)", c.ListBox1.Items.Cast(Of String))
                             ' With no sign chosen, the send button does nothing.
                             c.ListBox1.ClearSelected()
                             c.Button1.PerformClick()
                             Assert.True(c.Button1.Enabled And c.ListBox1.Enabled)
                             c.ListBox1.SelectedItem = "F16320S-/dev/ttyUSB0(V1.0)"
                             Assert.Equal("/dev/ttyUSB0", c.Te6.Text)
                             c.Button1.PerformClick()
                             sign.WaitFor("(command CD)")
                             UiThread.Pump(300)
                             Assert.Equal(c.Jindu1.Maximum, c.Jindu1.Value)
                             Assert.Equal(GetINI("B&T", "B&TTRLABEL12", "", LanguageFile), c.ZktextTool.Text)
                             c.Close()
                             Assert.True(f.Enabled And f.SendLEDTool.Enabled)
                             f.RTF1.Text = keep
                             LED_X = x
                             LED_Y = y
                         End Sub)
        End Using
        Dim image As Byte() = File.ReadAllBytes(Path.Combine(dir, "serial-image.bin"))
        Directory.Delete(dir, True)
        ' Row 1, paged, fits one 320-column screen: header, one flash byte, 160 column pairs x 5 bytes.
        Assert.Equal(New Byte() {0, 0, 0, 0, 0, 0, 2, 2, 1, 2, 3, 0, 1}, image.Take(13).ToArray())
        Assert.True(image.Skip(14).Take(800).Any(Function(v) v <> 0))
        Assert.True(image.Skip(814).Take(1024 - 814).All(Function(v) v = 0))
        ' Its columns (bits 7, 5, 3, 1 of a pair's bytes are the left one) hold every letter whole:
        ' ten runs of lit columns, the last as wide as the red "B" that Arial 12 draws on black.
        Dim lit = Enumerable.Range(0, 320).Select(Function(c) Enumerable.Range(0, 4).Any(Function(b) (image(14 + (c \ 2) * 5 + b) And If(c Mod 2 = 0, &HAA, &H55)) <> 0))
        Dim runs = String.Concat(lit.Select(Function(v) If(v, "#", " "))).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(10, runs.Length)
        Dim glyph As New Bitmap(40, 16), g As Graphics = Graphics.FromImage(glyph)
        g.Clear(Color.Black)
        TextRenderer.DrawText(g, "B", New Font("Arial", 12), New Point(0, 0), Color.Red)
        Assert.Equal(Enumerable.Range(0, 40).Count(Function(x) Enumerable.Range(0, 16).Any(Function(y) glyph.GetPixel(x, y).R >= 158)), runs.Last().Length)
        ' Row 2 scrolls over more than one screen and starts at the next 256-byte block.
        Assert.Equal(New Byte() {0, 0, 0, 0, 0, 0, 1, 2, 2, 2, 3, 0}, image.Skip(1024).Take(12).ToArray())
        Dim n As Integer = image(1036)
        Assert.True(n >= 2)
        Assert.Equal(1024 + ((13 + n * 801 + 255) \ 256) * 256, image.Length)
    End Sub

End Class
