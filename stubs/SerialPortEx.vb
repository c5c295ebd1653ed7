''' <summary>
''' System.IO.Ports.SerialPort with what Mono's lacks: Mono never raises DataReceived and its
''' ReceivedBytesThreshold setter throws. Under Mono a thread watches the open port and raises
''' DataReceived once ReceivedBytesThreshold bytes wait; elsewhere the framework's event is passed on.
''' </summary>
Public Class SerialPortEx
    Inherits System.IO.Ports.SerialPort
    Private Shared ReadOnly Mono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
    Private Threshold As Integer = 1, Opens As Integer
    Public Shadows Event DataReceived As System.IO.Ports.SerialDataReceivedEventHandler

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
        AddHandler MyBase.DataReceived, Sub(s, e) RaiseEvent DataReceived(s, e)
    End Sub

    Public Shadows Property ReceivedBytesThreshold As Integer
        Get
            Return Threshold
        End Get
        Set(ByVal value As Integer)
            Threshold = value
            If Not Mono Then MyBase.ReceivedBytesThreshold = value
        End Set
    End Property

    Public Shadows Sub Open()
        MyBase.Open()
        Opens += 1
        Dim n As Integer = Opens
        If Mono Then Call New System.Threading.Thread(Sub() Watch(n)) With {.IsBackground = True}.Start()
    End Sub

    Private Sub Watch(ByVal n As Integer)
        Try
            Do While IsOpen AndAlso n = Opens
                If BytesToRead >= Threshold Then RaiseEvent DataReceived(Me, Nothing) Else System.Threading.Thread.Sleep(5)
            Loop
        Catch
        End Try
    End Sub
End Class
