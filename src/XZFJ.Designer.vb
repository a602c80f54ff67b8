<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XZFJ
#Region "Windows 窗体设计器生成的代码 "

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
		AddHandler Command1.Click, AddressOf Command1_Click
	End Sub
	'Form 重写 Dispose，以清理组件列表。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub

	'Windows 窗体设计器所必需的
	Private components As System.ComponentModel.IContainer
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents FS3 As System.Windows.Forms.RadioButton
	Public WithEvents FS2 As System.Windows.Forms.RadioButton
	Public WithEvents FS1 As System.Windows.Forms.RadioButton
	Public WithEvents FG As System.Windows.Forms.RadioButton
	Public WithEvents ZJ As System.Windows.Forms.RadioButton
	Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
	Friend WithEvents chkMH As System.Windows.Forms.CheckBox
	Public WithEvents FS4 As System.Windows.Forms.RadioButton
	Friend WithEvents chkFX As System.Windows.Forms.CheckBox
	Friend WithEvents Button1 As System.Windows.Forms.Button
	'注意: 以下过程是 Windows 窗体设计器所必需的
	'可以使用 Windows 窗体设计器修改它。
	'不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.chkFX = New System.Windows.Forms.CheckBox
        Me.FS4 = New System.Windows.Forms.RadioButton
        Me.chkMH = New System.Windows.Forms.CheckBox
        Me.FS3 = New System.Windows.Forms.RadioButton
        Me.FS2 = New System.Windows.Forms.RadioButton
        Me.FS1 = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.FG = New System.Windows.Forms.RadioButton
        Me.ZJ = New System.Windows.Forms.RadioButton
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Button1 = New System.Windows.Forms.Button
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(353, 249)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(83, 32)
        Me.Command2.TabIndex = 14
        Me.Command2.Text = "取  消"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(75, 249)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(98, 32)
        Me.Command1.TabIndex = 13
        Me.Command1.Text = "确  认"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.chkFX)
        Me.Frame2.Controls.Add(Me.FS4)
        Me.Frame2.Controls.Add(Me.chkMH)
        Me.Frame2.Controls.Add(Me.FS3)
        Me.Frame2.Controls.Add(Me.FS2)
        Me.Frame2.Controls.Add(Me.FS1)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(6, 7)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(513, 180)
        Me.Frame2.TabIndex = 12
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "全局"
        '
        'chkFX
        '
        Me.chkFX.AutoSize = True
        Me.chkFX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFX.Location = New System.Drawing.Point(111, 117)
        Me.chkFX.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.chkFX.Name = "chkFX"
        Me.chkFX.Size = New System.Drawing.Size(216, 16)
        Me.chkFX.TabIndex = 13
        Me.chkFX.Text = "全部反选"
        Me.chkFX.UseVisualStyleBackColor = True
        '
        'FS4
        '
        Me.FS4.AutoSize = True
        Me.FS4.BackColor = System.Drawing.SystemColors.Control
        Me.FS4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FS4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FS4.Location = New System.Drawing.Point(10, 149)
        Me.FS4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.FS4.Name = "FS4"
        Me.FS4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FS4.Size = New System.Drawing.Size(227, 16)
        Me.FS4.TabIndex = 12
        Me.FS4.TabStop = True
        Me.FS4.Text = "导出记录到““速记””表,修改未生效的商品编码或者商品名称"
        Me.FS4.UseVisualStyleBackColor = False
        '
        'chkMH
        '
        Me.chkMH.AutoSize = True
        Me.chkMH.Checked = True
        Me.chkMH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMH.Location = New System.Drawing.Point(23, 117)
        Me.chkMH.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.chkMH.Name = "chkMH"
        Me.chkMH.Size = New System.Drawing.Size(72, 16)
        Me.chkMH.TabIndex = 11
        Me.chkMH.Text = "全部模糊"
        Me.chkMH.UseVisualStyleBackColor = True
        '
        'FS3
        '
        Me.FS3.AutoSize = True
        Me.FS3.BackColor = System.Drawing.SystemColors.Control
        Me.FS3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FS3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FS3.Location = New System.Drawing.Point(10, 86)
        Me.FS3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.FS3.Name = "FS3"
        Me.FS3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FS3.Size = New System.Drawing.Size(419, 16)
        Me.FS3.TabIndex = 10
        Me.FS3.TabStop = True
        Me.FS3.Text = "粘到第一列，其余行改为哪些行标识，逗号隔开，如B,C"
        Me.FS3.UseVisualStyleBackColor = False
        '
        'FS2
        '
        Me.FS2.AutoSize = True
        Me.FS2.BackColor = System.Drawing.SystemColors.Control
        Me.FS2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FS2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FS2.Location = New System.Drawing.Point(10, 55)
        Me.FS2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.FS2.Name = "FS2"
        Me.FS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FS2.Size = New System.Drawing.Size(503, 16)
        Me.FS2.TabIndex = 9
        Me.FS2.TabStop = True
        Me.FS2.Text = "计算的同时计算输出新列"
        Me.FS2.UseVisualStyleBackColor = False
        '
        'FS1
        '
        Me.FS1.AutoSize = True
        Me.FS1.BackColor = System.Drawing.SystemColors.Control
        Me.FS1.Checked = True
        Me.FS1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FS1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FS1.Location = New System.Drawing.Point(9, 25)
        Me.FS1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.FS1.Name = "FS1"
        Me.FS1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FS1.Size = New System.Drawing.Size(275, 16)
        Me.FS1.TabIndex = 8
        Me.FS1.TabStop = True
        Me.FS1.Text = "输入撤销次数，默认撤5次，范围2-30。"
        Me.FS1.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.FG)
        Me.Frame1.Controls.Add(Me.ZJ)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(2, 201)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(517, 39)
        Me.Frame1.TabIndex = 11
        Me.Frame1.TabStop = False
        Me.Frame1.Text = ""
        '
        'FG
        '
        Me.FG.AutoSize = True
        Me.FG.BackColor = System.Drawing.SystemColors.Control
        Me.FG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FG.Location = New System.Drawing.Point(252, 17)
        Me.FG.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.FG.Name = "FG"
        Me.FG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FG.Size = New System.Drawing.Size(47, 16)
        Me.FG.TabIndex = 10
        Me.FG.TabStop = True
        Me.FG.Text = "静默"
        Me.FG.UseVisualStyleBackColor = False
        '
        'ZJ
        '
        Me.ZJ.AutoSize = True
        Me.ZJ.BackColor = System.Drawing.SystemColors.Control
        Me.ZJ.Checked = True
        Me.ZJ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZJ.Location = New System.Drawing.Point(74, 17)
        Me.ZJ.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ZJ.Name = "ZJ"
        Me.ZJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZJ.Size = New System.Drawing.Size(47, 16)
        Me.ZJ.TabIndex = 9
        Me.ZJ.TabStop = True
        Me.ZJ.Text = "整合"
        Me.ZJ.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(203, 249)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 32)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "修改列信息"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'XZFJ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(522, 291)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "XZFJ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "V6.5跨表更新-示例工作室"
        Me.TopMost = True
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
