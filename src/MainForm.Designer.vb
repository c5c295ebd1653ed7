Partial Class MainForm
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MeS1 = New System.Windows.Forms.MenuStrip
        Me.FileTool = New System.Windows.Forms.ToolStripMenuItem
        Me.NewFile1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFile1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFile1 = New System.Windows.Forms.ToolStripMenuItem
        Me.asSaveFile1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Exte1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetTool = New System.Windows.Forms.ToolStripMenuItem
        Me.OFF_ON1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Sys_LED1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LED_Sys1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolT = New System.Windows.Forms.ToolStripMenuItem
        Me.BDTTool1 = New System.Windows.Forms.ToolStripMenuItem
        Me.JiaoshiLED = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.SendledTool2 = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageT = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS0 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS2 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS3 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS4 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS5 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS6 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS7 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS8 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS9 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS10 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS11 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS12 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS13 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS14 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTOOLS15 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpTool = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutTool = New System.Windows.Forms.ToolStripMenuItem
        Me.Top1 = New System.Windows.Forms.ToolStrip
        Me.FindLEDTool = New System.Windows.Forms.ToolStripButton
        Me.ToolType1 = New System.Windows.Forms.ToolStripSplitButton
        Me.A12Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.B16Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.C16Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.F16Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolType = New System.Windows.Forms.ToolStripMenuItem
        Me.USBCOMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.PingID = New System.Windows.Forms.ToolStripLabel
        Me.led_id = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TPage1 = New System.Windows.Forms.ToolStripButton
        Me.led_pag = New System.Windows.Forms.ToolStripComboBox
        Me.TPage2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.KJDH1 = New System.Windows.Forms.ToolStripButton
        Me.JiaoShiLED2 = New System.Windows.Forms.ToolStripButton
        Me.SendLEDTool = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.Exit2 = New System.Windows.Forms.ToolStripButton
        Me.StS1 = New System.Windows.Forms.StatusStrip
        Me.Type1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ComTool1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ZktextTool = New System.Windows.Forms.ToolStripStatusLabel
        Me.Jindu1 = New System.Windows.Forms.ToolStripProgressBar
        Me.SerialPort1 = New SerialPortEx(Me.components)
        Me.Ac_f = New System.Windows.Forms.ImageList(Me.components)
        Me.Ac_f1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Tool6 = New System.Windows.Forms.ToolStrip
        Me.TZ1 = New System.Windows.Forms.ToolStripButton
        Me.TZ2 = New System.Windows.Forms.ToolStripButton
        Me.TZ3 = New System.Windows.Forms.ToolStripButton
        Me.TZ4 = New System.Windows.Forms.ToolStripButton
        Me.TZ5 = New System.Windows.Forms.ToolStripButton
        Me.TZ6 = New System.Windows.Forms.ToolStripButton
        Me.TZ7 = New System.Windows.Forms.ToolStripButton
        Me.TZ8 = New System.Windows.Forms.ToolStripButton
        Me.TZ9 = New System.Windows.Forms.ToolStripButton
        Me.TZ10 = New System.Windows.Forms.ToolStripButton
        Me.Tool5 = New System.Windows.Forms.ToolStrip
        Me.TF1 = New System.Windows.Forms.ToolStripButton
        Me.TF2 = New System.Windows.Forms.ToolStripButton
        Me.TF3 = New System.Windows.Forms.ToolStripButton
        Me.TF4 = New System.Windows.Forms.ToolStripButton
        Me.TF5 = New System.Windows.Forms.ToolStripButton
        Me.TF6 = New System.Windows.Forms.ToolStripButton
        Me.TF7 = New System.Windows.Forms.ToolStripButton
        Me.TF8 = New System.Windows.Forms.ToolStripButton
        Me.TF9 = New System.Windows.Forms.ToolStripButton
        Me.TF10 = New System.Windows.Forms.ToolStripButton
        Me.Tool4 = New System.Windows.Forms.ToolStrip
        Me.TT1 = New System.Windows.Forms.ToolStripButton
        Me.TT2 = New System.Windows.Forms.ToolStripButton
        Me.TT3 = New System.Windows.Forms.ToolStripButton
        Me.TT4 = New System.Windows.Forms.ToolStripButton
        Me.TT5 = New System.Windows.Forms.ToolStripButton
        Me.TT6 = New System.Windows.Forms.ToolStripButton
        Me.TT7 = New System.Windows.Forms.ToolStripButton
        Me.TT8 = New System.Windows.Forms.ToolStripButton
        Me.TT9 = New System.Windows.Forms.ToolStripButton
        Me.TT10 = New System.Windows.Forms.ToolStripButton
        Me.Tool3 = New System.Windows.Forms.ToolStrip
        Me.TS1 = New System.Windows.Forms.ToolStripButton
        Me.TS2 = New System.Windows.Forms.ToolStripButton
        Me.TS3 = New System.Windows.Forms.ToolStripButton
        Me.TS4 = New System.Windows.Forms.ToolStripButton
        Me.TS5 = New System.Windows.Forms.ToolStripButton
        Me.TS6 = New System.Windows.Forms.ToolStripButton
        Me.TS7 = New System.Windows.Forms.ToolStripButton
        Me.TS8 = New System.Windows.Forms.ToolStripButton
        Me.TS9 = New System.Windows.Forms.ToolStripButton
        Me.TS10 = New System.Windows.Forms.ToolStripButton
        Me.Tool2 = New System.Windows.Forms.ToolStrip
        Me.TA1 = New System.Windows.Forms.ToolStripButton
        Me.TA2 = New System.Windows.Forms.ToolStripButton
        Me.TA3 = New System.Windows.Forms.ToolStripButton
        Me.TA4 = New System.Windows.Forms.ToolStripButton
        Me.TA5 = New System.Windows.Forms.ToolStripButton
        Me.TA6 = New System.Windows.Forms.ToolStripButton
        Me.TA7 = New System.Windows.Forms.ToolStripButton
        Me.TA8 = New System.Windows.Forms.ToolStripButton
        Me.TA9 = New System.Windows.Forms.ToolStripButton
        Me.TA10 = New System.Windows.Forms.ToolStripButton
        Me.Tool1 = New System.Windows.Forms.ToolStrip
        Me.TR1 = New System.Windows.Forms.ToolStripButton
        Me.TR2 = New System.Windows.Forms.ToolStripButton
        Me.TR3 = New System.Windows.Forms.ToolStripButton
        Me.TR4 = New System.Windows.Forms.ToolStripButton
        Me.TR5 = New System.Windows.Forms.ToolStripButton
        Me.TR6 = New System.Windows.Forms.ToolStripButton
        Me.TR7 = New System.Windows.Forms.ToolStripButton
        Me.TR8 = New System.Windows.Forms.ToolStripButton
        Me.TR9 = New System.Windows.Forms.ToolStripButton
        Me.TR10 = New System.Windows.Forms.ToolStripButton
        Me.La10 = New System.Windows.Forms.Label
        Me.La9 = New System.Windows.Forms.Label
        Me.La8 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.La7 = New System.Windows.Forms.Label
        Me.La6 = New System.Windows.Forms.Label
        Me.La5 = New System.Windows.Forms.Label
        Me.La4 = New System.Windows.Forms.Label
        Me.La3 = New System.Windows.Forms.Label
        Me.La2 = New System.Windows.Forms.Label
        Me.La1 = New System.Windows.Forms.Label
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.CTA1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ATO255 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO19 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO21 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO22 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.CTR1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TxTTool = New System.Windows.Forms.ToolStripMenuItem
        Me.RtfTool = New System.Windows.Forms.ToolStripMenuItem
        Me.TxTGifTool = New System.Windows.Forms.ToolStripMenuItem
        Me.PiTool = New System.Windows.Forms.ToolStripMenuItem
        Me.GIFTool = New System.Windows.Forms.ToolStripMenuItem
        Me.TimeTool = New System.Windows.Forms.ToolStripMenuItem
        Me.DTTool = New System.Windows.Forms.ToolStripMenuItem
        Me.THTool = New System.Windows.Forms.ToolStripMenuItem
        Me.DelTool = New System.Windows.Forms.ToolStripMenuItem
        Me.CTS1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.S1Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.S2Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.S3Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.S4Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.S5Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.S6Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.S7Other = New System.Windows.Forms.ToolStripComboBox
        Me.CTT1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ST1Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.ST2Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.ST3Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.ST4Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.ST5Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.ST6Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.OtherT1 = New System.Windows.Forms.ToolStripComboBox
        Me.CTF1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.F1Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.F2Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.F3Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.F4Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.F5Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.F6Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.F7Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.SysI = New System.Windows.Forms.ImageList(Me.components)
        Me.RTF1 = New System.Windows.Forms.RichTextBox
        Me.PilText = New System.Windows.Forms.RichTextBox
        Me.Timer_text = New System.Windows.Forms.RichTextBox
        Me.SysA = New System.Windows.Forms.ImageList(Me.components)
        Me.SysS = New System.Windows.Forms.ImageList(Me.components)
        Me.SysT = New System.Windows.Forms.ImageList(Me.components)
        Me.SysF = New System.Windows.Forms.ImageList(Me.components)
        Me.ComSP1 = New SerialPortEx(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.ActPil1 = New System.Windows.Forms.PictureBox
        Me.SendRTF = New System.Windows.Forms.RichTextBox
        Me.MeS1.SuspendLayout()
        Me.Top1.SuspendLayout()
        Me.StS1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Tool6.SuspendLayout()
        Me.Tool5.SuspendLayout()
        Me.Tool4.SuspendLayout()
        Me.Tool3.SuspendLayout()
        Me.Tool2.SuspendLayout()
        Me.Tool1.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CTA1.SuspendLayout()
        Me.CTR1.SuspendLayout()
        Me.CTS1.SuspendLayout()
        Me.CTT1.SuspendLayout()
        Me.CTF1.SuspendLayout()
        CType(Me.ActPil1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MeS1
        '
        Me.MeS1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MeS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileTool, Me.SetTool, Me.ToolT, Me.LanguageT, Me.HelpTool})
        Me.MeS1.Location = New System.Drawing.Point(0, 0)
        Me.MeS1.Name = "MeS1"
        Me.MeS1.Size = New System.Drawing.Size(669, 24)
        Me.MeS1.TabIndex = 0
        Me.MeS1.Text = "MenuStrip1"
        '
        'FileTool
        '
        Me.FileTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewFile1, Me.OpenFile1, Me.SaveFile1, Me.asSaveFile1, Me.ToolStripSeparator1, Me.Exte1})
        Me.FileTool.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileTool.Name = "FileTool"
        Me.FileTool.Size = New System.Drawing.Size(58, 20)
        Me.FileTool.Text = "文件(&F)"
        '
        'NewFile1
        '
        Me.NewFile1.Image = CType(resources.GetObject("NewFile1.Image"), System.Drawing.Image)
        Me.NewFile1.Name = "NewFile1"
        Me.NewFile1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewFile1.Size = New System.Drawing.Size(157, 22)
        Me.NewFile1.Text = "新建(&N)"
        '
        'OpenFile1
        '
        Me.OpenFile1.Image = CType(resources.GetObject("OpenFile1.Image"), System.Drawing.Image)
        Me.OpenFile1.Name = "OpenFile1"
        Me.OpenFile1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenFile1.Size = New System.Drawing.Size(157, 22)
        Me.OpenFile1.Text = "打开(&O)"
        '
        'SaveFile1
        '
        Me.SaveFile1.Image = CType(resources.GetObject("SaveFile1.Image"), System.Drawing.Image)
        Me.SaveFile1.Name = "SaveFile1"
        Me.SaveFile1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveFile1.Size = New System.Drawing.Size(157, 22)
        Me.SaveFile1.Text = "保存(&S)"
        '
        'asSaveFile1
        '
        Me.asSaveFile1.Image = CType(resources.GetObject("asSaveFile1.Image"), System.Drawing.Image)
        Me.asSaveFile1.Name = "asSaveFile1"
        Me.asSaveFile1.Size = New System.Drawing.Size(157, 22)
        Me.asSaveFile1.Text = "另存为..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(154, 6)
        '
        'Exte1
        '
        Me.Exte1.Image = CType(resources.GetObject("Exte1.Image"), System.Drawing.Image)
        Me.Exte1.Name = "Exte1"
        Me.Exte1.Size = New System.Drawing.Size(157, 22)
        Me.Exte1.Text = "退出(&X)"
        '
        'SetTool
        '
        Me.SetTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OFF_ON1, Me.Sys_LED1, Me.LED_Sys1})
        Me.SetTool.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetTool.Name = "SetTool"
        Me.SetTool.Size = New System.Drawing.Size(59, 20)
        Me.SetTool.Text = "设置(&S)"
        '
        'OFF_ON1
        '
        Me.OFF_ON1.Image = CType(resources.GetObject("OFF_ON1.Image"), System.Drawing.Image)
        Me.OFF_ON1.Name = "OFF_ON1"
        Me.OFF_ON1.Size = New System.Drawing.Size(218, 22)
        Me.OFF_ON1.Text = "开机动画和充电图标的设置"
        '
        'Sys_LED1
        '
        Me.Sys_LED1.Enabled = False
        Me.Sys_LED1.Image = CType(resources.GetObject("Sys_LED1.Image"), System.Drawing.Image)
        Me.Sys_LED1.Name = "Sys_LED1"
        Me.Sys_LED1.Size = New System.Drawing.Size(218, 22)
        Me.Sys_LED1.Text = "系统设置(&C)"
        '
        'LED_Sys1
        '
        Me.LED_Sys1.Image = CType(resources.GetObject("LED_Sys1.Image"), System.Drawing.Image)
        Me.LED_Sys1.Name = "LED_Sys1"
        Me.LED_Sys1.Size = New System.Drawing.Size(218, 22)
        Me.LED_Sys1.Text = "控制卡硬件设置(&L)"
        '
        'ToolT
        '
        Me.ToolT.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BDTTool1, Me.JiaoshiLED, Me.ToolStripSeparator5, Me.SendledTool2})
        Me.ToolT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolT.Name = "ToolT"
        Me.ToolT.Size = New System.Drawing.Size(58, 20)
        Me.ToolT.Text = "工具(&T)"
        '
        'BDTTool1
        '
        Me.BDTTool1.Image = CType(resources.GetObject("BDTTool1.Image"), System.Drawing.Image)
        Me.BDTTool1.Name = "BDTTool1"
        Me.BDTTool1.Size = New System.Drawing.Size(189, 22)
        Me.BDTTool1.Text = "亮度调节+定时开关机"
        '
        'JiaoshiLED
        '
        Me.JiaoshiLED.Image = CType(resources.GetObject("JiaoshiLED.Image"), System.Drawing.Image)
        Me.JiaoshiLED.Name = "JiaoshiLED"
        Me.JiaoshiLED.Size = New System.Drawing.Size(189, 22)
        Me.JiaoshiLED.Text = "校正屏体时钟..(&S)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(186, 6)
        '
        'SendledTool2
        '
        Me.SendledTool2.Image = CType(resources.GetObject("SendledTool2.Image"), System.Drawing.Image)
        Me.SendledTool2.Name = "SendledTool2"
        Me.SendledTool2.Size = New System.Drawing.Size(189, 22)
        Me.SendledTool2.Text = "发送当前屏数据(&D)"
        '
        'LanguageT
        '
        Me.LanguageT.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LTOOLS0, Me.LTOOLS1, Me.LTOOLS2, Me.LTOOLS3, Me.LTOOLS4, Me.LTOOLS5, Me.LTOOLS6, Me.LTOOLS7, Me.LTOOLS8, Me.LTOOLS9, Me.LTOOLS10, Me.LTOOLS11, Me.LTOOLS12, Me.LTOOLS13, Me.LTOOLS14, Me.LTOOLS15})
        Me.LanguageT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LanguageT.Name = "LanguageT"
        Me.LanguageT.Size = New System.Drawing.Size(58, 20)
        Me.LanguageT.Text = "语言(&L)"
        '
        'LTOOLS0
        '
        Me.LTOOLS0.Name = "LTOOLS0"
        Me.LTOOLS0.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS0.Text = "自动选择(&A)"
        '
        'LTOOLS1
        '
        Me.LTOOLS1.Name = "LTOOLS1"
        Me.LTOOLS1.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS1.Text = "英文(&English)"
        '
        'LTOOLS2
        '
        Me.LTOOLS2.Name = "LTOOLS2"
        Me.LTOOLS2.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS2.Text = "简体中文(&C)"
        '
        'LTOOLS3
        '
        Me.LTOOLS3.Name = "LTOOLS3"
        Me.LTOOLS3.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS3.Text = "繁体中文(&T)"
        '
        'LTOOLS4
        '
        Me.LTOOLS4.Name = "LTOOLS4"
        Me.LTOOLS4.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS4.Text = "1"
        '
        'LTOOLS5
        '
        Me.LTOOLS5.Name = "LTOOLS5"
        Me.LTOOLS5.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS5.Text = "2"
        '
        'LTOOLS6
        '
        Me.LTOOLS6.Name = "LTOOLS6"
        Me.LTOOLS6.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS6.Text = "3"
        '
        'LTOOLS7
        '
        Me.LTOOLS7.Name = "LTOOLS7"
        Me.LTOOLS7.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS7.Text = "4"
        '
        'LTOOLS8
        '
        Me.LTOOLS8.Name = "LTOOLS8"
        Me.LTOOLS8.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS8.Text = "5"
        '
        'LTOOLS9
        '
        Me.LTOOLS9.Name = "LTOOLS9"
        Me.LTOOLS9.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS9.Text = "6"
        '
        'LTOOLS10
        '
        Me.LTOOLS10.Name = "LTOOLS10"
        Me.LTOOLS10.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS10.Text = "7"
        '
        'LTOOLS11
        '
        Me.LTOOLS11.Name = "LTOOLS11"
        Me.LTOOLS11.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS11.Text = "8"
        '
        'LTOOLS12
        '
        Me.LTOOLS12.Name = "LTOOLS12"
        Me.LTOOLS12.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS12.Text = "9"
        '
        'LTOOLS13
        '
        Me.LTOOLS13.Name = "LTOOLS13"
        Me.LTOOLS13.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS13.Text = "10"
        '
        'LTOOLS14
        '
        Me.LTOOLS14.Name = "LTOOLS14"
        Me.LTOOLS14.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS14.Text = "14"
        '
        'LTOOLS15
        '
        Me.LTOOLS15.Name = "LTOOLS15"
        Me.LTOOLS15.Size = New System.Drawing.Size(148, 22)
        Me.LTOOLS15.Text = "15"
        '
        'HelpTool
        '
        Me.HelpTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutTool})
        Me.HelpTool.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTool.Name = "HelpTool"
        Me.HelpTool.Size = New System.Drawing.Size(60, 20)
        Me.HelpTool.Text = "帮助(&H)"
        '
        'AboutTool
        '
        Me.AboutTool.Name = "AboutTool"
        Me.AboutTool.Size = New System.Drawing.Size(107, 22)
        Me.AboutTool.Text = "关于..."
        '
        'Top1
        '
        Me.Top1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Top1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindLEDTool, Me.ToolType1, Me.ToolStripSeparator8, Me.PingID, Me.led_id, Me.ToolStripSeparator6, Me.TPage1, Me.led_pag, Me.TPage2, Me.ToolStripSeparator3, Me.KJDH1, Me.JiaoShiLED2, Me.SendLEDTool, Me.ToolStripSeparator4, Me.Exit2})
        Me.Top1.Location = New System.Drawing.Point(0, 24)
        Me.Top1.Name = "Top1"
        Me.Top1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Top1.Size = New System.Drawing.Size(669, 38)
        Me.Top1.TabIndex = 1
        Me.Top1.Text = "ToolStrip1"
        '
        'FindLEDTool
        '
        Me.FindLEDTool.Image = CType(resources.GetObject("FindLEDTool.Image"), System.Drawing.Image)
        Me.FindLEDTool.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FindLEDTool.Name = "FindLEDTool"
        Me.FindLEDTool.Size = New System.Drawing.Size(71, 35)
        Me.FindLEDTool.Text = "查找LED屏"
        Me.FindLEDTool.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolType1
        '
        Me.ToolType1.AutoSize = False
        Me.ToolType1.DropDownButtonWidth = 20
        Me.ToolType1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.A12Tool, Me.B16Tool, Me.C16Tool, Me.F16Tool, Me.ToolStripSeparator7, Me.ToolType, Me.USBCOMToolStripMenuItem})
        Me.ToolType1.Name = "ToolType1"
        Me.ToolType1.Size = New System.Drawing.Size(20, 32)
        Me.ToolType1.ToolTipText = "选择LED显示屏类型"
        '
        'A12Tool
        '
        Me.A12Tool.Name = "A12Tool"
        Me.A12Tool.Size = New System.Drawing.Size(175, 22)
        Me.A12Tool.Text = "A12系列贴片屏"
        '
        'B16Tool
        '
        Me.B16Tool.Name = "B16Tool"
        Me.B16Tool.Size = New System.Drawing.Size(175, 22)
        Me.B16Tool.Text = "A@B16系列贴片屏"
        '
        'C16Tool
        '
        Me.C16Tool.Name = "C16Tool"
        Me.C16Tool.Size = New System.Drawing.Size(175, 22)
        Me.C16Tool.Text = "C16系列台式屏"
        '
        'F16Tool
        '
        Me.F16Tool.Name = "F16Tool"
        Me.F16Tool.Size = New System.Drawing.Size(175, 22)
        Me.F16Tool.Text = "F16系列条屏"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(172, 6)
        '
        'ToolType
        '
        Me.ToolType.Name = "ToolType"
        Me.ToolType.Size = New System.Drawing.Size(175, 22)
        Me.ToolType.Text = "显示类型选择"
        '
        'USBCOMToolStripMenuItem
        '
        Me.USBCOMToolStripMenuItem.Image = CType(resources.GetObject("USBCOMToolStripMenuItem.Image"), System.Drawing.Image)
        Me.USBCOMToolStripMenuItem.Name = "USBCOMToolStripMenuItem"
        Me.USBCOMToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.USBCOMToolStripMenuItem.Text = "查看USB-COM号"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 38)
        '
        'PingID
        '
        Me.PingID.AutoSize = False
        Me.PingID.Image = CType(resources.GetObject("PingID.Image"), System.Drawing.Image)
        Me.PingID.Name = "PingID"
        Me.PingID.Size = New System.Drawing.Size(32, 32)
        Me.PingID.Text = ":"
        '
        'led_id
        '
        Me.led_id.AutoSize = False
        Me.led_id.BackColor = System.Drawing.SystemColors.WindowText
        Me.led_id.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.led_id.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.led_id.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.led_id.ForeColor = System.Drawing.Color.Yellow
        Me.led_id.Items.AddRange(New Object() {"1"})
        Me.led_id.MaxDropDownItems = 10
        Me.led_id.Name = "led_id"
        Me.led_id.Size = New System.Drawing.Size(52, 23)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 38)
        '
        'TPage1
        '
        Me.TPage1.AutoSize = False
        Me.TPage1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TPage1.Enabled = False
        Me.TPage1.Image = CType(resources.GetObject("TPage1.Image"), System.Drawing.Image)
        Me.TPage1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TPage1.Name = "TPage1"
        Me.TPage1.Size = New System.Drawing.Size(26, 32)
        Me.TPage1.ToolTipText = "上一页"
        '
        'led_pag
        '
        Me.led_pag.AutoSize = False
        Me.led_pag.BackColor = System.Drawing.SystemColors.WindowText
        Me.led_pag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.led_pag.Enabled = False
        Me.led_pag.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.led_pag.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.led_pag.ForeColor = System.Drawing.Color.Yellow
        Me.led_pag.MaxDropDownItems = 10
        Me.led_pag.Name = "led_pag"
        Me.led_pag.Size = New System.Drawing.Size(69, 23)
        '
        'TPage2
        '
        Me.TPage2.AutoSize = False
        Me.TPage2.Enabled = False
        Me.TPage2.Image = CType(resources.GetObject("TPage2.Image"), System.Drawing.Image)
        Me.TPage2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TPage2.Name = "TPage2"
        Me.TPage2.Size = New System.Drawing.Size(26, 32)
        Me.TPage2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TPage2.ToolTipText = "下一页"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 38)
        '
        'KJDH1
        '
        Me.KJDH1.Image = CType(resources.GetObject("KJDH1.Image"), System.Drawing.Image)
        Me.KJDH1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.KJDH1.Name = "KJDH1"
        Me.KJDH1.Size = New System.Drawing.Size(35, 35)
        Me.KJDH1.Text = "参数"
        Me.KJDH1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'JiaoShiLED2
        '
        Me.JiaoShiLED2.Image = CType(resources.GetObject("JiaoShiLED2.Image"), System.Drawing.Image)
        Me.JiaoShiLED2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.JiaoShiLED2.Name = "JiaoShiLED2"
        Me.JiaoShiLED2.Size = New System.Drawing.Size(35, 35)
        Me.JiaoShiLED2.Text = "校时"
        Me.JiaoShiLED2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SendLEDTool
        '
        Me.SendLEDTool.Image = CType(resources.GetObject("SendLEDTool.Image"), System.Drawing.Image)
        Me.SendLEDTool.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SendLEDTool.Name = "SendLEDTool"
        Me.SendLEDTool.Size = New System.Drawing.Size(35, 35)
        Me.SendLEDTool.Text = "发送"
        Me.SendLEDTool.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 38)
        '
        'Exit2
        '
        Me.Exit2.Image = CType(resources.GetObject("Exit2.Image"), System.Drawing.Image)
        Me.Exit2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Exit2.Name = "Exit2"
        Me.Exit2.Size = New System.Drawing.Size(35, 35)
        Me.Exit2.Text = "退出"
        Me.Exit2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'StS1
        '
        Me.StS1.AutoSize = False
        Me.StS1.BackColor = System.Drawing.SystemColors.Control
        Me.StS1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Type1, Me.ComTool1, Me.ZktextTool, Me.Jindu1})
        Me.StS1.Location = New System.Drawing.Point(0, 411)
        Me.StS1.Name = "StS1"
        Me.StS1.Size = New System.Drawing.Size(669, 26)
        Me.StS1.TabIndex = 4
        Me.StS1.Text = "StatusStrip1"
        '
        'Type1
        '
        Me.Type1.AutoSize = False
        Me.Type1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.Type1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.Type1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Type1.Name = "Type1"
        Me.Type1.Size = New System.Drawing.Size(110, 21)
        Me.Type1.Text = " Type:F"
        Me.Type1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComTool1
        '
        Me.ComTool1.AutoSize = False
        Me.ComTool1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ComTool1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ComTool1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComTool1.Image = CType(resources.GetObject("ComTool1.Image"), System.Drawing.Image)
        Me.ComTool1.Name = "ComTool1"
        Me.ComTool1.Size = New System.Drawing.Size(80, 21)
        Me.ComTool1.Text = " "
        '
        'ZktextTool
        '
        Me.ZktextTool.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ZktextTool.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ZktextTool.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZktextTool.Name = "ZktextTool"
        Me.ZktextTool.Size = New System.Drawing.Size(275, 21)
        Me.ZktextTool.Spring = True
        Me.ZktextTool.Text = "状态:"
        Me.ZktextTool.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Jindu1
        '
        Me.Jindu1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Jindu1.Name = "Jindu1"
        Me.Jindu1.Size = New System.Drawing.Size(187, 20)
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 115200
        '
        'Ac_f
        '
        Me.Ac_f.ImageStream = CType(resources.GetObject("Ac_f.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Ac_f.TransparentColor = System.Drawing.Color.Transparent
        Me.Ac_f.Images.SetKeyName(0, "0.bmp")
        Me.Ac_f.Images.SetKeyName(1, "1.bmp")
        Me.Ac_f.Images.SetKeyName(2, "2.bmp")
        Me.Ac_f.Images.SetKeyName(3, "3.bmp")
        Me.Ac_f.Images.SetKeyName(4, "4.bmp")
        Me.Ac_f.Images.SetKeyName(5, "5.bmp")
        Me.Ac_f.Images.SetKeyName(6, "6.bmp")
        Me.Ac_f.Images.SetKeyName(7, "7.bmp")
        Me.Ac_f.Images.SetKeyName(8, "8.bmp")
        Me.Ac_f.Images.SetKeyName(9, "9.bmp")
        Me.Ac_f.Images.SetKeyName(10, "10.bmp")
        Me.Ac_f.Images.SetKeyName(11, "11.bmp")
        Me.Ac_f.Images.SetKeyName(12, "12.bmp")
        Me.Ac_f.Images.SetKeyName(13, "13.bmp")
        Me.Ac_f.Images.SetKeyName(14, "14.bmp")
        Me.Ac_f.Images.SetKeyName(15, "15.bmp")
        Me.Ac_f.Images.SetKeyName(16, "16.bmp")
        Me.Ac_f.Images.SetKeyName(17, "17.bmp")
        Me.Ac_f.Images.SetKeyName(18, "18.bmp")
        Me.Ac_f.Images.SetKeyName(19, "19.bmp")
        Me.Ac_f.Images.SetKeyName(20, "20.bmp")
        Me.Ac_f.Images.SetKeyName(21, "21.bmp")
        Me.Ac_f.Images.SetKeyName(22, "22.bmp")
        Me.Ac_f.Images.SetKeyName(23, "23.bmp")
        Me.Ac_f.Images.SetKeyName(24, "24.bmp")
        Me.Ac_f.Images.SetKeyName(25, "25.bmp")
        Me.Ac_f.Images.SetKeyName(26, "26.bmp")
        Me.Ac_f.Images.SetKeyName(27, "27.bmp")
        Me.Ac_f.Images.SetKeyName(28, "28.bmp")
        Me.Ac_f.Images.SetKeyName(29, "29.bmp")
        Me.Ac_f.Images.SetKeyName(30, "30.bmp")
        Me.Ac_f.Images.SetKeyName(31, "31.bmp")
        Me.Ac_f.Images.SetKeyName(32, "32.bmp")
        Me.Ac_f.Images.SetKeyName(33, "33.bmp")
        Me.Ac_f.Images.SetKeyName(34, "34.bmp")
        Me.Ac_f.Images.SetKeyName(35, "35.bmp")
        Me.Ac_f.Images.SetKeyName(36, "36.bmp")
        Me.Ac_f.Images.SetKeyName(37, "37.bmp")
        Me.Ac_f.Images.SetKeyName(38, "38.bmp")
        Me.Ac_f.Images.SetKeyName(39, "39.bmp")
        Me.Ac_f.Images.SetKeyName(40, "40.bmp")
        Me.Ac_f.Images.SetKeyName(41, "41.bmp")
        Me.Ac_f.Images.SetKeyName(42, "42.bmp")
        Me.Ac_f.Images.SetKeyName(43, "43.bmp")
        Me.Ac_f.Images.SetKeyName(44, "44.bmp")
        Me.Ac_f.Images.SetKeyName(45, "45.bmp")
        Me.Ac_f.Images.SetKeyName(46, "46.bmp")
        Me.Ac_f.Images.SetKeyName(47, "47.bmp")
        Me.Ac_f.Images.SetKeyName(48, "48.bmp")
        Me.Ac_f.Images.SetKeyName(49, "49.bmp")
        Me.Ac_f.Images.SetKeyName(50, "50.bmp")
        Me.Ac_f.Images.SetKeyName(51, "51.bmp")
        Me.Ac_f.Images.SetKeyName(52, "52.bmp")
        Me.Ac_f.Images.SetKeyName(53, "53.bmp")
        Me.Ac_f.Images.SetKeyName(54, "54.bmp")
        Me.Ac_f.Images.SetKeyName(55, "55.bmp")
        Me.Ac_f.Images.SetKeyName(56, "56.bmp")
        Me.Ac_f.Images.SetKeyName(57, "57.bmp")
        Me.Ac_f.Images.SetKeyName(58, "58.bmp")
        Me.Ac_f.Images.SetKeyName(59, "59.bmp")
        Me.Ac_f.Images.SetKeyName(60, "60.bmp")
        Me.Ac_f.Images.SetKeyName(61, "61.bmp")
        Me.Ac_f.Images.SetKeyName(62, "62.bmp")
        Me.Ac_f.Images.SetKeyName(63, "63.bmp")
        Me.Ac_f.Images.SetKeyName(64, "64.bmp")
        Me.Ac_f.Images.SetKeyName(65, "65.bmp")
        Me.Ac_f.Images.SetKeyName(66, "66.bmp")
        Me.Ac_f.Images.SetKeyName(67, "67.bmp")
        Me.Ac_f.Images.SetKeyName(68, "68.bmp")
        Me.Ac_f.Images.SetKeyName(69, "69.bmp")
        Me.Ac_f.Images.SetKeyName(70, "70.bmp")
        Me.Ac_f.Images.SetKeyName(71, "71.bmp")
        Me.Ac_f.Images.SetKeyName(72, "72.bmp")
        Me.Ac_f.Images.SetKeyName(73, "73.bmp")
        Me.Ac_f.Images.SetKeyName(74, "74.bmp")
        Me.Ac_f.Images.SetKeyName(75, "75.bmp")
        Me.Ac_f.Images.SetKeyName(76, "76.bmp")
        Me.Ac_f.Images.SetKeyName(77, "77.bmp")
        Me.Ac_f.Images.SetKeyName(78, "78.bmp")
        Me.Ac_f.Images.SetKeyName(79, "79.bmp")
        Me.Ac_f.Images.SetKeyName(80, "80.bmp")
        Me.Ac_f.Images.SetKeyName(81, "81.bmp")
        Me.Ac_f.Images.SetKeyName(82, "82.bmp")
        Me.Ac_f.Images.SetKeyName(83, "83.bmp")
        Me.Ac_f.Images.SetKeyName(84, "84.bmp")
        Me.Ac_f.Images.SetKeyName(85, "85.bmp")
        Me.Ac_f.Images.SetKeyName(86, "86.bmp")
        Me.Ac_f.Images.SetKeyName(87, "87.bmp")
        Me.Ac_f.Images.SetKeyName(88, "88.bmp")
        Me.Ac_f.Images.SetKeyName(89, "89.bmp")
        Me.Ac_f.Images.SetKeyName(90, "90.bmp")
        Me.Ac_f.Images.SetKeyName(91, "91.bmp")
        Me.Ac_f.Images.SetKeyName(92, "92.bmp")
        Me.Ac_f.Images.SetKeyName(93, "93.bmp")
        Me.Ac_f.Images.SetKeyName(94, "94.bmp")
        Me.Ac_f.Images.SetKeyName(95, "95.bmp")
        Me.Ac_f.Images.SetKeyName(96, "96.bmp")
        Me.Ac_f.Images.SetKeyName(97, "97.bmp")
        Me.Ac_f.Images.SetKeyName(98, "98.bmp")
        Me.Ac_f.Images.SetKeyName(99, "99.bmp")
        Me.Ac_f.Images.SetKeyName(100, "100.bmp")
        Me.Ac_f.Images.SetKeyName(101, "101.bmp")
        Me.Ac_f.Images.SetKeyName(102, "102.bmp")
        Me.Ac_f.Images.SetKeyName(103, "103.bmp")
        Me.Ac_f.Images.SetKeyName(104, "104.bmp")
        Me.Ac_f.Images.SetKeyName(105, "105.bmp")
        Me.Ac_f.Images.SetKeyName(106, "106.bmp")
        Me.Ac_f.Images.SetKeyName(107, "107.bmp")
        Me.Ac_f.Images.SetKeyName(108, "108.bmp")
        Me.Ac_f.Images.SetKeyName(109, "109.bmp")
        Me.Ac_f.Images.SetKeyName(110, "110.bmp")
        Me.Ac_f.Images.SetKeyName(111, "111.bmp")
        Me.Ac_f.Images.SetKeyName(112, "112.bmp")
        Me.Ac_f.Images.SetKeyName(113, "113.bmp")
        Me.Ac_f.Images.SetKeyName(114, "114.bmp")
        '
        'Ac_f1
        '
        Me.Ac_f1.ImageStream = CType(resources.GetObject("Ac_f1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Ac_f1.TransparentColor = System.Drawing.Color.Transparent
        Me.Ac_f1.Images.SetKeyName(0, "0.bmp")
        Me.Ac_f1.Images.SetKeyName(1, "1.bmp")
        Me.Ac_f1.Images.SetKeyName(2, "2.bmp")
        Me.Ac_f1.Images.SetKeyName(3, "3.bmp")
        Me.Ac_f1.Images.SetKeyName(4, "4.bmp")
        Me.Ac_f1.Images.SetKeyName(5, "5.bmp")
        Me.Ac_f1.Images.SetKeyName(6, "6.bmp")
        Me.Ac_f1.Images.SetKeyName(7, "7.bmp")
        Me.Ac_f1.Images.SetKeyName(8, "8.bmp")
        Me.Ac_f1.Images.SetKeyName(9, "9.bmp")
        Me.Ac_f1.Images.SetKeyName(10, "10.bmp")
        Me.Ac_f1.Images.SetKeyName(11, "11.bmp")
        Me.Ac_f1.Images.SetKeyName(12, "12.bmp")
        Me.Ac_f1.Images.SetKeyName(13, "13.bmp")
        Me.Ac_f1.Images.SetKeyName(14, "14.bmp")
        Me.Ac_f1.Images.SetKeyName(15, "15.bmp")
        Me.Ac_f1.Images.SetKeyName(16, "16.bmp")
        Me.Ac_f1.Images.SetKeyName(17, "17.bmp")
        Me.Ac_f1.Images.SetKeyName(18, "18.bmp")
        Me.Ac_f1.Images.SetKeyName(19, "19.bmp")
        Me.Ac_f1.Images.SetKeyName(20, "20.bmp")
        Me.Ac_f1.Images.SetKeyName(21, "21.bmp")
        Me.Ac_f1.Images.SetKeyName(22, "22.bmp")
        Me.Ac_f1.Images.SetKeyName(23, "23.bmp")
        Me.Ac_f1.Images.SetKeyName(24, "24.bmp")
        Me.Ac_f1.Images.SetKeyName(25, "25.bmp")
        Me.Ac_f1.Images.SetKeyName(26, "26.bmp")
        Me.Ac_f1.Images.SetKeyName(27, "27.bmp")
        Me.Ac_f1.Images.SetKeyName(28, "28.bmp")
        Me.Ac_f1.Images.SetKeyName(29, "29.bmp")
        Me.Ac_f1.Images.SetKeyName(30, "30.bmp")
        Me.Ac_f1.Images.SetKeyName(31, "31.bmp")
        Me.Ac_f1.Images.SetKeyName(32, "32.bmp")
        Me.Ac_f1.Images.SetKeyName(33, "33.bmp")
        Me.Ac_f1.Images.SetKeyName(34, "34.bmp")
        Me.Ac_f1.Images.SetKeyName(35, "35.bmp")
        Me.Ac_f1.Images.SetKeyName(36, "36.bmp")
        Me.Ac_f1.Images.SetKeyName(37, "37.bmp")
        Me.Ac_f1.Images.SetKeyName(38, "38.bmp")
        Me.Ac_f1.Images.SetKeyName(39, "39.bmp")
        Me.Ac_f1.Images.SetKeyName(40, "40.bmp")
        Me.Ac_f1.Images.SetKeyName(41, "41.bmp")
        Me.Ac_f1.Images.SetKeyName(42, "42.bmp")
        Me.Ac_f1.Images.SetKeyName(43, "43.bmp")
        Me.Ac_f1.Images.SetKeyName(44, "44.bmp")
        Me.Ac_f1.Images.SetKeyName(45, "45.bmp")
        Me.Ac_f1.Images.SetKeyName(46, "46.bmp")
        Me.Ac_f1.Images.SetKeyName(47, "47.bmp")
        Me.Ac_f1.Images.SetKeyName(48, "48.bmp")
        Me.Ac_f1.Images.SetKeyName(49, "49.bmp")
        Me.Ac_f1.Images.SetKeyName(50, "50.bmp")
        Me.Ac_f1.Images.SetKeyName(51, "51.bmp")
        Me.Ac_f1.Images.SetKeyName(52, "52.bmp")
        Me.Ac_f1.Images.SetKeyName(53, "53.bmp")
        Me.Ac_f1.Images.SetKeyName(54, "54.bmp")
        Me.Ac_f1.Images.SetKeyName(55, "55.bmp")
        Me.Ac_f1.Images.SetKeyName(56, "56.bmp")
        Me.Ac_f1.Images.SetKeyName(57, "57.bmp")
        Me.Ac_f1.Images.SetKeyName(58, "58.bmp")
        Me.Ac_f1.Images.SetKeyName(59, "59.bmp")
        Me.Ac_f1.Images.SetKeyName(60, "60.bmp")
        Me.Ac_f1.Images.SetKeyName(61, "61.bmp")
        Me.Ac_f1.Images.SetKeyName(62, "62.bmp")
        Me.Ac_f1.Images.SetKeyName(63, "63.bmp")
        Me.Ac_f1.Images.SetKeyName(64, "64.bmp")
        Me.Ac_f1.Images.SetKeyName(65, "65.bmp")
        Me.Ac_f1.Images.SetKeyName(66, "66.bmp")
        Me.Ac_f1.Images.SetKeyName(67, "67.bmp")
        Me.Ac_f1.Images.SetKeyName(68, "68.bmp")
        Me.Ac_f1.Images.SetKeyName(69, "69.bmp")
        Me.Ac_f1.Images.SetKeyName(70, "70.bmp")
        Me.Ac_f1.Images.SetKeyName(71, "71.bmp")
        Me.Ac_f1.Images.SetKeyName(72, "72.bmp")
        Me.Ac_f1.Images.SetKeyName(73, "73.bmp")
        Me.Ac_f1.Images.SetKeyName(74, "74.bmp")
        Me.Ac_f1.Images.SetKeyName(75, "75.bmp")
        Me.Ac_f1.Images.SetKeyName(76, "76.bmp")
        Me.Ac_f1.Images.SetKeyName(77, "77.bmp")
        Me.Ac_f1.Images.SetKeyName(78, "78.bmp")
        Me.Ac_f1.Images.SetKeyName(79, "79.bmp")
        Me.Ac_f1.Images.SetKeyName(80, "80.bmp")
        Me.Ac_f1.Images.SetKeyName(81, "81.bmp")
        Me.Ac_f1.Images.SetKeyName(82, "82.bmp")
        Me.Ac_f1.Images.SetKeyName(83, "83.bmp")
        Me.Ac_f1.Images.SetKeyName(84, "84.bmp")
        Me.Ac_f1.Images.SetKeyName(85, "85.bmp")
        Me.Ac_f1.Images.SetKeyName(86, "86.bmp")
        Me.Ac_f1.Images.SetKeyName(87, "87.bmp")
        Me.Ac_f1.Images.SetKeyName(88, "88.bmp")
        Me.Ac_f1.Images.SetKeyName(89, "89.bmp")
        Me.Ac_f1.Images.SetKeyName(90, "90.bmp")
        Me.Ac_f1.Images.SetKeyName(91, "91.bmp")
        Me.Ac_f1.Images.SetKeyName(92, "92.bmp")
        Me.Ac_f1.Images.SetKeyName(93, "93.bmp")
        Me.Ac_f1.Images.SetKeyName(94, "94.bmp")
        Me.Ac_f1.Images.SetKeyName(95, "95.bmp")
        Me.Ac_f1.Images.SetKeyName(96, "96.bmp")
        Me.Ac_f1.Images.SetKeyName(97, "97.bmp")
        Me.Ac_f1.Images.SetKeyName(98, "98.bmp")
        Me.Ac_f1.Images.SetKeyName(99, "99.bmp")
        Me.Ac_f1.Images.SetKeyName(100, "100.bmp")
        Me.Ac_f1.Images.SetKeyName(101, "101.bmp")
        Me.Ac_f1.Images.SetKeyName(102, "102.bmp")
        Me.Ac_f1.Images.SetKeyName(103, "103.bmp")
        Me.Ac_f1.Images.SetKeyName(104, "104.bmp")
        Me.Ac_f1.Images.SetKeyName(105, "105.bmp")
        Me.Ac_f1.Images.SetKeyName(106, "106.bmp")
        Me.Ac_f1.Images.SetKeyName(107, "107.bmp")
        Me.Ac_f1.Images.SetKeyName(108, "108.bmp")
        Me.Ac_f1.Images.SetKeyName(109, "109.bmp")
        Me.Ac_f1.Images.SetKeyName(110, "110.bmp")
        Me.Ac_f1.Images.SetKeyName(111, "111.bmp")
        Me.Ac_f1.Images.SetKeyName(112, "112.bmp")
        Me.Ac_f1.Images.SetKeyName(113, "113.bmp")
        Me.Ac_f1.Images.SetKeyName(114, "114.bmp")
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(0, 0)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.La10)
        Me.Panel1.Controls.Add(Me.La9)
        Me.Panel1.Controls.Add(Me.La8)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.La7)
        Me.Panel1.Controls.Add(Me.La6)
        Me.Panel1.Controls.Add(Me.La5)
        Me.Panel1.Controls.Add(Me.La4)
        Me.Panel1.Controls.Add(Me.La3)
        Me.Panel1.Controls.Add(Me.La2)
        Me.Panel1.Controls.Add(Me.La1)
        Me.Panel1.Controls.Add(Me.PictureBox9)
        Me.Panel1.Controls.Add(Me.PictureBox10)
        Me.Panel1.Controls.Add(Me.PictureBox7)
        Me.Panel1.Controls.Add(Me.PictureBox8)
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.PictureBox6)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 88)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(662, 269)
        Me.Panel1.TabIndex = 5
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(385, 258)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(273, 10)
        Me.Panel3.TabIndex = 21
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Tool6)
        Me.Panel2.Controls.Add(Me.Tool5)
        Me.Panel2.Controls.Add(Me.Tool4)
        Me.Panel2.Controls.Add(Me.Tool3)
        Me.Panel2.Controls.Add(Me.Tool2)
        Me.Panel2.Controls.Add(Me.Tool1)
        Me.Panel2.Location = New System.Drawing.Point(397, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(262, 263)
        Me.Panel2.TabIndex = 20
        '
        'Tool6
        '
        Me.Tool6.AutoSize = False
        Me.Tool6.BackColor = System.Drawing.Color.SteelBlue
        Me.Tool6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Tool6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tool6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TZ1, Me.TZ2, Me.TZ3, Me.TZ4, Me.TZ5, Me.TZ6, Me.TZ7, Me.TZ8, Me.TZ9, Me.TZ10})
        Me.Tool6.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.Tool6.Location = New System.Drawing.Point(220, 0)
        Me.Tool6.Name = "Tool6"
        Me.Tool6.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Tool6.Size = New System.Drawing.Size(36, 263)
        Me.Tool6.TabIndex = 5
        Me.Tool6.Text = "ToolStrip7"
        '
        'TZ1
        '
        Me.TZ1.AutoToolTip = False
        Me.TZ1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TZ1.Image = CType(resources.GetObject("TZ1.Image"), System.Drawing.Image)
        Me.TZ1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TZ1.Margin = New System.Windows.Forms.Padding(0, 8, 0, 2)
        Me.TZ1.Name = "TZ1"
        Me.TZ1.Size = New System.Drawing.Size(23, 20)
        Me.TZ1.Text = "ToolStripButton7"
        '
        'TZ2
        '
        Me.TZ2.AutoToolTip = False
        Me.TZ2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TZ2.Image = CType(resources.GetObject("TZ2.Image"), System.Drawing.Image)
        Me.TZ2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TZ2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TZ2.Name = "TZ2"
        Me.TZ2.Size = New System.Drawing.Size(23, 20)
        Me.TZ2.Text = "ToolStripButton13"
        '
        'TZ3
        '
        Me.TZ3.AutoToolTip = False
        Me.TZ3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TZ3.Image = CType(resources.GetObject("TZ3.Image"), System.Drawing.Image)
        Me.TZ3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TZ3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TZ3.Name = "TZ3"
        Me.TZ3.Size = New System.Drawing.Size(23, 20)
        Me.TZ3.Text = "ToolStripButton15"
        '
        'TZ4
        '
        Me.TZ4.AutoToolTip = False
        Me.TZ4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TZ4.Image = CType(resources.GetObject("TZ4.Image"), System.Drawing.Image)
        Me.TZ4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TZ4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TZ4.Name = "TZ4"
        Me.TZ4.Size = New System.Drawing.Size(23, 20)
        Me.TZ4.Text = "ToolStripButton14"
        '
        'TZ5
        '
        Me.TZ5.AutoToolTip = False
        Me.TZ5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TZ5.Image = CType(resources.GetObject("TZ5.Image"), System.Drawing.Image)
        Me.TZ5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TZ5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TZ5.Name = "TZ5"
        Me.TZ5.Size = New System.Drawing.Size(23, 20)
        Me.TZ5.Text = "ToolStripButton17"
        '
        'TZ6
        '
        Me.TZ6.AutoToolTip = False
        Me.TZ6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TZ6.Image = CType(resources.GetObject("TZ6.Image"), System.Drawing.Image)
        Me.TZ6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TZ6.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TZ6.Name = "TZ6"
        Me.TZ6.Size = New System.Drawing.Size(23, 20)
        Me.TZ6.Text = "ToolStripButton18"
        '
        'TZ7
        '
        Me.TZ7.AutoToolTip = False
        Me.TZ7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TZ7.Image = CType(resources.GetObject("TZ7.Image"), System.Drawing.Image)
        Me.TZ7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TZ7.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TZ7.Name = "TZ7"
        Me.TZ7.Size = New System.Drawing.Size(23, 20)
        Me.TZ7.Text = "ToolStripButton19"
        '
        'TZ8
        '
        Me.TZ8.AutoToolTip = False
        Me.TZ8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TZ8.Image = CType(resources.GetObject("TZ8.Image"), System.Drawing.Image)
        Me.TZ8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TZ8.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TZ8.Name = "TZ8"
        Me.TZ8.Size = New System.Drawing.Size(23, 20)
        Me.TZ8.Text = "ToolStripButton20"
        '
        'TZ9
        '
        Me.TZ9.AutoToolTip = False
        Me.TZ9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TZ9.Image = CType(resources.GetObject("TZ9.Image"), System.Drawing.Image)
        Me.TZ9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TZ9.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TZ9.Name = "TZ9"
        Me.TZ9.Size = New System.Drawing.Size(23, 20)
        Me.TZ9.Text = "ToolStripButton21"
        '
        'TZ10
        '
        Me.TZ10.AutoToolTip = False
        Me.TZ10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TZ10.Image = CType(resources.GetObject("TZ10.Image"), System.Drawing.Image)
        Me.TZ10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TZ10.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TZ10.Name = "TZ10"
        Me.TZ10.Size = New System.Drawing.Size(23, 20)
        Me.TZ10.Text = "ToolStripButton22"
        '
        'Tool5
        '
        Me.Tool5.AutoSize = False
        Me.Tool5.BackColor = System.Drawing.Color.SteelBlue
        Me.Tool5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tool5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Tool5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tool5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TF1, Me.TF2, Me.TF3, Me.TF4, Me.TF5, Me.TF6, Me.TF7, Me.TF8, Me.TF9, Me.TF10})
        Me.Tool5.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.Tool5.Location = New System.Drawing.Point(176, 0)
        Me.Tool5.Name = "Tool5"
        Me.Tool5.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Tool5.Size = New System.Drawing.Size(44, 263)
        Me.Tool5.TabIndex = 4
        Me.Tool5.Text = "ToolStrip6"
        '
        'TF1
        '
        Me.TF1.AutoToolTip = False
        Me.TF1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TF1.Image = CType(resources.GetObject("TF1.Image"), System.Drawing.Image)
        Me.TF1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TF1.Margin = New System.Windows.Forms.Padding(0, 8, 0, 2)
        Me.TF1.Name = "TF1"
        Me.TF1.Size = New System.Drawing.Size(23, 20)
        Me.TF1.Text = "ToolStripButton7"
        '
        'TF2
        '
        Me.TF2.AutoToolTip = False
        Me.TF2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TF2.Image = CType(resources.GetObject("TF2.Image"), System.Drawing.Image)
        Me.TF2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TF2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TF2.Name = "TF2"
        Me.TF2.Size = New System.Drawing.Size(23, 20)
        Me.TF2.Text = "ToolStripButton13"
        '
        'TF3
        '
        Me.TF3.AutoToolTip = False
        Me.TF3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TF3.Image = CType(resources.GetObject("TF3.Image"), System.Drawing.Image)
        Me.TF3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TF3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TF3.Name = "TF3"
        Me.TF3.Size = New System.Drawing.Size(23, 20)
        Me.TF3.Text = "ToolStripButton14"
        '
        'TF4
        '
        Me.TF4.AutoToolTip = False
        Me.TF4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TF4.Image = CType(resources.GetObject("TF4.Image"), System.Drawing.Image)
        Me.TF4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TF4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TF4.Name = "TF4"
        Me.TF4.Size = New System.Drawing.Size(23, 20)
        Me.TF4.Text = "ToolStripButton15"
        '
        'TF5
        '
        Me.TF5.AutoToolTip = False
        Me.TF5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TF5.Image = CType(resources.GetObject("TF5.Image"), System.Drawing.Image)
        Me.TF5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TF5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TF5.Name = "TF5"
        Me.TF5.Size = New System.Drawing.Size(23, 20)
        Me.TF5.Text = "ToolStripButton17"
        '
        'TF6
        '
        Me.TF6.AutoToolTip = False
        Me.TF6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TF6.Image = CType(resources.GetObject("TF6.Image"), System.Drawing.Image)
        Me.TF6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TF6.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TF6.Name = "TF6"
        Me.TF6.Size = New System.Drawing.Size(23, 20)
        Me.TF6.Text = "ToolStripButton18"
        '
        'TF7
        '
        Me.TF7.AutoToolTip = False
        Me.TF7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TF7.Image = CType(resources.GetObject("TF7.Image"), System.Drawing.Image)
        Me.TF7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TF7.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TF7.Name = "TF7"
        Me.TF7.Size = New System.Drawing.Size(23, 20)
        Me.TF7.Text = "ToolStripButton19"
        '
        'TF8
        '
        Me.TF8.AutoToolTip = False
        Me.TF8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TF8.Image = CType(resources.GetObject("TF8.Image"), System.Drawing.Image)
        Me.TF8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TF8.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TF8.Name = "TF8"
        Me.TF8.Size = New System.Drawing.Size(23, 20)
        Me.TF8.Text = "ToolStripButton20"
        '
        'TF9
        '
        Me.TF9.AutoToolTip = False
        Me.TF9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TF9.Image = CType(resources.GetObject("TF9.Image"), System.Drawing.Image)
        Me.TF9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TF9.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TF9.Name = "TF9"
        Me.TF9.Size = New System.Drawing.Size(23, 20)
        Me.TF9.Text = "ToolStripButton21"
        '
        'TF10
        '
        Me.TF10.AutoToolTip = False
        Me.TF10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TF10.Image = CType(resources.GetObject("TF10.Image"), System.Drawing.Image)
        Me.TF10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TF10.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TF10.Name = "TF10"
        Me.TF10.Size = New System.Drawing.Size(23, 20)
        Me.TF10.Text = "ToolStripButton22"
        '
        'Tool4
        '
        Me.Tool4.AutoSize = False
        Me.Tool4.BackColor = System.Drawing.Color.SteelBlue
        Me.Tool4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Tool4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tool4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TT1, Me.TT2, Me.TT3, Me.TT4, Me.TT5, Me.TT6, Me.TT7, Me.TT8, Me.TT9, Me.TT10})
        Me.Tool4.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.Tool4.Location = New System.Drawing.Point(132, 0)
        Me.Tool4.Name = "Tool4"
        Me.Tool4.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Tool4.Size = New System.Drawing.Size(44, 263)
        Me.Tool4.TabIndex = 3
        Me.Tool4.Text = "ToolStrip5"
        '
        'TT1
        '
        Me.TT1.AutoToolTip = False
        Me.TT1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TT1.Image = CType(resources.GetObject("TT1.Image"), System.Drawing.Image)
        Me.TT1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TT1.Margin = New System.Windows.Forms.Padding(0, 8, 0, 2)
        Me.TT1.Name = "TT1"
        Me.TT1.Size = New System.Drawing.Size(23, 20)
        Me.TT1.Text = "ToolStripButton7"
        '
        'TT2
        '
        Me.TT2.AutoToolTip = False
        Me.TT2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TT2.Image = CType(resources.GetObject("TT2.Image"), System.Drawing.Image)
        Me.TT2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TT2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TT2.Name = "TT2"
        Me.TT2.Size = New System.Drawing.Size(23, 20)
        Me.TT2.Text = "ToolStripButton13"
        '
        'TT3
        '
        Me.TT3.AutoToolTip = False
        Me.TT3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TT3.Image = CType(resources.GetObject("TT3.Image"), System.Drawing.Image)
        Me.TT3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TT3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TT3.Name = "TT3"
        Me.TT3.Size = New System.Drawing.Size(23, 20)
        Me.TT3.Text = "ToolStripButton14"
        '
        'TT4
        '
        Me.TT4.AutoToolTip = False
        Me.TT4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TT4.Image = CType(resources.GetObject("TT4.Image"), System.Drawing.Image)
        Me.TT4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TT4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TT4.Name = "TT4"
        Me.TT4.Size = New System.Drawing.Size(23, 20)
        Me.TT4.Text = "ToolStripButton15"
        '
        'TT5
        '
        Me.TT5.AutoToolTip = False
        Me.TT5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TT5.Image = CType(resources.GetObject("TT5.Image"), System.Drawing.Image)
        Me.TT5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TT5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TT5.Name = "TT5"
        Me.TT5.Size = New System.Drawing.Size(23, 20)
        Me.TT5.Text = "ToolStripButton17"
        '
        'TT6
        '
        Me.TT6.AutoToolTip = False
        Me.TT6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TT6.Image = CType(resources.GetObject("TT6.Image"), System.Drawing.Image)
        Me.TT6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TT6.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TT6.Name = "TT6"
        Me.TT6.Size = New System.Drawing.Size(23, 20)
        Me.TT6.Text = "ToolStripButton18"
        '
        'TT7
        '
        Me.TT7.AutoToolTip = False
        Me.TT7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TT7.Image = CType(resources.GetObject("TT7.Image"), System.Drawing.Image)
        Me.TT7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TT7.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TT7.Name = "TT7"
        Me.TT7.Size = New System.Drawing.Size(23, 20)
        Me.TT7.Text = "ToolStripButton19"
        '
        'TT8
        '
        Me.TT8.AutoToolTip = False
        Me.TT8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TT8.Image = CType(resources.GetObject("TT8.Image"), System.Drawing.Image)
        Me.TT8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TT8.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TT8.Name = "TT8"
        Me.TT8.Size = New System.Drawing.Size(23, 20)
        Me.TT8.Text = "ToolStripButton20"
        '
        'TT9
        '
        Me.TT9.AutoToolTip = False
        Me.TT9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TT9.Image = CType(resources.GetObject("TT9.Image"), System.Drawing.Image)
        Me.TT9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TT9.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TT9.Name = "TT9"
        Me.TT9.Size = New System.Drawing.Size(23, 20)
        Me.TT9.Text = "ToolStripButton21"
        '
        'TT10
        '
        Me.TT10.AutoToolTip = False
        Me.TT10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TT10.Image = CType(resources.GetObject("TT10.Image"), System.Drawing.Image)
        Me.TT10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TT10.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TT10.Name = "TT10"
        Me.TT10.Size = New System.Drawing.Size(23, 20)
        Me.TT10.Text = "ToolStripButton22"
        '
        'Tool3
        '
        Me.Tool3.AutoSize = False
        Me.Tool3.BackColor = System.Drawing.Color.SteelBlue
        Me.Tool3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Tool3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tool3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS1, Me.TS2, Me.TS3, Me.TS4, Me.TS5, Me.TS6, Me.TS7, Me.TS8, Me.TS9, Me.TS10})
        Me.Tool3.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.Tool3.Location = New System.Drawing.Point(88, 0)
        Me.Tool3.Name = "Tool3"
        Me.Tool3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Tool3.Size = New System.Drawing.Size(44, 263)
        Me.Tool3.TabIndex = 2
        Me.Tool3.Text = "ToolStrip4"
        '
        'TS1
        '
        Me.TS1.AutoToolTip = False
        Me.TS1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS1.Image = CType(resources.GetObject("TS1.Image"), System.Drawing.Image)
        Me.TS1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS1.Margin = New System.Windows.Forms.Padding(0, 8, 0, 2)
        Me.TS1.Name = "TS1"
        Me.TS1.Size = New System.Drawing.Size(23, 20)
        Me.TS1.Text = "ToolStripButton7"
        '
        'TS2
        '
        Me.TS2.AutoToolTip = False
        Me.TS2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS2.Image = CType(resources.GetObject("TS2.Image"), System.Drawing.Image)
        Me.TS2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TS2.Name = "TS2"
        Me.TS2.Size = New System.Drawing.Size(23, 20)
        Me.TS2.Text = "ToolStripButton13"
        '
        'TS3
        '
        Me.TS3.AutoToolTip = False
        Me.TS3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS3.Image = CType(resources.GetObject("TS3.Image"), System.Drawing.Image)
        Me.TS3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TS3.Name = "TS3"
        Me.TS3.Size = New System.Drawing.Size(23, 20)
        Me.TS3.Text = "ToolStripButton14"
        '
        'TS4
        '
        Me.TS4.AutoToolTip = False
        Me.TS4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS4.Image = CType(resources.GetObject("TS4.Image"), System.Drawing.Image)
        Me.TS4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TS4.Name = "TS4"
        Me.TS4.Size = New System.Drawing.Size(23, 20)
        Me.TS4.Text = "ToolStripButton15"
        '
        'TS5
        '
        Me.TS5.AutoToolTip = False
        Me.TS5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS5.Image = CType(resources.GetObject("TS5.Image"), System.Drawing.Image)
        Me.TS5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TS5.Name = "TS5"
        Me.TS5.Size = New System.Drawing.Size(23, 20)
        Me.TS5.Text = "ToolStripButton17"
        '
        'TS6
        '
        Me.TS6.AutoToolTip = False
        Me.TS6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS6.Image = CType(resources.GetObject("TS6.Image"), System.Drawing.Image)
        Me.TS6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS6.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TS6.Name = "TS6"
        Me.TS6.Size = New System.Drawing.Size(23, 20)
        Me.TS6.Text = "ToolStripButton18"
        '
        'TS7
        '
        Me.TS7.AutoToolTip = False
        Me.TS7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS7.Image = CType(resources.GetObject("TS7.Image"), System.Drawing.Image)
        Me.TS7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS7.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TS7.Name = "TS7"
        Me.TS7.Size = New System.Drawing.Size(23, 20)
        Me.TS7.Text = "ToolStripButton19"
        '
        'TS8
        '
        Me.TS8.AutoToolTip = False
        Me.TS8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS8.Image = CType(resources.GetObject("TS8.Image"), System.Drawing.Image)
        Me.TS8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS8.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TS8.Name = "TS8"
        Me.TS8.Size = New System.Drawing.Size(23, 20)
        Me.TS8.Text = "ToolStripButton20"
        '
        'TS9
        '
        Me.TS9.AutoToolTip = False
        Me.TS9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS9.Image = CType(resources.GetObject("TS9.Image"), System.Drawing.Image)
        Me.TS9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS9.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TS9.Name = "TS9"
        Me.TS9.Size = New System.Drawing.Size(23, 20)
        Me.TS9.Text = "ToolStripButton21"
        '
        'TS10
        '
        Me.TS10.AutoToolTip = False
        Me.TS10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS10.Image = CType(resources.GetObject("TS10.Image"), System.Drawing.Image)
        Me.TS10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS10.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TS10.Name = "TS10"
        Me.TS10.Size = New System.Drawing.Size(23, 20)
        Me.TS10.Text = "ToolStripButton22"
        '
        'Tool2
        '
        Me.Tool2.AutoSize = False
        Me.Tool2.BackColor = System.Drawing.Color.SteelBlue
        Me.Tool2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Tool2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tool2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TA1, Me.TA2, Me.TA3, Me.TA4, Me.TA5, Me.TA6, Me.TA7, Me.TA8, Me.TA9, Me.TA10})
        Me.Tool2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.Tool2.Location = New System.Drawing.Point(44, 0)
        Me.Tool2.Name = "Tool2"
        Me.Tool2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Tool2.Size = New System.Drawing.Size(44, 263)
        Me.Tool2.TabIndex = 1
        Me.Tool2.Text = "ToolStrip3"
        '
        'TA1
        '
        Me.TA1.AutoToolTip = False
        Me.TA1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TA1.Image = CType(resources.GetObject("TA1.Image"), System.Drawing.Image)
        Me.TA1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TA1.Margin = New System.Windows.Forms.Padding(0, 8, 0, 2)
        Me.TA1.Name = "TA1"
        Me.TA1.Size = New System.Drawing.Size(23, 20)
        Me.TA1.Text = "ToolStripButton7"
        '
        'TA2
        '
        Me.TA2.AutoToolTip = False
        Me.TA2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TA2.Image = CType(resources.GetObject("TA2.Image"), System.Drawing.Image)
        Me.TA2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TA2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TA2.Name = "TA2"
        Me.TA2.Size = New System.Drawing.Size(23, 20)
        Me.TA2.Text = "ToolStripButton13"
        '
        'TA3
        '
        Me.TA3.AutoToolTip = False
        Me.TA3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TA3.Image = CType(resources.GetObject("TA3.Image"), System.Drawing.Image)
        Me.TA3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TA3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TA3.Name = "TA3"
        Me.TA3.Size = New System.Drawing.Size(23, 20)
        Me.TA3.Text = "ToolStripButton14"
        '
        'TA4
        '
        Me.TA4.AutoToolTip = False
        Me.TA4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TA4.Image = CType(resources.GetObject("TA4.Image"), System.Drawing.Image)
        Me.TA4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TA4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TA4.Name = "TA4"
        Me.TA4.Size = New System.Drawing.Size(23, 20)
        Me.TA4.Text = "ToolStripButton15"
        '
        'TA5
        '
        Me.TA5.AutoToolTip = False
        Me.TA5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TA5.Image = CType(resources.GetObject("TA5.Image"), System.Drawing.Image)
        Me.TA5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TA5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TA5.Name = "TA5"
        Me.TA5.Size = New System.Drawing.Size(23, 20)
        Me.TA5.Text = "ToolStripButton17"
        '
        'TA6
        '
        Me.TA6.AutoToolTip = False
        Me.TA6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TA6.Image = CType(resources.GetObject("TA6.Image"), System.Drawing.Image)
        Me.TA6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TA6.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TA6.Name = "TA6"
        Me.TA6.Size = New System.Drawing.Size(23, 20)
        Me.TA6.Text = "ToolStripButton18"
        '
        'TA7
        '
        Me.TA7.AutoToolTip = False
        Me.TA7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TA7.Image = CType(resources.GetObject("TA7.Image"), System.Drawing.Image)
        Me.TA7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TA7.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TA7.Name = "TA7"
        Me.TA7.Size = New System.Drawing.Size(23, 20)
        Me.TA7.Text = "ToolStripButton19"
        '
        'TA8
        '
        Me.TA8.AutoToolTip = False
        Me.TA8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TA8.Image = CType(resources.GetObject("TA8.Image"), System.Drawing.Image)
        Me.TA8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TA8.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TA8.Name = "TA8"
        Me.TA8.Size = New System.Drawing.Size(23, 20)
        Me.TA8.Text = "ToolStripButton20"
        '
        'TA9
        '
        Me.TA9.AutoToolTip = False
        Me.TA9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TA9.Image = CType(resources.GetObject("TA9.Image"), System.Drawing.Image)
        Me.TA9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TA9.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TA9.Name = "TA9"
        Me.TA9.Size = New System.Drawing.Size(23, 20)
        Me.TA9.Text = "ToolStripButton21"
        '
        'TA10
        '
        Me.TA10.AutoToolTip = False
        Me.TA10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TA10.Image = CType(resources.GetObject("TA10.Image"), System.Drawing.Image)
        Me.TA10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TA10.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TA10.Name = "TA10"
        Me.TA10.Size = New System.Drawing.Size(23, 20)
        Me.TA10.Text = "ToolStripButton22"
        '
        'Tool1
        '
        Me.Tool1.AutoSize = False
        Me.Tool1.BackColor = System.Drawing.Color.SteelBlue
        Me.Tool1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tool1.CanOverflow = False
        Me.Tool1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Tool1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tool1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TR1, Me.TR2, Me.TR3, Me.TR4, Me.TR5, Me.TR6, Me.TR7, Me.TR8, Me.TR9, Me.TR10})
        Me.Tool1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.Tool1.Location = New System.Drawing.Point(0, 0)
        Me.Tool1.Name = "Tool1"
        Me.Tool1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Tool1.Size = New System.Drawing.Size(44, 263)
        Me.Tool1.TabIndex = 0
        Me.Tool1.Text = "ToolStrip2"
        '
        'TR1
        '
        Me.TR1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TR1.Image = CType(resources.GetObject("TR1.Image"), System.Drawing.Image)
        Me.TR1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TR1.Margin = New System.Windows.Forms.Padding(0, 8, 0, 2)
        Me.TR1.Name = "TR1"
        Me.TR1.Size = New System.Drawing.Size(23, 20)
        '
        'TR2
        '
        Me.TR2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TR2.Image = CType(resources.GetObject("TR2.Image"), System.Drawing.Image)
        Me.TR2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TR2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TR2.Name = "TR2"
        Me.TR2.Size = New System.Drawing.Size(23, 20)
        '
        'TR3
        '
        Me.TR3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TR3.Image = CType(resources.GetObject("TR3.Image"), System.Drawing.Image)
        Me.TR3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TR3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TR3.Name = "TR3"
        Me.TR3.Size = New System.Drawing.Size(23, 20)
        '
        'TR4
        '
        Me.TR4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TR4.Image = CType(resources.GetObject("TR4.Image"), System.Drawing.Image)
        Me.TR4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TR4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TR4.Name = "TR4"
        Me.TR4.Size = New System.Drawing.Size(23, 20)
        '
        'TR5
        '
        Me.TR5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TR5.Image = CType(resources.GetObject("TR5.Image"), System.Drawing.Image)
        Me.TR5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TR5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TR5.Name = "TR5"
        Me.TR5.Size = New System.Drawing.Size(23, 20)
        '
        'TR6
        '
        Me.TR6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TR6.Image = CType(resources.GetObject("TR6.Image"), System.Drawing.Image)
        Me.TR6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TR6.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TR6.Name = "TR6"
        Me.TR6.Size = New System.Drawing.Size(23, 20)
        '
        'TR7
        '
        Me.TR7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TR7.Image = CType(resources.GetObject("TR7.Image"), System.Drawing.Image)
        Me.TR7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TR7.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TR7.Name = "TR7"
        Me.TR7.Size = New System.Drawing.Size(23, 20)
        '
        'TR8
        '
        Me.TR8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TR8.Image = CType(resources.GetObject("TR8.Image"), System.Drawing.Image)
        Me.TR8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TR8.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TR8.Name = "TR8"
        Me.TR8.Size = New System.Drawing.Size(23, 20)
        '
        'TR9
        '
        Me.TR9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TR9.Image = CType(resources.GetObject("TR9.Image"), System.Drawing.Image)
        Me.TR9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TR9.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TR9.Name = "TR9"
        Me.TR9.Size = New System.Drawing.Size(23, 20)
        '
        'TR10
        '
        Me.TR10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TR10.Image = CType(resources.GetObject("TR10.Image"), System.Drawing.Image)
        Me.TR10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TR10.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.TR10.Name = "TR10"
        Me.TR10.Size = New System.Drawing.Size(23, 20)
        '
        'La10
        '
        Me.La10.AutoSize = True
        Me.La10.Location = New System.Drawing.Point(-2, 240)
        Me.La10.Name = "La10"
        Me.La10.Size = New System.Drawing.Size(27, 15)
        Me.La10.TabIndex = 19
        Me.La10.Text = " 10."
        '
        'La9
        '
        Me.La9.AutoSize = True
        Me.La9.Location = New System.Drawing.Point(-2, 215)
        Me.La9.Name = "La9"
        Me.La9.Size = New System.Drawing.Size(23, 15)
        Me.La9.TabIndex = 18
        Me.La9.Text = "  9."
        '
        'La8
        '
        Me.La8.AutoSize = True
        Me.La8.Location = New System.Drawing.Point(-2, 190)
        Me.La8.Name = "La8"
        Me.La8.Size = New System.Drawing.Size(23, 15)
        Me.La8.TabIndex = 17
        Me.La8.Text = "  8."
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(1, 124)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(114, 32)
        Me.TextBox1.TabIndex = 22
        '
        'La7
        '
        Me.La7.AutoSize = True
        Me.La7.Location = New System.Drawing.Point(-2, 165)
        Me.La7.Name = "La7"
        Me.La7.Size = New System.Drawing.Size(23, 15)
        Me.La7.TabIndex = 16
        Me.La7.Text = "  7."
        '
        'La6
        '
        Me.La6.AutoSize = True
        Me.La6.Location = New System.Drawing.Point(-2, 140)
        Me.La6.Name = "La6"
        Me.La6.Size = New System.Drawing.Size(23, 15)
        Me.La6.TabIndex = 15
        Me.La6.Text = "  6."
        '
        'La5
        '
        Me.La5.AutoSize = True
        Me.La5.Location = New System.Drawing.Point(-2, 115)
        Me.La5.Name = "La5"
        Me.La5.Size = New System.Drawing.Size(23, 15)
        Me.La5.TabIndex = 14
        Me.La5.Text = "  5."
        '
        'La4
        '
        Me.La4.AutoSize = True
        Me.La4.Location = New System.Drawing.Point(-2, 90)
        Me.La4.Name = "La4"
        Me.La4.Size = New System.Drawing.Size(23, 15)
        Me.La4.TabIndex = 13
        Me.La4.Text = "  4."
        '
        'La3
        '
        Me.La3.AutoSize = True
        Me.La3.Location = New System.Drawing.Point(-2, 65)
        Me.La3.Name = "La3"
        Me.La3.Size = New System.Drawing.Size(23, 15)
        Me.La3.TabIndex = 12
        Me.La3.Text = "  3."
        '
        'La2
        '
        Me.La2.AutoSize = True
        Me.La2.Location = New System.Drawing.Point(-2, 40)
        Me.La2.Name = "La2"
        Me.La2.Size = New System.Drawing.Size(23, 15)
        Me.La2.TabIndex = 11
        Me.La2.Text = "  2."
        '
        'La1
        '
        Me.La1.AutoSize = True
        Me.La1.Location = New System.Drawing.Point(-2, 15)
        Me.La1.Name = "La1"
        Me.La1.Size = New System.Drawing.Size(23, 15)
        Me.La1.TabIndex = 10
        Me.La1.Text = "  1."
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.Location = New System.Drawing.Point(28, 211)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(351, 20)
        Me.PictureBox9.TabIndex = 9
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox10.Location = New System.Drawing.Point(28, 236)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(351, 20)
        Me.PictureBox10.TabIndex = 8
        Me.PictureBox10.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(28, 161)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(351, 20)
        Me.PictureBox7.TabIndex = 7
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Location = New System.Drawing.Point(28, 186)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(351, 20)
        Me.PictureBox8.TabIndex = 6
        Me.PictureBox8.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(28, 111)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(351, 20)
        Me.PictureBox5.TabIndex = 5
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Location = New System.Drawing.Point(28, 136)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(351, 20)
        Me.PictureBox6.TabIndex = 4
        Me.PictureBox6.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(28, 61)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(351, 20)
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(28, 86)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(351, 20)
        Me.PictureBox4.TabIndex = 2
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(28, 36)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(351, 20)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(28, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(351, 20)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'CTA1
        '
        Me.CTA1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CTA1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ATO255, Me.ATO2, Me.ATO3, Me.ATO4, Me.ATO5, Me.ATO6, Me.ATO7, Me.ATO8, Me.ATO9, Me.ATO19, Me.ATO21, Me.ATO22})
        Me.CTA1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.CTA1.Name = "ContextMenuStrip1"
        Me.CTA1.Size = New System.Drawing.Size(123, 268)
        '
        'ATO255
        '
        Me.ATO255.Image = CType(resources.GetObject("ATO255.Image"), System.Drawing.Image)
        Me.ATO255.Name = "ATO255"
        Me.ATO255.Size = New System.Drawing.Size(122, 22)
        Me.ATO255.Text = "随机"
        '
        'ATO2
        '
        Me.ATO2.Image = CType(resources.GetObject("ATO2.Image"), System.Drawing.Image)
        Me.ATO2.Name = "ATO2"
        Me.ATO2.Size = New System.Drawing.Size(122, 22)
        Me.ATO2.Text = "立即"
        '
        'ATO3
        '
        Me.ATO3.Image = CType(resources.GetObject("ATO3.Image"), System.Drawing.Image)
        Me.ATO3.Name = "ATO3"
        Me.ATO3.Size = New System.Drawing.Size(122, 22)
        Me.ATO3.Text = "连续左移"
        '
        'ATO4
        '
        Me.ATO4.Image = CType(resources.GetObject("ATO4.Image"), System.Drawing.Image)
        Me.ATO4.Name = "ATO4"
        Me.ATO4.Size = New System.Drawing.Size(122, 22)
        Me.ATO4.Text = "连续右移"
        '
        'ATO5
        '
        Me.ATO5.Image = CType(resources.GetObject("ATO5.Image"), System.Drawing.Image)
        Me.ATO5.Name = "ATO5"
        Me.ATO5.Size = New System.Drawing.Size(122, 22)
        Me.ATO5.Text = "左移"
        '
        'ATO6
        '
        Me.ATO6.Image = CType(resources.GetObject("ATO6.Image"), System.Drawing.Image)
        Me.ATO6.Name = "ATO6"
        Me.ATO6.Size = New System.Drawing.Size(122, 22)
        Me.ATO6.Text = "右移"
        '
        'ATO7
        '
        Me.ATO7.Image = CType(resources.GetObject("ATO7.Image"), System.Drawing.Image)
        Me.ATO7.Name = "ATO7"
        Me.ATO7.Size = New System.Drawing.Size(122, 22)
        Me.ATO7.Text = "上移"
        '
        'ATO8
        '
        Me.ATO8.Image = CType(resources.GetObject("ATO8.Image"), System.Drawing.Image)
        Me.ATO8.Name = "ATO8"
        Me.ATO8.Size = New System.Drawing.Size(122, 22)
        Me.ATO8.Text = "下移"
        '
        'ATO9
        '
        Me.ATO9.Image = CType(resources.GetObject("ATO9.Image"), System.Drawing.Image)
        Me.ATO9.Name = "ATO9"
        Me.ATO9.Size = New System.Drawing.Size(122, 22)
        Me.ATO9.Text = "水平展开"
        '
        'ATO19
        '
        Me.ATO19.Image = CType(resources.GetObject("ATO19.Image"), System.Drawing.Image)
        Me.ATO19.Name = "ATO19"
        Me.ATO19.Size = New System.Drawing.Size(122, 22)
        Me.ATO19.Text = "飘雪"
        '
        'ATO21
        '
        Me.ATO21.Image = CType(resources.GetObject("ATO21.Image"), System.Drawing.Image)
        Me.ATO21.Name = "ATO21"
        Me.ATO21.Size = New System.Drawing.Size(122, 22)
        Me.ATO21.Text = "闪烁"
        '
        'ATO22
        '
        Me.ATO22.Image = CType(resources.GetObject("ATO22.Image"), System.Drawing.Image)
        Me.ATO22.Name = "ATO22"
        Me.ATO22.Size = New System.Drawing.Size(122, 22)
        Me.ATO22.Text = "抖动"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(140, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 15)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "信息"
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(392, 73)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 15)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "编辑"
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(437, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 15)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "特效"
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(482, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 15)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "速度"
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(525, 73)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 15)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "停留"
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(569, 73)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 15)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "边框"
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(613, 73)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 15)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "状态"
        '
        'CTR1
        '
        Me.CTR1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CTR1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TxTTool, Me.RtfTool, Me.TxTGifTool, Me.PiTool, Me.GIFTool, Me.TimeTool, Me.DTTool, Me.THTool, Me.DelTool})
        Me.CTR1.Name = "ContextMenuStrip1"
        Me.CTR1.Size = New System.Drawing.Size(122, 202)
        '
        'TxTTool
        '
        Me.TxTTool.Image = CType(resources.GetObject("TxTTool.Image"), System.Drawing.Image)
        Me.TxTTool.Name = "TxTTool"
        Me.TxTTool.Size = New System.Drawing.Size(121, 22)
        Me.TxTTool.Text = "TxT文档"
        '
        'RtfTool
        '
        Me.RtfTool.Image = CType(resources.GetObject("RtfTool.Image"), System.Drawing.Image)
        Me.RtfTool.Name = "RtfTool"
        Me.RtfTool.Size = New System.Drawing.Size(121, 22)
        Me.RtfTool.Text = "RTF文档"
        '
        'TxTGifTool
        '
        Me.TxTGifTool.Image = My.Resources.Resources.TxTGif1
        Me.TxTGifTool.Name = "TxTGifTool"
        Me.TxTGifTool.Size = New System.Drawing.Size(121, 22)
        Me.TxTGifTool.Text = "TxTGif"
        '
        'PiTool
        '
        Me.PiTool.Image = CType(resources.GetObject("PiTool.Image"), System.Drawing.Image)
        Me.PiTool.Name = "PiTool"
        Me.PiTool.Size = New System.Drawing.Size(121, 22)
        Me.PiTool.Text = "图片"
        '
        'GIFTool
        '
        Me.GIFTool.Image = CType(resources.GetObject("GIFTool.Image"), System.Drawing.Image)
        Me.GIFTool.Name = "GIFTool"
        Me.GIFTool.Size = New System.Drawing.Size(121, 22)
        Me.GIFTool.Text = "GIF动画"
        '
        'TimeTool
        '
        Me.TimeTool.Image = CType(resources.GetObject("TimeTool.Image"), System.Drawing.Image)
        Me.TimeTool.Name = "TimeTool"
        Me.TimeTool.Size = New System.Drawing.Size(121, 22)
        Me.TimeTool.Text = "时间"
        '
        'DTTool
        '
        Me.DTTool.Image = CType(resources.GetObject("DTTool.Image"), System.Drawing.Image)
        Me.DTTool.Name = "DTTool"
        Me.DTTool.Size = New System.Drawing.Size(121, 22)
        Me.DTTool.Text = "计时"
        '
        'THTool
        '
        Me.THTool.Image = CType(resources.GetObject("THTool.Image"), System.Drawing.Image)
        Me.THTool.Name = "THTool"
        Me.THTool.Size = New System.Drawing.Size(121, 22)
        Me.THTool.Text = "温湿度"
        '
        'DelTool
        '
        Me.DelTool.Image = CType(resources.GetObject("DelTool.Image"), System.Drawing.Image)
        Me.DelTool.Name = "DelTool"
        Me.DelTool.Size = New System.Drawing.Size(121, 22)
        Me.DelTool.Text = "Del..."
        '
        'CTS1
        '
        Me.CTS1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CTS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.S1Tool, Me.S2Tool, Me.S3Tool, Me.S4Tool, Me.S5Tool, Me.S6Tool, Me.S7Other})
        Me.CTS1.Name = "CTS1"
        Me.CTS1.Size = New System.Drawing.Size(126, 160)
        '
        'S1Tool
        '
        Me.S1Tool.Image = CType(resources.GetObject("S1Tool.Image"), System.Drawing.Image)
        Me.S1Tool.Name = "S1Tool"
        Me.S1Tool.Size = New System.Drawing.Size(125, 22)
        Me.S1Tool.Text = "1档(最快)"
        '
        'S2Tool
        '
        Me.S2Tool.Image = CType(resources.GetObject("S2Tool.Image"), System.Drawing.Image)
        Me.S2Tool.Name = "S2Tool"
        Me.S2Tool.Size = New System.Drawing.Size(125, 22)
        Me.S2Tool.Text = "2档"
        '
        'S3Tool
        '
        Me.S3Tool.Image = CType(resources.GetObject("S3Tool.Image"), System.Drawing.Image)
        Me.S3Tool.Name = "S3Tool"
        Me.S3Tool.Size = New System.Drawing.Size(125, 22)
        Me.S3Tool.Text = "3档"
        '
        'S4Tool
        '
        Me.S4Tool.Image = CType(resources.GetObject("S4Tool.Image"), System.Drawing.Image)
        Me.S4Tool.Name = "S4Tool"
        Me.S4Tool.Size = New System.Drawing.Size(125, 22)
        Me.S4Tool.Text = "4档"
        '
        'S5Tool
        '
        Me.S5Tool.Image = CType(resources.GetObject("S5Tool.Image"), System.Drawing.Image)
        Me.S5Tool.Name = "S5Tool"
        Me.S5Tool.Size = New System.Drawing.Size(125, 22)
        Me.S5Tool.Text = "5档"
        '
        'S6Tool
        '
        Me.S6Tool.Image = CType(resources.GetObject("S6Tool.Image"), System.Drawing.Image)
        Me.S6Tool.Name = "S6Tool"
        Me.S6Tool.Size = New System.Drawing.Size(125, 22)
        Me.S6Tool.Text = "6档(最慢)"
        '
        'S7Other
        '
        Me.S7Other.AutoSize = False
        Me.S7Other.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.S7Other.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.S7Other.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S7Other.Items.AddRange(New Object() {"7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.S7Other.MaxDropDownItems = 16
        Me.S7Other.Name = "S7Other"
        Me.S7Other.Size = New System.Drawing.Size(60, 20)
        '
        'CTT1
        '
        Me.CTT1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CTT1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ST1Tool, Me.ST2Tool, Me.ST3Tool, Me.ST4Tool, Me.ST5Tool, Me.ST6Tool, Me.OtherT1})
        Me.CTT1.Name = "CTT1"
        Me.CTT1.Size = New System.Drawing.Size(121, 160)
        '
        'ST1Tool
        '
        Me.ST1Tool.Image = CType(resources.GetObject("ST1Tool.Image"), System.Drawing.Image)
        Me.ST1Tool.Name = "ST1Tool"
        Me.ST1Tool.Size = New System.Drawing.Size(120, 22)
        Me.ST1Tool.Text = "0S"
        '
        'ST2Tool
        '
        Me.ST2Tool.Image = CType(resources.GetObject("ST2Tool.Image"), System.Drawing.Image)
        Me.ST2Tool.Name = "ST2Tool"
        Me.ST2Tool.Size = New System.Drawing.Size(120, 22)
        Me.ST2Tool.Text = "1S"
        '
        'ST3Tool
        '
        Me.ST3Tool.Image = CType(resources.GetObject("ST3Tool.Image"), System.Drawing.Image)
        Me.ST3Tool.Name = "ST3Tool"
        Me.ST3Tool.Size = New System.Drawing.Size(120, 22)
        Me.ST3Tool.Text = "2S"
        '
        'ST4Tool
        '
        Me.ST4Tool.Image = CType(resources.GetObject("ST4Tool.Image"), System.Drawing.Image)
        Me.ST4Tool.Name = "ST4Tool"
        Me.ST4Tool.Size = New System.Drawing.Size(120, 22)
        Me.ST4Tool.Text = "3S"
        '
        'ST5Tool
        '
        Me.ST5Tool.Image = CType(resources.GetObject("ST5Tool.Image"), System.Drawing.Image)
        Me.ST5Tool.Name = "ST5Tool"
        Me.ST5Tool.Size = New System.Drawing.Size(120, 22)
        Me.ST5Tool.Text = "4S"
        '
        'ST6Tool
        '
        Me.ST6Tool.Image = CType(resources.GetObject("ST6Tool.Image"), System.Drawing.Image)
        Me.ST6Tool.Name = "ST6Tool"
        Me.ST6Tool.Size = New System.Drawing.Size(120, 22)
        Me.ST6Tool.Text = "5S"
        '
        'OtherT1
        '
        Me.OtherT1.AutoSize = False
        Me.OtherT1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OtherT1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OtherT1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.OtherT1.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.OtherT1.MaxDropDownItems = 16
        Me.OtherT1.Name = "OtherT1"
        Me.OtherT1.Size = New System.Drawing.Size(60, 20)
        '
        'CTF1
        '
        Me.CTF1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CTF1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.F1Tool, Me.F2Tool, Me.F3Tool, Me.F4Tool, Me.F5Tool, Me.F6Tool, Me.F7Tool})
        Me.CTF1.Name = "CTF1"
        Me.CTF1.Size = New System.Drawing.Size(168, 158)
        '
        'F1Tool
        '
        Me.F1Tool.Image = CType(resources.GetObject("F1Tool.Image"), System.Drawing.Image)
        Me.F1Tool.Name = "F1Tool"
        Me.F1Tool.Size = New System.Drawing.Size(167, 22)
        Me.F1Tool.Text = "无"
        '
        'F2Tool
        '
        Me.F2Tool.Image = CType(resources.GetObject("F2Tool.Image"), System.Drawing.Image)
        Me.F2Tool.Name = "F2Tool"
        Me.F2Tool.Size = New System.Drawing.Size(167, 22)
        Me.F2Tool.Text = "随机"
        '
        'F3Tool
        '
        Me.F3Tool.Image = CType(resources.GetObject("F3Tool.Image"), System.Drawing.Image)
        Me.F3Tool.Name = "F3Tool"
        Me.F3Tool.Size = New System.Drawing.Size(167, 22)
        Me.F3Tool.Text = "固定实线"
        '
        'F4Tool
        '
        Me.F4Tool.Image = CType(resources.GetObject("F4Tool.Image"), System.Drawing.Image)
        Me.F4Tool.Name = "F4Tool"
        Me.F4Tool.Size = New System.Drawing.Size(167, 22)
        Me.F4Tool.Text = "虚线旋转(R)"
        '
        'F5Tool
        '
        Me.F5Tool.Image = CType(resources.GetObject("F5Tool.Image"), System.Drawing.Image)
        Me.F5Tool.Name = "F5Tool"
        Me.F5Tool.Size = New System.Drawing.Size(167, 22)
        Me.F5Tool.Text = "虚线旋转(RGY)"
        '
        'F6Tool
        '
        Me.F6Tool.Image = CType(resources.GetObject("F6Tool.Image"), System.Drawing.Image)
        Me.F6Tool.Name = "F6Tool"
        Me.F6Tool.Size = New System.Drawing.Size(167, 22)
        Me.F6Tool.Text = "2点虚线旋转(R)"
        '
        'F7Tool
        '
        Me.F7Tool.Image = CType(resources.GetObject("F7Tool.Image"), System.Drawing.Image)
        Me.F7Tool.Name = "F7Tool"
        Me.F7Tool.Size = New System.Drawing.Size(167, 22)
        Me.F7Tool.Text = "2点虚线旋转(RG)"
        '
        'SysI
        '
        Me.SysI.ImageStream = CType(resources.GetObject("SysI.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.SysI.TransparentColor = System.Drawing.Color.Transparent
        Me.SysI.Images.SetKeyName(0, "36.png")
        Me.SysI.Images.SetKeyName(1, "37.png")
        Me.SysI.Images.SetKeyName(2, "1-1.png")
        Me.SysI.Images.SetKeyName(3, "2.bmp")
        Me.SysI.Images.SetKeyName(4, "3.bmp")
        Me.SysI.Images.SetKeyName(5, "4.png")
        Me.SysI.Images.SetKeyName(6, "5.bmp")
        Me.SysI.Images.SetKeyName(7, "6.ICO")
        Me.SysI.Images.SetKeyName(8, "7.ico")
        Me.SysI.Images.SetKeyName(9, "crh1.png")
        Me.SysI.Images.SetKeyName(10, "Hardware - Plug.ico")
        Me.SysI.Images.SetKeyName(11, "com.JPG")
        '
        'RTF1
        '
        Me.RTF1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTF1.Location = New System.Drawing.Point(0, 363)
        Me.RTF1.Name = "RTF1"
        Me.RTF1.Size = New System.Drawing.Size(131, 35)
        Me.RTF1.TabIndex = 13
        Me.RTF1.Text = ""
        ' Mono selects nothing when a selection ends where a line wraps; the records are read and
        ' written through selections, so the box does not wrap.
        Me.RTF1.WordWrap = False
        '
        'PilText
        '
        Me.PilText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PilText.ForeColor = System.Drawing.Color.Yellow
        Me.PilText.Location = New System.Drawing.Point(350, 360)
        Me.PilText.Name = "PilText"
        Me.PilText.Size = New System.Drawing.Size(110, 33)
        Me.PilText.TabIndex = 14
        Me.PilText.Text = ""
        '
        'Timer_text
        '
        Me.Timer_text.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Timer_text.Location = New System.Drawing.Point(274, 360)
        Me.Timer_text.Name = "Timer_text"
        Me.Timer_text.Size = New System.Drawing.Size(70, 35)
        Me.Timer_text.TabIndex = 15
        Me.Timer_text.Text = ""
        '
        'SysA
        '
        Me.SysA.ImageStream = CType(resources.GetObject("SysA.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.SysA.TransparentColor = System.Drawing.Color.Transparent
        Me.SysA.Images.SetKeyName(0, "255.png")
        Me.SysA.Images.SetKeyName(1, "2.gif")
        Me.SysA.Images.SetKeyName(2, "3.png")
        Me.SysA.Images.SetKeyName(3, "4.png")
        Me.SysA.Images.SetKeyName(4, "5.png")
        Me.SysA.Images.SetKeyName(5, "6.png")
        Me.SysA.Images.SetKeyName(6, "7.png")
        Me.SysA.Images.SetKeyName(7, "8.png")
        Me.SysA.Images.SetKeyName(8, "9.png")
        Me.SysA.Images.SetKeyName(9, "10.png")
        Me.SysA.Images.SetKeyName(10, "11.png")
        Me.SysA.Images.SetKeyName(11, "12.png")
        Me.SysA.Images.SetKeyName(12, "13.png")
        Me.SysA.Images.SetKeyName(13, "14.png")
        Me.SysA.Images.SetKeyName(14, "15.png")
        Me.SysA.Images.SetKeyName(15, "16-1.png")
        Me.SysA.Images.SetKeyName(16, "17.png")
        Me.SysA.Images.SetKeyName(17, "18-1.png")
        Me.SysA.Images.SetKeyName(18, "19.png")
        Me.SysA.Images.SetKeyName(19, "20-1.png")
        Me.SysA.Images.SetKeyName(20, "21.png")
        Me.SysA.Images.SetKeyName(21, "22.png")
        Me.SysA.Images.SetKeyName(22, "22.png")
        Me.SysA.Images.SetKeyName(23, "23.png")
        Me.SysA.Images.SetKeyName(24, "DELETE.ICO")
        Me.SysA.Images.SetKeyName(25, "复件 (2) DELETE.ICO")
        Me.SysA.Images.SetKeyName(26, "复件 DELETE.ICO")
        Me.SysA.Images.SetKeyName(27, "复件 (3) DELETE.ICO")
        Me.SysA.Images.SetKeyName(28, "复件 复件 DELETE.ICO")
        Me.SysA.Images.SetKeyName(29, "复件 (4) DELETE.ICO")
        Me.SysA.Images.SetKeyName(30, "31.png")
        Me.SysA.Images.SetKeyName(31, "32.png")
        Me.SysA.Images.SetKeyName(32, "33.png")
        Me.SysA.Images.SetKeyName(33, "34.png")
        Me.SysA.Images.SetKeyName(34, "35.png")
        Me.SysA.Images.SetKeyName(35, "36.png")
        Me.SysA.Images.SetKeyName(36, "37.png")
        Me.SysA.Images.SetKeyName(37, "38.png")
        Me.SysA.Images.SetKeyName(38, "39.png")
        Me.SysA.Images.SetKeyName(39, "40.png")
        Me.SysA.Images.SetKeyName(40, "41.png")
        Me.SysA.Images.SetKeyName(41, "复件 (5) DELETE.ICO")
        Me.SysA.Images.SetKeyName(42, "复件 DELETE.ICO")
        Me.SysA.Images.SetKeyName(43, "复件 复件 DELETE.ICO")
        Me.SysA.Images.SetKeyName(44, "复件 复件 复件 DELETE.ICO")
        Me.SysA.Images.SetKeyName(45, "复件 (5) DELETE.ICO")
        Me.SysA.Images.SetKeyName(46, "复件 DELETE.ICO")
        Me.SysA.Images.SetKeyName(47, "复件 复件 DELETE.ICO")
        Me.SysA.Images.SetKeyName(48, "复件 复件 复件 DELETE.ICO")
        Me.SysA.Images.SetKeyName(49, "复件 复件 DELETE.ICO")
        Me.SysA.Images.SetKeyName(50, "复件 复件 复件 DELETE.ICO")
        Me.SysA.Images.SetKeyName(51, "52.png")
        Me.SysA.Images.SetKeyName(52, "53.png")
        Me.SysA.Images.SetKeyName(53, "54.png")
        Me.SysA.Images.SetKeyName(54, "55.png")
        Me.SysA.Images.SetKeyName(55, "56.png")
        Me.SysA.Images.SetKeyName(56, "57.png")
        Me.SysA.Images.SetKeyName(57, "58.png")
        Me.SysA.Images.SetKeyName(58, "59.png")
        Me.SysA.Images.SetKeyName(59, "60.png")
        Me.SysA.Images.SetKeyName(60, "61.png")
        Me.SysA.Images.SetKeyName(61, "62.png")
        Me.SysA.Images.SetKeyName(62, "63.png")
        Me.SysA.Images.SetKeyName(63, "64.png")
        Me.SysA.Images.SetKeyName(64, "65.png")
        Me.SysA.Images.SetKeyName(65, "66.png")
        Me.SysA.Images.SetKeyName(66, "67.png")
        Me.SysA.Images.SetKeyName(67, "459.png")
        '
        'SysS
        '
        Me.SysS.ImageStream = CType(resources.GetObject("SysS.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.SysS.TransparentColor = System.Drawing.Color.Transparent
        Me.SysS.Images.SetKeyName(0, "17.gif")
        Me.SysS.Images.SetKeyName(1, "18.gif")
        Me.SysS.Images.SetKeyName(2, "19.gif")
        Me.SysS.Images.SetKeyName(3, "20.gif")
        Me.SysS.Images.SetKeyName(4, "21.gif")
        Me.SysS.Images.SetKeyName(5, "22.gif")
        Me.SysS.Images.SetKeyName(6, "其他.gif")
        '
        'SysT
        '
        Me.SysT.ImageStream = CType(resources.GetObject("SysT.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.SysT.TransparentColor = System.Drawing.Color.Transparent
        Me.SysT.Images.SetKeyName(0, "23.gif")
        Me.SysT.Images.SetKeyName(1, "24.gif")
        Me.SysT.Images.SetKeyName(2, "25.gif")
        Me.SysT.Images.SetKeyName(3, "26.gif")
        Me.SysT.Images.SetKeyName(4, "27.gif")
        Me.SysT.Images.SetKeyName(5, "28.gif")
        Me.SysT.Images.SetKeyName(6, "其他停留.gif")
        '
        'SysF
        '
        Me.SysF.ImageStream = CType(resources.GetObject("SysF.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.SysF.TransparentColor = System.Drawing.Color.Transparent
        Me.SysF.Images.SetKeyName(0, "29.png")
        Me.SysF.Images.SetKeyName(1, "30.png")
        Me.SysF.Images.SetKeyName(2, "31.png")
        Me.SysF.Images.SetKeyName(3, "32.png")
        Me.SysF.Images.SetKeyName(4, "35.png")
        Me.SysF.Images.SetKeyName(5, "34.png")
        Me.SysF.Images.SetKeyName(6, "33.png")
        '
        'ComSP1
        '
        Me.ComSP1.BaudRate = 115200
        '
        'Timer4
        '
        Me.Timer4.Interval = 3000
        '
        'ActPil1
        '
        Me.ActPil1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ActPil1.Location = New System.Drawing.Point(550, 12)
        Me.ActPil1.Name = "ActPil1"
        Me.ActPil1.Size = New System.Drawing.Size(85, 40)
        Me.ActPil1.TabIndex = 16
        Me.ActPil1.TabStop = False
        '
        'SendRTF
        '
        Me.SendRTF.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SendRTF.Location = New System.Drawing.Point(485, 365)
        Me.SendRTF.Name = "SendRTF"
        Me.SendRTF.Size = New System.Drawing.Size(110, 33)
        Me.SendRTF.TabIndex = 18
        Me.SendRTF.Text = ""
        Me.SendRTF.Visible = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(669, 437)
        Me.Controls.Add(Me.SendRTF)
        Me.Controls.Add(Me.ActPil1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.RTF1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PilText)
        Me.Controls.Add(Me.StS1)
        Me.Controls.Add(Me.Top1)
        Me.Controls.Add(Me.MeS1)
        Me.Controls.Add(Me.Timer_text)
        Me.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MeS1
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MiniLED Display"
        Me.MeS1.ResumeLayout(False)
        Me.MeS1.PerformLayout()
        Me.Top1.ResumeLayout(False)
        Me.Top1.PerformLayout()
        Me.StS1.ResumeLayout(False)
        Me.StS1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Tool6.ResumeLayout(False)
        Me.Tool6.PerformLayout()
        Me.Tool5.ResumeLayout(False)
        Me.Tool5.PerformLayout()
        Me.Tool4.ResumeLayout(False)
        Me.Tool4.PerformLayout()
        Me.Tool3.ResumeLayout(False)
        Me.Tool3.PerformLayout()
        Me.Tool2.ResumeLayout(False)
        Me.Tool2.PerformLayout()
        Me.Tool1.ResumeLayout(False)
        Me.Tool1.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CTA1.ResumeLayout(False)
        Me.CTR1.ResumeLayout(False)
        Me.CTS1.ResumeLayout(False)
        Me.CTT1.ResumeLayout(False)
        Me.CTF1.ResumeLayout(False)
        CType(Me.ActPil1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
