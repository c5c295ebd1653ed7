<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BDT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BDT))
        Me.GB4 = New System.Windows.Forms.GroupBox
        Me.BLa1 = New System.Windows.Forms.Label
        Me.TBar1 = New System.Windows.Forms.TrackBar
        Me.Sd1 = New System.Windows.Forms.RadioButton
        Me.Au1 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.D02 = New System.Windows.Forms.DateTimePicker
        Me.D01 = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Che1 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.StS1 = New System.Windows.Forms.StatusStrip
        Me.ZktextTool = New System.Windows.Forms.ToolStripStatusLabel
        Me.Button1 = New System.Windows.Forms.Button
        Me.SerialPort1 = New SerialPortEx(Me.components)
        Me.SerialPort2 = New SerialPortEx(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GB4.SuspendLayout()
        CType(Me.TBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.StS1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB4
        '
        Me.GB4.Controls.Add(Me.BLa1)
        Me.GB4.Controls.Add(Me.TBar1)
        Me.GB4.Controls.Add(Me.Sd1)
        Me.GB4.Controls.Add(Me.Au1)
        Me.GB4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB4.Location = New System.Drawing.Point(10, 2)
        Me.GB4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB4.Name = "GB4"
        Me.GB4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB4.Size = New System.Drawing.Size(338, 92)
        Me.GB4.TabIndex = 9
        Me.GB4.TabStop = False
        Me.GB4.Text = "亮度调节"
        '
        'BLa1
        '
        Me.BLa1.AutoSize = True
        Me.BLa1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BLa1.Location = New System.Drawing.Point(275, 19)
        Me.BLa1.Name = "BLa1"
        Me.BLa1.Size = New System.Drawing.Size(40, 16)
        Me.BLa1.TabIndex = 3
        Me.BLa1.Text = "100%"
        '
        'TBar1
        '
        Me.TBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TBar1.AutoSize = False
        Me.TBar1.LargeChange = 1
        Me.TBar1.Location = New System.Drawing.Point(7, 19)
        Me.TBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TBar1.Maximum = 9
        Me.TBar1.Name = "TBar1"
        Me.TBar1.Size = New System.Drawing.Size(273, 36)
        Me.TBar1.TabIndex = 0
        '
        'Sd1
        '
        Me.Sd1.AutoEllipsis = True
        Me.Sd1.Location = New System.Drawing.Point(196, 62)
        Me.Sd1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Sd1.Name = "Sd1"
        Me.Sd1.Size = New System.Drawing.Size(128, 24)
        Me.Sd1.TabIndex = 2
        Me.Sd1.TabStop = True
        Me.Sd1.Text = "手动"
        Me.Sd1.UseVisualStyleBackColor = True
        '
        'Au1
        '
        Me.Au1.AutoEllipsis = True
        Me.Au1.Enabled = False
        Me.Au1.Location = New System.Drawing.Point(58, 62)
        Me.Au1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Au1.Name = "Au1"
        Me.Au1.Size = New System.Drawing.Size(104, 24)
        Me.Au1.TabIndex = 1
        Me.Au1.TabStop = True
        Me.Au1.Text = "自动"
        Me.Au1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(10, 102)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(338, 144)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "定时开关机"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Controls.Add(Me.Che1)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 21)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(208, 110)
        Me.GroupBox3.TabIndex = 65
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "自动"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.D02)
        Me.Panel1.Controls.Add(Me.D01)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(9, 18)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(191, 85)
        Me.Panel1.TabIndex = 65
        '
        'D02
        '
        Me.D02.CustomFormat = "HH:mm:ss"
        Me.D02.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.D02.Location = New System.Drawing.Point(84, 48)
        Me.D02.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.D02.Name = "D02"
        Me.D02.ShowUpDown = True
        Me.D02.Size = New System.Drawing.Size(90, 21)
        Me.D02.TabIndex = 72
        '
        'D01
        '
        Me.D01.CustomFormat = "HH:mm:ss"
        Me.D01.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.D01.Location = New System.Drawing.Point(84, 11)
        Me.D01.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.D01.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.D01.Name = "D01"
        Me.D01.ShowUpDown = True
        Me.D01.Size = New System.Drawing.Size(90, 21)
        Me.D01.TabIndex = 71
        Me.D01.Value = New Date(2011, 8, 19, 18, 27, 0, 0)
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Location = New System.Drawing.Point(8, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 15)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "关机时间:"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 15)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "开机时间:"
        '
        'Che1
        '
        Me.Che1.AutoEllipsis = True
        Me.Che1.Location = New System.Drawing.Point(93, -3)
        Me.Che1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Che1.Name = "Che1"
        Me.Che1.Size = New System.Drawing.Size(62, 24)
        Me.Che1.TabIndex = 64
        Me.Che1.Text = "使用"
        Me.Che1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Location = New System.Drawing.Point(222, 21)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(110, 110)
        Me.GroupBox2.TabIndex = 64
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "手动"
        '
        'Button4
        '
        Me.Button4.AutoEllipsis = True
        Me.Button4.Location = New System.Drawing.Point(17, 65)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(76, 28)
        Me.Button4.TabIndex = 67
        Me.Button4.Text = "立即关机"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.AutoEllipsis = True
        Me.Button3.Location = New System.Drawing.Point(17, 28)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(76, 28)
        Me.Button3.TabIndex = 66
        Me.Button3.Text = "立即开机"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.AutoEllipsis = True
        Me.Button2.Location = New System.Drawing.Point(211, 254)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 31)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "设置"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'StS1
        '
        Me.StS1.BackColor = System.Drawing.SystemColors.Control
        Me.StS1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZktextTool})
        Me.StS1.Location = New System.Drawing.Point(0, 292)
        Me.StS1.Name = "StS1"
        Me.StS1.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StS1.Size = New System.Drawing.Size(360, 24)
        Me.StS1.TabIndex = 11
        Me.StS1.Text = "StatusStrip1"
        '
        'ZktextTool
        '
        Me.ZktextTool.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ZktextTool.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ZktextTool.Name = "ZktextTool"
        Me.ZktextTool.Size = New System.Drawing.Size(343, 19)
        Me.ZktextTool.Spring = True
        Me.ZktextTool.Text = "状态:"
        Me.ZktextTool.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.Location = New System.Drawing.Point(37, 254)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 31)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "读取当前配置"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SerialPort1
        '
        '
        'SerialPort2
        '
        '
        'Timer1
        '
        '
        'BDT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(360, 316)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.StS1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GB4)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BDT"
        Me.ShowInTaskbar = False
        Me.Text = "B&T"
        Me.GB4.ResumeLayout(False)
        Me.GB4.PerformLayout()
        CType(Me.TBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.StS1.ResumeLayout(False)
        Me.StS1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GB4 As System.Windows.Forms.GroupBox
    Friend WithEvents TBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Sd1 As System.Windows.Forms.RadioButton
    Friend WithEvents Au1 As System.Windows.Forms.RadioButton
    Friend WithEvents BLa1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Che1 As System.Windows.Forms.CheckBox
    Friend WithEvents StS1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ZktextTool As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SerialPort1 As SerialPortEx
    Friend WithEvents SerialPort2 As SerialPortEx
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents D02 As System.Windows.Forms.DateTimePicker
    Friend WithEvents D01 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
