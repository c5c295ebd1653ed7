''' <summary>
''' Stand-in LED sign: plays the sign that the program talks to, over a pseudo-terminal linked as
''' a serial port and one linked as a USB HID device file. It prints what it receives and answers
''' from its own state. Options (name value): --type F --height 16 --width 320 --color 0
''' --serial /dev/ttyUSB0 --hid /dev/hidraw0 --hidtype B --hidwidth 44 --out (folder for received images).
''' </summary>
Module Program
    Public Options As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"type", "F"}, {"height", "16"}, {"width", "320"}, {"color", "0"},
        {"serial", "/dev/ttyUSB0"}, {"hid", "/dev/hidraw0"}, {"hidtype", "B"}, {"hidwidth", "44"}, {"out", "."}}

    Public Sub Log(ByVal line As String)
        SyncLock Options
            Console.WriteLine(line)
            Console.Out.Flush()
        End SyncLock
    End Sub

    Function Main(ByVal args As String()) As Integer
        For i As Integer = 0 To args.Length - 1
            If args(i).StartsWith("--") Then
                Dim value As String = If(i + 1 < args.Length AndAlso Not args(i + 1).StartsWith("--"), args(i + 1), "true")
                Options(args(i).Substring(2)) = value
            End If
        Next
        Dim parts As New List(Of Thread)
        For Each start As ThreadStart In Starts
            Dim t As New Thread(start) With {.IsBackground = True}
            t.Start()
            parts.Add(t)
        Next
        ' Ready once both sides have linked their device files.
        For Each link As String In {Options("serial"), Options("hid")}
            Do Until File.Exists(link)
                Thread.Sleep(10)
            Loop
        Next
        Log("LED sign stand-in ready")
        For Each t As Thread In parts
            t.Join()
        Next
        Return 0
    End Function

    ''' <summary>Each part of the sign (serial, USB HID) adds its loop here.</summary>
    Public ReadOnly Property Starts As ThreadStart()
        Get
            Return New ThreadStart() {AddressOf SerialSign.Run, AddressOf HidSign.Run}
        End Get
    End Property
End Module
