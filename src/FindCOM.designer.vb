<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindCOM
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
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.StS1 = New System.Windows.Forms.StatusStrip()
        Me.Jindu1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.StS2 = New System.Windows.Forms.StatusStrip()
        Me.ZktextTool = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Te6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Te4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Te5 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Te3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Te2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Te1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.StS1.SuspendLayout()
        Me.StS2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(7, 43)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox1.Size = New System.Drawing.Size(195, 214)
        Me.ListBox1.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoEllipsis = True
        Me.CheckBox1.Location = New System.Drawing.Point(7, 19)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(92, 19)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "全选"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.Location = New System.Drawing.Point(278, 209)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(145, 41)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "发送选中屏数据"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 9)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(211, 266)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "查找到的LED显示屏列表"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.Location = New System.Drawing.Point(123, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "统计:"
        '
        'StS1
        '
        Me.StS1.AutoSize = False
        Me.StS1.BackColor = System.Drawing.SystemColors.Control
        Me.StS1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Jindu1})
        Me.StS1.Location = New System.Drawing.Point(0, 305)
        Me.StS1.Name = "StS1"
        Me.StS1.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StS1.Size = New System.Drawing.Size(455, 28)
        Me.StS1.TabIndex = 15
        Me.StS1.Text = "StatusStrip1"
        '
        'Jindu1
        '
        Me.Jindu1.AutoSize = False
        Me.Jindu1.Name = "Jindu1"
        Me.Jindu1.Size = New System.Drawing.Size(356, 22)
        '
        'StS2
        '
        Me.StS2.BackColor = System.Drawing.SystemColors.Control
        Me.StS2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StS2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZktextTool})
        Me.StS2.Location = New System.Drawing.Point(0, 281)
        Me.StS2.Name = "StS2"
        Me.StS2.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StS2.Size = New System.Drawing.Size(455, 24)
        Me.StS2.TabIndex = 16
        Me.StS2.Text = "StatusStrip1"
        '
        'ZktextTool
        '
        Me.ZktextTool.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ZktextTool.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ZktextTool.Name = "ZktextTool"
        Me.ZktextTool.Size = New System.Drawing.Size(438, 19)
        Me.ZktextTool.Spring = True
        Me.ZktextTool.Text = "状态:"
        Me.ZktextTool.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Te6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Te4)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Te5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Te3)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Te2)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Te1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(228, 9)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(217, 171)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "参数"
        '
        'Te6
        '
        Me.Te6.Location = New System.Drawing.Point(83, 125)
        Me.Te6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Te6.Name = "Te6"
        Me.Te6.ReadOnly = True
        Me.Te6.Size = New System.Drawing.Size(95, 21)
        Me.Te6.TabIndex = 11
        Me.Te6.Text = "Com1"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.Location = New System.Drawing.Point(7, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 15)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "通讯端口:"
        '
        'Te4
        '
        Me.Te4.Location = New System.Drawing.Point(50, 85)
        Me.Te4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Te4.Name = "Te4"
        Me.Te4.ReadOnly = True
        Me.Te4.Size = New System.Drawing.Size(53, 21)
        Me.Te4.TabIndex = 9
        Me.Te4.Text = "单色"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.Location = New System.Drawing.Point(10, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "颜色:"
        '
        'Te5
        '
        Me.Te5.Location = New System.Drawing.Point(156, 85)
        Me.Te5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Te5.Name = "Te5"
        Me.Te5.ReadOnly = True
        Me.Te5.Size = New System.Drawing.Size(53, 21)
        Me.Te5.TabIndex = 7
        Me.Te5.Text = "2.0"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.Location = New System.Drawing.Point(113, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "固件:"
        '
        'Te3
        '
        Me.Te3.Location = New System.Drawing.Point(156, 51)
        Me.Te3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Te3.Name = "Te3"
        Me.Te3.ReadOnly = True
        Me.Te3.Size = New System.Drawing.Size(53, 21)
        Me.Te3.TabIndex = 5
        Me.Te3.Text = "64"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Location = New System.Drawing.Point(113, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "长度:"
        '
        'Te2
        '
        Me.Te2.Location = New System.Drawing.Point(50, 51)
        Me.Te2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Te2.Name = "Te2"
        Me.Te2.ReadOnly = True
        Me.Te2.Size = New System.Drawing.Size(53, 21)
        Me.Te2.TabIndex = 3
        Me.Te2.Text = "16"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(10, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "高度:"
        '
        'Te1
        '
        Me.Te1.Location = New System.Drawing.Point(50, 18)
        Me.Te1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Te1.Name = "Te1"
        Me.Te1.ReadOnly = True
        Me.Te1.Size = New System.Drawing.Size(159, 21)
        Me.Te1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(10, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "类型:"
        '
        'FindCOM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(455, 333)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.StS2)
        Me.Controls.Add(Me.StS1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FindCOM"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.GroupBox1.ResumeLayout(False)
        Me.StS1.ResumeLayout(False)
        Me.StS1.PerformLayout()
        Me.StS2.ResumeLayout(False)
        Me.StS2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents StS1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Jindu1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents StS2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ZktextTool As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Te1 As System.Windows.Forms.TextBox
    Friend WithEvents Te2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Te3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Te5 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Te4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Te6 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
