<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OFF_ON
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OFF_ON))
        Me.StS1 = New System.Windows.Forms.StatusStrip
        Me.ZktextTool = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadB2 = New System.Windows.Forms.RadioButton
        Me.RadB1 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadB4 = New System.Windows.Forms.RadioButton
        Me.RadB3 = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort2 = New SerialPortEx(Me.components)
        Me.StS1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StS1
        '
        Me.StS1.BackColor = System.Drawing.SystemColors.Control
        Me.StS1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZktextTool})
        Me.StS1.Location = New System.Drawing.Point(0, 165)
        Me.StS1.Name = "StS1"
        Me.StS1.Size = New System.Drawing.Size(266, 24)
        Me.StS1.TabIndex = 13
        Me.StS1.Text = "StatusStrip1"
        '
        'ZktextTool
        '
        Me.ZktextTool.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ZktextTool.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ZktextTool.Name = "ZktextTool"
        Me.ZktextTool.Size = New System.Drawing.Size(251, 19)
        Me.ZktextTool.Spring = True
        Me.ZktextTool.Text = "状态:"
        Me.ZktextTool.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadB2)
        Me.GroupBox1.Controls.Add(Me.RadB1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(239, 53)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "开机动画"
        '
        'RadB2
        '
        Me.RadB2.AutoEllipsis = True
        Me.RadB2.Location = New System.Drawing.Point(145, 25)
        Me.RadB2.Name = "RadB2"
        Me.RadB2.Size = New System.Drawing.Size(82, 19)
        Me.RadB2.TabIndex = 1
        Me.RadB2.TabStop = True
        Me.RadB2.Text = "不显示"
        Me.RadB2.UseVisualStyleBackColor = True
        '
        'RadB1
        '
        Me.RadB1.AutoEllipsis = True
        Me.RadB1.Location = New System.Drawing.Point(22, 25)
        Me.RadB1.Name = "RadB1"
        Me.RadB1.Size = New System.Drawing.Size(70, 19)
        Me.RadB1.TabIndex = 0
        Me.RadB1.TabStop = True
        Me.RadB1.Text = "显示"
        Me.RadB1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadB4)
        Me.GroupBox2.Controls.Add(Me.RadB3)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 71)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(239, 59)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "充电图标"
        '
        'RadB4
        '
        Me.RadB4.AutoEllipsis = True
        Me.RadB4.Location = New System.Drawing.Point(145, 25)
        Me.RadB4.Name = "RadB4"
        Me.RadB4.Size = New System.Drawing.Size(82, 19)
        Me.RadB4.TabIndex = 1
        Me.RadB4.TabStop = True
        Me.RadB4.Text = "不显示"
        Me.RadB4.UseVisualStyleBackColor = True
        '
        'RadB3
        '
        Me.RadB3.AutoEllipsis = True
        Me.RadB3.Location = New System.Drawing.Point(22, 25)
        Me.RadB3.Name = "RadB3"
        Me.RadB3.Size = New System.Drawing.Size(70, 19)
        Me.RadB3.TabIndex = 0
        Me.RadB3.TabStop = True
        Me.RadB3.Text = "显示"
        Me.RadB3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(34, 136)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(70, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "回读"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.AutoEllipsis = True
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(157, 136)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(70, 23)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "设置"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'OFF_ON
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(266, 189)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StS1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OFF_ON"
        Me.ShowInTaskbar = False
        Me.Text = "OFF_ON"
        Me.StS1.ResumeLayout(False)
        Me.StS1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StS1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ZktextTool As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadB1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadB4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadB3 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SerialPort2 As SerialPortEx
End Class
