<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DtimerForm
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
        Me.STtime = New System.Windows.Forms.ComboBox()
        Me.DLabel2 = New System.Windows.Forms.Label()
        Me.DTimeColor = New System.Windows.Forms.ComboBox()
        Me.DLabel3 = New System.Windows.Forms.Label()
        Me.DLabel1 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GB2 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.D03 = New System.Windows.Forms.CheckBox()
        Me.D02 = New System.Windows.Forms.DateTimePicker()
        Me.DLabel4 = New System.Windows.Forms.Label()
        Me.D01 = New System.Windows.Forms.DateTimePicker()
        Me.DLabel5 = New System.Windows.Forms.Label()
        Me.Do3 = New System.Windows.Forms.CheckBox()
        Me.Do4 = New System.Windows.Forms.ComboBox()
        Me.DLabel8 = New System.Windows.Forms.Label()
        Me.Gr3 = New System.Windows.Forms.GroupBox()
        Me.Dg2 = New System.Windows.Forms.RadioButton()
        Me.Dg1 = New System.Windows.Forms.RadioButton()
        Me.Dg4 = New System.Windows.Forms.RadioButton()
        Me.Dg3 = New System.Windows.Forms.RadioButton()
        Me.DTimetext1 = New System.Windows.Forms.RichTextBox()
        Me.Do2 = New System.Windows.Forms.DateTimePicker()
        Me.DLabel6 = New System.Windows.Forms.Label()
        Me.Do1 = New System.Windows.Forms.DateTimePicker()
        Me.DLabel7 = New System.Windows.Forms.Label()
        Me.JS1 = New System.Windows.Forms.CheckBox()
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GB3 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CM8 = New System.Windows.Forms.ComboBox()
        Me.CM7 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CM6 = New System.Windows.Forms.ComboBox()
        Me.CM5 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CM4 = New System.Windows.Forms.ComboBox()
        Me.CM3 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CM2 = New System.Windows.Forms.ComboBox()
        Me.CM1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RM4 = New System.Windows.Forms.RadioButton()
        Me.RM3 = New System.Windows.Forms.RadioButton()
        Me.RM2 = New System.Windows.Forms.RadioButton()
        Me.RM1 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.DTimetext2 = New System.Windows.Forms.RichTextBox()
        Me.DTimeColor1 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.JS2 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GB2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Gr3.SuspendLayout()
        Me.GB1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'STtime
        '
        Me.STtime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.STtime.FormattingEnabled = True
        Me.STtime.Location = New System.Drawing.Point(384, 0)
        Me.STtime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.STtime.MaxDropDownItems = 14
        Me.STtime.Name = "STtime"
        Me.STtime.Size = New System.Drawing.Size(49, 23)
        Me.STtime.TabIndex = 43
        '
        'DLabel2
        '
        Me.DLabel2.AutoEllipsis = True
        Me.DLabel2.Location = New System.Drawing.Point(340, 4)
        Me.DLabel2.Name = "DLabel2"
        Me.DLabel2.Size = New System.Drawing.Size(34, 15)
        Me.DLabel2.TabIndex = 44
        Me.DLabel2.Text = "停留:"
        '
        'DTimeColor
        '
        Me.DTimeColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DTimeColor.FormattingEnabled = True
        Me.DTimeColor.Location = New System.Drawing.Point(482, 0)
        Me.DTimeColor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DTimeColor.Name = "DTimeColor"
        Me.DTimeColor.Size = New System.Drawing.Size(61, 23)
        Me.DTimeColor.TabIndex = 42
        '
        'DLabel3
        '
        Me.DLabel3.AutoEllipsis = True
        Me.DLabel3.Location = New System.Drawing.Point(439, 4)
        Me.DLabel3.Name = "DLabel3"
        Me.DLabel3.Size = New System.Drawing.Size(34, 15)
        Me.DLabel3.TabIndex = 41
        Me.DLabel3.Text = "颜色:"
        '
        'DLabel1
        '
        Me.DLabel1.AutoEllipsis = True
        Me.DLabel1.Location = New System.Drawing.Point(6, 7)
        Me.DLabel1.Name = "DLabel1"
        Me.DLabel1.Size = New System.Drawing.Size(55, 15)
        Me.DLabel1.TabIndex = 39
        Me.DLabel1.Text = "固定文字"
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button5.Location = New System.Drawing.Point(477, 45)
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(70, 30)
        Me.Button5.TabIndex = 27
        Me.Button5.Text = "OK"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button6.Location = New System.Drawing.Point(477, 100)
        Me.Button6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(70, 32)
        Me.Button6.TabIndex = 29
        Me.Button6.Text = "Cancel"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GB2
        '
        Me.GB2.Controls.Add(Me.Panel1)
        Me.GB2.Controls.Add(Me.JS1)
        Me.GB2.Location = New System.Drawing.Point(3, 68)
        Me.GB2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB2.Name = "GB2"
        Me.GB2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB2.Size = New System.Drawing.Size(566, 170)
        Me.GB2.TabIndex = 5
        Me.GB2.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.D03)
        Me.Panel1.Controls.Add(Me.D02)
        Me.Panel1.Controls.Add(Me.DLabel4)
        Me.Panel1.Controls.Add(Me.D01)
        Me.Panel1.Controls.Add(Me.DLabel5)
        Me.Panel1.Controls.Add(Me.Do3)
        Me.Panel1.Controls.Add(Me.Do4)
        Me.Panel1.Controls.Add(Me.DLabel8)
        Me.Panel1.Controls.Add(Me.Gr3)
        Me.Panel1.Controls.Add(Me.DTimetext1)
        Me.Panel1.Controls.Add(Me.Do2)
        Me.Panel1.Controls.Add(Me.DLabel6)
        Me.Panel1.Controls.Add(Me.Do1)
        Me.Panel1.Controls.Add(Me.DLabel7)
        Me.Panel1.Controls.Add(Me.STtime)
        Me.Panel1.Controls.Add(Me.DLabel2)
        Me.Panel1.Controls.Add(Me.DTimeColor)
        Me.Panel1.Controls.Add(Me.DLabel3)
        Me.Panel1.Controls.Add(Me.DLabel1)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Location = New System.Drawing.Point(6, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(553, 142)
        Me.Panel1.TabIndex = 64
        '
        'D03
        '
        Me.D03.AutoEllipsis = True
        Me.D03.Location = New System.Drawing.Point(384, 38)
        Me.D03.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.D03.Name = "D03"
        Me.D03.Size = New System.Drawing.Size(62, 19)
        Me.D03.TabIndex = 62
        Me.D03.Text = "倒计时"
        Me.D03.UseVisualStyleBackColor = True
        '
        'D02
        '
        Me.D02.CustomFormat = "HH:mm:ss"
        Me.D02.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.D02.Location = New System.Drawing.Point(274, 35)
        Me.D02.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.D02.Name = "D02"
        Me.D02.ShowUpDown = True
        Me.D02.Size = New System.Drawing.Size(90, 21)
        Me.D02.TabIndex = 61
        '
        'DLabel4
        '
        Me.DLabel4.AutoEllipsis = True
        Me.DLabel4.Location = New System.Drawing.Point(6, 40)
        Me.DLabel4.Name = "DLabel4"
        Me.DLabel4.Size = New System.Drawing.Size(55, 15)
        Me.DLabel4.TabIndex = 58
        Me.DLabel4.Text = "起始日期"
        '
        'D01
        '
        Me.D01.CustomFormat = "yyyy-MM-dd"
        Me.D01.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.D01.Location = New System.Drawing.Point(74, 36)
        Me.D01.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.D01.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.D01.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.D01.Name = "D01"
        Me.D01.ShowUpDown = True
        Me.D01.Size = New System.Drawing.Size(104, 21)
        Me.D01.TabIndex = 60
        Me.D01.Value = New Date(2010, 11, 28, 0, 0, 0, 0)
        '
        'DLabel5
        '
        Me.DLabel5.AutoEllipsis = True
        Me.DLabel5.Location = New System.Drawing.Point(205, 40)
        Me.DLabel5.Name = "DLabel5"
        Me.DLabel5.Size = New System.Drawing.Size(55, 15)
        Me.DLabel5.TabIndex = 59
        Me.DLabel5.Text = "起始时间"
        '
        'Do3
        '
        Me.Do3.AutoEllipsis = True
        Me.Do3.Location = New System.Drawing.Point(384, 65)
        Me.Do3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Do3.Name = "Do3"
        Me.Do3.Size = New System.Drawing.Size(53, 19)
        Me.Do3.TabIndex = 57
        Me.Do3.Text = "去""0"""
        Me.Do3.UseVisualStyleBackColor = True
        '
        'Do4
        '
        Me.Do4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Do4.FormattingEnabled = True
        Me.Do4.Location = New System.Drawing.Point(74, 105)
        Me.Do4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Do4.MaxDropDownItems = 14
        Me.Do4.Name = "Do4"
        Me.Do4.Size = New System.Drawing.Size(122, 23)
        Me.Do4.TabIndex = 56
        '
        'DLabel8
        '
        Me.DLabel8.AutoEllipsis = True
        Me.DLabel8.Location = New System.Drawing.Point(6, 110)
        Me.DLabel8.Name = "DLabel8"
        Me.DLabel8.Size = New System.Drawing.Size(55, 15)
        Me.DLabel8.TabIndex = 55
        Me.DLabel8.Text = "显示风格"
        '
        'Gr3
        '
        Me.Gr3.Controls.Add(Me.Dg2)
        Me.Gr3.Controls.Add(Me.Dg1)
        Me.Gr3.Controls.Add(Me.Dg4)
        Me.Gr3.Controls.Add(Me.Dg3)
        Me.Gr3.Location = New System.Drawing.Point(207, 89)
        Me.Gr3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Gr3.Name = "Gr3"
        Me.Gr3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Gr3.Size = New System.Drawing.Size(264, 48)
        Me.Gr3.TabIndex = 54
        Me.Gr3.TabStop = False
        '
        'Dg2
        '
        Me.Dg2.AutoEllipsis = True
        Me.Dg2.Location = New System.Drawing.Point(55, 20)
        Me.Dg2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Dg2.Name = "Dg2"
        Me.Dg2.Size = New System.Drawing.Size(51, 19)
        Me.Dg2.TabIndex = 7
        Me.Dg2.TabStop = True
        Me.Dg2.Text = "99天"
        Me.Dg2.UseVisualStyleBackColor = True
        '
        'Dg1
        '
        Me.Dg1.AutoEllipsis = True
        Me.Dg1.Location = New System.Drawing.Point(3, 20)
        Me.Dg1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Dg1.Name = "Dg1"
        Me.Dg1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dg1.Size = New System.Drawing.Size(44, 19)
        Me.Dg1.TabIndex = 6
        Me.Dg1.TabStop = True
        Me.Dg1.Text = "9天"
        Me.Dg1.UseVisualStyleBackColor = True
        '
        'Dg4
        '
        Me.Dg4.AutoEllipsis = True
        Me.Dg4.Location = New System.Drawing.Point(186, 20)
        Me.Dg4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Dg4.Name = "Dg4"
        Me.Dg4.Size = New System.Drawing.Size(65, 19)
        Me.Dg4.TabIndex = 5
        Me.Dg4.TabStop = True
        Me.Dg4.Text = "9999天"
        Me.Dg4.UseVisualStyleBackColor = True
        '
        'Dg3
        '
        Me.Dg3.AutoEllipsis = True
        Me.Dg3.Location = New System.Drawing.Point(117, 20)
        Me.Dg3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Dg3.Name = "Dg3"
        Me.Dg3.Size = New System.Drawing.Size(58, 19)
        Me.Dg3.TabIndex = 4
        Me.Dg3.TabStop = True
        Me.Dg3.Text = "999天"
        Me.Dg3.UseVisualStyleBackColor = True
        '
        'DTimetext1
        '
        Me.DTimetext1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTimetext1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTimetext1.Location = New System.Drawing.Point(74, 0)
        Me.DTimetext1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DTimetext1.MaxLength = 18
        Me.DTimetext1.Multiline = False
        Me.DTimetext1.Name = "DTimetext1"
        Me.DTimetext1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.DTimetext1.Size = New System.Drawing.Size(259, 25)
        Me.DTimetext1.TabIndex = 53
        Me.DTimetext1.Text = ""
        '
        'Do2
        '
        Me.Do2.CustomFormat = "HH:mm:ss"
        Me.Do2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Do2.Location = New System.Drawing.Point(274, 66)
        Me.Do2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Do2.Name = "Do2"
        Me.Do2.ShowUpDown = True
        Me.Do2.Size = New System.Drawing.Size(90, 21)
        Me.Do2.TabIndex = 52
        '
        'DLabel6
        '
        Me.DLabel6.AutoEllipsis = True
        Me.DLabel6.Location = New System.Drawing.Point(6, 72)
        Me.DLabel6.Name = "DLabel6"
        Me.DLabel6.Size = New System.Drawing.Size(55, 15)
        Me.DLabel6.TabIndex = 45
        Me.DLabel6.Text = "目标日期"
        '
        'Do1
        '
        Me.Do1.CustomFormat = "yyyy-MM-dd"
        Me.Do1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Do1.Location = New System.Drawing.Point(74, 69)
        Me.Do1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Do1.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.Do1.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.Do1.Name = "Do1"
        Me.Do1.ShowUpDown = True
        Me.Do1.Size = New System.Drawing.Size(104, 21)
        Me.Do1.TabIndex = 51
        Me.Do1.Value = New Date(2010, 11, 28, 0, 0, 0, 0)
        '
        'DLabel7
        '
        Me.DLabel7.AutoEllipsis = True
        Me.DLabel7.Location = New System.Drawing.Point(205, 70)
        Me.DLabel7.Name = "DLabel7"
        Me.DLabel7.Size = New System.Drawing.Size(55, 15)
        Me.DLabel7.TabIndex = 46
        Me.DLabel7.Text = "目标时间"
        '
        'JS1
        '
        Me.JS1.AutoSize = True
        Me.JS1.Checked = True
        Me.JS1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.JS1.Enabled = False
        Me.JS1.Location = New System.Drawing.Point(6, 0)
        Me.JS1.Name = "JS1"
        Me.JS1.Size = New System.Drawing.Size(50, 19)
        Me.JS1.TabIndex = 63
        Me.JS1.Text = "计时"
        Me.JS1.UseVisualStyleBackColor = True
        Me.JS1.Visible = False
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.PictureBox1)
        Me.GB1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB1.Location = New System.Drawing.Point(31, 2)
        Me.GB1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB1.Name = "GB1"
        Me.GB1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB1.Size = New System.Drawing.Size(510, 60)
        Me.GB1.TabIndex = 9
        Me.GB1.TabStop = False
        Me.GB1.Text = "预览"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(68, 25)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(375, 22)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'GB3
        '
        Me.GB3.Controls.Add(Me.Panel2)
        Me.GB3.Controls.Add(Me.JS2)
        Me.GB3.Controls.Add(Me.Label1)
        Me.GB3.Location = New System.Drawing.Point(3, 245)
        Me.GB3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB3.Name = "GB3"
        Me.GB3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB3.Size = New System.Drawing.Size(566, 141)
        Me.GB3.TabIndex = 10
        Me.GB3.TabStop = False
        Me.GB3.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.CM8)
        Me.Panel2.Controls.Add(Me.CM7)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.CM6)
        Me.Panel2.Controls.Add(Me.CM5)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.CM4)
        Me.Panel2.Controls.Add(Me.CM3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.CM2)
        Me.Panel2.Controls.Add(Me.CM1)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.DTimetext2)
        Me.Panel2.Controls.Add(Me.DTimeColor1)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Enabled = False
        Me.Panel2.Location = New System.Drawing.Point(6, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(553, 114)
        Me.Panel2.TabIndex = 78
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 15)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "目标时间:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(417, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 15)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "秒"
        '
        'CM8
        '
        Me.CM8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CM8.FormattingEnabled = True
        Me.CM8.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CM8.Location = New System.Drawing.Point(379, 86)
        Me.CM8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CM8.MaxDropDownItems = 14
        Me.CM8.Name = "CM8"
        Me.CM8.Size = New System.Drawing.Size(33, 23)
        Me.CM8.TabIndex = 75
        '
        'CM7
        '
        Me.CM7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CM7.FormattingEnabled = True
        Me.CM7.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.CM7.Location = New System.Drawing.Point(343, 86)
        Me.CM7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CM7.MaxDropDownItems = 14
        Me.CM7.Name = "CM7"
        Me.CM7.Size = New System.Drawing.Size(33, 23)
        Me.CM7.TabIndex = 74
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(324, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 15)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "分"
        '
        'CM6
        '
        Me.CM6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CM6.FormattingEnabled = True
        Me.CM6.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CM6.Location = New System.Drawing.Point(287, 86)
        Me.CM6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CM6.MaxDropDownItems = 14
        Me.CM6.Name = "CM6"
        Me.CM6.Size = New System.Drawing.Size(33, 23)
        Me.CM6.TabIndex = 72
        '
        'CM5
        '
        Me.CM5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CM5.FormattingEnabled = True
        Me.CM5.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CM5.Location = New System.Drawing.Point(251, 86)
        Me.CM5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CM5.MaxDropDownItems = 14
        Me.CM5.Name = "CM5"
        Me.CM5.Size = New System.Drawing.Size(33, 23)
        Me.CM5.TabIndex = 71
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(229, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 15)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "时"
        '
        'CM4
        '
        Me.CM4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CM4.FormattingEnabled = True
        Me.CM4.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CM4.Location = New System.Drawing.Point(193, 86)
        Me.CM4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CM4.MaxDropDownItems = 14
        Me.CM4.Name = "CM4"
        Me.CM4.Size = New System.Drawing.Size(33, 23)
        Me.CM4.TabIndex = 69
        '
        'CM3
        '
        Me.CM3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CM3.FormattingEnabled = True
        Me.CM3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CM3.Location = New System.Drawing.Point(157, 86)
        Me.CM3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CM3.MaxDropDownItems = 14
        Me.CM3.Name = "CM3"
        Me.CM3.Size = New System.Drawing.Size(33, 23)
        Me.CM3.TabIndex = 68
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(136, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 15)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = "天"
        '
        'CM2
        '
        Me.CM2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CM2.FormattingEnabled = True
        Me.CM2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CM2.Location = New System.Drawing.Point(101, 86)
        Me.CM2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CM2.MaxDropDownItems = 14
        Me.CM2.Name = "CM2"
        Me.CM2.Size = New System.Drawing.Size(33, 23)
        Me.CM2.TabIndex = 66
        '
        'CM1
        '
        Me.CM1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CM1.FormattingEnabled = True
        Me.CM1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CM1.Location = New System.Drawing.Point(65, 86)
        Me.CM1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CM1.MaxDropDownItems = 14
        Me.CM1.Name = "CM1"
        Me.CM1.Size = New System.Drawing.Size(33, 23)
        Me.CM1.TabIndex = 65
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RM4)
        Me.GroupBox2.Controls.Add(Me.RM3)
        Me.GroupBox2.Controls.Add(Me.RM2)
        Me.GroupBox2.Controls.Add(Me.RM1)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(1, 33)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(473, 43)
        Me.GroupBox2.TabIndex = 63
        Me.GroupBox2.TabStop = False
        '
        'RM4
        '
        Me.RM4.AutoSize = True
        Me.RM4.Enabled = False
        Me.RM4.Location = New System.Drawing.Point(332, 16)
        Me.RM4.Name = "RM4"
        Me.RM4.Size = New System.Drawing.Size(65, 19)
        Me.RM4.TabIndex = 3
        Me.RM4.Text = "9999秒"
        Me.RM4.UseVisualStyleBackColor = True
        '
        'RM3
        '
        Me.RM3.AutoSize = True
        Me.RM3.Checked = True
        Me.RM3.Location = New System.Drawing.Point(253, 16)
        Me.RM3.Name = "RM3"
        Me.RM3.Size = New System.Drawing.Size(77, 19)
        Me.RM3.TabIndex = 2
        Me.RM3.TabStop = True
        Me.RM3.Text = "99分59秒"
        Me.RM3.UseVisualStyleBackColor = True
        '
        'RM2
        '
        Me.RM2.AutoSize = True
        Me.RM2.Enabled = False
        Me.RM2.Location = New System.Drawing.Point(144, 16)
        Me.RM2.Name = "RM2"
        Me.RM2.Size = New System.Drawing.Size(103, 19)
        Me.RM2.TabIndex = 1
        Me.RM2.Text = "99时59分59秒"
        Me.RM2.UseVisualStyleBackColor = True
        '
        'RM1
        '
        Me.RM1.AutoSize = True
        Me.RM1.Enabled = False
        Me.RM1.Location = New System.Drawing.Point(9, 16)
        Me.RM1.Name = "RM1"
        Me.RM1.Size = New System.Drawing.Size(129, 19)
        Me.RM1.TabIndex = 0
        Me.RM1.Text = "99天23时59分59秒"
        Me.RM1.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoEllipsis = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(403, 16)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(62, 19)
        Me.CheckBox1.TabIndex = 62
        Me.CheckBox1.Text = "倒计时"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'DTimetext2
        '
        Me.DTimetext2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTimetext2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTimetext2.Location = New System.Drawing.Point(68, 6)
        Me.DTimetext2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DTimetext2.MaxLength = 30
        Me.DTimetext2.Multiline = False
        Me.DTimetext2.Name = "DTimetext2"
        Me.DTimetext2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.DTimetext2.Size = New System.Drawing.Size(372, 25)
        Me.DTimetext2.TabIndex = 53
        Me.DTimetext2.Text = ""
        '
        'DTimeColor1
        '
        Me.DTimeColor1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DTimeColor1.FormattingEnabled = True
        Me.DTimeColor1.Items.AddRange(New Object() {"黄色", "红色", "绿色"})
        Me.DTimeColor1.Location = New System.Drawing.Point(487, 4)
        Me.DTimeColor1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DTimeColor1.Name = "DTimeColor1"
        Me.DTimeColor1.Size = New System.Drawing.Size(61, 23)
        Me.DTimeColor1.TabIndex = 42
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.Location = New System.Drawing.Point(449, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 15)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "颜色:"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.Location = New System.Drawing.Point(7, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 15)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "固定文字"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(480, 79)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(70, 32)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "Cancel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Location = New System.Drawing.Point(480, 36)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(70, 30)
        Me.Button2.TabIndex = 27
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'JS2
        '
        Me.JS2.AutoSize = True
        Me.JS2.Location = New System.Drawing.Point(6, 0)
        Me.JS2.Name = "JS2"
        Me.JS2.Size = New System.Drawing.Size(110, 19)
        Me.JS2.TabIndex = 77
        Me.JS2.Text = "按键控制的计时"
        Me.JS2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(3, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 15)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "目标时间:"
        '
        'DtimerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(574, 243)
        Me.Controls.Add(Me.GB3)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.GB2)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DtimerForm"
        Me.ShowInTaskbar = False
        Me.Text = "Countdown"
        Me.GB2.ResumeLayout(False)
        Me.GB2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Gr3.ResumeLayout(False)
        Me.GB1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB3.ResumeLayout(False)
        Me.GB3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents STtime As System.Windows.Forms.ComboBox
    Friend WithEvents DLabel2 As System.Windows.Forms.Label
    Friend WithEvents DTimeColor As System.Windows.Forms.ComboBox
    Friend WithEvents DLabel3 As System.Windows.Forms.Label
    Friend WithEvents DLabel1 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GB2 As System.Windows.Forms.GroupBox
    Friend WithEvents Do2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DLabel6 As System.Windows.Forms.Label
    Friend WithEvents Do1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DLabel7 As System.Windows.Forms.Label
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents DTimetext1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Gr3 As System.Windows.Forms.GroupBox
    Friend WithEvents Dg4 As System.Windows.Forms.RadioButton
    Friend WithEvents Dg3 As System.Windows.Forms.RadioButton
    Friend WithEvents Do4 As System.Windows.Forms.ComboBox
    Friend WithEvents DLabel8 As System.Windows.Forms.Label
    Friend WithEvents Do3 As System.Windows.Forms.CheckBox
    Friend WithEvents Dg1 As System.Windows.Forms.RadioButton
    Friend WithEvents Dg2 As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents D02 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DLabel4 As System.Windows.Forms.Label
    Friend WithEvents D01 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DLabel5 As System.Windows.Forms.Label
    Friend WithEvents D03 As System.Windows.Forms.CheckBox
    Friend WithEvents GB3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents DTimetext2 As System.Windows.Forms.RichTextBox
    Friend WithEvents DTimeColor1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RM1 As System.Windows.Forms.RadioButton
    Friend WithEvents RM2 As System.Windows.Forms.RadioButton
    Friend WithEvents RM3 As System.Windows.Forms.RadioButton
    Friend WithEvents RM4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CM1 As System.Windows.Forms.ComboBox
    Friend WithEvents CM2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CM8 As System.Windows.Forms.ComboBox
    Friend WithEvents CM7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CM6 As System.Windows.Forms.ComboBox
    Friend WithEvents CM5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CM4 As System.Windows.Forms.ComboBox
    Friend WithEvents CM3 As System.Windows.Forms.ComboBox
    Friend WithEvents JS1 As System.Windows.Forms.CheckBox
    Friend WithEvents JS2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
