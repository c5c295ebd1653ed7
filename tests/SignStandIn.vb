Imports System.Diagnostics
Imports System.IO

''' <summary>Starts the stand-in LED sign (stubs/LedSign) for a test and collects what it prints.</summary>
Public Class SignStandIn
    Implements IDisposable

    Private ReadOnly Proc As Process
    Public ReadOnly Lines As New List(Of String)

    Public Sub New(ByVal ParamArray args As String())
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "LedSign", "bin", "Debug", "net48", "LedSign.exe")
        Dim info As New ProcessStartInfo("mono", """" & Path.GetFullPath(exe) & """ " & String.Join(" ", args)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Proc = Process.Start(info)
        AddHandler Proc.OutputDataReceived, Sub(s, e)
                                                If e.Data IsNot Nothing Then SyncLock Lines : Lines.Add(e.Data) : End SyncLock
                                            End Sub
        Proc.BeginOutputReadLine()
        Try
            WaitFor("ready", 20000)
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    ''' <summary>Waits, pumping the window messages, until a printed line contains text; returns that line.</summary>
    Public Function WaitFor(ByVal text As String, Optional ByVal milliseconds As Integer = 10000) As String
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            SyncLock Lines
                Dim found As String = Lines.FirstOrDefault(Function(l) l.Contains(text))
                If found IsNot Nothing Then Return found
            End SyncLock
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While Now < until
        Throw New TimeoutException("the stand-in sign did not print """ & text & """; it printed: " & String.Join(" | ", Lines))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Proc.HasExited Then Proc.Kill()
        Proc.WaitForExit(5000)
        ' A killed stand-in leaves its device links behind; without them the program finds no sign.
        For Each link As String In {"/dev/hidraw0", "/dev/ttyUSB0"}
            File.Delete(link)
        Next
    End Sub
End Class
