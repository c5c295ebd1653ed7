<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LEDSysForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LEDSysForm))
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.SLABEL6 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.SLABEL5 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.SLABEL4 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.SLABEL3 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.SLABEL2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.SLABEL1 = New System.Windows.Forms.Label()
        Me.GB2 = New System.Windows.Forms.GroupBox()
        Me.GB6 = New System.Windows.Forms.GroupBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.GB5 = New System.Windows.Forms.GroupBox()
        Me.Sao1 = New System.Windows.Forms.RadioButton()
        Me.Sao4 = New System.Windows.Forms.RadioButton()
        Me.Sao8 = New System.Windows.Forms.RadioButton()
        Me.Sao16 = New System.Windows.Forms.RadioButton()
        Me.Pi1 = New System.Windows.Forms.PictureBox()
        Me.GB3 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.text1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SerialPort1 = New SerialPortEx(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort2 = New SerialPortEx(Me.components)
        Me.GB1.SuspendLayout()
        Me.GB2.SuspendLayout()
        Me.GB6.SuspendLayout()
        Me.GB5.SuspendLayout()
        CType(Me.Pi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.Label8)
        Me.GB1.Controls.Add(Me.ComboBox6)
        Me.GB1.Controls.Add(Me.SLABEL6)
        Me.GB1.Controls.Add(Me.ComboBox7)
        Me.GB1.Controls.Add(Me.SLABEL5)
        Me.GB1.Controls.Add(Me.ComboBox3)
        Me.GB1.Controls.Add(Me.SLABEL4)
        Me.GB1.Controls.Add(Me.ComboBox4)
        Me.GB1.Controls.Add(Me.SLABEL3)
        Me.GB1.Controls.Add(Me.ComboBox2)
        Me.GB1.Controls.Add(Me.SLABEL2)
        Me.GB1.Controls.Add(Me.ComboBox1)
        Me.GB1.Controls.Add(Me.SLABEL1)
        Me.GB1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.Location = New System.Drawing.Point(7, 5)
        Me.GB1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB1.Name = "GB1"
        Me.GB1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB1.Size = New System.Drawing.Size(325, 123)
        Me.GB1.TabIndex = 0
        Me.GB1.TabStop = False
        Me.GB1.Text = "屏参设置"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(0, 15)
        Me.Label8.TabIndex = 12
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"RG", "GR"})
        Me.ComboBox6.Location = New System.Drawing.Point(238, 82)
        Me.ComboBox6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(80, 23)
        Me.ComboBox6.TabIndex = 11
        '
        'SLABEL6
        '
        Me.SLABEL6.AutoEllipsis = True
        Me.SLABEL6.Location = New System.Drawing.Point(162, 89)
        Me.SLABEL6.Name = "SLABEL6"
        Me.SLABEL6.Size = New System.Drawing.Size(58, 15)
        Me.SLABEL6.TabIndex = 10
        Me.SLABEL6.Text = "红绿互换:"
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"单色", "双基色"})
        Me.ComboBox7.Location = New System.Drawing.Point(78, 83)
        Me.ComboBox7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(76, 23)
        Me.ComboBox7.TabIndex = 9
        '
        'SLABEL5
        '
        Me.SLABEL5.AutoEllipsis = True
        Me.SLABEL5.Location = New System.Drawing.Point(8, 89)
        Me.SLABEL5.Name = "SLABEL5"
        Me.SLABEL5.Size = New System.Drawing.Size(58, 15)
        Me.SLABEL5.TabIndex = 8
        Me.SLABEL5.Text = "颜色类型:"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"低有效", "高有效"})
        Me.ComboBox3.Location = New System.Drawing.Point(238, 51)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(80, 23)
        Me.ComboBox3.TabIndex = 7
        '
        'SLABEL4
        '
        Me.SLABEL4.AutoEllipsis = True
        Me.SLABEL4.Location = New System.Drawing.Point(163, 56)
        Me.SLABEL4.Name = "SLABEL4"
        Me.SLABEL4.Size = New System.Drawing.Size(57, 15)
        Me.SLABEL4.TabIndex = 6
        Me.SLABEL4.Text = "OE 极 性:"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"低有效", "高有效"})
        Me.ComboBox4.Location = New System.Drawing.Point(79, 51)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(76, 23)
        Me.ComboBox4.TabIndex = 5
        '
        'SLABEL3
        '
        Me.SLABEL3.AutoEllipsis = True
        Me.SLABEL3.Location = New System.Drawing.Point(9, 56)
        Me.SLABEL3.Name = "SLABEL3"
        Me.SLABEL3.Size = New System.Drawing.Size(58, 15)
        Me.SLABEL3.TabIndex = 4
        Me.SLABEL3.Text = "数据极性:"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"32", "48", "64", "80", "96", "112", "128", "144", "160", "176", "192", "208", "224", "240", "256", "272", "288", "304", "320"})
        Me.ComboBox2.Location = New System.Drawing.Point(239, 18)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox2.TabIndex = 3
        '
        'SLABEL2
        '
        Me.SLABEL2.AutoEllipsis = True
        Me.SLABEL2.Location = New System.Drawing.Point(163, 24)
        Me.SLABEL2.Name = "SLABEL2"
        Me.SLABEL2.Size = New System.Drawing.Size(58, 15)
        Me.SLABEL2.TabIndex = 2
        Me.SLABEL2.Text = "屏幕宽度:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"8", "16", "24", "32"})
        Me.ComboBox1.Location = New System.Drawing.Point(79, 18)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(76, 23)
        Me.ComboBox1.TabIndex = 1
        '
        'SLABEL1
        '
        Me.SLABEL1.AutoEllipsis = True
        Me.SLABEL1.Location = New System.Drawing.Point(9, 24)
        Me.SLABEL1.Name = "SLABEL1"
        Me.SLABEL1.Size = New System.Drawing.Size(58, 15)
        Me.SLABEL1.TabIndex = 0
        Me.SLABEL1.Text = "屏幕高度:"
        '
        'GB2
        '
        Me.GB2.Controls.Add(Me.GB6)
        Me.GB2.Controls.Add(Me.GB5)
        Me.GB2.Controls.Add(Me.Pi1)
        Me.GB2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB2.Location = New System.Drawing.Point(345, 5)
        Me.GB2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB2.Name = "GB2"
        Me.GB2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB2.Size = New System.Drawing.Size(259, 251)
        Me.GB2.TabIndex = 1
        Me.GB2.TabStop = False
        Me.GB2.Text = "扫描方式设置"
        '
        'GB6
        '
        Me.GB6.Controls.Add(Me.ComboBox5)
        Me.GB6.Location = New System.Drawing.Point(7, 181)
        Me.GB6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB6.Name = "GB6"
        Me.GB6.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB6.Size = New System.Drawing.Size(245, 62)
        Me.GB6.TabIndex = 2
        Me.GB6.TabStop = False
        Me.GB6.Text = "走线模式"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"0.0常规室内屏"})
        Me.ComboBox5.Location = New System.Drawing.Point(7, 25)
        Me.ComboBox5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(230, 23)
        Me.ComboBox5.TabIndex = 8
        '
        'GB5
        '
        Me.GB5.Controls.Add(Me.Sao1)
        Me.GB5.Controls.Add(Me.Sao4)
        Me.GB5.Controls.Add(Me.Sao8)
        Me.GB5.Controls.Add(Me.Sao16)
        Me.GB5.Location = New System.Drawing.Point(7, 126)
        Me.GB5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB5.Name = "GB5"
        Me.GB5.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB5.Size = New System.Drawing.Size(245, 47)
        Me.GB5.TabIndex = 1
        Me.GB5.TabStop = False
        Me.GB5.Text = "扫描方式"
        '
        'Sao1
        '
        Me.Sao1.AutoEllipsis = True
        Me.Sao1.Enabled = False
        Me.Sao1.Location = New System.Drawing.Point(184, 22)
        Me.Sao1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Sao1.Name = "Sao1"
        Me.Sao1.Size = New System.Drawing.Size(49, 19)
        Me.Sao1.TabIndex = 3
        Me.Sao1.TabStop = True
        Me.Sao1.Text = "静态"
        Me.Sao1.UseVisualStyleBackColor = True
        '
        'Sao4
        '
        Me.Sao4.AutoEllipsis = True
        Me.Sao4.Location = New System.Drawing.Point(129, 22)
        Me.Sao4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Sao4.Name = "Sao4"
        Me.Sao4.Size = New System.Drawing.Size(42, 19)
        Me.Sao4.TabIndex = 2
        Me.Sao4.TabStop = True
        Me.Sao4.Text = "1/4"
        Me.Sao4.UseVisualStyleBackColor = True
        '
        'Sao8
        '
        Me.Sao8.AutoEllipsis = True
        Me.Sao8.Location = New System.Drawing.Point(70, 22)
        Me.Sao8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Sao8.Name = "Sao8"
        Me.Sao8.Size = New System.Drawing.Size(42, 19)
        Me.Sao8.TabIndex = 1
        Me.Sao8.TabStop = True
        Me.Sao8.Text = "1/8"
        Me.Sao8.UseVisualStyleBackColor = True
        '
        'Sao16
        '
        Me.Sao16.AutoEllipsis = True
        Me.Sao16.Location = New System.Drawing.Point(8, 22)
        Me.Sao16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Sao16.Name = "Sao16"
        Me.Sao16.Size = New System.Drawing.Size(49, 19)
        Me.Sao16.TabIndex = 0
        Me.Sao16.TabStop = True
        Me.Sao16.Text = "1/16"
        Me.Sao16.UseVisualStyleBackColor = True
        '
        'Pi1
        '
        Me.Pi1.BackColor = System.Drawing.SystemColors.Window
        Me.Pi1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pi1.Location = New System.Drawing.Point(5, 25)
        Me.Pi1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Pi1.Name = "Pi1"
        Me.Pi1.Size = New System.Drawing.Size(249, 86)
        Me.Pi1.TabIndex = 0
        Me.Pi1.TabStop = False
        '
        'GB3
        '
        Me.GB3.Controls.Add(Me.Button1)
        Me.GB3.Controls.Add(Me.ComboBox8)
        Me.GB3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB3.Location = New System.Drawing.Point(7, 136)
        Me.GB3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB3.Name = "GB3"
        Me.GB3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB3.Size = New System.Drawing.Size(325, 120)
        Me.GB3.TabIndex = 2
        Me.GB3.TabStop = False
        Me.GB3.Text = "ID号设置"
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.Location = New System.Drawing.Point(7, 69)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 31)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "回读ID号"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.ComboBox8.Location = New System.Drawing.Point(7, 29)
        Me.ComboBox8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(76, 23)
        Me.ComboBox8.TabIndex = 11
        '
        'Button2
        '
        Me.Button2.AutoEllipsis = True
        Me.Button2.Enabled = False
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(13, 268)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(132, 36)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "设置到控制卡"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.AutoEllipsis = True
        Me.Button3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(168, 268)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(134, 36)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "从控制卡回读参数"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.AutoEllipsis = True
        Me.Button4.Enabled = False
        Me.Button4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(336, 268)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(132, 36)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "恢复出厂值"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.AutoEllipsis = True
        Me.Button5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(496, 268)
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(93, 36)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "返回"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.text1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 311)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(607, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'text1
        '
        Me.text1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.text1.Name = "text1"
        Me.text1.Size = New System.Drawing.Size(590, 17)
        Me.text1.Spring = True
        Me.text1.Text = "ToolStripStatusLabel1"
        Me.text1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "0.0.bmp")
        Me.ImageList1.Images.SetKeyName(1, "1.0.bmp")
        Me.ImageList1.Images.SetKeyName(2, "2.0.bmp")
        Me.ImageList1.Images.SetKeyName(3, "2.1.bmp")
        Me.ImageList1.Images.SetKeyName(4, "2.2.bmp")
        '
        'Timer2
        '
        Me.Timer2.Interval = 150
        '
        'LEDSysForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(607, 333)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GB3)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.GB1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LEDSysForm"
        Me.ShowInTaskbar = False
        Me.Text = "硬件参数设置"
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        Me.GB2.ResumeLayout(False)
        Me.GB6.ResumeLayout(False)
        Me.GB5.ResumeLayout(False)
        CType(Me.Pi1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB3.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents GB2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents SLABEL1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents SLABEL2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents SLABEL4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents SLABEL3 As System.Windows.Forms.Label
    Friend WithEvents Pi1 As System.Windows.Forms.PictureBox
    Friend WithEvents GB5 As System.Windows.Forms.GroupBox
    Friend WithEvents GB6 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Sao16 As System.Windows.Forms.RadioButton
    Friend WithEvents Sao1 As System.Windows.Forms.RadioButton
    Friend WithEvents Sao4 As System.Windows.Forms.RadioButton
    Friend WithEvents Sao8 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents SLABEL6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents SLABEL5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GB3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents text1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents SerialPort1 As SerialPortEx
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents SerialPort2 As SerialPortEx
End Class
