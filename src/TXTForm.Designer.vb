<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TXTForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TXTForm))
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripSeparator
        Me.Ycolor = New System.Windows.Forms.ImageList(Me.components)
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.TP17 = New System.Windows.Forms.ToolStripButton
        Me.TP18 = New System.Windows.Forms.ToolStripButton
        Me.TP19 = New System.Windows.Forms.ToolStripButton
        Me.TP20 = New System.Windows.Forms.ToolStripButton
        Me.TP21 = New System.Windows.Forms.ToolStripButton
        Me.TP22 = New System.Windows.Forms.ToolStripButton
        Me.TP23 = New System.Windows.Forms.ToolStripButton
        Me.TP24 = New System.Windows.Forms.ToolStripButton
        Me.TP25 = New System.Windows.Forms.ToolStripButton
        Me.TP26 = New System.Windows.Forms.ToolStripButton
        Me.TP27 = New System.Windows.Forms.ToolStripButton
        Me.TP28 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.NewTool1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.LeftText1 = New System.Windows.Forms.ToolStripButton
        Me.ComeText1 = New System.Windows.Forms.ToolStripButton
        Me.RiText1 = New System.Windows.Forms.ToolStripButton
        Me.TP1 = New System.Windows.Forms.ToolStripButton
        Me.TP2 = New System.Windows.Forms.ToolStripButton
        Me.TP3 = New System.Windows.Forms.ToolStripButton
        Me.TP4 = New System.Windows.Forms.ToolStripButton
        Me.TP5 = New System.Windows.Forms.ToolStripButton
        Me.TP6 = New System.Windows.Forms.ToolStripButton
        Me.TP7 = New System.Windows.Forms.ToolStripButton
        Me.TP8 = New System.Windows.Forms.ToolStripButton
        Me.TP9 = New System.Windows.Forms.ToolStripButton
        Me.TP10 = New System.Windows.Forms.ToolStripButton
        Me.TP11 = New System.Windows.Forms.ToolStripButton
        Me.TP12 = New System.Windows.Forms.ToolStripButton
        Me.TP13 = New System.Windows.Forms.ToolStripButton
        Me.TP14 = New System.Windows.Forms.ToolStripButton
        Me.TP15 = New System.Windows.Forms.ToolStripButton
        Me.TP16 = New System.Windows.Forms.ToolStripButton
        Me.BMPIma1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(6, 28)
        '
        'Ycolor
        '
        Me.Ycolor.ImageStream = CType(resources.GetObject("Ycolor.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Ycolor.TransparentColor = System.Drawing.Color.Transparent
        Me.Ycolor.Images.SetKeyName(0, "Auto1.bmp")
        Me.Ycolor.Images.SetKeyName(1, "Y1.bmp")
        Me.Ycolor.Images.SetKeyName(2, "R1.bmp")
        Me.Ycolor.Images.SetKeyName(3, "G1.bmp")
        Me.Ycolor.Images.SetKeyName(4, "GYR1.bmp")
        Me.Ycolor.Images.SetKeyName(5, "RGY1.bmp")
        Me.Ycolor.Images.SetKeyName(6, "GRY1.bmp")
        Me.Ycolor.Images.SetKeyName(7, "YRG1.bmp")
        Me.Ycolor.Images.SetKeyName(8, "RYG1.bmp")
        Me.Ycolor.Images.SetKeyName(9, "YGR1.bmp")
        Me.Ycolor.Images.SetKeyName(10, "TxTGif1.jpg")
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Location = New System.Drawing.Point(326, 267)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 22)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(122, 267)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 22)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.PowderBlue
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(310, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(193, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "总计:190个字符(最多190个)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.ToolStrip2)
        Me.GroupBox2.Controls.Add(Me.ToolStrip1)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(2, -1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(511, 259)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Yellow
        Me.TextBox1.Location = New System.Drawing.Point(3, 66)
        Me.TextBox1.MaxLength = 192
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(505, 187)
        Me.TextBox1.TabIndex = 6
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TP17, Me.TP18, Me.TP19, Me.TP20, Me.TP21, Me.TP22, Me.TP23, Me.TP24, Me.TP25, Me.TP26, Me.TP27, Me.TP28, Me.ToolStripSeparator1})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 42)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip2.Size = New System.Drawing.Size(505, 25)
        Me.ToolStrip2.TabIndex = 3
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'TP17
        '
        Me.TP17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP17.Image = CType(resources.GetObject("TP17.Image"), System.Drawing.Image)
        Me.TP17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP17.Name = "TP17"
        Me.TP17.Size = New System.Drawing.Size(23, 22)
        '
        'TP18
        '
        Me.TP18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP18.Image = CType(resources.GetObject("TP18.Image"), System.Drawing.Image)
        Me.TP18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP18.Name = "TP18"
        Me.TP18.Size = New System.Drawing.Size(23, 22)
        '
        'TP19
        '
        Me.TP19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP19.Image = CType(resources.GetObject("TP19.Image"), System.Drawing.Image)
        Me.TP19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP19.Name = "TP19"
        Me.TP19.Size = New System.Drawing.Size(23, 22)
        '
        'TP20
        '
        Me.TP20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP20.Image = CType(resources.GetObject("TP20.Image"), System.Drawing.Image)
        Me.TP20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP20.Name = "TP20"
        Me.TP20.Size = New System.Drawing.Size(23, 22)
        '
        'TP21
        '
        Me.TP21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP21.Image = CType(resources.GetObject("TP21.Image"), System.Drawing.Image)
        Me.TP21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP21.Name = "TP21"
        Me.TP21.Size = New System.Drawing.Size(23, 22)
        '
        'TP22
        '
        Me.TP22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP22.Image = CType(resources.GetObject("TP22.Image"), System.Drawing.Image)
        Me.TP22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP22.Name = "TP22"
        Me.TP22.Size = New System.Drawing.Size(23, 22)
        '
        'TP23
        '
        Me.TP23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP23.Image = CType(resources.GetObject("TP23.Image"), System.Drawing.Image)
        Me.TP23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP23.Name = "TP23"
        Me.TP23.Size = New System.Drawing.Size(23, 22)
        '
        'TP24
        '
        Me.TP24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP24.Image = CType(resources.GetObject("TP24.Image"), System.Drawing.Image)
        Me.TP24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP24.Name = "TP24"
        Me.TP24.Size = New System.Drawing.Size(23, 22)
        '
        'TP25
        '
        Me.TP25.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP25.Image = CType(resources.GetObject("TP25.Image"), System.Drawing.Image)
        Me.TP25.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP25.Name = "TP25"
        Me.TP25.Size = New System.Drawing.Size(23, 22)
        '
        'TP26
        '
        Me.TP26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP26.Image = CType(resources.GetObject("TP26.Image"), System.Drawing.Image)
        Me.TP26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP26.Name = "TP26"
        Me.TP26.Size = New System.Drawing.Size(23, 22)
        '
        'TP27
        '
        Me.TP27.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP27.Image = CType(resources.GetObject("TP27.Image"), System.Drawing.Image)
        Me.TP27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP27.Name = "TP27"
        Me.TP27.Size = New System.Drawing.Size(23, 22)
        '
        'TP28
        '
        Me.TP28.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP28.Image = CType(resources.GetObject("TP28.Image"), System.Drawing.Image)
        Me.TP28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP28.Name = "TP28"
        Me.TP28.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTool1, Me.ToolStripSeparator2, Me.LeftText1, Me.ComeText1, Me.RiText1, Me.ToolStripButton5, Me.TP1, Me.TP2, Me.TP3, Me.TP4, Me.TP5, Me.TP6, Me.TP7, Me.TP8, Me.TP9, Me.TP10, Me.TP11, Me.TP12, Me.TP13, Me.TP14, Me.TP15, Me.TP16})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 14)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(505, 28)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NewTool1
        '
        Me.NewTool1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewTool1.Image = CType(resources.GetObject("NewTool1.Image"), System.Drawing.Image)
        Me.NewTool1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewTool1.Name = "NewTool1"
        Me.NewTool1.Size = New System.Drawing.Size(23, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 28)
        '
        'LeftText1
        '
        Me.LeftText1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LeftText1.Image = CType(resources.GetObject("LeftText1.Image"), System.Drawing.Image)
        Me.LeftText1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LeftText1.Name = "LeftText1"
        Me.LeftText1.Size = New System.Drawing.Size(23, 25)
        Me.LeftText1.Text = "ToolStripButton3"
        '
        'ComeText1
        '
        Me.ComeText1.BackColor = System.Drawing.Color.Transparent
        Me.ComeText1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ComeText1.Image = CType(resources.GetObject("ComeText1.Image"), System.Drawing.Image)
        Me.ComeText1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ComeText1.Name = "ComeText1"
        Me.ComeText1.Size = New System.Drawing.Size(23, 25)
        Me.ComeText1.Text = "ToolStripButton2"
        '
        'RiText1
        '
        Me.RiText1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RiText1.Image = CType(resources.GetObject("RiText1.Image"), System.Drawing.Image)
        Me.RiText1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RiText1.Name = "RiText1"
        Me.RiText1.Size = New System.Drawing.Size(23, 25)
        Me.RiText1.Text = "ToolStripButton4"
        '
        'TP1
        '
        Me.TP1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP1.Image = CType(resources.GetObject("TP1.Image"), System.Drawing.Image)
        Me.TP1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP1.Name = "TP1"
        Me.TP1.Size = New System.Drawing.Size(23, 25)
        '
        'TP2
        '
        Me.TP2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP2.Image = CType(resources.GetObject("TP2.Image"), System.Drawing.Image)
        Me.TP2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP2.Name = "TP2"
        Me.TP2.Size = New System.Drawing.Size(23, 25)
        '
        'TP3
        '
        Me.TP3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP3.Image = CType(resources.GetObject("TP3.Image"), System.Drawing.Image)
        Me.TP3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP3.Name = "TP3"
        Me.TP3.Size = New System.Drawing.Size(23, 25)
        '
        'TP4
        '
        Me.TP4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP4.Image = CType(resources.GetObject("TP4.Image"), System.Drawing.Image)
        Me.TP4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP4.Name = "TP4"
        Me.TP4.Size = New System.Drawing.Size(23, 25)
        '
        'TP5
        '
        Me.TP5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP5.Image = CType(resources.GetObject("TP5.Image"), System.Drawing.Image)
        Me.TP5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP5.Name = "TP5"
        Me.TP5.Size = New System.Drawing.Size(23, 25)
        '
        'TP6
        '
        Me.TP6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP6.Image = CType(resources.GetObject("TP6.Image"), System.Drawing.Image)
        Me.TP6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP6.Name = "TP6"
        Me.TP6.Size = New System.Drawing.Size(23, 25)
        '
        'TP7
        '
        Me.TP7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP7.Image = CType(resources.GetObject("TP7.Image"), System.Drawing.Image)
        Me.TP7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP7.Name = "TP7"
        Me.TP7.Size = New System.Drawing.Size(23, 25)
        '
        'TP8
        '
        Me.TP8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP8.Image = CType(resources.GetObject("TP8.Image"), System.Drawing.Image)
        Me.TP8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP8.Name = "TP8"
        Me.TP8.Size = New System.Drawing.Size(23, 25)
        '
        'TP9
        '
        Me.TP9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP9.Image = CType(resources.GetObject("TP9.Image"), System.Drawing.Image)
        Me.TP9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP9.Name = "TP9"
        Me.TP9.Size = New System.Drawing.Size(23, 25)
        '
        'TP10
        '
        Me.TP10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP10.Image = CType(resources.GetObject("TP10.Image"), System.Drawing.Image)
        Me.TP10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP10.Name = "TP10"
        Me.TP10.Size = New System.Drawing.Size(23, 25)
        '
        'TP11
        '
        Me.TP11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP11.Image = CType(resources.GetObject("TP11.Image"), System.Drawing.Image)
        Me.TP11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP11.Name = "TP11"
        Me.TP11.Size = New System.Drawing.Size(23, 25)
        '
        'TP12
        '
        Me.TP12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP12.Image = CType(resources.GetObject("TP12.Image"), System.Drawing.Image)
        Me.TP12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP12.Name = "TP12"
        Me.TP12.Size = New System.Drawing.Size(23, 25)
        '
        'TP13
        '
        Me.TP13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP13.Image = CType(resources.GetObject("TP13.Image"), System.Drawing.Image)
        Me.TP13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP13.Name = "TP13"
        Me.TP13.Size = New System.Drawing.Size(23, 25)
        '
        'TP14
        '
        Me.TP14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP14.Image = CType(resources.GetObject("TP14.Image"), System.Drawing.Image)
        Me.TP14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP14.Name = "TP14"
        Me.TP14.Size = New System.Drawing.Size(23, 25)
        '
        'TP15
        '
        Me.TP15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP15.Image = CType(resources.GetObject("TP15.Image"), System.Drawing.Image)
        Me.TP15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP15.Name = "TP15"
        Me.TP15.Size = New System.Drawing.Size(23, 25)
        '
        'TP16
        '
        Me.TP16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TP16.Image = CType(resources.GetObject("TP16.Image"), System.Drawing.Image)
        Me.TP16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TP16.Name = "TP16"
        Me.TP16.Size = New System.Drawing.Size(23, 25)
        '
        'BMPIma1
        '
        Me.BMPIma1.ImageStream = CType(resources.GetObject("BMPIma1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BMPIma1.TransparentColor = System.Drawing.Color.Transparent
        Me.BMPIma1.Images.SetKeyName(0, "1.bmp")
        Me.BMPIma1.Images.SetKeyName(1, "2.bmp")
        Me.BMPIma1.Images.SetKeyName(2, "3.bmp")
        Me.BMPIma1.Images.SetKeyName(3, "4.bmp")
        Me.BMPIma1.Images.SetKeyName(4, "5.bmp")
        Me.BMPIma1.Images.SetKeyName(5, "6.bmp")
        Me.BMPIma1.Images.SetKeyName(6, "7.bmp")
        Me.BMPIma1.Images.SetKeyName(7, "8.bmp")
        Me.BMPIma1.Images.SetKeyName(8, "9.bmp")
        Me.BMPIma1.Images.SetKeyName(9, "10.bmp")
        Me.BMPIma1.Images.SetKeyName(10, "11.bmp")
        Me.BMPIma1.Images.SetKeyName(11, "12.bmp")
        Me.BMPIma1.Images.SetKeyName(12, "13.bmp")
        Me.BMPIma1.Images.SetKeyName(13, "14.bmp")
        Me.BMPIma1.Images.SetKeyName(14, "15.bmp")
        Me.BMPIma1.Images.SetKeyName(15, "16.bmp")
        Me.BMPIma1.Images.SetKeyName(16, "17.bmp")
        Me.BMPIma1.Images.SetKeyName(17, "18.bmp")
        '
        'TXTForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(515, 296)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TXTForm"
        Me.ShowInTaskbar = False
        Me.Text = "TXT"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LeftText1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents RiText1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ComeText1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Ycolor As System.Windows.Forms.ImageList
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents NewTool1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TP17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP20 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP24 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP25 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP26 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP27 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP28 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TP2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TP1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BMPIma1 As System.Windows.Forms.ImageList
End Class
