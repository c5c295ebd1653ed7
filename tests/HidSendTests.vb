Imports System.IO

''' <summary>
''' Tests the Send tool for type B signs with a SignStandIn, then reads back the image it writes to
''' hid-image.bin. Each send goes through Send, which puts the shared MainForm and globals back as
''' it found them.
''' </summary>
Public Class HidSendTests

    ''' <summary>Sets a B sign and the program, clicks Send, then restores the shared form.</summary>
    Private Shared Sub Send(ByVal program As String)
        ' The application's default MainForm is one object shared by every test, so the text and
        ' sizes changed here are put back in Finally, even when a click throws.
        Dim f As MainForm = newstm32.My.MyProject.Forms.MainForm
        f.Show()
        Dim keep As String = f.RTF1.Text, x As Integer = LED_X, y As Integer = LED_Y
        Try
            LED_Type = "B"
            f.RTF1.Text = program
            f.SendLEDTool.PerformClick()
        Finally
            LED_Type = "F"
            f.RTF1.Text = keep
            LED_X = x
            LED_Y = y
        End Try
    End Sub

    ''' <summary>
    ''' Entries are 20 bytes long and numbered from 1, so row 4 is bytes 60 to 79.
    ''' </summary>
    Private Shared Function Entry(ByVal image As Byte(), ByVal row As Integer) As Byte()
        Return image.Skip(row * 20 - 20).Take(20).ToArray()
    End Function

    ''' <summary>
    ''' Bytes 16 to 19 of an entry form a big-endian offset into the image: 0, 0, 1, 78 gives 256 +
    ''' 78 = 334.
    ''' </summary>
    Private Shared Function Offset(ByVal e As Byte()) As Integer
        Return e(16) * 16777216 + e(17) * 65536 + e(18) * 256 + e(19)
    End Function

    <Fact>
    Public Sub SendPutsRowsOfEachTypeOnTheSign()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "hidsend" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim pic As String = Path.Combine(dir, "p.bmp")
        Using b As New Bitmap(44, 11)
            b.SetPixel(0, 0, Color.Red)
            b.Save(pic, Imaging.ImageFormat.Bmp)
        End Using
        Dim rtf As String = "{\rtf1\ansi{\fonttbl{\f0 Arial;}}{\colortbl;\red255\green0\blue0;}\f0\fs16\cf1 Scrolling over two screens\par}"
        Using sign As New SignStandIn("--out", dir)
            UiThread.Run(Sub()
                             Send("[ID001]20102030110008080621[TFONT]Arial[TFONT][TEXT]ABCDEFGHIJ[TEXT][ID001]" &
                                  "[ID002]10202030100010000008000[RFONT]Arial[RFONT][RTF]" & rtf & "[RTF][ID002]" &
                                  "[ID003]301020300[ID003][ID004]30102030101[PI0]" & pic & "[PI0][ID004]")
                             Assert.Contains("(Total:", newstm32.My.MyProject.Forms.MainForm.ZktextTool.Text)
                         End Sub)
            ' This wait runs outside UiThread.Run and lasts until the sign reports its HID image,
            ' so the file exists before it is read below.
            sign.WaitFor("HID image")
        End Using
        Dim image As Byte() = File.ReadAllBytes(Path.Combine(dir, "hid-image.bin"))
        Directory.Delete(dir, True)
        Assert.Equal(0, image.Length Mod 64)
        ' Text row, paged: five 8-column characters fit 44 columns, so two frames of 22 column pairs x 3 bytes.
        Dim e As Byte() = Entry(image, 1)
        ' The last byte, 200, is row 1's offset, the first byte after ten 20-byte entries. Byte 12
        ' is its frame count, 2.
        Assert.Equal(New Byte() {0, 0, 0, 0, 0, 0, 2, 2, 1, 2, 3, 0, 2, 0, 0, 0, 0, 0, 0, 200}, e)
        ' Row data starts with one byte per frame, so frame 1 begins at 200 + 2 = 202 and frame 2
        ' at 268.
        Dim frame1 As Byte() = image.Skip(202).Take(66).ToArray()
        Assert.True(frame1.Take(60).Any(Function(v) v <> 0))
        ' The 60 bytes are 20 column pairs, which hold the 40 columns of five characters; the last
        ' 2 pairs stay dark.
        Assert.True(frame1.Skip(60).All(Function(v) v = 0))
        Assert.True(image.Skip(268).Take(66).Any(Function(v) v <> 0))
        ' Rich text row, continuous scroll: one frame per 44 columns.
        e = Entry(image, 2)
        Assert.Equal(New Byte() {1, 2, 2, 3, 0}, e.Skip(7).Take(5).ToArray())
        Assert.True(e(12) >= 2)
        ' Row 1 took 2 + 2 × 66 = 134 bytes from 200, so row 2 begins at 334.
        Assert.Equal(334, Offset(e))
        Assert.True(image.Skip(334 + e(12)).Take(66 * e(12)).Any(Function(v) v <> 0))
        ' Row 3 is switched off and row 5 is empty: FF fillers. The picture's top-left dot is the first bit.
        Assert.True(Entry(image, 3).Concat(Entry(image, 5)).All(Function(v) v = &HFF))
        Dim p As Byte() = Entry(image, 4)
        Assert.Equal(3, p(7))
        Assert.Equal(1, p(12))
        ' Row 2 uses e(12) lead bytes plus e(12) × 66 frame bytes. With three frames, the picture
        ' starts at 334 + 201 = 535.
        Assert.Equal(334 + e(12) * 67, Offset(p))
        ' The 0 is the lead byte of the picture's single frame, and &H80 is the red dot as the
        ' high bit.
        Assert.Equal(New Byte() {0, &H80}, image.Skip(Offset(p)).Take(2).ToArray())
    End Sub

    <Fact>
    Public Sub SendReportsNoDeviceWithoutSignOrForAnotherTypeAndSendsNothingWithoutPrograms()
        For Each hidtype As String In {"", "A", "B"}
            Dim sign As SignStandIn = If(hidtype = "", Nothing, New SignStandIn("--hidtype", hidtype, "--out", Path.GetTempPath()))
            Try
                UiThread.Run(Sub()
                                 Com_Nuber = "COM3"
                                 ' An image left from an earlier send.
                                 newstm32.My.MyProject.Forms.MainForm.SendRTF.Text = New String("0"c, 256)
                                 ' For B, the digit after 20102030 is 0, as in the switched-off
                                 ' row 3 of the first test, so there is no row to send.
                                 Send("[ID001]20102030" & If(hidtype = "B", "0", "1") & "10008080621[TFONT]Arial[TFONT][TEXT]AB[TEXT][ID001]")
                                 ' Only for B does the port stay COM3; with no sign, or with type
                                 ' A, Send sets Com_Nuber to Com0.
                                 Assert.Equal(If(hidtype = "B", "COM3", "Com0"), Com_Nuber)
                                 UiThread.Pump(500)
                             End Sub)
                If sign IsNot Nothing Then Assert.DoesNotContain(sign.Lines, Function(l) l.Contains("HID image"))
            Finally
                If sign IsNot Nothing Then sign.Dispose()
            End Try
        Next
    End Sub

End Class
