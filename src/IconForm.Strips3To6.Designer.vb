Partial Class IconForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents P66 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P76 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P86 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P96 As System.Windows.Forms.ToolStripButton
    Friend WithEvents To6 As System.Windows.Forms.ToolStrip
    Friend WithEvents P5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P25 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P35 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P45 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P55 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P65 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P75 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P85 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P95 As System.Windows.Forms.ToolStripButton
    Friend WithEvents To5 As System.Windows.Forms.ToolStrip
    Friend WithEvents P4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P24 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P34 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P44 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P54 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P64 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P74 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P84 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P94 As System.Windows.Forms.ToolStripButton
    Friend WithEvents To4 As System.Windows.Forms.ToolStrip
    Friend WithEvents P3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P33 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P43 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P53 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P63 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P73 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P83 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P93 As System.Windows.Forms.ToolStripButton
    Friend WithEvents To3 As System.Windows.Forms.ToolStrip
    Friend WithEvents P2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P22 As System.Windows.Forms.ToolStripButton
End Class
