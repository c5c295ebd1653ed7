Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimerForm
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
        Me.GB2 = New System.Windows.Forms.GroupBox
        Me.Timetext1 = New System.Windows.Forms.RichTextBox
        Me.STTime = New System.Windows.Forms.ComboBox
        Me.TILabel2 = New System.Windows.Forms.Label
        Me.TimeColor = New System.Windows.Forms.ComboBox
        Me.TILabel3 = New System.Windows.Forms.Label
        Me.TILabel1 = New System.Windows.Forms.Label
        Me.ZKBut = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.To9 = New System.Windows.Forms.CheckBox
        Me.To3 = New System.Windows.Forms.CheckBox
        Me.To2 = New System.Windows.Forms.CheckBox
        Me.To10 = New System.Windows.Forms.CheckBox
        Me.To7 = New System.Windows.Forms.CheckBox
        Me.To6 = New System.Windows.Forms.CheckBox
        Me.To5 = New System.Windows.Forms.CheckBox
        Me.To4 = New System.Windows.Forms.CheckBox
        Me.To1 = New System.Windows.Forms.ComboBox
        Me.TILabel4 = New System.Windows.Forms.Label
        Me.GB1 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.GB2.SuspendLayout()
        Me.GB1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GB2
        '
        Me.GB2.Controls.Add(Me.Timetext1)
        Me.GB2.Controls.Add(Me.STTime)
        Me.GB2.Controls.Add(Me.TILabel2)
        Me.GB2.Controls.Add(Me.TimeColor)
        Me.GB2.Controls.Add(Me.TILabel3)
        Me.GB2.Controls.Add(Me.TILabel1)
        Me.GB2.Controls.Add(Me.ZKBut)
        Me.GB2.Controls.Add(Me.Button6)
        Me.GB2.Controls.Add(Me.Button5)
        Me.GB2.Controls.Add(Me.To9)
        Me.GB2.Controls.Add(Me.To3)
        Me.GB2.Controls.Add(Me.To2)
        Me.GB2.Controls.Add(Me.To10)
        Me.GB2.Controls.Add(Me.To7)
        Me.GB2.Controls.Add(Me.To6)
        Me.GB2.Controls.Add(Me.To5)
        Me.GB2.Controls.Add(Me.To4)
        Me.GB2.Controls.Add(Me.To1)
        Me.GB2.Controls.Add(Me.TILabel4)
        Me.GB2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB2.Location = New System.Drawing.Point(8, 57)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(487, 124)
        Me.GB2.TabIndex = 3
        Me.GB2.TabStop = False
        Me.GB2.Text = "时间日期"
        '
        'Timetext1
        '
        Me.Timetext1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Timetext1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Timetext1.Location = New System.Drawing.Point(69, 22)
        Me.Timetext1.MaxLength = 18
        Me.Timetext1.Multiline = False
        Me.Timetext1.Name = "Timetext1"
        Me.Timetext1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Timetext1.Size = New System.Drawing.Size(223, 21)
        Me.Timetext1.TabIndex = 45
        Me.Timetext1.Text = ""
        '
        'STTime
        '
        Me.STTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.STTime.FormattingEnabled = True
        Me.STTime.Location = New System.Drawing.Point(335, 22)
        Me.STTime.MaxDropDownItems = 14
        Me.STTime.Name = "STTime"
        Me.STTime.Size = New System.Drawing.Size(43, 23)
        Me.STTime.TabIndex = 43
        '
        'TILabel2
        '
        Me.TILabel2.AutoEllipsis = True
        Me.TILabel2.Location = New System.Drawing.Point(297, 26)
        Me.TILabel2.Name = "TILabel2"
        Me.TILabel2.Size = New System.Drawing.Size(34, 15)
        Me.TILabel2.TabIndex = 44
        Me.TILabel2.Text = "停留:"
        '
        'TimeColor
        '
        Me.TimeColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TimeColor.FormattingEnabled = True
        Me.TimeColor.Location = New System.Drawing.Point(425, 22)
        Me.TimeColor.Name = "TimeColor"
        Me.TimeColor.Size = New System.Drawing.Size(53, 23)
        Me.TimeColor.TabIndex = 42
        '
        'TILabel3
        '
        Me.TILabel3.AutoEllipsis = True
        Me.TILabel3.Location = New System.Drawing.Point(385, 26)
        Me.TILabel3.Name = "TILabel3"
        Me.TILabel3.Size = New System.Drawing.Size(34, 15)
        Me.TILabel3.TabIndex = 41
        Me.TILabel3.Text = "颜色:"
        '
        'TILabel1
        '
        Me.TILabel1.AutoEllipsis = True
        Me.TILabel1.Location = New System.Drawing.Point(10, 28)
        Me.TILabel1.Name = "TILabel1"
        Me.TILabel1.Size = New System.Drawing.Size(55, 15)
        Me.TILabel1.TabIndex = 39
        Me.TILabel1.Text = "固定文字"
        '
        'ZKBut
        '
        Me.ZKBut.Location = New System.Drawing.Point(312, 90)
        Me.ZKBut.Name = "ZKBut"
        Me.ZKBut.Size = New System.Drawing.Size(69, 23)
        Me.ZKBut.TabIndex = 27
        Me.ZKBut.Text = "下载字库"
        Me.ZKBut.UseVisualStyleBackColor = True
        Me.ZKBut.Visible = False
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button6.Location = New System.Drawing.Point(408, 90)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(70, 23)
        Me.Button6.TabIndex = 29
        Me.Button6.Text = "Cancel"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button5.Location = New System.Drawing.Point(408, 58)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(70, 23)
        Me.Button5.TabIndex = 27
        Me.Button5.Text = "OK"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'To9
        '
        Me.To9.AutoEllipsis = True
        Me.To9.Location = New System.Drawing.Point(208, 94)
        Me.To9.Name = "To9"
        Me.To9.Size = New System.Drawing.Size(50, 19)
        Me.To9.TabIndex = 38
        Me.To9.Text = "时间"
        Me.To9.UseVisualStyleBackColor = True
        '
        'To3
        '
        Me.To3.AutoEllipsis = True
        Me.To3.Location = New System.Drawing.Point(309, 59)
        Me.To3.Name = "To3"
        Me.To3.Size = New System.Drawing.Size(76, 19)
        Me.To3.TabIndex = 37
        Me.To3.Text = "24小时制"
        Me.To3.UseVisualStyleBackColor = True
        '
        'To2
        '
        Me.To2.AutoEllipsis = True
        Me.To2.Location = New System.Drawing.Point(249, 59)
        Me.To2.Name = "To2"
        Me.To2.Size = New System.Drawing.Size(57, 19)
        Me.To2.TabIndex = 36
        Me.To2.Text = "2位年"
        Me.To2.UseVisualStyleBackColor = True
        '
        'To10
        '
        Me.To10.AutoEllipsis = True
        Me.To10.Location = New System.Drawing.Point(266, 94)
        Me.To10.Name = "To10"
        Me.To10.Size = New System.Drawing.Size(38, 19)
        Me.To10.TabIndex = 35
        Me.To10.Text = "秒"
        Me.To10.UseVisualStyleBackColor = True
        '
        'To7
        '
        Me.To7.AutoEllipsis = True
        Me.To7.Location = New System.Drawing.Point(148, 94)
        Me.To7.Name = "To7"
        Me.To7.Size = New System.Drawing.Size(50, 19)
        Me.To7.TabIndex = 34
        Me.To7.Text = "星期"
        Me.To7.UseVisualStyleBackColor = True
        '
        'To6
        '
        Me.To6.AutoEllipsis = True
        Me.To6.Location = New System.Drawing.Point(101, 94)
        Me.To6.Name = "To6"
        Me.To6.Size = New System.Drawing.Size(38, 19)
        Me.To6.TabIndex = 33
        Me.To6.Text = "日"
        Me.To6.UseVisualStyleBackColor = True
        '
        'To5
        '
        Me.To5.AutoEllipsis = True
        Me.To5.Location = New System.Drawing.Point(54, 94)
        Me.To5.Name = "To5"
        Me.To5.Size = New System.Drawing.Size(38, 19)
        Me.To5.TabIndex = 32
        Me.To5.Text = "月"
        Me.To5.UseVisualStyleBackColor = True
        '
        'To4
        '
        Me.To4.AutoEllipsis = True
        Me.To4.Location = New System.Drawing.Point(12, 94)
        Me.To4.Name = "To4"
        Me.To4.Size = New System.Drawing.Size(38, 19)
        Me.To4.TabIndex = 31
        Me.To4.Text = "年"
        Me.To4.UseVisualStyleBackColor = True
        '
        'To1
        '
        Me.To1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.To1.FormattingEnabled = True
        Me.To1.Location = New System.Drawing.Point(69, 56)
        Me.To1.MaxDropDownItems = 14
        Me.To1.Name = "To1"
        Me.To1.Size = New System.Drawing.Size(168, 23)
        Me.To1.TabIndex = 30
        '
        'TILabel4
        '
        Me.TILabel4.AutoEllipsis = True
        Me.TILabel4.Location = New System.Drawing.Point(10, 62)
        Me.TILabel4.Name = "TILabel4"
        Me.TILabel4.Size = New System.Drawing.Size(55, 15)
        Me.TILabel4.TabIndex = 28
        Me.TILabel4.Text = "显示风格"
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.PictureBox1)
        Me.GB1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.Location = New System.Drawing.Point(29, 3)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(445, 48)
        Me.GB1.TabIndex = 9
        Me.GB1.TabStop = False
        Me.GB1.Text = "预览"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(53, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(322, 18)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'TimerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(502, 196)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.GB2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TimerForm"
        Me.ShowInTaskbar = False
        Me.Text = "Timer"
        Me.GB2.ResumeLayout(False)
        Me.GB1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GB2 As System.Windows.Forms.GroupBox
    Friend WithEvents ZKBut As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents To9 As System.Windows.Forms.CheckBox
    Friend WithEvents To3 As System.Windows.Forms.CheckBox
    Friend WithEvents To2 As System.Windows.Forms.CheckBox
    Friend WithEvents To10 As System.Windows.Forms.CheckBox
    Friend WithEvents To7 As System.Windows.Forms.CheckBox
    Friend WithEvents To6 As System.Windows.Forms.CheckBox
    Friend WithEvents To5 As System.Windows.Forms.CheckBox
    Friend WithEvents To4 As System.Windows.Forms.CheckBox
    Friend WithEvents To1 As System.Windows.Forms.ComboBox
    Friend WithEvents TILabel4 As System.Windows.Forms.Label
    Friend WithEvents STTime As System.Windows.Forms.ComboBox
    Friend WithEvents TILabel2 As System.Windows.Forms.Label
    Friend WithEvents TimeColor As System.Windows.Forms.ComboBox
    Friend WithEvents TILabel3 As System.Windows.Forms.Label
    Friend WithEvents TILabel1 As System.Windows.Forms.Label
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Timetext1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
End Class
