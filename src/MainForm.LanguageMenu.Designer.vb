Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PilText As System.Windows.Forms.RichTextBox
    Friend WithEvents TR6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TR7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TR8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TR9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TR10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TZ10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TF10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TT10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TA10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer_text As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SysA As System.Windows.Forms.ImageList
    Friend WithEvents SysS As System.Windows.Forms.ImageList
    Friend WithEvents SysT As System.Windows.Forms.ImageList
    Friend WithEvents SysF As System.Windows.Forms.ImageList
    Friend WithEvents THTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DelTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActPil1 As System.Windows.Forms.PictureBox
    Friend WithEvents ComSP1 As SerialPortEx
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents LTOOLS0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BDTTool1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTOOLS4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTOOLS5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTOOLS6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTOOLS7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTOOLS8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTOOLS9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTOOLS10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTOOLS11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTOOLS12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTOOLS13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTOOLS14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTOOLS15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Type1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ComTool1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TxTGifTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindLEDTool As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolType1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents USBCOMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFF_ON1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents B16Tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C16Tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F16Tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S7Other As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents OtherT1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents KJDH1 As System.Windows.Forms.ToolStripButton

End Class
