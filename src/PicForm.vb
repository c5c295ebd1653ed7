Public Class PicForm
    Inherits System.Windows.Forms.Form
    Friend WithEvents GB1 As New GroupBox
    Friend WithEvents PictureBox1 As New PictureBox
    Friend WithEvents ListBox1 As New ListBox

    Public Sub Tu_Yu_ADD(ByVal n As Short)
    End Sub
End Class
