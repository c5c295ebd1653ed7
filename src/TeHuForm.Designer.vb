<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TeHuForm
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
        Me.GB1 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GB2 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.XiuZ2 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.XiuZ1 = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Hutext1 = New System.Windows.Forms.RichTextBox
        Me.Tetext1 = New System.Windows.Forms.RichTextBox
        Me.TeHuTime = New System.Windows.Forms.ComboBox
        Me.THLabel2 = New System.Windows.Forms.Label
        Me.TeHuColor = New System.Windows.Forms.ComboBox
        Me.THLabel3 = New System.Windows.Forms.Label
        Me.THLabel1 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.TH2 = New System.Windows.Forms.CheckBox
        Me.TH1 = New System.Windows.Forms.ComboBox
        Me.THLabel4 = New System.Windows.Forms.Label
        Me.GB1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB2.SuspendLayout()
        CType(Me.XiuZ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XiuZ1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.PictureBox1)
        Me.GB1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.Location = New System.Drawing.Point(28, 2)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(445, 48)
        Me.GB1.TabIndex = 11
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
        'GB2
        '
        Me.GB2.Controls.Add(Me.CheckBox1)
        Me.GB2.Controls.Add(Me.XiuZ2)
        Me.GB2.Controls.Add(Me.Label2)
        Me.GB2.Controls.Add(Me.XiuZ1)
        Me.GB2.Controls.Add(Me.Label1)
        Me.GB2.Controls.Add(Me.Hutext1)
        Me.GB2.Controls.Add(Me.Tetext1)
        Me.GB2.Controls.Add(Me.TeHuTime)
        Me.GB2.Controls.Add(Me.THLabel2)
        Me.GB2.Controls.Add(Me.TeHuColor)
        Me.GB2.Controls.Add(Me.THLabel3)
        Me.GB2.Controls.Add(Me.THLabel1)
        Me.GB2.Controls.Add(Me.Button6)
        Me.GB2.Controls.Add(Me.Button5)
        Me.GB2.Controls.Add(Me.TH2)
        Me.GB2.Controls.Add(Me.TH1)
        Me.GB2.Controls.Add(Me.THLabel4)
        Me.GB2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB2.Location = New System.Drawing.Point(7, 55)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(487, 120)
        Me.GB2.TabIndex = 10
        Me.GB2.TabStop = False
        Me.GB2.Text = "温湿度"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoEllipsis = True
        Me.CheckBox1.Location = New System.Drawing.Point(7, 56)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(50, 19)
        Me.CheckBox1.TabIndex = 51
        Me.CheckBox1.Text = "修正"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'XiuZ2
        '
        Me.XiuZ2.Location = New System.Drawing.Point(243, 52)
        Me.XiuZ2.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.XiuZ2.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.XiuZ2.Name = "XiuZ2"
        Me.XiuZ2.Size = New System.Drawing.Size(41, 21)
        Me.XiuZ2.TabIndex = 50
        Me.XiuZ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(184, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 15)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "湿度修正"
        '
        'XiuZ1
        '
        Me.XiuZ1.Location = New System.Drawing.Point(123, 52)
        Me.XiuZ1.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.XiuZ1.Minimum = New Decimal(New Integer() {15, 0, 0, -2147483648})
        Me.XiuZ1.Name = "XiuZ1"
        Me.XiuZ1.Size = New System.Drawing.Size(41, 21)
        Me.XiuZ1.TabIndex = 48
        Me.XiuZ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(64, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "温度修正"
        '
        'Hutext1
        '
        Me.Hutext1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Hutext1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hutext1.Location = New System.Drawing.Point(185, 22)
        Me.Hutext1.MaxLength = 10
        Me.Hutext1.Multiline = False
        Me.Hutext1.Name = "Hutext1"
        Me.Hutext1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Hutext1.Size = New System.Drawing.Size(113, 21)
        Me.Hutext1.TabIndex = 46
        Me.Hutext1.Text = ""
        '
        'Tetext1
        '
        Me.Tetext1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tetext1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tetext1.Location = New System.Drawing.Point(64, 22)
        Me.Tetext1.MaxLength = 10
        Me.Tetext1.Multiline = False
        Me.Tetext1.Name = "Tetext1"
        Me.Tetext1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Tetext1.Size = New System.Drawing.Size(115, 21)
        Me.Tetext1.TabIndex = 45
        Me.Tetext1.Text = ""
        '
        'TeHuTime
        '
        Me.TeHuTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TeHuTime.FormattingEnabled = True
        Me.TeHuTime.Location = New System.Drawing.Point(339, 22)
        Me.TeHuTime.MaxDropDownItems = 14
        Me.TeHuTime.Name = "TeHuTime"
        Me.TeHuTime.Size = New System.Drawing.Size(43, 23)
        Me.TeHuTime.TabIndex = 43
        '
        'THLabel2
        '
        Me.THLabel2.AutoEllipsis = True
        Me.THLabel2.Location = New System.Drawing.Point(302, 26)
        Me.THLabel2.Name = "THLabel2"
        Me.THLabel2.Size = New System.Drawing.Size(34, 15)
        Me.THLabel2.TabIndex = 44
        Me.THLabel2.Text = "停留:"
        '
        'TeHuColor
        '
        Me.TeHuColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TeHuColor.FormattingEnabled = True
        Me.TeHuColor.Location = New System.Drawing.Point(425, 22)
        Me.TeHuColor.Name = "TeHuColor"
        Me.TeHuColor.Size = New System.Drawing.Size(53, 23)
        Me.TeHuColor.TabIndex = 42
        '
        'THLabel3
        '
        Me.THLabel3.AutoEllipsis = True
        Me.THLabel3.Location = New System.Drawing.Point(386, 26)
        Me.THLabel3.Name = "THLabel3"
        Me.THLabel3.Size = New System.Drawing.Size(34, 15)
        Me.THLabel3.TabIndex = 41
        Me.THLabel3.Text = "颜色:"
        '
        'THLabel1
        '
        Me.THLabel1.AutoEllipsis = True
        Me.THLabel1.Location = New System.Drawing.Point(5, 26)
        Me.THLabel1.Name = "THLabel1"
        Me.THLabel1.Size = New System.Drawing.Size(55, 15)
        Me.THLabel1.TabIndex = 39
        Me.THLabel1.Text = "固定文字"
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button6.Location = New System.Drawing.Point(412, 74)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(66, 26)
        Me.Button6.TabIndex = 29
        Me.Button6.Text = "Cancel"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button5.Location = New System.Drawing.Point(313, 77)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(69, 25)
        Me.Button5.TabIndex = 27
        Me.Button5.Text = "OK"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TH2
        '
        Me.TH2.AutoEllipsis = True
        Me.TH2.Location = New System.Drawing.Point(222, 82)
        Me.TH2.Name = "TH2"
        Me.TH2.Size = New System.Drawing.Size(70, 19)
        Me.TH2.TabIndex = 36
        Me.TH2.Text = "华氏(℉)"
        Me.TH2.UseVisualStyleBackColor = True
        '
        'TH1
        '
        Me.TH1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TH1.FormattingEnabled = True
        Me.TH1.Items.AddRange(New Object() {"{W}℃ {S}%", "{W}℃", "{S}%"})
        Me.TH1.Location = New System.Drawing.Point(64, 80)
        Me.TH1.MaxDropDownItems = 14
        Me.TH1.Name = "TH1"
        Me.TH1.Size = New System.Drawing.Size(147, 23)
        Me.TH1.TabIndex = 30
        '
        'THLabel4
        '
        Me.THLabel4.AutoEllipsis = True
        Me.THLabel4.Location = New System.Drawing.Point(5, 85)
        Me.THLabel4.Name = "THLabel4"
        Me.THLabel4.Size = New System.Drawing.Size(55, 15)
        Me.THLabel4.TabIndex = 28
        Me.THLabel4.Text = "显示风格"
        '
        'TeHuForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(500, 179)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.GB2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TeHuForm"
        Me.ShowInTaskbar = False
        Me.Text = "T&H"
        Me.GB1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB2.ResumeLayout(False)
        CType(Me.XiuZ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XiuZ1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GB2 As System.Windows.Forms.GroupBox
    Friend WithEvents Tetext1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TeHuTime As System.Windows.Forms.ComboBox
    Friend WithEvents THLabel2 As System.Windows.Forms.Label
    Friend WithEvents TeHuColor As System.Windows.Forms.ComboBox
    Friend WithEvents THLabel3 As System.Windows.Forms.Label
    Friend WithEvents THLabel1 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TH2 As System.Windows.Forms.CheckBox
    Friend WithEvents TH1 As System.Windows.Forms.ComboBox
    Friend WithEvents THLabel4 As System.Windows.Forms.Label
    Friend WithEvents Hutext1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents XiuZ1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents XiuZ2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
