Public Class TXTgifForm
    Inherits System.Windows.Forms.Form
    Friend WithEvents Font1 As New ToolStripComboBox
    Friend WithEvents FontSize1 As New ToolStripComboBox
    Friend WithEvents Color1 As New ComboBox
    Friend WithEvents TxTGifPlay As New ToolStripButton
    Friend WithEvents GB1 As New GroupBox
    Friend WithEvents PictureBox1 As New PictureBox
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents TextBox2 As New TextBox
    Friend WithEvents Timer1 As New Timer
    Friend WithEvents LeftText1 As New ToolStripButton
    Friend WithEvents ComeText1 As New ToolStripButton
    Friend WithEvents RiText1 As New ToolStripButton
    Friend WithEvents X_ID As New NumericUpDown
    Friend WithEvents Y_ID As New NumericUpDown
    Friend WithEvents GifAction As New ComboBox

    Public Function Form2_ini() As Boolean
        Return True
    End Function

    Public Function TxTGif_Long() As Short
        Return 0
    End Function

    Public Function TxT_Gif_Paly2_BMP(ByVal pi As Integer, ByVal pii As Integer, ByVal MaxLong As Integer, ByVal frame As Integer, ByVal Align As Integer, ByVal font As Font, ByVal XOff As Integer, ByVal YOff As Integer, ByVal color As Color, ByVal style As Integer) As Bitmap
        Return New Bitmap(LED_X + 2, LED_Y + 2)
    End Function
End Class
