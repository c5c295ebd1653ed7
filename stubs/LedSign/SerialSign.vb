''' <summary>
''' The sign's serial side (frames 7E ... 7E), on a pseudo-terminal linked at --serial. It checks each
''' frame's checksum, answers from its own state and prints what it got: F2 probe (type, size, colour),
''' F1 clock, FB/FA hardware, BB/BA brightness and timer, CF on/off, DF/0F start-up animation and
''' charge icon, DD/CD program blocks (joined into serial-image.bin in --out). --badsum refuses every
''' checksum but the probe's.
''' </summary>
Module SerialSign
    Dim Hardware As Byte() = {1, 0, 0, 16, 0, 0, 0, &H10, 0, 0}
    Dim Brightness As Byte() = {10, 0, 0, 0, 0, 0, 0, 0, &HFF}
    Dim StartUp As Byte() = {1, 1}
    Dim Image As New List(Of Byte)
    Dim NewImage As Boolean = True

    Public Sub Run()
        Dim width As Integer = CInt(Options("width"))
        Hardware(1) = CByte(width \ 256) : Hardware(2) = CByte(width Mod 256) : Hardware(3) = CByte(Options("height"))
        Dim port As New Pty(Options("serial"))
        Dim frame As New List(Of Byte), inFrame As Boolean, buf(4095) As Byte
        Do
            Dim n As Integer = port.Read(buf)
            For i As Integer = 0 To n - 1
                If buf(i) <> &H7E Then
                    If inFrame Then frame.Add(buf(i))
                ElseIf inFrame AndAlso frame.Count > 0 Then
                    Dim reply As Byte() = Answer(frame.ToArray())
                    If reply IsNot Nothing Then port.Write(reply)
                    frame.Clear() : inFrame = False
                Else
                    inFrame = True
                End If
            Next
        Loop
    End Sub

    ''' <summary>frame = stuffed body (CMD 00 00 payload) and checksum, without the 7E marks.</summary>
    Function Answer(ByVal frame As Byte()) As Byte()
        Dim sum As Integer = 0
        For i As Integer = 0 To frame.Length - 2
            sum += frame(i)
        Next
        sum = sum And &HFF
        Dim cs As Byte = frame(frame.Length - 1)
        Dim body As New List(Of Byte)
        For i As Integer = 0 To frame.Length - 2
            If frame(i) = &H7D AndAlso i < frame.Length - 2 Then
                i += 1
                body.Add(If(frame(i) = 1, CByte(&H7E), CByte(&H7D)))
            Else
                body.Add(frame(i))
            End If
        Next
        Dim cmd As Byte = body(0), p As Byte() = body.Skip(3).ToArray()
        Log("serial got " & BitConverter.ToString(frame) & " (command " & cmd.ToString("X2") & ")")
        If cmd = &HF2 Then
            NewImage = True
            Return {&HCC, CByte(AscW(Options("type"))), 0, Hardware(1), Hardware(2), Hardware(3), CByte(Options("color")), &H10}
        End If
        If (cs <> sum AndAlso Not (cs = &H7D AndAlso sum = &H7E)) OrElse Options.ContainsKey("badsum") Then
            Log("serial checksum refused")
            Return {&HEE}
        End If
        Select Case cmd
            Case &HF1
                Log(String.Format("serial clock 20{0:00}-{1:00}-{2:00} {3:00}:{4:00}:{5:00} weekday {6}", p(6), p(4), p(3), p(2), p(1), p(0), p(5)))
            Case &HFB
                Return Hardware
            Case &HFA
                Hardware = p
            Case &HBB
                Return Brightness
            Case &HBA
                Brightness = p
            Case &HCF
                Log("serial power " & If(p(0) = 0, "on", "off"))
            Case &HDF
                Return StartUp
            Case &HF
                StartUp = p.Take(2).ToArray()
            Case &HDD, &HCD
                If NewImage Then Image.Clear()
                NewImage = False
                Image.AddRange(p.Skip(If(cmd = &HCD, 1, 0)))
                File.WriteAllBytes(Path.Combine(Options("out"), "serial-image.bin"), Image.ToArray())
                Log("serial image " & Image.Count & " bytes")
            Case Else
                Return {&HEE}
        End Select
        If cmd = &HFA OrElse cmd = &HBA OrElse cmd = &HF Then Log("serial set " & cmd.ToString("X2") & " " & BitConverter.ToString(p))
        Return {&HCC}
    End Function
End Module
