Imports System.Runtime.InteropServices

''' <summary>
''' A pseudo-terminal in raw mode, its slave end linked at a device path (such as /dev/ttyUSB0),
''' so that the program finds the stand-in sign where it looks for a real one.
''' </summary>
Public Class Pty
    <DllImport("libc", SetLastError:=True)> Private Shared Function posix_openpt(ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Shared Function grantpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Shared Function unlockpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Shared Function ptsname(ByVal fd As Integer) As IntPtr
    End Function
    <DllImport("libc", SetLastError:=True)> Private Shared Function open(ByVal path As String, ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Shared Function tcgetattr(ByVal fd As Integer, ByVal termios As Byte()) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Shared Function tcsetattr(ByVal fd As Integer, ByVal optionalActions As Integer, ByVal termios As Byte()) As Integer
    End Function
    <DllImport("libc")> Private Shared Sub cfmakeraw(ByVal termios As Byte())
    End Sub
    <DllImport("libc", SetLastError:=True)> Private Shared Function read(ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
    End Function
    <DllImport("libc", SetLastError:=True)> Private Shared Function write(ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
    End Function
    <DllImport("libc", SetLastError:=True)> Private Shared Function symlink(ByVal target As String, ByVal link As String) As Integer
    End Function

    Private Const O_RDWR As Integer = 2, O_NOCTTY As Integer = &H100
    Private ReadOnly master As Integer
    Public ReadOnly LinkPath As String

    Public Sub New(ByVal linkPath As String)
        master = posix_openpt(O_RDWR Or O_NOCTTY)
        If master < 0 OrElse grantpt(master) <> 0 OrElse unlockpt(master) <> 0 Then Throw New IOException("no pseudo-terminal")
        Dim slaveName As String
        ' ptsname answers in one static buffer, and the serial and USB HID sides start at once.
        SyncLock GetType(Pty)
            slaveName = Marshal.PtrToStringAnsi(ptsname(master))
        End SyncLock
        ' The stand-in keeps the slave open, so the master does not read EIO while the program has the port closed.
        Dim slave As Integer = open(slaveName, O_RDWR Or O_NOCTTY)
        Dim t(255) As Byte
        tcgetattr(slave, t)
        cfmakeraw(t)
        tcsetattr(slave, 0, t)
        tcgetattr(master, t)
        cfmakeraw(t)
        tcsetattr(master, 0, t)
        Try
            File.Delete(linkPath)
        Catch
        End Try
        If symlink(slaveName, linkPath) <> 0 Then Throw New IOException("cannot link " & linkPath)
        Me.LinkPath = linkPath
    End Sub

    ''' <summary>Blocks until bytes arrive; returns how many were read into buf.</summary>
    Public Function Read(ByVal buf As Byte()) As Integer
        Do
            Dim n As Integer = CInt(read(master, buf, New IntPtr(buf.Length)))
            If n > 0 Then Return n
            Thread.Sleep(20)
        Loop
    End Function

    Public Sub Write(ByVal data As Byte())
        write(master, data, New IntPtr(data.Length))
    End Sub

    Public Sub Remove()
        Try
            File.Delete(LinkPath)
        Catch
        End Try
    End Sub
End Class
