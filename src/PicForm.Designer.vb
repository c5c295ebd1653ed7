<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PicForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Me.ListBox1 = New System.Windows.Forms.ListBox
Me.GLabel1 = New System.Windows.Forms.Label
Me.Button1 = New System.Windows.Forms.Button
Me.Button2 = New System.Windows.Forms.Button
Me.Button6 = New System.Windows.Forms.Button
Me.Button5 = New System.Windows.Forms.Button
Me.GB1 = New System.Windows.Forms.GroupBox
Me.PictureBox1 = New System.Windows.Forms.PictureBox
Me.Label1 = New System.Windows.Forms.Label
Me.GB1.SuspendLayout()
CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout
'
'ListBox1
'
Me.ListBox1.HorizontalScrollbar = true
Me.ListBox1.Location = New System.Drawing.Point(43, 86)
Me.ListBox1.Name = "ListBox1"
Me.ListBox1.Size = New System.Drawing.Size(412, 109)
Me.ListBox1.TabIndex = 3
'
'GLabel1
'
Me.GLabel1.AutoEllipsis = true
Me.GLabel1.Location = New System.Drawing.Point(3, 89)
Me.GLabel1.Name = "GLabel1"
Me.GLabel1.Size = New System.Drawing.Size(34, 15)
Me.GLabel1.TabIndex = 4
Me.GLabel1.Text = "文件:"
'
'Button1
'
Me.Button1.Location = New System.Drawing.Point(461, 86)
Me.Button1.Name = "Button1"
Me.Button1.Size = New System.Drawing.Size(44, 23)
Me.Button1.TabIndex = 5
Me.Button1.Text = "....."
Me.Button1.UseVisualStyleBackColor = true
'
'Button2
'
Me.Button2.Location = New System.Drawing.Point(461, 115)
Me.Button2.Name = "Button2"
Me.Button2.Size = New System.Drawing.Size(44, 23)
Me.Button2.TabIndex = 6
Me.Button2.Text = "Del"
Me.Button2.UseVisualStyleBackColor = true
'
'Button6
'
Me.Button6.Location = New System.Drawing.Point(272, 210)
Me.Button6.Name = "Button6"
Me.Button6.Size = New System.Drawing.Size(105, 29)
Me.Button6.TabIndex = 8
Me.Button6.Text = "Cancel"
Me.Button6.UseVisualStyleBackColor = true
'
'Button5
'
Me.Button5.Location = New System.Drawing.Point(100, 210)
Me.Button5.Name = "Button5"
Me.Button5.Size = New System.Drawing.Size(91, 29)
Me.Button5.TabIndex = 7
Me.Button5.Text = "OK"
Me.Button5.UseVisualStyleBackColor = true
'
'GB1
'
Me.GB1.Controls.Add(Me.PictureBox1)
Me.GB1.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.GB1.Location = New System.Drawing.Point(12, 2)
Me.GB1.Name = "GB1"
Me.GB1.Size = New System.Drawing.Size(493, 60)
Me.GB1.TabIndex = 9
Me.GB1.TabStop = false
Me.GB1.Text = "预览"
'
'PictureBox1
'
Me.PictureBox1.BackColor = System.Drawing.SystemColors.ControlText
Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.PictureBox1.Location = New System.Drawing.Point(59, 22)
Me.PictureBox1.Name = "PictureBox1"
Me.PictureBox1.Size = New System.Drawing.Size(375, 22)
Me.PictureBox1.TabIndex = 0
Me.PictureBox1.TabStop = false
'
'Label1
'
Me.Label1.AutoSize = true
Me.Label1.Location = New System.Drawing.Point(40, 66)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(87, 15)
Me.Label1.TabIndex = 10
Me.Label1.Text = "剩余空间:4K"
'
'PicForm
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 15!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.SteelBlue
Me.ClientSize = New System.Drawing.Size(515, 255)
Me.Controls.Add(Me.Label1)
Me.Controls.Add(Me.GB1)
Me.Controls.Add(Me.Button6)
Me.Controls.Add(Me.Button5)
Me.Controls.Add(Me.Button2)
Me.Controls.Add(Me.Button1)
Me.Controls.Add(Me.GLabel1)
Me.Controls.Add(Me.ListBox1)
Me.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.MaximizeBox = false
Me.MinimizeBox = false
Me.Name = "PicForm"
Me.ShowInTaskbar = false
Me.Text = "Pic"
Me.GB1.ResumeLayout(false)
CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit
Me.ResumeLayout(false)
Me.PerformLayout

End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents GLabel1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
