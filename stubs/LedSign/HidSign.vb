''' <summary>
''' The badge's USB HID side, on a pseudo-terminal linked at --hid: each output report arrives as
''' report id 0 and 64 bytes, each answer is one 64-byte input report. Query "LCY" F2 is answered
''' with CC, the type letter (--hidtype) and the width (--hidwidth); erase DD starts an image, every
''' packet after it is kept, and commit 99 writes the image to hid-image.bin in --out and prints it.
''' </summary>
Module HidSign
    Public Sub Run()
        Dim pty As New Pty(Options("hid"))
        Dim type As String = Options("hidtype"), width As Integer = CInt(Options("hidwidth"))
        Dim buf(4095) As Byte, got As New List(Of Byte), image As New List(Of Byte), loading As Boolean = False
        Log("HID sign " & type & " " & width & " wide on " & pty.LinkPath)
        Do
            got.AddRange(buf.Take(pty.Read(buf)))
            Do While got.Count >= 65
                Dim r As Byte() = got.Skip(1).Take(64).ToArray()
                got.RemoveRange(0, 65)
                Dim cmd As Integer = If(r(0) = &H4C And r(1) = &H43 And r(2) = &H59 And r.Skip(4).All(Function(b) b = 0), r(3), -1)
                Dim answer(63) As Byte
                Array.Copy(New Byte() {&H4C, &H43, &H59, 32, 32, 32, 32, 32}, answer, 8)
                If cmd = &HF2 Then
                    loading = False
                    answer = New Byte(63) {}
                    answer(0) = &HCC
                    answer(1) = AscW(type)
                    answer(4) = width \ 256
                    answer(5) = width Mod 256
                    answer(6) = 11
                ElseIf cmd = &HDD Then
                    image.Clear()
                    loading = True
                ElseIf cmd = &H99 And loading Then
                    loading = False
                    Dim file As String = Path.Combine(Options("out"), "hid-image.bin")
                    IO.File.WriteAllBytes(file, image.ToArray())
                    Log("HID image " & image.Count & " bytes (" & image.Count \ 64 & " packets) in " & file & ":" & Rows(image, type))
                ElseIf loading Then
                    image.AddRange(r)
                Else
                    Log("HID report ignored: " & BitConverter.ToString(r, 0, 4))
                    Continue Do
                End If
                pty.Write(answer)
            Loop
        Loop
    End Sub

    ''' <summary>The header entries (20 bytes, 20×FF = unused): row, type, frames and data offset.</summary>
    Function Rows(ByVal image As List(Of Byte), ByVal type As String) As String
        Dim s As String = ""
        For i As Integer = 0 To If(type = "F", 99, 9)
            If i * 20 + 20 > image.Count Then Exit For
            Dim e As Byte() = image.Skip(i * 20).Take(20).ToArray()
            If e.All(Function(b) b = &HFF) Then
                If type = "F" Then Exit For
            Else
                s &= " row " & i + 1 & " type " & e(7) & " frames " & e(12) & " at " & (e(16) * 16777216 + e(17) * 65536 + e(18) * 256 + e(19)) & ";"
            End If
        Next
        Return s
    End Function
End Module
