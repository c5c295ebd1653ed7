Partial Class IconForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IconForm))
        Me.GIF1 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.To10 = New System.Windows.Forms.ToolStrip
        Me.P9 = New System.Windows.Forms.ToolStripButton
        Me.P19 = New System.Windows.Forms.ToolStripButton
        Me.P29 = New System.Windows.Forms.ToolStripButton
        Me.P39 = New System.Windows.Forms.ToolStripButton
        Me.P49 = New System.Windows.Forms.ToolStripButton
        Me.P59 = New System.Windows.Forms.ToolStripButton
        Me.P69 = New System.Windows.Forms.ToolStripButton
        Me.P79 = New System.Windows.Forms.ToolStripButton
        Me.P89 = New System.Windows.Forms.ToolStripButton
        Me.P99 = New System.Windows.Forms.ToolStripButton
        Me.P109 = New System.Windows.Forms.ToolStripButton
        Me.P119 = New System.Windows.Forms.ToolStripButton
        Me.To9 = New System.Windows.Forms.ToolStrip
        Me.P8 = New System.Windows.Forms.ToolStripButton
        Me.P18 = New System.Windows.Forms.ToolStripButton
        Me.P28 = New System.Windows.Forms.ToolStripButton
        Me.P38 = New System.Windows.Forms.ToolStripButton
        Me.P48 = New System.Windows.Forms.ToolStripButton
        Me.P58 = New System.Windows.Forms.ToolStripButton
        Me.P68 = New System.Windows.Forms.ToolStripButton
        Me.P78 = New System.Windows.Forms.ToolStripButton
        Me.P88 = New System.Windows.Forms.ToolStripButton
        Me.P98 = New System.Windows.Forms.ToolStripButton
        Me.P108 = New System.Windows.Forms.ToolStripButton
        Me.P118 = New System.Windows.Forms.ToolStripButton
        Me.To8 = New System.Windows.Forms.ToolStrip
        Me.P7 = New System.Windows.Forms.ToolStripButton
        Me.P17 = New System.Windows.Forms.ToolStripButton
        Me.P27 = New System.Windows.Forms.ToolStripButton
        Me.P37 = New System.Windows.Forms.ToolStripButton
        Me.P47 = New System.Windows.Forms.ToolStripButton
        Me.P57 = New System.Windows.Forms.ToolStripButton
        Me.P67 = New System.Windows.Forms.ToolStripButton
        Me.P77 = New System.Windows.Forms.ToolStripButton
        Me.P87 = New System.Windows.Forms.ToolStripButton
        Me.P97 = New System.Windows.Forms.ToolStripButton
        Me.P107 = New System.Windows.Forms.ToolStripButton
        Me.P117 = New System.Windows.Forms.ToolStripButton
        Me.To7 = New System.Windows.Forms.ToolStrip
        Me.P6 = New System.Windows.Forms.ToolStripButton
        Me.P16 = New System.Windows.Forms.ToolStripButton
        Me.P26 = New System.Windows.Forms.ToolStripButton
        Me.P36 = New System.Windows.Forms.ToolStripButton
        Me.P46 = New System.Windows.Forms.ToolStripButton
        Me.P56 = New System.Windows.Forms.ToolStripButton
        Me.P66 = New System.Windows.Forms.ToolStripButton
        Me.P76 = New System.Windows.Forms.ToolStripButton
        Me.P86 = New System.Windows.Forms.ToolStripButton
        Me.P96 = New System.Windows.Forms.ToolStripButton
        Me.P106 = New System.Windows.Forms.ToolStripButton
        Me.P116 = New System.Windows.Forms.ToolStripButton
        Me.To6 = New System.Windows.Forms.ToolStrip
        Me.P5 = New System.Windows.Forms.ToolStripButton
        Me.P15 = New System.Windows.Forms.ToolStripButton
        Me.P25 = New System.Windows.Forms.ToolStripButton
        Me.P35 = New System.Windows.Forms.ToolStripButton
        Me.P45 = New System.Windows.Forms.ToolStripButton
        Me.P55 = New System.Windows.Forms.ToolStripButton
        Me.P65 = New System.Windows.Forms.ToolStripButton
        Me.P75 = New System.Windows.Forms.ToolStripButton
        Me.P85 = New System.Windows.Forms.ToolStripButton
        Me.P95 = New System.Windows.Forms.ToolStripButton
        Me.P105 = New System.Windows.Forms.ToolStripButton
        Me.P115 = New System.Windows.Forms.ToolStripButton
        Me.To5 = New System.Windows.Forms.ToolStrip
        Me.P4 = New System.Windows.Forms.ToolStripButton
        Me.P14 = New System.Windows.Forms.ToolStripButton
        Me.P24 = New System.Windows.Forms.ToolStripButton
        Me.P34 = New System.Windows.Forms.ToolStripButton
        Me.P44 = New System.Windows.Forms.ToolStripButton
        Me.P54 = New System.Windows.Forms.ToolStripButton
        Me.P64 = New System.Windows.Forms.ToolStripButton
        Me.P74 = New System.Windows.Forms.ToolStripButton
        Me.P84 = New System.Windows.Forms.ToolStripButton
        Me.P94 = New System.Windows.Forms.ToolStripButton
        Me.P104 = New System.Windows.Forms.ToolStripButton
        Me.P114 = New System.Windows.Forms.ToolStripButton
        Me.To4 = New System.Windows.Forms.ToolStrip
        Me.P3 = New System.Windows.Forms.ToolStripButton
        Me.P13 = New System.Windows.Forms.ToolStripButton
        Me.P23 = New System.Windows.Forms.ToolStripButton
        Me.P33 = New System.Windows.Forms.ToolStripButton
        Me.P43 = New System.Windows.Forms.ToolStripButton
        Me.P53 = New System.Windows.Forms.ToolStripButton
        Me.P63 = New System.Windows.Forms.ToolStripButton
        Me.P73 = New System.Windows.Forms.ToolStripButton
        Me.P83 = New System.Windows.Forms.ToolStripButton
        Me.P93 = New System.Windows.Forms.ToolStripButton
        Me.P103 = New System.Windows.Forms.ToolStripButton
        Me.P113 = New System.Windows.Forms.ToolStripButton
        Me.To3 = New System.Windows.Forms.ToolStrip
        Me.P2 = New System.Windows.Forms.ToolStripButton
        Me.P12 = New System.Windows.Forms.ToolStripButton
        Me.P22 = New System.Windows.Forms.ToolStripButton
        Me.P32 = New System.Windows.Forms.ToolStripButton
        Me.P42 = New System.Windows.Forms.ToolStripButton
        Me.P52 = New System.Windows.Forms.ToolStripButton
        Me.P62 = New System.Windows.Forms.ToolStripButton
        Me.P72 = New System.Windows.Forms.ToolStripButton
        Me.P82 = New System.Windows.Forms.ToolStripButton
        Me.P92 = New System.Windows.Forms.ToolStripButton
        Me.P102 = New System.Windows.Forms.ToolStripButton
        Me.P112 = New System.Windows.Forms.ToolStripButton
        Me.To2 = New System.Windows.Forms.ToolStrip
        Me.P1 = New System.Windows.Forms.ToolStripButton
        Me.P11 = New System.Windows.Forms.ToolStripButton
        Me.P21 = New System.Windows.Forms.ToolStripButton
        Me.P31 = New System.Windows.Forms.ToolStripButton
        Me.P41 = New System.Windows.Forms.ToolStripButton
        Me.P51 = New System.Windows.Forms.ToolStripButton
        Me.P61 = New System.Windows.Forms.ToolStripButton
        Me.P71 = New System.Windows.Forms.ToolStripButton
        Me.P81 = New System.Windows.Forms.ToolStripButton
        Me.P91 = New System.Windows.Forms.ToolStripButton
        Me.P101 = New System.Windows.Forms.ToolStripButton
        Me.P111 = New System.Windows.Forms.ToolStripButton
        Me.To1 = New System.Windows.Forms.ToolStrip
        Me.P0 = New System.Windows.Forms.ToolStripButton
        Me.P10 = New System.Windows.Forms.ToolStripButton
        Me.P20 = New System.Windows.Forms.ToolStripButton
        Me.P30 = New System.Windows.Forms.ToolStripButton
        Me.P40 = New System.Windows.Forms.ToolStripButton
        Me.P50 = New System.Windows.Forms.ToolStripButton
        Me.P60 = New System.Windows.Forms.ToolStripButton
        Me.P70 = New System.Windows.Forms.ToolStripButton
        Me.P80 = New System.Windows.Forms.ToolStripButton
        Me.P90 = New System.Windows.Forms.ToolStripButton
        Me.P100 = New System.Windows.Forms.ToolStripButton
        Me.P110 = New System.Windows.Forms.ToolStripButton
        Me.T9 = New System.Windows.Forms.ToolStripButton
        Me.T19 = New System.Windows.Forms.ToolStripButton
        Me.T29 = New System.Windows.Forms.ToolStripButton
        Me.T39 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton105 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton106 = New System.Windows.Forms.ToolStripButton
        Me.T69 = New System.Windows.Forms.ToolStripButton
        Me.T79 = New System.Windows.Forms.ToolStripButton
        Me.T89 = New System.Windows.Forms.ToolStripButton
        Me.T99 = New System.Windows.Forms.ToolStripButton
        Me.T8 = New System.Windows.Forms.ToolStripButton
        Me.T18 = New System.Windows.Forms.ToolStripButton
        Me.T28 = New System.Windows.Forms.ToolStripButton
        Me.T38 = New System.Windows.Forms.ToolStripButton
        Me.T49 = New System.Windows.Forms.ToolStripButton
        Me.T59 = New System.Windows.Forms.ToolStripButton
        Me.T68 = New System.Windows.Forms.ToolStripButton
        Me.T78 = New System.Windows.Forms.ToolStripButton
        Me.T88 = New System.Windows.Forms.ToolStripButton
        Me.T98 = New System.Windows.Forms.ToolStripButton
        Me.T7 = New System.Windows.Forms.ToolStripButton
        Me.T17 = New System.Windows.Forms.ToolStripButton
        Me.T27 = New System.Windows.Forms.ToolStripButton
        Me.T37 = New System.Windows.Forms.ToolStripButton
        Me.T47 = New System.Windows.Forms.ToolStripButton
        Me.T57 = New System.Windows.Forms.ToolStripButton
        Me.T67 = New System.Windows.Forms.ToolStripButton
        Me.T77 = New System.Windows.Forms.ToolStripButton
        Me.T87 = New System.Windows.Forms.ToolStripButton
        Me.T97 = New System.Windows.Forms.ToolStripButton
        Me.T6 = New System.Windows.Forms.ToolStripButton
        Me.T16 = New System.Windows.Forms.ToolStripButton
        Me.T26 = New System.Windows.Forms.ToolStripButton
        Me.T36 = New System.Windows.Forms.ToolStripButton
        Me.T46 = New System.Windows.Forms.ToolStripButton
        Me.T56 = New System.Windows.Forms.ToolStripButton
        Me.T66 = New System.Windows.Forms.ToolStripButton
        Me.T76 = New System.Windows.Forms.ToolStripButton
        Me.T86 = New System.Windows.Forms.ToolStripButton
        Me.T96 = New System.Windows.Forms.ToolStripButton
        Me.T5 = New System.Windows.Forms.ToolStripButton
        Me.T15 = New System.Windows.Forms.ToolStripButton
        Me.T25 = New System.Windows.Forms.ToolStripButton
        Me.T35 = New System.Windows.Forms.ToolStripButton
        Me.T45 = New System.Windows.Forms.ToolStripButton
        Me.T55 = New System.Windows.Forms.ToolStripButton
        Me.T65 = New System.Windows.Forms.ToolStripButton
        Me.T75 = New System.Windows.Forms.ToolStripButton
        Me.T85 = New System.Windows.Forms.ToolStripButton
        Me.T95 = New System.Windows.Forms.ToolStripButton
        Me.T4 = New System.Windows.Forms.ToolStripButton
        Me.T14 = New System.Windows.Forms.ToolStripButton
        Me.T24 = New System.Windows.Forms.ToolStripButton
        Me.T34 = New System.Windows.Forms.ToolStripButton
        Me.T44 = New System.Windows.Forms.ToolStripButton
        Me.T54 = New System.Windows.Forms.ToolStripButton
        Me.T64 = New System.Windows.Forms.ToolStripButton
        Me.T74 = New System.Windows.Forms.ToolStripButton
        Me.T84 = New System.Windows.Forms.ToolStripButton
        Me.T94 = New System.Windows.Forms.ToolStripButton
        Me.T3 = New System.Windows.Forms.ToolStripButton
        Me.T13 = New System.Windows.Forms.ToolStripButton
        Me.T23 = New System.Windows.Forms.ToolStripButton
        Me.T33 = New System.Windows.Forms.ToolStripButton
        Me.T43 = New System.Windows.Forms.ToolStripButton
        Me.T53 = New System.Windows.Forms.ToolStripButton
        Me.T63 = New System.Windows.Forms.ToolStripButton
        Me.T73 = New System.Windows.Forms.ToolStripButton
        Me.T83 = New System.Windows.Forms.ToolStripButton
        Me.T93 = New System.Windows.Forms.ToolStripButton
        Me.T2 = New System.Windows.Forms.ToolStripButton
        Me.T12 = New System.Windows.Forms.ToolStripButton
        Me.T22 = New System.Windows.Forms.ToolStripButton
        Me.T32 = New System.Windows.Forms.ToolStripButton
        Me.T42 = New System.Windows.Forms.ToolStripButton
        Me.T52 = New System.Windows.Forms.ToolStripButton
        Me.T62 = New System.Windows.Forms.ToolStripButton
        Me.T72 = New System.Windows.Forms.ToolStripButton
        Me.T82 = New System.Windows.Forms.ToolStripButton
        Me.T92 = New System.Windows.Forms.ToolStripButton
        Me.T1 = New System.Windows.Forms.ToolStripButton
        Me.T11 = New System.Windows.Forms.ToolStripButton
        Me.T21 = New System.Windows.Forms.ToolStripButton
        Me.T31 = New System.Windows.Forms.ToolStripButton
        Me.T41 = New System.Windows.Forms.ToolStripButton
        Me.T51 = New System.Windows.Forms.ToolStripButton
        Me.T61 = New System.Windows.Forms.ToolStripButton
        Me.T71 = New System.Windows.Forms.ToolStripButton
        Me.T81 = New System.Windows.Forms.ToolStripButton
        Me.T91 = New System.Windows.Forms.ToolStripButton
        Me.T0 = New System.Windows.Forms.ToolStripButton
        Me.T10 = New System.Windows.Forms.ToolStripButton
        Me.T20 = New System.Windows.Forms.ToolStripButton
        Me.T30 = New System.Windows.Forms.ToolStripButton
        Me.T40 = New System.Windows.Forms.ToolStripButton
        Me.T50 = New System.Windows.Forms.ToolStripButton
        Me.T60 = New System.Windows.Forms.ToolStripButton
        Me.T70 = New System.Windows.Forms.ToolStripButton
        Me.T80 = New System.Windows.Forms.ToolStripButton
        Me.T90 = New System.Windows.Forms.ToolStripButton
        Me.Gift1 = New System.Windows.Forms.TabControl
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton25 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton27 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton28 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton29 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton30 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton31 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton32 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton34 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton35 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton36 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton37 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton38 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton39 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton40 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton41 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton42 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton43 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton44 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton45 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton46 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton47 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton48 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton49 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton50 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton51 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton52 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton53 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton54 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton55 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton56 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton57 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton58 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton59 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton60 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton61 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton62 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton63 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton64 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton65 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton66 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton67 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton68 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton69 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton70 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton71 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton72 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton73 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton74 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton75 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton76 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton77 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton78 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton79 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton80 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton81 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton82 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton83 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton84 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton85 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton86 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton87 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton88 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton89 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton90 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton91 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton92 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton93 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton94 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton95 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton96 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton97 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton98 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton99 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton100 = New System.Windows.Forms.ToolStripButton
        Me.Pic1 = New System.Windows.Forms.PictureBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.GIF1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.To10.SuspendLayout()
        Me.To9.SuspendLayout()
        Me.To8.SuspendLayout()
        Me.To7.SuspendLayout()
        Me.To6.SuspendLayout()
        Me.To5.SuspendLayout()
        Me.To4.SuspendLayout()
        Me.To3.SuspendLayout()
        Me.To2.SuspendLayout()
        Me.To1.SuspendLayout()
        Me.Gift1.SuspendLayout()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GIF1
        '
        Me.GIF1.BackColor = System.Drawing.Color.SteelBlue
        Me.GIF1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.GIF1.Controls.Add(Me.Panel1)
        Me.GIF1.Location = New System.Drawing.Point(4, 24)
        Me.GIF1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GIF1.Name = "GIF1"
        Me.GIF1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GIF1.Size = New System.Drawing.Size(249, 280)
        Me.GIF1.TabIndex = 0
        Me.GIF1.Text = "GIF"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.To10)
        Me.Panel1.Controls.Add(Me.To9)
        Me.Panel1.Controls.Add(Me.To8)
        Me.Panel1.Controls.Add(Me.To7)
        Me.Panel1.Controls.Add(Me.To6)
        Me.Panel1.Controls.Add(Me.To5)
        Me.Panel1.Controls.Add(Me.To4)
        Me.Panel1.Controls.Add(Me.To3)
        Me.Panel1.Controls.Add(Me.To2)
        Me.Panel1.Controls.Add(Me.To1)
        Me.Panel1.Location = New System.Drawing.Point(3, 4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(242, 293)
        Me.Panel1.TabIndex = 2
        '
        'To10
        '
        Me.To10.BackColor = System.Drawing.Color.Transparent
        Me.To10.Dock = System.Windows.Forms.DockStyle.Left
        Me.To10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.P9, Me.P19, Me.P29, Me.P39, Me.P49, Me.P59, Me.P69, Me.P79, Me.P89, Me.P99, Me.P109, Me.P119})
        Me.To10.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.To10.Location = New System.Drawing.Point(216, 0)
        Me.To10.Name = "To10"
        Me.To10.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.To10.Size = New System.Drawing.Size(24, 293)
        Me.To10.TabIndex = 18
        Me.To10.Text = "ToolStrip9"
        '
        'P9
        '
        Me.P9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P9.Image = CType(resources.GetObject("P9.Image"), System.Drawing.Image)
        Me.P9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P9.Name = "P9"
        Me.P9.Size = New System.Drawing.Size(23, 20)
        '
        'P19
        '
        Me.P19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P19.Image = CType(resources.GetObject("P19.Image"), System.Drawing.Image)
        Me.P19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P19.Name = "P19"
        Me.P19.Size = New System.Drawing.Size(23, 20)
        '
        'P29
        '
        Me.P29.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P29.Image = CType(resources.GetObject("P29.Image"), System.Drawing.Image)
        Me.P29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P29.Name = "P29"
        Me.P29.Size = New System.Drawing.Size(23, 20)
        '
        'P39
        '
        Me.P39.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P39.Image = CType(resources.GetObject("P39.Image"), System.Drawing.Image)
        Me.P39.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P39.Name = "P39"
        Me.P39.Size = New System.Drawing.Size(23, 20)
        '
        'P49
        '
        Me.P49.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P49.Image = CType(resources.GetObject("P49.Image"), System.Drawing.Image)
        Me.P49.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P49.Name = "P49"
        Me.P49.Size = New System.Drawing.Size(23, 20)
        '
        'P59
        '
        Me.P59.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P59.Image = CType(resources.GetObject("P59.Image"), System.Drawing.Image)
        Me.P59.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P59.Name = "P59"
        Me.P59.Size = New System.Drawing.Size(23, 20)
        '
        'P69
        '
        Me.P69.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P69.Image = CType(resources.GetObject("P69.Image"), System.Drawing.Image)
        Me.P69.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P69.Name = "P69"
        Me.P69.Size = New System.Drawing.Size(23, 20)
        '
        'P79
        '
        Me.P79.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P79.Image = CType(resources.GetObject("P79.Image"), System.Drawing.Image)
        Me.P79.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P79.Name = "P79"
        Me.P79.Size = New System.Drawing.Size(23, 20)
        '
        'P89
        '
        Me.P89.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P89.Image = CType(resources.GetObject("P89.Image"), System.Drawing.Image)
        Me.P89.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P89.Name = "P89"
        Me.P89.Size = New System.Drawing.Size(23, 20)
        '
        'P99
        '
        Me.P99.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P99.Image = CType(resources.GetObject("P99.Image"), System.Drawing.Image)
        Me.P99.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P99.Name = "P99"
        Me.P99.Size = New System.Drawing.Size(23, 20)
        '
        'P109
        '
        Me.P109.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P109.Image = CType(resources.GetObject("P109.Image"), System.Drawing.Image)
        Me.P109.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P109.Name = "P109"
        Me.P109.Size = New System.Drawing.Size(23, 20)
        '
        'P119
        '
        Me.P119.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P119.Image = CType(resources.GetObject("P119.Image"), System.Drawing.Image)
        Me.P119.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P119.Name = "P119"
        Me.P119.Size = New System.Drawing.Size(23, 20)
        '
        'To9
        '
        Me.To9.BackColor = System.Drawing.Color.Transparent
        Me.To9.Dock = System.Windows.Forms.DockStyle.Left
        Me.To9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.P8, Me.P18, Me.P28, Me.P38, Me.P48, Me.P58, Me.P68, Me.P78, Me.P88, Me.P98, Me.P108, Me.P118})
        Me.To9.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.To9.Location = New System.Drawing.Point(192, 0)
        Me.To9.Name = "To9"
        Me.To9.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.To9.Size = New System.Drawing.Size(24, 293)
        Me.To9.TabIndex = 17
        Me.To9.Text = "ToolStrip9"
        '
        'P8
        '
        Me.P8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P8.Image = CType(resources.GetObject("P8.Image"), System.Drawing.Image)
        Me.P8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P8.Name = "P8"
        Me.P8.Size = New System.Drawing.Size(23, 20)
        '
        'P18
        '
        Me.P18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P18.Image = CType(resources.GetObject("P18.Image"), System.Drawing.Image)
        Me.P18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P18.Name = "P18"
        Me.P18.Size = New System.Drawing.Size(23, 20)
        '
        'P28
        '
        Me.P28.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P28.Image = CType(resources.GetObject("P28.Image"), System.Drawing.Image)
        Me.P28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P28.Name = "P28"
        Me.P28.Size = New System.Drawing.Size(23, 20)
        '
        'P38
        '
        Me.P38.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P38.Image = CType(resources.GetObject("P38.Image"), System.Drawing.Image)
        Me.P38.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P38.Name = "P38"
        Me.P38.Size = New System.Drawing.Size(23, 20)
        '
        'P48
        '
        Me.P48.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P48.Image = CType(resources.GetObject("P48.Image"), System.Drawing.Image)
        Me.P48.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P48.Name = "P48"
        Me.P48.Size = New System.Drawing.Size(23, 20)
        '
        'P58
        '
        Me.P58.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P58.Image = CType(resources.GetObject("P58.Image"), System.Drawing.Image)
        Me.P58.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P58.Name = "P58"
        Me.P58.Size = New System.Drawing.Size(23, 20)
        '
        'P68
        '
        Me.P68.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P68.Image = CType(resources.GetObject("P68.Image"), System.Drawing.Image)
        Me.P68.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P68.Name = "P68"
        Me.P68.Size = New System.Drawing.Size(23, 20)
        '
        'P78
        '
        Me.P78.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P78.Image = CType(resources.GetObject("P78.Image"), System.Drawing.Image)
        Me.P78.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P78.Name = "P78"
        Me.P78.Size = New System.Drawing.Size(23, 20)
        '
        'P88
        '
        Me.P88.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P88.Image = CType(resources.GetObject("P88.Image"), System.Drawing.Image)
        Me.P88.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P88.Name = "P88"
        Me.P88.Size = New System.Drawing.Size(23, 20)
        '
        'P98
        '
        Me.P98.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P98.Image = CType(resources.GetObject("P98.Image"), System.Drawing.Image)
        Me.P98.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P98.Name = "P98"
        Me.P98.Size = New System.Drawing.Size(23, 20)
        '
        'P108
        '
        Me.P108.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P108.Image = CType(resources.GetObject("P108.Image"), System.Drawing.Image)
        Me.P108.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P108.Name = "P108"
        Me.P108.Size = New System.Drawing.Size(23, 20)
        '
        'P118
        '
        Me.P118.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P118.Image = CType(resources.GetObject("P118.Image"), System.Drawing.Image)
        Me.P118.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P118.Name = "P118"
        Me.P118.Size = New System.Drawing.Size(23, 20)
        '
        'To8
        '
        Me.To8.BackColor = System.Drawing.Color.Transparent
        Me.To8.Dock = System.Windows.Forms.DockStyle.Left
        Me.To8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.P7, Me.P17, Me.P27, Me.P37, Me.P47, Me.P57, Me.P67, Me.P77, Me.P87, Me.P97, Me.P107, Me.P117})
        Me.To8.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.To8.Location = New System.Drawing.Point(168, 0)
        Me.To8.Name = "To8"
        Me.To8.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.To8.Size = New System.Drawing.Size(24, 293)
        Me.To8.TabIndex = 16
        Me.To8.Text = "ToolStrip9"
        '
        'P7
        '
        Me.P7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P7.Image = CType(resources.GetObject("P7.Image"), System.Drawing.Image)
        Me.P7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P7.Name = "P7"
        Me.P7.Size = New System.Drawing.Size(23, 20)
        '
        'P17
        '
        Me.P17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P17.Image = CType(resources.GetObject("P17.Image"), System.Drawing.Image)
        Me.P17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P17.Name = "P17"
        Me.P17.Size = New System.Drawing.Size(23, 20)
        '
        'P27
        '
        Me.P27.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P27.Image = CType(resources.GetObject("P27.Image"), System.Drawing.Image)
        Me.P27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P27.Name = "P27"
        Me.P27.Size = New System.Drawing.Size(23, 20)
        '
        'P37
        '
        Me.P37.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P37.Image = CType(resources.GetObject("P37.Image"), System.Drawing.Image)
        Me.P37.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P37.Name = "P37"
        Me.P37.Size = New System.Drawing.Size(23, 20)
        '
        'P47
        '
        Me.P47.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P47.Image = CType(resources.GetObject("P47.Image"), System.Drawing.Image)
        Me.P47.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P47.Name = "P47"
        Me.P47.Size = New System.Drawing.Size(23, 20)
        '
        'P57
        '
        Me.P57.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P57.Image = CType(resources.GetObject("P57.Image"), System.Drawing.Image)
        Me.P57.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P57.Name = "P57"
        Me.P57.Size = New System.Drawing.Size(23, 20)
        '
        'P67
        '
        Me.P67.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P67.Image = CType(resources.GetObject("P67.Image"), System.Drawing.Image)
        Me.P67.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P67.Name = "P67"
        Me.P67.Size = New System.Drawing.Size(23, 20)
        '
        'P77
        '
        Me.P77.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P77.Image = CType(resources.GetObject("P77.Image"), System.Drawing.Image)
        Me.P77.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P77.Name = "P77"
        Me.P77.Size = New System.Drawing.Size(23, 20)
        '
        'P87
        '
        Me.P87.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P87.Image = CType(resources.GetObject("P87.Image"), System.Drawing.Image)
        Me.P87.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P87.Name = "P87"
        Me.P87.Size = New System.Drawing.Size(23, 20)
        '
        'P97
        '
        Me.P97.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P97.Image = CType(resources.GetObject("P97.Image"), System.Drawing.Image)
        Me.P97.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P97.Name = "P97"
        Me.P97.Size = New System.Drawing.Size(23, 20)
        '
        'P107
        '
        Me.P107.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P107.Image = CType(resources.GetObject("P107.Image"), System.Drawing.Image)
        Me.P107.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P107.Name = "P107"
        Me.P107.Size = New System.Drawing.Size(23, 20)
        '
        'P117
        '
        Me.P117.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P117.Image = CType(resources.GetObject("P117.Image"), System.Drawing.Image)
        Me.P117.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P117.Name = "P117"
        Me.P117.Size = New System.Drawing.Size(23, 20)
        '
        'To7
        '
        Me.To7.BackColor = System.Drawing.Color.Transparent
        Me.To7.Dock = System.Windows.Forms.DockStyle.Left
        Me.To7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.P6, Me.P16, Me.P26, Me.P36, Me.P46, Me.P56, Me.P66, Me.P76, Me.P86, Me.P96, Me.P106, Me.P116})
        Me.To7.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.To7.Location = New System.Drawing.Point(144, 0)
        Me.To7.Name = "To7"
        Me.To7.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.To7.Size = New System.Drawing.Size(24, 293)
        Me.To7.TabIndex = 15
        Me.To7.Text = "ToolStrip9"
        '
        'P6
        '
        Me.P6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P6.Image = CType(resources.GetObject("P6.Image"), System.Drawing.Image)
        Me.P6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P6.Name = "P6"
        Me.P6.Size = New System.Drawing.Size(23, 20)
        '
        'P16
        '
        Me.P16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P16.Image = CType(resources.GetObject("P16.Image"), System.Drawing.Image)
        Me.P16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P16.Name = "P16"
        Me.P16.Size = New System.Drawing.Size(23, 20)
        '
        'P26
        '
        Me.P26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P26.Image = CType(resources.GetObject("P26.Image"), System.Drawing.Image)
        Me.P26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P26.Name = "P26"
        Me.P26.Size = New System.Drawing.Size(23, 20)
        '
        'P36
        '
        Me.P36.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P36.Image = CType(resources.GetObject("P36.Image"), System.Drawing.Image)
        Me.P36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P36.Name = "P36"
        Me.P36.Size = New System.Drawing.Size(23, 20)
        '
        'P46
        '
        Me.P46.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P46.Image = CType(resources.GetObject("P46.Image"), System.Drawing.Image)
        Me.P46.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P46.Name = "P46"
        Me.P46.Size = New System.Drawing.Size(23, 20)
        '
        'P56
        '
        Me.P56.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P56.Image = CType(resources.GetObject("P56.Image"), System.Drawing.Image)
        Me.P56.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P56.Name = "P56"
        Me.P56.Size = New System.Drawing.Size(23, 20)
        '
        'P66
        '
        Me.P66.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P66.Image = CType(resources.GetObject("P66.Image"), System.Drawing.Image)
        Me.P66.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P66.Name = "P66"
        Me.P66.Size = New System.Drawing.Size(23, 20)
        '
        'P76
        '
        Me.P76.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P76.Image = CType(resources.GetObject("P76.Image"), System.Drawing.Image)
        Me.P76.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P76.Name = "P76"
        Me.P76.Size = New System.Drawing.Size(23, 20)
        '
        'P86
        '
        Me.P86.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P86.Image = CType(resources.GetObject("P86.Image"), System.Drawing.Image)
        Me.P86.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P86.Name = "P86"
        Me.P86.Size = New System.Drawing.Size(23, 20)
        '
        'P96
        '
        Me.P96.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P96.Image = CType(resources.GetObject("P96.Image"), System.Drawing.Image)
        Me.P96.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P96.Name = "P96"
        Me.P96.Size = New System.Drawing.Size(23, 20)
        '
        'P106
        '
        Me.P106.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P106.Image = CType(resources.GetObject("P106.Image"), System.Drawing.Image)
        Me.P106.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P106.Name = "P106"
        Me.P106.Size = New System.Drawing.Size(23, 20)
        '
        'P116
        '
        Me.P116.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P116.Image = CType(resources.GetObject("P116.Image"), System.Drawing.Image)
        Me.P116.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P116.Name = "P116"
        Me.P116.Size = New System.Drawing.Size(23, 20)
        '
        'To6
        '
        Me.To6.BackColor = System.Drawing.Color.Transparent
        Me.To6.Dock = System.Windows.Forms.DockStyle.Left
        Me.To6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.P5, Me.P15, Me.P25, Me.P35, Me.P45, Me.P55, Me.P65, Me.P75, Me.P85, Me.P95, Me.P105, Me.P115})
        Me.To6.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.To6.Location = New System.Drawing.Point(120, 0)
        Me.To6.Name = "To6"
        Me.To6.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.To6.Size = New System.Drawing.Size(24, 293)
        Me.To6.TabIndex = 14
        Me.To6.Text = "ToolStrip9"
        '
        'P5
        '
        Me.P5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P5.Image = CType(resources.GetObject("P5.Image"), System.Drawing.Image)
        Me.P5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(23, 20)
        '
        'P15
        '
        Me.P15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P15.Image = CType(resources.GetObject("P15.Image"), System.Drawing.Image)
        Me.P15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P15.Name = "P15"
        Me.P15.Size = New System.Drawing.Size(23, 20)
        '
        'P25
        '
        Me.P25.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P25.Image = CType(resources.GetObject("P25.Image"), System.Drawing.Image)
        Me.P25.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P25.Name = "P25"
        Me.P25.Size = New System.Drawing.Size(23, 20)
        '
        'P35
        '
        Me.P35.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P35.Image = CType(resources.GetObject("P35.Image"), System.Drawing.Image)
        Me.P35.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P35.Name = "P35"
        Me.P35.Size = New System.Drawing.Size(23, 20)
        '
        'P45
        '
        Me.P45.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P45.Image = CType(resources.GetObject("P45.Image"), System.Drawing.Image)
        Me.P45.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P45.Name = "P45"
        Me.P45.Size = New System.Drawing.Size(23, 20)
        '
        'P55
        '
        Me.P55.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P55.Image = CType(resources.GetObject("P55.Image"), System.Drawing.Image)
        Me.P55.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P55.Name = "P55"
        Me.P55.Size = New System.Drawing.Size(23, 20)
        '
        'P65
        '
        Me.P65.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P65.Image = CType(resources.GetObject("P65.Image"), System.Drawing.Image)
        Me.P65.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P65.Name = "P65"
        Me.P65.Size = New System.Drawing.Size(23, 20)
        '
        'P75
        '
        Me.P75.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P75.Image = CType(resources.GetObject("P75.Image"), System.Drawing.Image)
        Me.P75.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P75.Name = "P75"
        Me.P75.Size = New System.Drawing.Size(23, 20)
        '
        'P85
        '
        Me.P85.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P85.Image = CType(resources.GetObject("P85.Image"), System.Drawing.Image)
        Me.P85.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P85.Name = "P85"
        Me.P85.Size = New System.Drawing.Size(23, 20)
        '
        'P95
        '
        Me.P95.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P95.Image = CType(resources.GetObject("P95.Image"), System.Drawing.Image)
        Me.P95.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P95.Name = "P95"
        Me.P95.Size = New System.Drawing.Size(23, 20)
        '
        'P105
        '
        Me.P105.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P105.Image = CType(resources.GetObject("P105.Image"), System.Drawing.Image)
        Me.P105.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P105.Name = "P105"
        Me.P105.Size = New System.Drawing.Size(23, 20)
        '
        'P115
        '
        Me.P115.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P115.Image = CType(resources.GetObject("P115.Image"), System.Drawing.Image)
        Me.P115.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P115.Name = "P115"
        Me.P115.Size = New System.Drawing.Size(23, 20)
        '
        'To5
        '
        Me.To5.BackColor = System.Drawing.Color.Transparent
        Me.To5.Dock = System.Windows.Forms.DockStyle.Left
        Me.To5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.P4, Me.P14, Me.P24, Me.P34, Me.P44, Me.P54, Me.P64, Me.P74, Me.P84, Me.P94, Me.P104, Me.P114})
        Me.To5.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.To5.Location = New System.Drawing.Point(96, 0)
        Me.To5.Name = "To5"
        Me.To5.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.To5.Size = New System.Drawing.Size(24, 293)
        Me.To5.TabIndex = 13
        Me.To5.Text = "ToolStrip9"
        '
        'P4
        '
        Me.P4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P4.Image = CType(resources.GetObject("P4.Image"), System.Drawing.Image)
        Me.P4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(23, 20)
        '
        'P14
        '
        Me.P14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P14.Image = CType(resources.GetObject("P14.Image"), System.Drawing.Image)
        Me.P14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P14.Name = "P14"
        Me.P14.Size = New System.Drawing.Size(23, 20)
        '
        'P24
        '
        Me.P24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P24.Image = CType(resources.GetObject("P24.Image"), System.Drawing.Image)
        Me.P24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P24.Name = "P24"
        Me.P24.Size = New System.Drawing.Size(23, 20)
        '
        'P34
        '
        Me.P34.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P34.Image = CType(resources.GetObject("P34.Image"), System.Drawing.Image)
        Me.P34.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P34.Name = "P34"
        Me.P34.Size = New System.Drawing.Size(23, 20)
        '
        'P44
        '
        Me.P44.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P44.Image = CType(resources.GetObject("P44.Image"), System.Drawing.Image)
        Me.P44.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P44.Name = "P44"
        Me.P44.Size = New System.Drawing.Size(23, 20)
        '
        'P54
        '
        Me.P54.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P54.Image = CType(resources.GetObject("P54.Image"), System.Drawing.Image)
        Me.P54.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P54.Name = "P54"
        Me.P54.Size = New System.Drawing.Size(23, 20)
        '
        'P64
        '
        Me.P64.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P64.Image = CType(resources.GetObject("P64.Image"), System.Drawing.Image)
        Me.P64.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P64.Name = "P64"
        Me.P64.Size = New System.Drawing.Size(23, 20)
        '
        'P74
        '
        Me.P74.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P74.Image = CType(resources.GetObject("P74.Image"), System.Drawing.Image)
        Me.P74.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P74.Name = "P74"
        Me.P74.Size = New System.Drawing.Size(23, 20)
        '
        'P84
        '
        Me.P84.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P84.Image = CType(resources.GetObject("P84.Image"), System.Drawing.Image)
        Me.P84.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P84.Name = "P84"
        Me.P84.Size = New System.Drawing.Size(23, 20)
        '
        'P94
        '
        Me.P94.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P94.Image = CType(resources.GetObject("P94.Image"), System.Drawing.Image)
        Me.P94.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P94.Name = "P94"
        Me.P94.Size = New System.Drawing.Size(23, 20)
        '
        'P104
        '
        Me.P104.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P104.Image = CType(resources.GetObject("P104.Image"), System.Drawing.Image)
        Me.P104.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P104.Name = "P104"
        Me.P104.Size = New System.Drawing.Size(23, 20)
        '
        'P114
        '
        Me.P114.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P114.Image = CType(resources.GetObject("P114.Image"), System.Drawing.Image)
        Me.P114.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P114.Name = "P114"
        Me.P114.Size = New System.Drawing.Size(23, 20)
        '
        'To4
        '
        Me.To4.BackColor = System.Drawing.Color.Transparent
        Me.To4.Dock = System.Windows.Forms.DockStyle.Left
        Me.To4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.P3, Me.P13, Me.P23, Me.P33, Me.P43, Me.P53, Me.P63, Me.P73, Me.P83, Me.P93, Me.P103, Me.P113})
        Me.To4.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.To4.Location = New System.Drawing.Point(72, 0)
        Me.To4.Name = "To4"
        Me.To4.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.To4.Size = New System.Drawing.Size(24, 293)
        Me.To4.TabIndex = 12
        Me.To4.Text = "ToolStrip9"
        '
        'P3
        '
        Me.P3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P3.Image = CType(resources.GetObject("P3.Image"), System.Drawing.Image)
        Me.P3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(23, 20)
        '
        'P13
        '
        Me.P13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P13.Image = CType(resources.GetObject("P13.Image"), System.Drawing.Image)
        Me.P13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P13.Name = "P13"
        Me.P13.Size = New System.Drawing.Size(23, 20)
        '
        'P23
        '
        Me.P23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P23.Image = CType(resources.GetObject("P23.Image"), System.Drawing.Image)
        Me.P23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P23.Name = "P23"
        Me.P23.Size = New System.Drawing.Size(23, 20)
        '
        'P33
        '
        Me.P33.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P33.Image = CType(resources.GetObject("P33.Image"), System.Drawing.Image)
        Me.P33.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P33.Name = "P33"
        Me.P33.Size = New System.Drawing.Size(23, 20)
        '
        'P43
        '
        Me.P43.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P43.Image = CType(resources.GetObject("P43.Image"), System.Drawing.Image)
        Me.P43.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P43.Name = "P43"
        Me.P43.Size = New System.Drawing.Size(23, 20)
        '
        'P53
        '
        Me.P53.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P53.Image = CType(resources.GetObject("P53.Image"), System.Drawing.Image)
        Me.P53.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P53.Name = "P53"
        Me.P53.Size = New System.Drawing.Size(23, 20)
        '
        'P63
        '
        Me.P63.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P63.Image = CType(resources.GetObject("P63.Image"), System.Drawing.Image)
        Me.P63.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P63.Name = "P63"
        Me.P63.Size = New System.Drawing.Size(23, 20)
        '
        'P73
        '
        Me.P73.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P73.Image = CType(resources.GetObject("P73.Image"), System.Drawing.Image)
        Me.P73.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P73.Name = "P73"
        Me.P73.Size = New System.Drawing.Size(23, 20)
        '
        'P83
        '
        Me.P83.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P83.Image = CType(resources.GetObject("P83.Image"), System.Drawing.Image)
        Me.P83.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P83.Name = "P83"
        Me.P83.Size = New System.Drawing.Size(23, 20)
        '
        'P93
        '
        Me.P93.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P93.Image = CType(resources.GetObject("P93.Image"), System.Drawing.Image)
        Me.P93.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P93.Name = "P93"
        Me.P93.Size = New System.Drawing.Size(23, 20)
        '
        'P103
        '
        Me.P103.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P103.Image = CType(resources.GetObject("P103.Image"), System.Drawing.Image)
        Me.P103.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P103.Name = "P103"
        Me.P103.Size = New System.Drawing.Size(23, 20)
        '
        'P113
        '
        Me.P113.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P113.Image = CType(resources.GetObject("P113.Image"), System.Drawing.Image)
        Me.P113.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P113.Name = "P113"
        Me.P113.Size = New System.Drawing.Size(23, 20)
        '
        'To3
        '
        Me.To3.BackColor = System.Drawing.Color.Transparent
        Me.To3.Dock = System.Windows.Forms.DockStyle.Left
        Me.To3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.P2, Me.P12, Me.P22, Me.P32, Me.P42, Me.P52, Me.P62, Me.P72, Me.P82, Me.P92, Me.P102, Me.P112})
        Me.To3.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.To3.Location = New System.Drawing.Point(48, 0)
        Me.To3.Name = "To3"
        Me.To3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.To3.Size = New System.Drawing.Size(24, 293)
        Me.To3.TabIndex = 11
        Me.To3.Text = "ToolStrip9"
        '
        'P2
        '
        Me.P2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P2.Image = CType(resources.GetObject("P2.Image"), System.Drawing.Image)
        Me.P2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(23, 20)
        '
        'P12
        '
        Me.P12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P12.Image = CType(resources.GetObject("P12.Image"), System.Drawing.Image)
        Me.P12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P12.Name = "P12"
        Me.P12.Size = New System.Drawing.Size(23, 20)
        '
        'P22
        '
        Me.P22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P22.Image = CType(resources.GetObject("P22.Image"), System.Drawing.Image)
        Me.P22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P22.Name = "P22"
        Me.P22.Size = New System.Drawing.Size(23, 20)
        '
        'P32
        '
        Me.P32.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P32.Image = CType(resources.GetObject("P32.Image"), System.Drawing.Image)
        Me.P32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P32.Name = "P32"
        Me.P32.Size = New System.Drawing.Size(23, 20)
        '
        'P42
        '
        Me.P42.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P42.Image = CType(resources.GetObject("P42.Image"), System.Drawing.Image)
        Me.P42.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P42.Name = "P42"
        Me.P42.Size = New System.Drawing.Size(23, 20)
        '
        'P52
        '
        Me.P52.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P52.Image = CType(resources.GetObject("P52.Image"), System.Drawing.Image)
        Me.P52.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P52.Name = "P52"
        Me.P52.Size = New System.Drawing.Size(23, 20)
        '
        'P62
        '
        Me.P62.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P62.Image = CType(resources.GetObject("P62.Image"), System.Drawing.Image)
        Me.P62.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P62.Name = "P62"
        Me.P62.Size = New System.Drawing.Size(23, 20)
        '
        'P72
        '
        Me.P72.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P72.Image = CType(resources.GetObject("P72.Image"), System.Drawing.Image)
        Me.P72.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P72.Name = "P72"
        Me.P72.Size = New System.Drawing.Size(23, 20)
        '
        'P82
        '
        Me.P82.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P82.Image = CType(resources.GetObject("P82.Image"), System.Drawing.Image)
        Me.P82.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P82.Name = "P82"
        Me.P82.Size = New System.Drawing.Size(23, 20)
        '
        'P92
        '
        Me.P92.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P92.Image = CType(resources.GetObject("P92.Image"), System.Drawing.Image)
        Me.P92.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P92.Name = "P92"
        Me.P92.Size = New System.Drawing.Size(23, 20)
        '
        'P102
        '
        Me.P102.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P102.Image = CType(resources.GetObject("P102.Image"), System.Drawing.Image)
        Me.P102.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P102.Name = "P102"
        Me.P102.Size = New System.Drawing.Size(23, 20)
        '
        'P112
        '
        Me.P112.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P112.Image = CType(resources.GetObject("P112.Image"), System.Drawing.Image)
        Me.P112.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P112.Name = "P112"
        Me.P112.Size = New System.Drawing.Size(23, 20)
        '
        'To2
        '
        Me.To2.BackColor = System.Drawing.Color.Transparent
        Me.To2.Dock = System.Windows.Forms.DockStyle.Left
        Me.To2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.P1, Me.P11, Me.P21, Me.P31, Me.P41, Me.P51, Me.P61, Me.P71, Me.P81, Me.P91, Me.P101, Me.P111})
        Me.To2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.To2.Location = New System.Drawing.Point(24, 0)
        Me.To2.Name = "To2"
        Me.To2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.To2.Size = New System.Drawing.Size(24, 293)
        Me.To2.TabIndex = 10
        Me.To2.Text = "ToolStrip9"
        '
        'P1
        '
        Me.P1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P1.Image = CType(resources.GetObject("P1.Image"), System.Drawing.Image)
        Me.P1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(23, 20)
        '
        'P11
        '
        Me.P11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P11.Image = CType(resources.GetObject("P11.Image"), System.Drawing.Image)
        Me.P11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P11.Name = "P11"
        Me.P11.Size = New System.Drawing.Size(23, 20)
        '
        'P21
        '
        Me.P21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P21.Image = CType(resources.GetObject("P21.Image"), System.Drawing.Image)
        Me.P21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P21.Name = "P21"
        Me.P21.Size = New System.Drawing.Size(23, 20)
        '
        'P31
        '
        Me.P31.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P31.Image = CType(resources.GetObject("P31.Image"), System.Drawing.Image)
        Me.P31.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P31.Name = "P31"
        Me.P31.Size = New System.Drawing.Size(23, 20)
        '
        'P41
        '
        Me.P41.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P41.Image = CType(resources.GetObject("P41.Image"), System.Drawing.Image)
        Me.P41.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P41.Name = "P41"
        Me.P41.Size = New System.Drawing.Size(23, 20)
        '
        'P51
        '
        Me.P51.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P51.Image = CType(resources.GetObject("P51.Image"), System.Drawing.Image)
        Me.P51.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P51.Name = "P51"
        Me.P51.Size = New System.Drawing.Size(23, 20)
        '
        'P61
        '
        Me.P61.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P61.Image = CType(resources.GetObject("P61.Image"), System.Drawing.Image)
        Me.P61.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P61.Name = "P61"
        Me.P61.Size = New System.Drawing.Size(23, 20)
        '
        'P71
        '
        Me.P71.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P71.Image = CType(resources.GetObject("P71.Image"), System.Drawing.Image)
        Me.P71.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P71.Name = "P71"
        Me.P71.Size = New System.Drawing.Size(23, 20)
        '
        'P81
        '
        Me.P81.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P81.Image = CType(resources.GetObject("P81.Image"), System.Drawing.Image)
        Me.P81.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P81.Name = "P81"
        Me.P81.Size = New System.Drawing.Size(23, 20)
        '
        'P91
        '
        Me.P91.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P91.Image = CType(resources.GetObject("P91.Image"), System.Drawing.Image)
        Me.P91.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P91.Name = "P91"
        Me.P91.Size = New System.Drawing.Size(23, 20)
        '
        'P101
        '
        Me.P101.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P101.Image = CType(resources.GetObject("P101.Image"), System.Drawing.Image)
        Me.P101.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P101.Name = "P101"
        Me.P101.Size = New System.Drawing.Size(23, 20)
        '
        'P111
        '
        Me.P111.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P111.Image = CType(resources.GetObject("P111.Image"), System.Drawing.Image)
        Me.P111.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P111.Name = "P111"
        Me.P111.Size = New System.Drawing.Size(23, 20)
        '
        'To1
        '
        Me.To1.BackColor = System.Drawing.Color.Transparent
        Me.To1.Dock = System.Windows.Forms.DockStyle.Left
        Me.To1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.To1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.P0, Me.P10, Me.P20, Me.P30, Me.P40, Me.P50, Me.P60, Me.P70, Me.P80, Me.P90, Me.P100, Me.P110})
        Me.To1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.To1.Location = New System.Drawing.Point(0, 0)
        Me.To1.Name = "To1"
        Me.To1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.To1.Size = New System.Drawing.Size(24, 293)
        Me.To1.TabIndex = 9
        Me.To1.Text = "ToolStrip9"
        '
        'P0
        '
        Me.P0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P0.Image = CType(resources.GetObject("P0.Image"), System.Drawing.Image)
        Me.P0.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P0.Name = "P0"
        Me.P0.Size = New System.Drawing.Size(23, 20)
        '
        'P10
        '
        Me.P10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P10.Image = CType(resources.GetObject("P10.Image"), System.Drawing.Image)
        Me.P10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P10.Name = "P10"
        Me.P10.Size = New System.Drawing.Size(23, 20)
        '
        'P20
        '
        Me.P20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P20.Image = CType(resources.GetObject("P20.Image"), System.Drawing.Image)
        Me.P20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P20.Name = "P20"
        Me.P20.Size = New System.Drawing.Size(23, 20)
        '
        'P30
        '
        Me.P30.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P30.Image = CType(resources.GetObject("P30.Image"), System.Drawing.Image)
        Me.P30.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P30.Name = "P30"
        Me.P30.Size = New System.Drawing.Size(23, 20)
        '
        'P40
        '
        Me.P40.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P40.Image = CType(resources.GetObject("P40.Image"), System.Drawing.Image)
        Me.P40.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P40.Name = "P40"
        Me.P40.Size = New System.Drawing.Size(23, 20)
        '
        'P50
        '
        Me.P50.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P50.Image = CType(resources.GetObject("P50.Image"), System.Drawing.Image)
        Me.P50.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P50.Name = "P50"
        Me.P50.Size = New System.Drawing.Size(23, 20)
        '
        'P60
        '
        Me.P60.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P60.Image = CType(resources.GetObject("P60.Image"), System.Drawing.Image)
        Me.P60.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P60.Name = "P60"
        Me.P60.Size = New System.Drawing.Size(23, 20)
        '
        'P70
        '
        Me.P70.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P70.Image = CType(resources.GetObject("P70.Image"), System.Drawing.Image)
        Me.P70.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P70.Name = "P70"
        Me.P70.Size = New System.Drawing.Size(23, 20)
        '
        'P80
        '
        Me.P80.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P80.Image = CType(resources.GetObject("P80.Image"), System.Drawing.Image)
        Me.P80.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P80.Name = "P80"
        Me.P80.Size = New System.Drawing.Size(23, 20)
        '
        'P90
        '
        Me.P90.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P90.Image = CType(resources.GetObject("P90.Image"), System.Drawing.Image)
        Me.P90.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P90.Name = "P90"
        Me.P90.Size = New System.Drawing.Size(23, 20)
        '
        'P100
        '
        Me.P100.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P100.Image = CType(resources.GetObject("P100.Image"), System.Drawing.Image)
        Me.P100.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P100.Name = "P100"
        Me.P100.Size = New System.Drawing.Size(23, 20)
        '
        'P110
        '
        Me.P110.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.P110.Image = CType(resources.GetObject("P110.Image"), System.Drawing.Image)
        Me.P110.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.P110.Name = "P110"
        Me.P110.Size = New System.Drawing.Size(23, 20)
        '
        'T9
        '
        Me.T9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T9.Image = CType(resources.GetObject("T9.Image"), System.Drawing.Image)
        Me.T9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(23, 20)
        Me.T9.Text = "9"
        '
        'T19
        '
        Me.T19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T19.Image = CType(resources.GetObject("T19.Image"), System.Drawing.Image)
        Me.T19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(23, 20)
        Me.T19.Text = "T19"
        '
        'T29
        '
        Me.T29.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T29.Image = CType(resources.GetObject("T29.Image"), System.Drawing.Image)
        Me.T29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T29.Name = "T29"
        Me.T29.Size = New System.Drawing.Size(23, 20)
        Me.T29.Text = "老虎"
        '
        'T39
        '
        Me.T39.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T39.Image = CType(resources.GetObject("T39.Image"), System.Drawing.Image)
        Me.T39.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T39.Name = "T39"
        Me.T39.Size = New System.Drawing.Size(23, 20)
        '
        'ToolStripButton105
        '
        Me.ToolStripButton105.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton105.Image = CType(resources.GetObject("ToolStripButton105.Image"), System.Drawing.Image)
        Me.ToolStripButton105.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton105.Name = "ToolStripButton105"
        Me.ToolStripButton105.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton105.Text = "左下角"
        '
        'ToolStripButton106
        '
        Me.ToolStripButton106.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton106.Image = CType(resources.GetObject("ToolStripButton106.Image"), System.Drawing.Image)
        Me.ToolStripButton106.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton106.Name = "ToolStripButton106"
        Me.ToolStripButton106.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton106.Text = "ToolStripButton6"
        '
        'T69
        '
        Me.T69.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T69.Image = CType(resources.GetObject("T69.Image"), System.Drawing.Image)
        Me.T69.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T69.Name = "T69"
        Me.T69.Size = New System.Drawing.Size(23, 20)
        Me.T69.Text = "T"
        '
        'T79
        '
        Me.T79.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T79.Image = CType(resources.GetObject("T79.Image"), System.Drawing.Image)
        Me.T79.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T79.Name = "T79"
        Me.T79.Size = New System.Drawing.Size(23, 20)
        Me.T79.Text = "T"
        '
        'T89
        '
        Me.T89.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T89.Image = CType(resources.GetObject("T89.Image"), System.Drawing.Image)
        Me.T89.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T89.Name = "T89"
        Me.T89.Size = New System.Drawing.Size(23, 20)
        Me.T89.Text = "T89"
        '
        'T99
        '
        Me.T99.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T99.Image = CType(resources.GetObject("T99.Image"), System.Drawing.Image)
        Me.T99.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T99.Name = "T99"
        Me.T99.Size = New System.Drawing.Size(23, 20)
        Me.T99.Text = "衣服"
        '
        'T8
        '
        Me.T8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T8.Image = CType(resources.GetObject("T8.Image"), System.Drawing.Image)
        Me.T8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(23, 20)
        Me.T8.Text = "8"
        '
        'T18
        '
        Me.T18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T18.Image = CType(resources.GetObject("T18.Image"), System.Drawing.Image)
        Me.T18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(23, 20)
        Me.T18.Text = "铃声"
        '
        'T28
        '
        Me.T28.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T28.Image = CType(resources.GetObject("T28.Image"), System.Drawing.Image)
        Me.T28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T28.Name = "T28"
        Me.T28.Size = New System.Drawing.Size(23, 20)
        Me.T28.Text = "老鼠"
        '
        'T38
        '
        Me.T38.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T38.Image = CType(resources.GetObject("T38.Image"), System.Drawing.Image)
        Me.T38.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T38.Name = "T38"
        Me.T38.Size = New System.Drawing.Size(23, 20)
        Me.T38.Text = "玫瑰"
        '
        'T49
        '
        Me.T49.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T49.Image = CType(resources.GetObject("T49.Image"), System.Drawing.Image)
        Me.T49.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T49.Name = "T49"
        Me.T49.Size = New System.Drawing.Size(23, 20)
        Me.T49.Text = "右下角"
        '
        'T59
        '
        Me.T59.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T59.Image = CType(resources.GetObject("T59.Image"), System.Drawing.Image)
        Me.T59.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T59.Name = "T59"
        Me.T59.Size = New System.Drawing.Size(23, 20)
        Me.T59.Text = "ToolStripButton6"
        '
        'T68
        '
        Me.T68.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T68.Image = CType(resources.GetObject("T68.Image"), System.Drawing.Image)
        Me.T68.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T68.Name = "T68"
        Me.T68.Size = New System.Drawing.Size(23, 20)
        Me.T68.Text = "ToolStripButton7"
        '
        'T78
        '
        Me.T78.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T78.Image = CType(resources.GetObject("T78.Image"), System.Drawing.Image)
        Me.T78.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T78.Name = "T78"
        Me.T78.Size = New System.Drawing.Size(23, 20)
        Me.T78.Text = "停车"
        '
        'T88
        '
        Me.T88.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T88.Image = CType(resources.GetObject("T88.Image"), System.Drawing.Image)
        Me.T88.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T88.Name = "T88"
        Me.T88.Size = New System.Drawing.Size(23, 20)
        Me.T88.Text = "水龙头"
        '
        'T98
        '
        Me.T98.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T98.Image = CType(resources.GetObject("T98.Image"), System.Drawing.Image)
        Me.T98.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T98.Name = "T98"
        Me.T98.Size = New System.Drawing.Size(23, 20)
        Me.T98.Text = "眼睛"
        '
        'T7
        '
        Me.T7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T7.Image = CType(resources.GetObject("T7.Image"), System.Drawing.Image)
        Me.T7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(23, 20)
        Me.T7.Text = "7"
        '
        'T17
        '
        Me.T17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T17.Image = CType(resources.GetObject("T17.Image"), System.Drawing.Image)
        Me.T17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(23, 20)
        Me.T17.Text = "手机"
        '
        'T27
        '
        Me.T27.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T27.Image = CType(resources.GetObject("T27.Image"), System.Drawing.Image)
        Me.T27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T27.Name = "T27"
        Me.T27.Size = New System.Drawing.Size(23, 20)
        Me.T27.Text = "猪"
        '
        'T37
        '
        Me.T37.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T37.Image = CType(resources.GetObject("T37.Image"), System.Drawing.Image)
        Me.T37.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T37.Name = "T37"
        Me.T37.Size = New System.Drawing.Size(23, 20)
        Me.T37.Text = "水仙"
        '
        'T47
        '
        Me.T47.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T47.Image = CType(resources.GetObject("T47.Image"), System.Drawing.Image)
        Me.T47.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T47.Name = "T47"
        Me.T47.Size = New System.Drawing.Size(23, 20)
        Me.T47.Text = "左上角"
        '
        'T57
        '
        Me.T57.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T57.Image = CType(resources.GetObject("T57.Image"), System.Drawing.Image)
        Me.T57.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T57.Name = "T57"
        Me.T57.Size = New System.Drawing.Size(23, 20)
        Me.T57.Text = "ToolStripButton6"
        '
        'T67
        '
        Me.T67.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T67.Image = CType(resources.GetObject("T67.Image"), System.Drawing.Image)
        Me.T67.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T67.Name = "T67"
        Me.T67.Size = New System.Drawing.Size(23, 20)
        Me.T67.Text = "ToolStripButton7"
        '
        'T77
        '
        Me.T77.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T77.Image = CType(resources.GetObject("T77.Image"), System.Drawing.Image)
        Me.T77.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T77.Name = "T77"
        Me.T77.Size = New System.Drawing.Size(23, 20)
        Me.T77.Text = "烟"
        '
        'T87
        '
        Me.T87.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T87.Image = CType(resources.GetObject("T87.Image"), System.Drawing.Image)
        Me.T87.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T87.Name = "T87"
        Me.T87.Size = New System.Drawing.Size(23, 20)
        Me.T87.Text = "雨伞"
        '
        'T97
        '
        Me.T97.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T97.Image = CType(resources.GetObject("T97.Image"), System.Drawing.Image)
        Me.T97.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T97.Name = "T97"
        Me.T97.Size = New System.Drawing.Size(23, 20)
        Me.T97.Text = "耳朵"
        '
        'T6
        '
        Me.T6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T6.Image = CType(resources.GetObject("T6.Image"), System.Drawing.Image)
        Me.T6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(23, 20)
        Me.T6.Text = "6"
        '
        'T16
        '
        Me.T16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T16.Image = CType(resources.GetObject("T16.Image"), System.Drawing.Image)
        Me.T16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(23, 20)
        Me.T16.Text = "手机信号"
        '
        'T26
        '
        Me.T26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T26.Image = CType(resources.GetObject("T26.Image"), System.Drawing.Image)
        Me.T26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T26.Name = "T26"
        Me.T26.Size = New System.Drawing.Size(23, 20)
        Me.T26.Text = "牛"
        '
        'T36
        '
        Me.T36.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T36.Image = CType(resources.GetObject("T36.Image"), System.Drawing.Image)
        Me.T36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T36.Name = "T36"
        Me.T36.Size = New System.Drawing.Size(23, 20)
        Me.T36.Text = "草"
        '
        'T46
        '
        Me.T46.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T46.Image = CType(resources.GetObject("T46.Image"), System.Drawing.Image)
        Me.T46.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T46.Name = "T46"
        Me.T46.Size = New System.Drawing.Size(23, 20)
        Me.T46.Text = "右上角"
        '
        'T56
        '
        Me.T56.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T56.Image = CType(resources.GetObject("T56.Image"), System.Drawing.Image)
        Me.T56.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T56.Name = "T56"
        Me.T56.Size = New System.Drawing.Size(23, 20)
        Me.T56.Text = "跑步"
        '
        'T66
        '
        Me.T66.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T66.Image = CType(resources.GetObject("T66.Image"), System.Drawing.Image)
        Me.T66.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T66.Name = "T66"
        Me.T66.Size = New System.Drawing.Size(23, 20)
        Me.T66.Text = "ToolStripButton7"
        '
        'T76
        '
        Me.T76.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T76.Image = CType(resources.GetObject("T76.Image"), System.Drawing.Image)
        Me.T76.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T76.Name = "T76"
        Me.T76.Size = New System.Drawing.Size(23, 20)
        Me.T76.Text = "灭火器"
        '
        'T86
        '
        Me.T86.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T86.Image = CType(resources.GetObject("T86.Image"), System.Drawing.Image)
        Me.T86.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T86.Name = "T86"
        Me.T86.Size = New System.Drawing.Size(23, 20)
        Me.T86.Text = "饮料"
        '
        'T96
        '
        Me.T96.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T96.Image = CType(resources.GetObject("T96.Image"), System.Drawing.Image)
        Me.T96.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T96.Name = "T96"
        Me.T96.Size = New System.Drawing.Size(23, 20)
        Me.T96.Text = "时钟"
        '
        'T5
        '
        Me.T5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T5.Image = CType(resources.GetObject("T5.Image"), System.Drawing.Image)
        Me.T5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(23, 20)
        Me.T5.Text = "5"
        '
        'T15
        '
        Me.T15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T15.Image = CType(resources.GetObject("T15.Image"), System.Drawing.Image)
        Me.T15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(23, 20)
        Me.T15.Text = "话筒"
        '
        'T25
        '
        Me.T25.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T25.Image = CType(resources.GetObject("T25.Image"), System.Drawing.Image)
        Me.T25.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T25.Name = "T25"
        Me.T25.Size = New System.Drawing.Size(23, 20)
        Me.T25.Text = "鸽子"
        '
        'T35
        '
        Me.T35.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T35.Image = CType(resources.GetObject("T35.Image"), System.Drawing.Image)
        Me.T35.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T35.Name = "T35"
        Me.T35.Size = New System.Drawing.Size(23, 20)
        Me.T35.Text = "花"
        '
        'T45
        '
        Me.T45.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T45.Image = CType(resources.GetObject("T45.Image"), System.Drawing.Image)
        Me.T45.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T45.Name = "T45"
        Me.T45.Size = New System.Drawing.Size(23, 20)
        Me.T45.Text = "右"
        '
        'T55
        '
        Me.T55.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T55.Image = CType(resources.GetObject("T55.Image"), System.Drawing.Image)
        Me.T55.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T55.Name = "T55"
        Me.T55.Size = New System.Drawing.Size(23, 20)
        Me.T55.Text = "ToolStripButton6"
        '
        'T65
        '
        Me.T65.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T65.Image = CType(resources.GetObject("T65.Image"), System.Drawing.Image)
        Me.T65.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T65.Name = "T65"
        Me.T65.Size = New System.Drawing.Size(23, 20)
        Me.T65.Text = "高尔夫球"
        '
        'T75
        '
        Me.T75.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T75.Image = CType(resources.GetObject("T75.Image"), System.Drawing.Image)
        Me.T75.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T75.Name = "T75"
        Me.T75.Size = New System.Drawing.Size(23, 20)
        Me.T75.Text = "安全出口"
        '
        'T85
        '
        Me.T85.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T85.Image = CType(resources.GetObject("T85.Image"), System.Drawing.Image)
        Me.T85.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T85.Name = "T85"
        Me.T85.Size = New System.Drawing.Size(23, 20)
        Me.T85.Text = "酒壶"
        '
        'T95
        '
        Me.T95.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T95.Image = CType(resources.GetObject("T95.Image"), System.Drawing.Image)
        Me.T95.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T95.Name = "T95"
        Me.T95.Size = New System.Drawing.Size(23, 20)
        Me.T95.Text = "闹钟"
        '
        'T4
        '
        Me.T4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T4.Image = CType(resources.GetObject("T4.Image"), System.Drawing.Image)
        Me.T4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(23, 20)
        Me.T4.Text = "4"
        '
        'T14
        '
        Me.T14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T14.Image = CType(resources.GetObject("T14.Image"), System.Drawing.Image)
        Me.T14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(23, 20)
        Me.T14.Text = "电话机"
        '
        'T24
        '
        Me.T24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T24.Image = CType(resources.GetObject("T24.Image"), System.Drawing.Image)
        Me.T24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(23, 20)
        Me.T24.Text = "青蛙"
        '
        'T34
        '
        Me.T34.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T34.Image = CType(resources.GetObject("T34.Image"), System.Drawing.Image)
        Me.T34.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T34.Name = "T34"
        Me.T34.Size = New System.Drawing.Size(23, 20)
        Me.T34.Text = "松树"
        '
        'T44
        '
        Me.T44.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T44.Image = CType(resources.GetObject("T44.Image"), System.Drawing.Image)
        Me.T44.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T44.Name = "T44"
        Me.T44.Size = New System.Drawing.Size(23, 20)
        Me.T44.Text = "左"
        '
        'T54
        '
        Me.T54.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T54.Image = CType(resources.GetObject("T54.Image"), System.Drawing.Image)
        Me.T54.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T54.Name = "T54"
        Me.T54.Size = New System.Drawing.Size(23, 20)
        Me.T54.Text = "举重"
        '
        'T64
        '
        Me.T64.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T64.Image = CType(resources.GetObject("T64.Image"), System.Drawing.Image)
        Me.T64.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T64.Name = "T64"
        Me.T64.Size = New System.Drawing.Size(23, 20)
        Me.T64.Text = "篮球"
        '
        'T74
        '
        Me.T74.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T74.Image = CType(resources.GetObject("T74.Image"), System.Drawing.Image)
        Me.T74.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T74.Name = "T74"
        Me.T74.Size = New System.Drawing.Size(23, 20)
        Me.T74.Text = "安全出口"
        '
        'T84
        '
        Me.T84.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T84.Image = CType(resources.GetObject("T84.Image"), System.Drawing.Image)
        Me.T84.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T84.Name = "T84"
        Me.T84.Size = New System.Drawing.Size(23, 20)
        Me.T84.Text = "茶杯"
        '
        'T94
        '
        Me.T94.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T94.Image = CType(resources.GetObject("T94.Image"), System.Drawing.Image)
        Me.T94.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T94.Name = "T94"
        Me.T94.Size = New System.Drawing.Size(23, 20)
        Me.T94.Text = "十字架"
        '
        'T3
        '
        Me.T3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T3.Image = CType(resources.GetObject("T3.Image"), System.Drawing.Image)
        Me.T3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(23, 20)
        Me.T3.Text = "3"
        '
        'T13
        '
        Me.T13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T13.Image = CType(resources.GetObject("T13.Image"), System.Drawing.Image)
        Me.T13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(23, 20)
        Me.T13.Text = "音乐"
        '
        'T23
        '
        Me.T23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T23.Image = CType(resources.GetObject("T23.Image"), System.Drawing.Image)
        Me.T23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(23, 20)
        Me.T23.Text = "天鹅"
        '
        'T33
        '
        Me.T33.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T33.Image = CType(resources.GetObject("T33.Image"), System.Drawing.Image)
        Me.T33.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T33.Name = "T33"
        Me.T33.Size = New System.Drawing.Size(23, 20)
        Me.T33.Text = "螃蟹"
        '
        'T43
        '
        Me.T43.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T43.Image = CType(resources.GetObject("T43.Image"), System.Drawing.Image)
        Me.T43.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T43.Name = "T43"
        Me.T43.Size = New System.Drawing.Size(23, 20)
        Me.T43.Text = "下"
        '
        'T53
        '
        Me.T53.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T53.Image = CType(resources.GetObject("T53.Image"), System.Drawing.Image)
        Me.T53.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T53.Name = "T53"
        Me.T53.Size = New System.Drawing.Size(23, 20)
        Me.T53.Text = "射击"
        '
        'T63
        '
        Me.T63.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T63.Image = CType(resources.GetObject("T63.Image"), System.Drawing.Image)
        Me.T63.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T63.Name = "T63"
        Me.T63.Size = New System.Drawing.Size(23, 20)
        Me.T63.Text = "足球"
        '
        'T73
        '
        Me.T73.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T73.Image = CType(resources.GetObject("T73.Image"), System.Drawing.Image)
        Me.T73.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T73.Name = "T73"
        Me.T73.Size = New System.Drawing.Size(23, 20)
        Me.T73.Text = "女厕"
        '
        'T83
        '
        Me.T83.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T83.Image = CType(resources.GetObject("T83.Image"), System.Drawing.Image)
        Me.T83.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T83.Name = "T83"
        Me.T83.Size = New System.Drawing.Size(23, 20)
        Me.T83.Text = "八卦图"
        '
        'T93
        '
        Me.T93.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T93.Image = CType(resources.GetObject("T93.Image"), System.Drawing.Image)
        Me.T93.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T93.Name = "T93"
        Me.T93.Size = New System.Drawing.Size(23, 20)
        Me.T93.Text = "公文包"
        '
        'T2
        '
        Me.T2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T2.Image = CType(resources.GetObject("T2.Image"), System.Drawing.Image)
        Me.T2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(23, 20)
        Me.T2.Text = "2"
        '
        'T12
        '
        Me.T12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T12.Image = CType(resources.GetObject("T12.Image"), System.Drawing.Image)
        Me.T12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(23, 20)
        Me.T12.Text = "笑脸"
        '
        'T22
        '
        Me.T22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T22.Image = CType(resources.GetObject("T22.Image"), System.Drawing.Image)
        Me.T22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(23, 20)
        Me.T22.Text = "T"
        '
        'T32
        '
        Me.T32.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T32.Image = CType(resources.GetObject("T32.Image"), System.Drawing.Image)
        Me.T32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T32.Name = "T32"
        Me.T32.Size = New System.Drawing.Size(23, 20)
        Me.T32.Text = "蜗牛"
        '
        'T42
        '
        Me.T42.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T42.Image = CType(resources.GetObject("T42.Image"), System.Drawing.Image)
        Me.T42.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T42.Name = "T42"
        Me.T42.Size = New System.Drawing.Size(23, 20)
        Me.T42.Text = "上"
        '
        'T52
        '
        Me.T52.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T52.Image = CType(resources.GetObject("T52.Image"), System.Drawing.Image)
        Me.T52.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T52.Name = "T52"
        Me.T52.Size = New System.Drawing.Size(23, 20)
        Me.T52.Text = "ToolStripButton6"
        '
        'T62
        '
        Me.T62.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T62.Image = CType(resources.GetObject("T62.Image"), System.Drawing.Image)
        Me.T62.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T62.Name = "T62"
        Me.T62.Size = New System.Drawing.Size(23, 20)
        Me.T62.Text = "击剑"
        '
        'T72
        '
        Me.T72.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T72.Image = CType(resources.GetObject("T72.Image"), System.Drawing.Image)
        Me.T72.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T72.Name = "T72"
        Me.T72.Size = New System.Drawing.Size(23, 20)
        Me.T72.Text = "男厕"
        '
        'T82
        '
        Me.T82.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T82.Image = CType(resources.GetObject("T82.Image"), System.Drawing.Image)
        Me.T82.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T82.Name = "T82"
        Me.T82.Size = New System.Drawing.Size(23, 20)
        Me.T82.Text = "电视机"
        '
        'T92
        '
        Me.T92.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T92.Image = CType(resources.GetObject("T92.Image"), System.Drawing.Image)
        Me.T92.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T92.Name = "T92"
        Me.T92.Size = New System.Drawing.Size(23, 20)
        Me.T92.Text = "IE"
        '
        'T1
        '
        Me.T1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T1.Image = CType(resources.GetObject("T1.Image"), System.Drawing.Image)
        Me.T1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(23, 20)
        Me.T1.Text = "1"
        '
        'T11
        '
        Me.T11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T11.Image = CType(resources.GetObject("T11.Image"), System.Drawing.Image)
        Me.T11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(23, 20)
        Me.T11.Text = "爱心"
        '
        'T21
        '
        Me.T21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T21.Image = CType(resources.GetObject("T21.Image"), System.Drawing.Image)
        Me.T21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(23, 20)
        Me.T21.Text = "企鹅"
        '
        'T31
        '
        Me.T31.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T31.Image = CType(resources.GetObject("T31.Image"), System.Drawing.Image)
        Me.T31.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T31.Name = "T31"
        Me.T31.Size = New System.Drawing.Size(23, 20)
        Me.T31.Text = "蝴蝶"
        '
        'T41
        '
        Me.T41.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T41.Image = CType(resources.GetObject("T41.Image"), System.Drawing.Image)
        Me.T41.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T41.Name = "T41"
        Me.T41.Size = New System.Drawing.Size(23, 20)
        Me.T41.Text = "方向右"
        '
        'T51
        '
        Me.T51.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T51.Image = CType(resources.GetObject("T51.Image"), System.Drawing.Image)
        Me.T51.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T51.Name = "T51"
        Me.T51.Size = New System.Drawing.Size(23, 20)
        Me.T51.Text = "ToolStripButton6"
        '
        'T61
        '
        Me.T61.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T61.Image = CType(resources.GetObject("T61.Image"), System.Drawing.Image)
        Me.T61.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T61.Name = "T61"
        Me.T61.Size = New System.Drawing.Size(23, 20)
        Me.T61.Text = "跳水"
        '
        'T71
        '
        Me.T71.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T71.Image = CType(resources.GetObject("T71.Image"), System.Drawing.Image)
        Me.T71.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T71.Name = "T71"
        Me.T71.Size = New System.Drawing.Size(23, 20)
        Me.T71.Text = "摩托车"
        '
        'T81
        '
        Me.T81.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T81.Image = CType(resources.GetObject("T81.Image"), System.Drawing.Image)
        Me.T81.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T81.Name = "T81"
        Me.T81.Size = New System.Drawing.Size(23, 20)
        Me.T81.Text = "购物车"
        '
        'T91
        '
        Me.T91.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T91.Image = CType(resources.GetObject("T91.Image"), System.Drawing.Image)
        Me.T91.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T91.Name = "T91"
        Me.T91.Size = New System.Drawing.Size(23, 20)
        Me.T91.Text = "信封"
        '
        'T0
        '
        Me.T0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T0.Image = CType(resources.GetObject("T0.Image"), System.Drawing.Image)
        Me.T0.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(23, 20)
        Me.T0.Text = "0"
        '
        'T10
        '
        Me.T10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T10.Image = CType(resources.GetObject("T10.Image"), System.Drawing.Image)
        Me.T10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(23, 20)
        Me.T10.Text = "星星"
        '
        'T20
        '
        Me.T20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T20.Image = CType(resources.GetObject("T20.Image"), System.Drawing.Image)
        Me.T20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(23, 20)
        Me.T20.Text = "龙"
        '
        'T30
        '
        Me.T30.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T30.Image = CType(resources.GetObject("T30.Image"), System.Drawing.Image)
        Me.T30.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T30.Name = "T30"
        Me.T30.Size = New System.Drawing.Size(23, 20)
        Me.T30.Text = "甲壳虫"
        '
        'T40
        '
        Me.T40.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T40.Image = CType(resources.GetObject("T40.Image"), System.Drawing.Image)
        Me.T40.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T40.Name = "T40"
        Me.T40.Size = New System.Drawing.Size(23, 20)
        Me.T40.Text = "方向左"
        '
        'T50
        '
        Me.T50.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T50.Image = CType(resources.GetObject("T50.Image"), System.Drawing.Image)
        Me.T50.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T50.Name = "T50"
        Me.T50.Size = New System.Drawing.Size(23, 20)
        Me.T50.Text = "ToolStripButton6"
        '
        'T60
        '
        Me.T60.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T60.Image = CType(resources.GetObject("T60.Image"), System.Drawing.Image)
        Me.T60.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T60.Name = "T60"
        Me.T60.Size = New System.Drawing.Size(23, 20)
        Me.T60.Text = "自行车"
        '
        'T70
        '
        Me.T70.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T70.Image = CType(resources.GetObject("T70.Image"), System.Drawing.Image)
        Me.T70.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T70.Name = "T70"
        Me.T70.Size = New System.Drawing.Size(23, 20)
        Me.T70.Text = "轮椅"
        '
        'T80
        '
        Me.T80.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T80.Image = CType(resources.GetObject("T80.Image"), System.Drawing.Image)
        Me.T80.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T80.Name = "T80"
        Me.T80.Size = New System.Drawing.Size(23, 20)
        Me.T80.Text = "警车"
        '
        'T90
        '
        Me.T90.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T90.Image = CType(resources.GetObject("T90.Image"), System.Drawing.Image)
        Me.T90.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T90.Name = "T90"
        Me.T90.Size = New System.Drawing.Size(23, 20)
        Me.T90.Text = "放映机"
        '
        'Gift1
        '
        Me.Gift1.Controls.Add(Me.GIF1)
        Me.Gift1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gift1.Location = New System.Drawing.Point(-2, 3)
        Me.Gift1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Gift1.Multiline = True
        Me.Gift1.Name = "Gift1"
        Me.Gift1.SelectedIndex = 0
        Me.Gift1.Size = New System.Drawing.Size(257, 308)
        Me.Gift1.TabIndex = 0
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton1.Text = "9"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton2.Text = "钱袋"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton3.Text = "老虎"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton4.Text = "苹果"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton5.Text = "左下角"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton6.Text = "ToolStripButton6"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton7.Text = "ToolStripButton7"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton8.Text = "ToolStripButton8"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton9.Text = "剑"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton10.Text = "衣服"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton11.Text = "8"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton12.Text = "铃声"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton13.Text = "老鼠"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton14.Text = "玫瑰"
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton15.Text = "右下角"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton16.Text = "ToolStripButton6"
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton17.Text = "ToolStripButton7"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton18.Text = "停车"
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton19.Text = "水龙头"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton20.Text = "眼睛"
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton21.Text = "7"
        '
        'ToolStripButton22
        '
        Me.ToolStripButton22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton22.Text = "手机"
        '
        'ToolStripButton23
        '
        Me.ToolStripButton23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton23.Text = "猪"
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton24.Text = "水仙"
        '
        'ToolStripButton25
        '
        Me.ToolStripButton25.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton25.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton25.Name = "ToolStripButton25"
        Me.ToolStripButton25.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton25.Text = "左上角"
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton26.Text = "ToolStripButton6"
        '
        'ToolStripButton27
        '
        Me.ToolStripButton27.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton27.Name = "ToolStripButton27"
        Me.ToolStripButton27.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton27.Text = "ToolStripButton7"
        '
        'ToolStripButton28
        '
        Me.ToolStripButton28.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton28.Name = "ToolStripButton28"
        Me.ToolStripButton28.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton28.Text = "烟"
        '
        'ToolStripButton29
        '
        Me.ToolStripButton29.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton29.Name = "ToolStripButton29"
        Me.ToolStripButton29.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton29.Text = "雨伞"
        '
        'ToolStripButton30
        '
        Me.ToolStripButton30.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton30.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton30.Name = "ToolStripButton30"
        Me.ToolStripButton30.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton30.Text = "耳朵"
        '
        'ToolStripButton31
        '
        Me.ToolStripButton31.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton31.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton31.Name = "ToolStripButton31"
        Me.ToolStripButton31.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton31.Text = "6"
        '
        'ToolStripButton32
        '
        Me.ToolStripButton32.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton32.Name = "ToolStripButton32"
        Me.ToolStripButton32.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton32.Text = "手机信号"
        '
        'ToolStripButton33
        '
        Me.ToolStripButton33.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton33.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton33.Name = "ToolStripButton33"
        Me.ToolStripButton33.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton33.Text = "牛"
        '
        'ToolStripButton34
        '
        Me.ToolStripButton34.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton34.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton34.Name = "ToolStripButton34"
        Me.ToolStripButton34.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton34.Text = "草"
        '
        'ToolStripButton35
        '
        Me.ToolStripButton35.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton35.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton35.Name = "ToolStripButton35"
        Me.ToolStripButton35.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton35.Text = "右上角"
        '
        'ToolStripButton36
        '
        Me.ToolStripButton36.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton36.Name = "ToolStripButton36"
        Me.ToolStripButton36.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton36.Text = "跑步"
        '
        'ToolStripButton37
        '
        Me.ToolStripButton37.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton37.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton37.Name = "ToolStripButton37"
        Me.ToolStripButton37.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton37.Text = "ToolStripButton7"
        '
        'ToolStripButton38
        '
        Me.ToolStripButton38.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton38.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton38.Name = "ToolStripButton38"
        Me.ToolStripButton38.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton38.Text = "灭火器"
        '
        'ToolStripButton39
        '
        Me.ToolStripButton39.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton39.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton39.Name = "ToolStripButton39"
        Me.ToolStripButton39.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton39.Text = "饮料"
        '
        'ToolStripButton40
        '
        Me.ToolStripButton40.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton40.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton40.Name = "ToolStripButton40"
        Me.ToolStripButton40.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton40.Text = "时钟"
        '
        'ToolStripButton41
        '
        Me.ToolStripButton41.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton41.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton41.Name = "ToolStripButton41"
        Me.ToolStripButton41.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton41.Text = "5"
        '
        'ToolStripButton42
        '
        Me.ToolStripButton42.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton42.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton42.Name = "ToolStripButton42"
        Me.ToolStripButton42.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton42.Text = "话筒"
        '
        'ToolStripButton43
        '
        Me.ToolStripButton43.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton43.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton43.Name = "ToolStripButton43"
        Me.ToolStripButton43.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton43.Text = "鸽子"
        '
        'ToolStripButton44
        '
        Me.ToolStripButton44.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton44.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton44.Name = "ToolStripButton44"
        Me.ToolStripButton44.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton44.Text = "花"
        '
        'ToolStripButton45
        '
        Me.ToolStripButton45.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton45.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton45.Name = "ToolStripButton45"
        Me.ToolStripButton45.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton45.Text = "右"
        '
        'ToolStripButton46
        '
        Me.ToolStripButton46.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton46.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton46.Name = "ToolStripButton46"
        Me.ToolStripButton46.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton46.Text = "ToolStripButton6"
        '
        'ToolStripButton47
        '
        Me.ToolStripButton47.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton47.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton47.Name = "ToolStripButton47"
        Me.ToolStripButton47.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton47.Text = "高尔夫球"
        '
        'ToolStripButton48
        '
        Me.ToolStripButton48.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton48.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton48.Name = "ToolStripButton48"
        Me.ToolStripButton48.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton48.Text = "安全出口"
        '
        'ToolStripButton49
        '
        Me.ToolStripButton49.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton49.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton49.Name = "ToolStripButton49"
        Me.ToolStripButton49.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton49.Text = "酒壶"
        '
        'ToolStripButton50
        '
        Me.ToolStripButton50.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton50.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton50.Name = "ToolStripButton50"
        Me.ToolStripButton50.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton50.Text = "闹钟"
        '
        'ToolStripButton51
        '
        Me.ToolStripButton51.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton51.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton51.Name = "ToolStripButton51"
        Me.ToolStripButton51.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton51.Text = "4"
        '
        'ToolStripButton52
        '
        Me.ToolStripButton52.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton52.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton52.Name = "ToolStripButton52"
        Me.ToolStripButton52.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton52.Text = "电话机"
        '
        'ToolStripButton53
        '
        Me.ToolStripButton53.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton53.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton53.Name = "ToolStripButton53"
        Me.ToolStripButton53.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton53.Text = "青蛙"
        '
        'ToolStripButton54
        '
        Me.ToolStripButton54.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton54.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton54.Name = "ToolStripButton54"
        Me.ToolStripButton54.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton54.Text = "松树"
        '
        'ToolStripButton55
        '
        Me.ToolStripButton55.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton55.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton55.Name = "ToolStripButton55"
        Me.ToolStripButton55.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton55.Text = "左"
        '
        'ToolStripButton56
        '
        Me.ToolStripButton56.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton56.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton56.Name = "ToolStripButton56"
        Me.ToolStripButton56.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton56.Text = "举重"
        '
        'ToolStripButton57
        '
        Me.ToolStripButton57.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton57.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton57.Name = "ToolStripButton57"
        Me.ToolStripButton57.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton57.Text = "篮球"
        '
        'ToolStripButton58
        '
        Me.ToolStripButton58.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton58.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton58.Name = "ToolStripButton58"
        Me.ToolStripButton58.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton58.Text = "安全出口"
        '
        'ToolStripButton59
        '
        Me.ToolStripButton59.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton59.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton59.Name = "ToolStripButton59"
        Me.ToolStripButton59.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton59.Text = "茶杯"
        '
        'ToolStripButton60
        '
        Me.ToolStripButton60.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton60.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton60.Name = "ToolStripButton60"
        Me.ToolStripButton60.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton60.Text = "十字架"
        '
        'ToolStripButton61
        '
        Me.ToolStripButton61.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton61.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton61.Name = "ToolStripButton61"
        Me.ToolStripButton61.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton61.Text = "3"
        '
        'ToolStripButton62
        '
        Me.ToolStripButton62.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton62.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton62.Name = "ToolStripButton62"
        Me.ToolStripButton62.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton62.Text = "音乐"
        '
        'ToolStripButton63
        '
        Me.ToolStripButton63.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton63.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton63.Name = "ToolStripButton63"
        Me.ToolStripButton63.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton63.Text = "天鹅"
        '
        'ToolStripButton64
        '
        Me.ToolStripButton64.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton64.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton64.Name = "ToolStripButton64"
        Me.ToolStripButton64.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton64.Text = "螃蟹"
        '
        'ToolStripButton65
        '
        Me.ToolStripButton65.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton65.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton65.Name = "ToolStripButton65"
        Me.ToolStripButton65.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton65.Text = "下"
        '
        'ToolStripButton66
        '
        Me.ToolStripButton66.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton66.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton66.Name = "ToolStripButton66"
        Me.ToolStripButton66.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton66.Text = "射击"
        '
        'ToolStripButton67
        '
        Me.ToolStripButton67.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton67.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton67.Name = "ToolStripButton67"
        Me.ToolStripButton67.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton67.Text = "足球"
        '
        'ToolStripButton68
        '
        Me.ToolStripButton68.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton68.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton68.Name = "ToolStripButton68"
        Me.ToolStripButton68.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton68.Text = "女厕"
        '
        'ToolStripButton69
        '
        Me.ToolStripButton69.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton69.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton69.Name = "ToolStripButton69"
        Me.ToolStripButton69.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton69.Text = "八卦图"
        '
        'ToolStripButton70
        '
        Me.ToolStripButton70.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton70.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton70.Name = "ToolStripButton70"
        Me.ToolStripButton70.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton70.Text = "公文包"
        '
        'ToolStripButton71
        '
        Me.ToolStripButton71.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton71.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton71.Name = "ToolStripButton71"
        Me.ToolStripButton71.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton71.Text = "2"
        '
        'ToolStripButton72
        '
        Me.ToolStripButton72.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton72.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton72.Name = "ToolStripButton72"
        Me.ToolStripButton72.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton72.Text = "笑脸"
        '
        'ToolStripButton73
        '
        Me.ToolStripButton73.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton73.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton73.Name = "ToolStripButton73"
        Me.ToolStripButton73.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton73.Text = "公鸡"
        '
        'ToolStripButton74
        '
        Me.ToolStripButton74.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton74.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton74.Name = "ToolStripButton74"
        Me.ToolStripButton74.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton74.Text = "蜗牛"
        '
        'ToolStripButton75
        '
        Me.ToolStripButton75.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton75.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton75.Name = "ToolStripButton75"
        Me.ToolStripButton75.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton75.Text = "上"
        '
        'ToolStripButton76
        '
        Me.ToolStripButton76.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton76.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton76.Name = "ToolStripButton76"
        Me.ToolStripButton76.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton76.Text = "ToolStripButton6"
        '
        'ToolStripButton77
        '
        Me.ToolStripButton77.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton77.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton77.Name = "ToolStripButton77"
        Me.ToolStripButton77.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton77.Text = "击剑"
        '
        'ToolStripButton78
        '
        Me.ToolStripButton78.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton78.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton78.Name = "ToolStripButton78"
        Me.ToolStripButton78.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton78.Text = "男厕"
        '
        'ToolStripButton79
        '
        Me.ToolStripButton79.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton79.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton79.Name = "ToolStripButton79"
        Me.ToolStripButton79.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton79.Text = "电视机"
        '
        'ToolStripButton80
        '
        Me.ToolStripButton80.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton80.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton80.Name = "ToolStripButton80"
        Me.ToolStripButton80.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton80.Text = "IE"
        '
        'ToolStripButton81
        '
        Me.ToolStripButton81.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton81.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton81.Name = "ToolStripButton81"
        Me.ToolStripButton81.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton81.Text = "1"
        '
        'ToolStripButton82
        '
        Me.ToolStripButton82.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton82.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton82.Name = "ToolStripButton82"
        Me.ToolStripButton82.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton82.Text = "爱心"
        '
        'ToolStripButton83
        '
        Me.ToolStripButton83.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton83.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton83.Name = "ToolStripButton83"
        Me.ToolStripButton83.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton83.Text = "企鹅"
        '
        'ToolStripButton84
        '
        Me.ToolStripButton84.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton84.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton84.Name = "ToolStripButton84"
        Me.ToolStripButton84.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton84.Text = "蝴蝶"
        '
        'ToolStripButton85
        '
        Me.ToolStripButton85.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton85.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton85.Name = "ToolStripButton85"
        Me.ToolStripButton85.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton85.Text = "方向右"
        '
        'ToolStripButton86
        '
        Me.ToolStripButton86.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton86.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton86.Name = "ToolStripButton86"
        Me.ToolStripButton86.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton86.Text = "ToolStripButton6"
        '
        'ToolStripButton87
        '
        Me.ToolStripButton87.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton87.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton87.Name = "ToolStripButton87"
        Me.ToolStripButton87.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton87.Text = "跳水"
        '
        'ToolStripButton88
        '
        Me.ToolStripButton88.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton88.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton88.Name = "ToolStripButton88"
        Me.ToolStripButton88.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton88.Text = "摩托车"
        '
        'ToolStripButton89
        '
        Me.ToolStripButton89.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton89.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton89.Name = "ToolStripButton89"
        Me.ToolStripButton89.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton89.Text = "购物车"
        '
        'ToolStripButton90
        '
        Me.ToolStripButton90.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton90.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton90.Name = "ToolStripButton90"
        Me.ToolStripButton90.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton90.Text = "信封"
        '
        'ToolStripButton91
        '
        Me.ToolStripButton91.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton91.Image = CType(resources.GetObject("ToolStripButton91.Image"), System.Drawing.Image)
        Me.ToolStripButton91.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton91.Name = "ToolStripButton91"
        Me.ToolStripButton91.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton91.Text = "0"
        '
        'ToolStripButton92
        '
        Me.ToolStripButton92.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton92.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton92.Name = "ToolStripButton92"
        Me.ToolStripButton92.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton92.Text = "星星"
        '
        'ToolStripButton93
        '
        Me.ToolStripButton93.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton93.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton93.Name = "ToolStripButton93"
        Me.ToolStripButton93.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton93.Text = "龙"
        '
        'ToolStripButton94
        '
        Me.ToolStripButton94.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton94.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton94.Name = "ToolStripButton94"
        Me.ToolStripButton94.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton94.Text = "甲壳虫"
        '
        'ToolStripButton95
        '
        Me.ToolStripButton95.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton95.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton95.Name = "ToolStripButton95"
        Me.ToolStripButton95.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton95.Text = "方向左"
        '
        'ToolStripButton96
        '
        Me.ToolStripButton96.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton96.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton96.Name = "ToolStripButton96"
        Me.ToolStripButton96.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton96.Text = "ToolStripButton6"
        '
        'ToolStripButton97
        '
        Me.ToolStripButton97.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton97.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton97.Name = "ToolStripButton97"
        Me.ToolStripButton97.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton97.Text = "自行车"
        '
        'ToolStripButton98
        '
        Me.ToolStripButton98.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton98.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton98.Name = "ToolStripButton98"
        Me.ToolStripButton98.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton98.Text = "轮椅"
        '
        'ToolStripButton99
        '
        Me.ToolStripButton99.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton99.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton99.Name = "ToolStripButton99"
        Me.ToolStripButton99.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton99.Text = "警车"
        '
        'ToolStripButton100
        '
        Me.ToolStripButton100.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton100.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton100.Name = "ToolStripButton100"
        Me.ToolStripButton100.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton100.Text = "放映机"
        '
        'Pic1
        '
        Me.Pic1.Location = New System.Drawing.Point(159, 4)
        Me.Pic1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Pic1.Name = "Pic1"
        Me.Pic1.Size = New System.Drawing.Size(20, 20)
        Me.Pic1.TabIndex = 3
        Me.Pic1.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(1, 312)
        Me.ToolStrip1.TabIndex = 11
        Me.ToolStrip1.Text = "ToolStrip9"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "复件 (19) 黑屏.bmp")
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(230, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 20)
        Me.Button1.TabIndex = 12
        Me.Button1.UseVisualStyleBackColor = True
        '
        'IconForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(254, 312)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Pic1)
        Me.Controls.Add(Me.Gift1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IconForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.GIF1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.To10.ResumeLayout(False)
        Me.To10.PerformLayout()
        Me.To9.ResumeLayout(False)
        Me.To9.PerformLayout()
        Me.To8.ResumeLayout(False)
        Me.To8.PerformLayout()
        Me.To7.ResumeLayout(False)
        Me.To7.PerformLayout()
        Me.To6.ResumeLayout(False)
        Me.To6.PerformLayout()
        Me.To5.ResumeLayout(False)
        Me.To5.PerformLayout()
        Me.To4.ResumeLayout(False)
        Me.To4.PerformLayout()
        Me.To3.ResumeLayout(False)
        Me.To3.PerformLayout()
        Me.To2.ResumeLayout(False)
        Me.To2.PerformLayout()
        Me.To1.ResumeLayout(False)
        Me.To1.PerformLayout()
        Me.Gift1.ResumeLayout(False)
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
