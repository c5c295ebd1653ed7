<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TXTgifForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.LeftText1 = New System.Windows.Forms.ToolStripButton()
        Me.ComeText1 = New System.Windows.Forms.ToolStripButton()
        Me.RiText1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TxTGifPlay = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Font1 = New System.Windows.Forms.ToolStripComboBox()
        Me.FontSize1 = New System.Windows.Forms.ToolStripComboBox()
        Me.XLabel = New System.Windows.Forms.Label()
        Me.X_ID = New System.Windows.Forms.NumericUpDown()
        Me.YLabel = New System.Windows.Forms.Label()
        Me.Y_ID = New System.Windows.Forms.NumericUpDown()
        Me.Color1 = New System.Windows.Forms.ComboBox()
        Me.GifAction = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GB1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.X_ID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Y_ID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.PictureBox1)
        Me.GB1.Location = New System.Drawing.Point(3, 2)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(511, 60)
        Me.GB1.TabIndex = 0
        Me.GB1.TabStop = False
        Me.GB1.Text = "Preview"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(59, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(375, 22)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.GifAction)
        Me.GroupBox2.Controls.Add(Me.Color1)
        Me.GroupBox2.Controls.Add(Me.Y_ID)
        Me.GroupBox2.Controls.Add(Me.YLabel)
        Me.GroupBox2.Controls.Add(Me.X_ID)
        Me.GroupBox2.Controls.Add(Me.XLabel)
        Me.GroupBox2.Controls.Add(Me.ToolStrip1)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(511, 200)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LeftText1, Me.ComeText1, Me.RiText1, Me.ToolStripSeparator1, Me.TxTGifPlay, Me.ToolStripSeparator2, Me.Font1, Me.FontSize1})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 14)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(505, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'LeftText1
        '
        Me.LeftText1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LeftText1.Name = "LeftText1"
        Me.LeftText1.Text = "L"
        '
        'ComeText1
        '
        Me.ComeText1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ComeText1.Name = "ComeText1"
        Me.ComeText1.Text = "C"
        '
        'RiText1
        '
        Me.RiText1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RiText1.Name = "RiText1"
        Me.RiText1.Text = "R"
        '
        'TxTGifPlay
        '
        Me.TxTGifPlay.CheckOnClick = True
        Me.TxTGifPlay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TxTGifPlay.Name = "TxTGifPlay"
        Me.TxTGifPlay.Text = "Play"
        '
        'Font1
        '
        Me.Font1.AutoSize = False
        Me.Font1.MaxDropDownItems = 12
        Me.Font1.Name = "Font1"
        Me.Font1.Size = New System.Drawing.Size(160, 23)
        '
        'FontSize1
        '
        Me.FontSize1.AutoSize = False
        Me.FontSize1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FontSize1.MaxDropDownItems = 12
        Me.FontSize1.Name = "FontSize1"
        Me.FontSize1.Size = New System.Drawing.Size(50, 23)
        '
        'XLabel
        '
        Me.XLabel.AutoSize = True
        Me.XLabel.Location = New System.Drawing.Point(6, 45)
        Me.XLabel.Name = "XLabel"
        Me.XLabel.Text = "X:"
        '
        'X_ID
        '
        Me.X_ID.Location = New System.Drawing.Point(30, 42)
        Me.X_ID.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.X_ID.Minimum = New Decimal(New Integer() {8, 0, 0, -2147483648})
        Me.X_ID.Name = "X_ID"
        Me.X_ID.Size = New System.Drawing.Size(48, 21)
        Me.X_ID.TabIndex = 1
        Me.X_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'YLabel
        '
        Me.YLabel.AutoSize = True
        Me.YLabel.Location = New System.Drawing.Point(80, 45)
        Me.YLabel.Name = "YLabel"
        Me.YLabel.Text = "Y:"
        '
        'Y_ID
        '
        Me.Y_ID.Location = New System.Drawing.Point(150, 42)
        Me.Y_ID.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.Y_ID.Minimum = New Decimal(New Integer() {8, 0, 0, -2147483648})
        Me.Y_ID.Name = "Y_ID"
        Me.Y_ID.Size = New System.Drawing.Size(48, 21)
        Me.Y_ID.TabIndex = 2
        Me.Y_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Color1
        '
        Me.Color1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Color1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Color1.Location = New System.Drawing.Point(210, 42)
        Me.Color1.MaxDropDownItems = 12
        Me.Color1.Name = "Color1"
        Me.Color1.Size = New System.Drawing.Size(49, 22)
        Me.Color1.TabIndex = 3
        '
        'GifAction
        '
        Me.GifAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GifAction.Items.AddRange(New Object() {"Modern Mini", "Multi Mini", "Size 1", "Size 2", "Size 3", "Mix 2", "Mix 3"})
        Me.GifAction.Location = New System.Drawing.Point(270, 42)
        Me.GifAction.Name = "GifAction"
        Me.GifAction.Size = New System.Drawing.Size(120, 22)
        Me.GifAction.TabIndex = 4
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.ForeColor = System.Drawing.Color.Yellow
        Me.TextBox1.Location = New System.Drawing.Point(3, 70)
        Me.TextBox1.MaxLength = 192
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(505, 126)
        Me.TextBox1.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(126, 270)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 22)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(331, 270)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 22)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(418, 270)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(63, 21)
        Me.TextBox2.Visible = False
        '
        'Timer1
        '
        '
        'TXTgifForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(517, 300)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TXTgifForm"
        Me.ShowInTaskbar = False
        Me.Text = "TxTGif"
        Me.GB1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.X_ID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Y_ID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents LeftText1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ComeText1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents RiText1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TxTGifPlay As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Font1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents FontSize1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents XLabel As System.Windows.Forms.Label
    Friend WithEvents X_ID As System.Windows.Forms.NumericUpDown
    Friend WithEvents YLabel As System.Windows.Forms.Label
    Friend WithEvents Y_ID As System.Windows.Forms.NumericUpDown
    Friend WithEvents Color1 As System.Windows.Forms.ComboBox
    Friend WithEvents GifAction As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
