' Stand-in for the helper classes of a common USB HID sample (Debugging, DeviceManagement, Hid), with
' only the members MainForm.ReadAndWriteToDevice calls. They work on Linux's HID device files
' (/dev/hidraw*): an output report is written as report id 0 and 64 bytes, an input report is read
' as 64 bytes. The handle's value is the file descriptor.
Public Class Debugging
End Class

Public Class DeviceManagement
    ''' <summary>The first HID device file, or "" when there is none.</summary>
    Public Function FindDevice() As String
        If Not IO.Directory.Exists("/dev") Then Return ""
        Dim paths As String() = IO.Directory.GetFiles("/dev", "hidraw*")
        Array.Sort(paths)
        Return If(paths.Length > 0, paths(0), "")
    End Function
End Class

Public Class Hid
    <Runtime.InteropServices.DllImport("libc", SetLastError:=True)> Private Shared Function open(ByVal path As String, ByVal flags As Integer) As Integer
    End Function
    <Runtime.InteropServices.DllImport("libc", SetLastError:=True)> Private Shared Function close(ByVal fd As Integer) As Integer
    End Function
    <Runtime.InteropServices.DllImport("libc", SetLastError:=True)> Private Shared Function read(ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
    End Function
    <Runtime.InteropServices.DllImport("libc", SetLastError:=True)> Private Shared Function write(ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
    End Function
    ' pollfd is { int fd; short events; short revents; }, here two ints: fd, then events (POLLIN = 1).
    <Runtime.InteropServices.DllImport("libc", SetLastError:=True)> Private Shared Function poll(ByVal fds As Integer(), ByVal n As UInteger, ByVal timeout As Integer) As Integer
    End Function

    ''' <summary>Opens the device file for reading and writing (O_RDWR | O_NOCTTY); invalid on failure.</summary>
    Public Function OpenDevice(ByVal path As String) As Microsoft.Win32.SafeHandles.SafeFileHandle
        Return New Microsoft.Win32.SafeHandles.SafeFileHandle(New IntPtr(open(path, 2 Or &H100)), False)
    End Function

    Public Sub CloseDevice(ByVal handle As Microsoft.Win32.SafeHandles.SafeFileHandle)
        close(handle.DangerousGetHandle().ToInt32())
    End Sub

    ''' <summary>Writes one output report: report id 0, then the 64 bytes.</summary>
    Public Function SendOutputReport(ByVal handle As Microsoft.Win32.SafeHandles.SafeFileHandle, ByVal report As Byte()) As Boolean
        Dim buf(64) As Byte
        Array.Copy(report, 0, buf, 1, 64)
        Return write(handle.DangerousGetHandle().ToInt32(), buf, New IntPtr(65)).ToInt32() = 65
    End Function

    ''' <summary>Reads one 64-byte input report; Nothing when it has not come within timeout ms.</summary>
    Public Function GetInputReport(ByVal handle As Microsoft.Win32.SafeHandles.SafeFileHandle, ByVal timeout As Integer) As Byte()
        Dim fd As Integer = handle.DangerousGetHandle().ToInt32(), report(63) As Byte, got As Integer = 0
        Dim buf(63) As Byte, until As Date = Now.AddMilliseconds(timeout)
        Do While got < 64 And Now < until
            If poll(New Integer() {fd, 1}, 1, Math.Max(1, CInt((until - Now).TotalMilliseconds))) > 0 Then
                Dim n As Integer = read(fd, buf, New IntPtr(64 - got)).ToInt32()
                If n <= 0 Then Return Nothing
                Array.Copy(buf, 0, report, got, n)
                got += n
            End If
        Loop
        Return If(got = 64, report, Nothing)
    End Function
End Class
