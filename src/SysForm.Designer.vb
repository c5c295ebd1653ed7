<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SysForm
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
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.YLABEL1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.GB1 = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.YLABEL4 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.YLABEL3 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.YLABEL2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.GB2 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.YLABEL8 = New System.Windows.Forms.Label
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.YLABEL9 = New System.Windows.Forms.Label
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.YLABEL7 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.YLABEL6 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.YLABEL5 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Text1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Button5 = New System.Windows.Forms.Button
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GB1.SuspendLayout()
        Me.GB2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.SteelBlue
        Me.TreeView1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.Location = New System.Drawing.Point(12, 23)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(110, 228)
        Me.TreeView1.TabIndex = 0
        '
        'YLABEL1
        '
        Me.YLABEL1.AutoSize = True
        Me.YLABEL1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YLABEL1.Location = New System.Drawing.Point(17, 8)
        Me.YLABEL1.Name = "YLABEL1"
        Me.YLABEL1.Size = New System.Drawing.Size(67, 15)
        Me.YLABEL1.TabIndex = 1
        Me.YLABEL1.Text = "显示屏列表"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(12, 264)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 26)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "增加"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(74, 264)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(48, 26)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "删除"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.Button4)
        Me.GB1.Controls.Add(Me.YLABEL4)
        Me.GB1.Controls.Add(Me.ComboBox3)
        Me.GB1.Controls.Add(Me.YLABEL3)
        Me.GB1.Controls.Add(Me.ComboBox2)
        Me.GB1.Controls.Add(Me.YLABEL2)
        Me.GB1.Controls.Add(Me.ComboBox1)
        Me.GB1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.Location = New System.Drawing.Point(139, 12)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(291, 98)
        Me.GB1.TabIndex = 4
        Me.GB1.TabStop = False
        Me.GB1.Text = "串口设置"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(172, 62)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 26)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "刷新串口列表"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'YLABEL4
        '
        Me.YLABEL4.AutoSize = True
        Me.YLABEL4.Location = New System.Drawing.Point(6, 69)
        Me.YLABEL4.Name = "YLABEL4"
        Me.YLABEL4.Size = New System.Drawing.Size(46, 15)
        Me.YLABEL4.TabIndex = 5
        Me.YLABEL4.Text = "波特率:"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"57600"})
        Me.ComboBox3.Location = New System.Drawing.Point(71, 66)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(69, 23)
        Me.ComboBox3.TabIndex = 4
        '
        'YLABEL3
        '
        Me.YLABEL3.AutoSize = True
        Me.YLABEL3.Location = New System.Drawing.Point(146, 32)
        Me.YLABEL3.Name = "YLABEL3"
        Me.YLABEL3.Size = New System.Drawing.Size(46, 15)
        Me.YLABEL3.TabIndex = 3
        Me.YLABEL3.Text = "串口号:"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(199, 28)
        Me.ComboBox2.MaxDropDownItems = 12
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(73, 23)
        Me.ComboBox2.TabIndex = 2
        '
        'YLABEL2
        '
        Me.YLABEL2.AutoSize = True
        Me.YLABEL2.Location = New System.Drawing.Point(6, 32)
        Me.YLABEL2.Name = "YLABEL2"
        Me.YLABEL2.Size = New System.Drawing.Size(58, 15)
        Me.YLABEL2.TabIndex = 1
        Me.YLABEL2.Text = "通讯方式:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"RS232", "RS485"})
        Me.ComboBox1.Location = New System.Drawing.Point(71, 29)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(69, 23)
        Me.ComboBox1.TabIndex = 0
        '
        'GB2
        '
        Me.GB2.Controls.Add(Me.TextBox1)
        Me.GB2.Controls.Add(Me.YLABEL8)
        Me.GB2.Controls.Add(Me.ComboBox7)
        Me.GB2.Controls.Add(Me.YLABEL9)
        Me.GB2.Controls.Add(Me.ComboBox8)
        Me.GB2.Controls.Add(Me.YLABEL7)
        Me.GB2.Controls.Add(Me.ComboBox5)
        Me.GB2.Controls.Add(Me.YLABEL6)
        Me.GB2.Controls.Add(Me.ComboBox6)
        Me.GB2.Controls.Add(Me.YLABEL5)
        Me.GB2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB2.Location = New System.Drawing.Point(139, 116)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(290, 135)
        Me.GB2.TabIndex = 5
        Me.GB2.TabStop = False
        Me.GB2.Text = "软件系统设置"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(82, 27)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(146, 21)
        Me.TextBox1.TabIndex = 14
        '
        'YLABEL8
        '
        Me.YLABEL8.AutoSize = True
        Me.YLABEL8.Location = New System.Drawing.Point(6, 96)
        Me.YLABEL8.Name = "YLABEL8"
        Me.YLABEL8.Size = New System.Drawing.Size(58, 15)
        Me.YLABEL8.TabIndex = 13
        Me.YLABEL8.Text = "控制卡ID:"
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Enabled = False
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.ComboBox7.Location = New System.Drawing.Point(71, 92)
        Me.ComboBox7.MaxDropDownItems = 10
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(69, 23)
        Me.ComboBox7.TabIndex = 12
        '
        'YLABEL9
        '
        Me.YLABEL9.AutoSize = True
        Me.YLABEL9.Location = New System.Drawing.Point(146, 96)
        Me.YLABEL9.Name = "YLABEL9"
        Me.YLABEL9.Size = New System.Drawing.Size(58, 15)
        Me.YLABEL9.TabIndex = 11
        Me.YLABEL9.Text = "屏幕颜色:"
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"单基色", "双基色"})
        Me.ComboBox8.Location = New System.Drawing.Point(211, 92)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(69, 23)
        Me.ComboBox8.TabIndex = 10
        '
        'YLABEL7
        '
        Me.YLABEL7.AutoSize = True
        Me.YLABEL7.Location = New System.Drawing.Point(146, 67)
        Me.YLABEL7.Name = "YLABEL7"
        Me.YLABEL7.Size = New System.Drawing.Size(58, 15)
        Me.YLABEL7.TabIndex = 9
        Me.YLABEL7.Text = "屏幕高度:"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"8", "16", "24", "32"})
        Me.ComboBox5.Location = New System.Drawing.Point(211, 63)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(69, 23)
        Me.ComboBox5.TabIndex = 8
        '
        'YLABEL6
        '
        Me.YLABEL6.AutoSize = True
        Me.YLABEL6.Location = New System.Drawing.Point(6, 67)
        Me.YLABEL6.Name = "YLABEL6"
        Me.YLABEL6.Size = New System.Drawing.Size(58, 15)
        Me.YLABEL6.TabIndex = 7
        Me.YLABEL6.Text = "屏幕长度:"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"32", "48", "64", "80", "96", "112", "128", "144", "160", "176", "192", "208", "224", "240", "256", "272", "288", "304", "320"})
        Me.ComboBox6.Location = New System.Drawing.Point(71, 63)
        Me.ComboBox6.MaxDropDownItems = 12
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(69, 23)
        Me.ComboBox6.TabIndex = 6
        '
        'YLABEL5
        '
        Me.YLABEL5.AutoSize = True
        Me.YLABEL5.Location = New System.Drawing.Point(6, 32)
        Me.YLABEL5.Name = "YLABEL5"
        Me.YLABEL5.Size = New System.Drawing.Size(70, 15)
        Me.YLABEL5.TabIndex = 3
        Me.YLABEL5.Text = "显示屏名称:"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(199, 266)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(66, 24)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "确定"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Text1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 297)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(442, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Text1
        '
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(427, 17)
        Me.Text1.Spring = True
        Me.Text1.Text = "状态:"
        Me.Text1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(324, 266)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(74, 24)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "测试"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'SerialPort1
        '
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'Timer2
        '
        Me.Timer2.Interval = 400
        '
        'SysForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(442, 319)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.YLABEL1)
        Me.Controls.Add(Me.TreeView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SysForm"
        Me.ShowInTaskbar = False
        Me.Text = "系统参数配置"
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        Me.GB2.ResumeLayout(False)
        Me.GB2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents YLABEL1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents YLABEL2 As System.Windows.Forms.Label
    Friend WithEvents YLABEL3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents GB2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents YLABEL5 As System.Windows.Forms.Label
    Friend WithEvents YLABEL7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents YLABEL6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents YLABEL9 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents YLABEL8 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Text1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents YLABEL4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
