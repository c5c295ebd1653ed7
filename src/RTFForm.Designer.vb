<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RTFForm
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RTFForm))
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Y_ID = New System.Windows.Forms.NumericUpDown()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.T0 = New System.Windows.Forms.ToolStripButton()
        Me.T1 = New System.Windows.Forms.ToolStripButton()
        Me.T2 = New System.Windows.Forms.ToolStripButton()
        Me.T3 = New System.Windows.Forms.ToolStripButton()
        Me.T4 = New System.Windows.Forms.ToolStripButton()
        Me.T5 = New System.Windows.Forms.ToolStripButton()
        Me.T6 = New System.Windows.Forms.ToolStripButton()
        Me.T7 = New System.Windows.Forms.ToolStripButton()
        Me.T8 = New System.Windows.Forms.ToolStripButton()
        Me.T9 = New System.Windows.Forms.ToolStripButton()
        Me.T10 = New System.Windows.Forms.ToolStripButton()
        Me.T11 = New System.Windows.Forms.ToolStripButton()
        Me.T12 = New System.Windows.Forms.ToolStripButton()
        Me.T13 = New System.Windows.Forms.ToolStripButton()
        Me.T14 = New System.Windows.Forms.ToolStripButton()
        Me.T15 = New System.Windows.Forms.ToolStripButton()
        Me.T16 = New System.Windows.Forms.ToolStripButton()
        Me.T17 = New System.Windows.Forms.ToolStripButton()
        Me.T18 = New System.Windows.Forms.ToolStripButton()
        Me.PicButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ChBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Color1 = New System.Windows.Forms.ComboBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.Font1 = New System.Windows.Forms.ToolStripComboBox()
        Me.FontSize1 = New System.Windows.Forms.ToolStripComboBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.NewTool1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Bfont1 = New System.Windows.Forms.ToolStripButton()
        Me.Ifont1 = New System.Windows.Forms.ToolStripButton()
        Me.Ufont1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.LeftText1 = New System.Windows.Forms.ToolStripButton()
        Me.ComeText1 = New System.Windows.Forms.ToolStripButton()
        Me.RiText1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripSeparator()
        Me.HieText = New System.Windows.Forms.ToolStripLabel()
        Me.ToolS3 = New System.Windows.Forms.ToolStripComboBox()
        Me.YButton2 = New System.Windows.Forms.ToolStripLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Ycolor = New System.Windows.Forms.ImageList(Me.components)
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GB1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Y_ID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.PictureBox2)
        Me.GB1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.Location = New System.Drawing.Point(36, 1)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(445, 50)
        Me.GB1.TabIndex = 0
        Me.GB1.TabStop = False
        Me.GB1.Text = "预览"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(161, 20)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(90, 24)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Y_ID)
        Me.GroupBox2.Controls.Add(Me.ToolStrip3)
        Me.GroupBox2.Controls.Add(Me.ChBox1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Color1)
        Me.GroupBox2.Controls.Add(Me.ToolStrip2)
        Me.GroupBox2.Controls.Add(Me.RichTextBox1)
        Me.GroupBox2.Controls.Add(Me.ToolStrip1)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 51)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(511, 280)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Y_ID
        '
        Me.Y_ID.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Y_ID.Location = New System.Drawing.Point(331, 16)
        Me.Y_ID.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.Y_ID.Minimum = New Decimal(New Integer() {8, 0, 0, -2147483648})
        Me.Y_ID.Name = "Y_ID"
        Me.Y_ID.Size = New System.Drawing.Size(40, 21)
        Me.Y_ID.TabIndex = 9
        Me.Y_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T0, Me.T1, Me.T2, Me.T3, Me.T4, Me.T5, Me.T6, Me.T7, Me.T8, Me.T9, Me.T10, Me.T11, Me.T12, Me.T13, Me.T14, Me.T15, Me.T16, Me.T17, Me.T18, Me.PicButton1})
        Me.ToolStrip3.Location = New System.Drawing.Point(3, 64)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(505, 25)
        Me.ToolStrip3.TabIndex = 12
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'T0
        '
        Me.T0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T0.Image = CType(resources.GetObject("T0.Image"), System.Drawing.Image)
        Me.T0.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(23, 22)
        '
        'T1
        '
        Me.T1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T1.Image = CType(resources.GetObject("T1.Image"), System.Drawing.Image)
        Me.T1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(23, 22)
        '
        'T2
        '
        Me.T2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T2.Image = CType(resources.GetObject("T2.Image"), System.Drawing.Image)
        Me.T2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(23, 22)
        '
        'T3
        '
        Me.T3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T3.Image = CType(resources.GetObject("T3.Image"), System.Drawing.Image)
        Me.T3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(23, 22)
        '
        'T4
        '
        Me.T4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T4.Image = CType(resources.GetObject("T4.Image"), System.Drawing.Image)
        Me.T4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(23, 22)
        '
        'T5
        '
        Me.T5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T5.Image = CType(resources.GetObject("T5.Image"), System.Drawing.Image)
        Me.T5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(23, 22)
        '
        'T6
        '
        Me.T6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T6.Image = CType(resources.GetObject("T6.Image"), System.Drawing.Image)
        Me.T6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(23, 22)
        '
        'T7
        '
        Me.T7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T7.Image = CType(resources.GetObject("T7.Image"), System.Drawing.Image)
        Me.T7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(23, 22)
        '
        'T8
        '
        Me.T8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T8.Image = CType(resources.GetObject("T8.Image"), System.Drawing.Image)
        Me.T8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(23, 22)
        '
        'T9
        '
        Me.T9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T9.Image = CType(resources.GetObject("T9.Image"), System.Drawing.Image)
        Me.T9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(23, 22)
        '
        'T10
        '
        Me.T10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T10.Image = CType(resources.GetObject("T10.Image"), System.Drawing.Image)
        Me.T10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(23, 22)
        '
        'T11
        '
        Me.T11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T11.Image = CType(resources.GetObject("T11.Image"), System.Drawing.Image)
        Me.T11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(23, 22)
        '
        'T12
        '
        Me.T12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T12.Image = CType(resources.GetObject("T12.Image"), System.Drawing.Image)
        Me.T12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(23, 22)
        '
        'T13
        '
        Me.T13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T13.Image = CType(resources.GetObject("T13.Image"), System.Drawing.Image)
        Me.T13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(23, 22)
        '
        'T14
        '
        Me.T14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T14.Image = CType(resources.GetObject("T14.Image"), System.Drawing.Image)
        Me.T14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(23, 22)
        '
        'T15
        '
        Me.T15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T15.Image = CType(resources.GetObject("T15.Image"), System.Drawing.Image)
        Me.T15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(23, 22)
        '
        'T16
        '
        Me.T16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T16.Image = CType(resources.GetObject("T16.Image"), System.Drawing.Image)
        Me.T16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(23, 22)
        '
        'T17
        '
        Me.T17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T17.Image = CType(resources.GetObject("T17.Image"), System.Drawing.Image)
        Me.T17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(23, 22)
        '
        'T18
        '
        Me.T18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T18.Image = CType(resources.GetObject("T18.Image"), System.Drawing.Image)
        Me.T18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(23, 22)
        '
        'PicButton1
        '
        Me.PicButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PicButton1.Image = CType(resources.GetObject("PicButton1.Image"), System.Drawing.Image)
        Me.PicButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PicButton1.Name = "PicButton1"
        Me.PicButton1.Size = New System.Drawing.Size(45, 22)
        Me.PicButton1.Text = " More "
        Me.PicButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.PicButton1.ToolTipText = "More"
        '
        'ChBox1
        '
        Me.ChBox1.AutoEllipsis = True
        Me.ChBox1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ChBox1.Location = New System.Drawing.Point(392, 17)
        Me.ChBox1.Name = "ChBox1"
        Me.ChBox1.Size = New System.Drawing.Size(109, 19)
        Me.ChBox1.TabIndex = 11
        Me.ChBox1.Text = "竖立"
        Me.ChBox1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.PowderBlue
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(289, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "总计:190个字符(最多190个)"
        '
        'Color1
        '
        Me.Color1.BackColor = System.Drawing.SystemColors.Window
        Me.Color1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Color1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Color1.FormattingEnabled = True
        Me.Color1.Location = New System.Drawing.Point(235, 41)
        Me.Color1.MaxDropDownItems = 12
        Me.Color1.Name = "Color1"
        Me.Color1.Size = New System.Drawing.Size(49, 22)
        Me.Color1.TabIndex = 4
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Font1, Me.FontSize1})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 39)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip2.Size = New System.Drawing.Size(505, 25)
        Me.ToolStrip2.TabIndex = 3
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Font1
        '
        Me.Font1.AutoSize = False
        Me.Font1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Font1.DropDownWidth = 125
        Me.Font1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Font1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Font1.Margin = New System.Windows.Forms.Padding(4, 0, 3, 0)
        Me.Font1.MaxDropDownItems = 12
        Me.Font1.Name = "Font1"
        Me.Font1.Size = New System.Drawing.Size(160, 23)
        '
        'FontSize1
        '
        Me.FontSize1.AutoSize = False
        Me.FontSize1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FontSize1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FontSize1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontSize1.MaxDropDownItems = 12
        Me.FontSize1.Name = "FontSize1"
        Me.FontSize1.Size = New System.Drawing.Size(50, 23)
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.WindowText
        Me.RichTextBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Yellow
        Me.RichTextBox1.HideSelection = False
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 93)
        Me.RichTextBox1.MaxLength = 192
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(505, 182)
        Me.RichTextBox1.TabIndex = 2
        Me.RichTextBox1.Text = ""
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTool1, Me.ToolStripSeparator2, Me.Bfont1, Me.Ifont1, Me.Ufont1, Me.ToolStripSeparator3, Me.LeftText1, Me.ComeText1, Me.RiText1, Me.ToolStripButton5, Me.HieText, Me.ToolS3, Me.YButton2})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 14)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(505, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NewTool1
        '
        Me.NewTool1.AutoSize = False
        Me.NewTool1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewTool1.Image = CType(resources.GetObject("NewTool1.Image"), System.Drawing.Image)
        Me.NewTool1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewTool1.Name = "NewTool1"
        Me.NewTool1.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.AutoSize = False
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Bfont1
        '
        Me.Bfont1.AutoSize = False
        Me.Bfont1.BackColor = System.Drawing.Color.SteelBlue
        Me.Bfont1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Bfont1.Image = CType(resources.GetObject("Bfont1.Image"), System.Drawing.Image)
        Me.Bfont1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Bfont1.Name = "Bfont1"
        Me.Bfont1.Size = New System.Drawing.Size(23, 22)
        Me.Bfont1.Text = "打开(&O)"
        '
        'Ifont1
        '
        Me.Ifont1.AutoSize = False
        Me.Ifont1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Ifont1.Image = CType(resources.GetObject("Ifont1.Image"), System.Drawing.Image)
        Me.Ifont1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Ifont1.Name = "Ifont1"
        Me.Ifont1.Size = New System.Drawing.Size(23, 22)
        Me.Ifont1.Text = "保存(&S)"
        '
        'Ufont1
        '
        Me.Ufont1.AutoSize = False
        Me.Ufont1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Ufont1.Image = CType(resources.GetObject("Ufont1.Image"), System.Drawing.Image)
        Me.Ufont1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Ufont1.Name = "Ufont1"
        Me.Ufont1.Size = New System.Drawing.Size(23, 22)
        Me.Ufont1.Text = "ToolStripButton1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.AutoSize = False
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'LeftText1
        '
        Me.LeftText1.AutoSize = False
        Me.LeftText1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LeftText1.Image = CType(resources.GetObject("LeftText1.Image"), System.Drawing.Image)
        Me.LeftText1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LeftText1.Name = "LeftText1"
        Me.LeftText1.Size = New System.Drawing.Size(23, 22)
        Me.LeftText1.Text = "ToolStripButton3"
        '
        'ComeText1
        '
        Me.ComeText1.AutoSize = False
        Me.ComeText1.BackColor = System.Drawing.Color.Transparent
        Me.ComeText1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ComeText1.Image = CType(resources.GetObject("ComeText1.Image"), System.Drawing.Image)
        Me.ComeText1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ComeText1.Name = "ComeText1"
        Me.ComeText1.Size = New System.Drawing.Size(23, 22)
        Me.ComeText1.Text = "ToolStripButton2"
        '
        'RiText1
        '
        Me.RiText1.AutoSize = False
        Me.RiText1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RiText1.Image = CType(resources.GetObject("RiText1.Image"), System.Drawing.Image)
        Me.RiText1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RiText1.Name = "RiText1"
        Me.RiText1.Size = New System.Drawing.Size(23, 22)
        Me.RiText1.Text = "ToolStripButton4"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.AutoSize = False
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(6, 25)
        '
        'HieText
        '
        Me.HieText.AutoSize = False
        Me.HieText.AutoToolTip = True
        Me.HieText.BackColor = System.Drawing.SystemColors.Control
        Me.HieText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.HieText.Image = CType(resources.GetObject("HieText.Image"), System.Drawing.Image)
        Me.HieText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HieText.Name = "HieText"
        Me.HieText.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.HieText.Size = New System.Drawing.Size(44, 22)
        Me.HieText.Text = "行高:"
        '
        'ToolS3
        '
        Me.ToolS3.AutoSize = False
        Me.ToolS3.Enabled = False
        Me.ToolS3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolS3.Name = "ToolS3"
        Me.ToolS3.Size = New System.Drawing.Size(45, 23)
        '
        'YButton2
        '
        Me.YButton2.AutoSize = False
        Me.YButton2.AutoToolTip = True
        Me.YButton2.BackColor = System.Drawing.SystemColors.Control
        Me.YButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.YButton2.Image = CType(resources.GetObject("YButton2.Image"), System.Drawing.Image)
        Me.YButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.YButton2.Name = "YButton2"
        Me.YButton2.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.YButton2.Size = New System.Drawing.Size(51, 22)
        Me.YButton2.Text = "Y偏移:"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(126, 339)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 22)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Location = New System.Drawing.Point(331, 339)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 22)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Ycolor
        '
        Me.Ycolor.ImageStream = CType(resources.GetObject("Ycolor.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Ycolor.TransparentColor = System.Drawing.Color.Transparent
        Me.Ycolor.Images.SetKeyName(0, "Y1.bmp")
        Me.Ycolor.Images.SetKeyName(1, "R1.bmp")
        Me.Ycolor.Images.SetKeyName(2, "G1.bmp")
        Me.Ycolor.Images.SetKeyName(3, "GYR1.bmp")
        Me.Ycolor.Images.SetKeyName(4, "RGY1.bmp")
        Me.Ycolor.Images.SetKeyName(5, "GRY1.bmp")
        Me.Ycolor.Images.SetKeyName(6, "YRG1.bmp")
        Me.Ycolor.Images.SetKeyName(7, "RYG1.bmp")
        Me.Ycolor.Images.SetKeyName(8, "YGR1.bmp")
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(12, 334)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(106, 28)
        Me.RichTextBox2.TabIndex = 4
        Me.RichTextBox2.Text = ""
        Me.RichTextBox2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(418, 338)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(63, 21)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Visible = False
        '
        'RTFForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(517, 371)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RTFForm"
        Me.ShowInTaskbar = False
        Me.Text = "RTF"
        Me.GB1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Y_ID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents NewTool1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Bfont1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ufont1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents LeftText1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ComeText1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents RiText1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ycolor As System.Windows.Forms.ImageList
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents Color1 As System.Windows.Forms.ComboBox
    Friend WithEvents HieText As System.Windows.Forms.ToolStripLabel
    Friend WithEvents YButton2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Ifont1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ChBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents T0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PicButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolS3 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Font1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents FontSize1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Y_ID As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
