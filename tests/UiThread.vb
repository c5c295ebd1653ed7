Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' The program's forms are default instances, which Visual Basic keeps per thread, and Windows Forms
''' wants one thread for its windows: every test runs its steps here, on one thread with a message loop.
''' </summary>
Public Module UiThread
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private Worker As Thread

    Public Sub Run(ByVal body As Action)
        SyncLock Work
            If Worker Is Nothing Then
                Worker = New Thread(AddressOf Loop1) With {.IsBackground = True}
                Worker.SetApartmentState(ApartmentState.STA)
                Worker.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim(False)
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Lets the message loop run for a while, as a user's pause would.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Now < until
    End Sub

    Private Sub Loop1()
        Dim item As Action = Nothing
        Do
            If Work.TryTake(item, 20) Then item() Else Application.DoEvents()
        Loop
    End Sub
End Module
