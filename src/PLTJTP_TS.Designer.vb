<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PLTJTP_TS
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RadioFold = New System.Windows.Forms.RadioButton()
        Me.Radiofiles = New System.Windows.Forms.RadioButton()
        Me.Czml = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.FW2 = New System.Windows.Forms.RadioButton()
        Me.cMH = New System.Windows.Forms.CheckBox()
        Me.tMC = New System.Windows.Forms.TextBox()
        Me.FW3 = New System.Windows.Forms.RadioButton()
        Me.FW1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DRTP_Option2 = New System.Windows.Forms.RadioButton()
        Me.DRTP_Option1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.tQY = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(39, 325)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(82, 32)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "互换"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(158, 325)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(82, 32)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "取消"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(304, 325)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(82, 32)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "导入图片"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.RadioFold)
        Me.GroupBox1.Controls.Add(Me.Radiofiles)
        Me.GroupBox1.Controls.Add(Me.Czml)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(429, 43)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 12)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "文件(文件夹):"
        '
        'RadioFold
        '
        Me.RadioFold.AutoSize = True
        Me.RadioFold.Location = New System.Drawing.Point(247, 18)
        Me.RadioFold.Name = "RadioFold"
        Me.RadioFold.Size = New System.Drawing.Size(83, 16)
        Me.RadioFold.TabIndex = 3
        Me.RadioFold.Text = "文件夹"
        Me.RadioFold.UseVisualStyleBackColor = True
        '
        'Radiofiles
        '
        Me.Radiofiles.AutoSize = True
        Me.Radiofiles.Checked = True
        Me.Radiofiles.Location = New System.Drawing.Point(110, 18)
        Me.Radiofiles.Name = "Radiofiles"
        Me.Radiofiles.Size = New System.Drawing.Size(95, 16)
        Me.Radiofiles.TabIndex = 2
        Me.Radiofiles.TabStop = True
        Me.Radiofiles.Text = "包含文件夹中" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "子文件夹中所有文件"
        Me.Radiofiles.UseVisualStyleBackColor = True
        '
        'Czml
        '
        Me.Czml.AutoSize = True
        Me.Czml.Enabled = False
        Me.Czml.Location = New System.Drawing.Point(336, 19)
        Me.Czml.Name = "Czml"
        Me.Czml.Size = New System.Drawing.Size(84, 16)
        Me.Czml.TabIndex = 1
        Me.Czml.Text = "仅市盈利的"
        Me.Czml.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox2.Controls.Add(Me.FW2)
        Me.GroupBox2.Controls.Add(Me.cMH)
        Me.GroupBox2.Controls.Add(Me.tMC)
        Me.GroupBox2.Controls.Add(Me.FW3)
        Me.GroupBox2.Controls.Add(Me.FW1)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 49)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(429, 74)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "操作对象"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(181, 20)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(49, 21)
        Me.NumericUpDown1.TabIndex = 5
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'FW2
        '
        Me.FW2.AutoSize = True
        Me.FW2.Checked = True
        Me.FW2.Location = New System.Drawing.Point(139, 21)
        Me.FW2.Name = "FW2"
        Me.FW2.Size = New System.Drawing.Size(155, 16)
        Me.FW2.TabIndex = 4
        Me.FW2.TabStop = True
        Me.FW2.Text = "包含起始数字工作表："
        Me.FW2.UseVisualStyleBackColor = True
        '
        'cMH
        '
        Me.cMH.AutoSize = True
        Me.cMH.Location = New System.Drawing.Point(336, 47)
        Me.cMH.Name = "cMH"
        Me.cMH.Size = New System.Drawing.Size(72, 16)
        Me.cMH.TabIndex = 3
        Me.cMH.Text = "匹配工作表"
        Me.cMH.UseVisualStyleBackColor = True
        '
        'tMC
        '
        Me.tMC.BackColor = System.Drawing.SystemColors.Info
        Me.tMC.Location = New System.Drawing.Point(139, 45)
        Me.tMC.Name = "tMC"
        Me.tMC.Size = New System.Drawing.Size(191, 21)
        Me.tMC.TabIndex = 2
        '
        'FW3
        '
        Me.FW3.AutoSize = True
        Me.FW3.Location = New System.Drawing.Point(14, 47)
        Me.FW3.Name = "FW3"
        Me.FW3.Size = New System.Drawing.Size(131, 16)
        Me.FW3.TabIndex = 1
        Me.FW3.Text = "包含指定字符工作表："
        Me.FW3.UseVisualStyleBackColor = True
        '
        'FW1
        '
        Me.FW1.AutoSize = True
        Me.FW1.Location = New System.Drawing.Point(14, 21)
        Me.FW1.Name = "FW1"
        Me.FW1.Size = New System.Drawing.Size(83, 16)
        Me.FW1.TabIndex = 0
        Me.FW1.Text = "所有工作表"
        Me.FW1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.DRTP_Option2)
        Me.GroupBox3.Controls.Add(Me.DRTP_Option1)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(3, 130)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox3.Size = New System.Drawing.Size(429, 42)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = ""
        '
        'DRTP_Option2
        '
        Me.DRTP_Option2.AutoSize = True
        Me.DRTP_Option2.BackColor = System.Drawing.SystemColors.Control
        Me.DRTP_Option2.Checked = True
        Me.DRTP_Option2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DRTP_Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DRTP_Option2.Location = New System.Drawing.Point(241, 19)
        Me.DRTP_Option2.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_Option2.Name = "DRTP_Option2"
        Me.DRTP_Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DRTP_Option2.Size = New System.Drawing.Size(167, 16)
        Me.DRTP_Option2.TabIndex = 9
        Me.DRTP_Option2.TabStop = True
        Me.DRTP_Option2.Text = "第二优先：按工作表名导入图片"
        Me.DRTP_Option2.UseVisualStyleBackColor = False
        '
        'DRTP_Option1
        '
        Me.DRTP_Option1.AutoSize = True
        Me.DRTP_Option1.BackColor = System.Drawing.SystemColors.Control
        Me.DRTP_Option1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DRTP_Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DRTP_Option1.Location = New System.Drawing.Point(14, 19)
        Me.DRTP_Option1.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_Option1.Name = "DRTP_Option1"
        Me.DRTP_Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DRTP_Option1.Size = New System.Drawing.Size(167, 16)
        Me.DRTP_Option1.TabIndex = 8
        Me.DRTP_Option1.Text = "第一优先：单元格文字导入图片"
        Me.DRTP_Option1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 277)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(413, 12)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "图片匹配优先顺序，当第一优先时未找图片时将启用第二优先进行匹配"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Controls.Add(Me.tQY)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 171)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(294, 45)
        Me.GroupBox4.TabIndex = 29
        Me.GroupBox4.TabStop = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(262, 18)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 22)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'tQY
        '
        Me.tQY.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tQY.Location = New System.Drawing.Point(212, 18)
        Me.tQY.Name = "tQY"
        Me.tQY.ReadOnly = True
        Me.tQY.Size = New System.Drawing.Size(48, 21)
        Me.tQY.TabIndex = 3
        Me.tQY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(209, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "其他情况按照下面的列标题名字导入"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 257)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(429, 13)
        Me.ProgressBar1.TabIndex = 30
        Me.ProgressBar1.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(151, 222)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(146, 30)
        Me.Button5.TabIndex = 31
        Me.Button5.Text = "查看图片导入结果"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(304, 178)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 74)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(41, 302)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(252, 12)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = ""
        '
        'PLTJTP_TS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 364)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PLTJTP_TS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "批量图片导入"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RadioFold As System.Windows.Forms.RadioButton
    Friend WithEvents Radiofiles As System.Windows.Forms.RadioButton
    Friend WithEvents Czml As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cMH As System.Windows.Forms.CheckBox
    Friend WithEvents tMC As System.Windows.Forms.TextBox
    Friend WithEvents FW3 As System.Windows.Forms.RadioButton
    Friend WithEvents FW1 As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents DRTP_Option2 As System.Windows.Forms.RadioButton
    Public WithEvents DRTP_Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tQY As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents FW2 As System.Windows.Forms.RadioButton
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
