Partial Class IconForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents P90 As System.Windows.Forms.ToolStripButton
    Friend WithEvents To10 As System.Windows.Forms.ToolStrip
    Friend WithEvents P9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P29 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P39 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P49 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P59 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P69 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P79 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P89 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P99 As System.Windows.Forms.ToolStripButton
    Friend WithEvents To9 As System.Windows.Forms.ToolStrip
    Friend WithEvents P8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P28 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P38 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P48 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P58 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P68 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P78 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P88 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P98 As System.Windows.Forms.ToolStripButton
    Friend WithEvents To8 As System.Windows.Forms.ToolStrip
    Friend WithEvents P7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P27 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P37 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P47 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P57 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P67 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P77 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P87 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P97 As System.Windows.Forms.ToolStripButton
    Friend WithEvents To7 As System.Windows.Forms.ToolStrip
    Friend WithEvents P6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P26 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P36 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P46 As System.Windows.Forms.ToolStripButton
    Friend WithEvents P56 As System.Windows.Forms.ToolStripButton
End Class
