<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SCWBYYGS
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
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.FW4 = New System.Windows.Forms.RadioButton()
        Me.FW3 = New System.Windows.Forms.RadioButton()
        Me.FW2 = New System.Windows.Forms.RadioButton()
        Me.FW1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.QD2 = New System.Windows.Forms.RadioButton()
        Me.QD1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FS3 = New System.Windows.Forms.RadioButton()
        Me.FS2 = New System.Windows.Forms.RadioButton()
        Me.FS1 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.chk_PLnotClosing = New System.Windows.Forms.CheckBox()
        Me.Frame2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.FW4)
        Me.Frame2.Controls.Add(Me.FW3)
        Me.Frame2.Controls.Add(Me.FW2)
        Me.Frame2.Controls.Add(Me.FW1)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(3, 3)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(492, 51)
        Me.Frame2.TabIndex = 47
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "标记范围"
        '
        'FW4
        '
        Me.FW4.AutoSize = True
        Me.FW4.BackColor = System.Drawing.SystemColors.Control
        Me.FW4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW4.Location = New System.Drawing.Point(349, 22)
        Me.FW4.Name = "FW4"
        Me.FW4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW4.Size = New System.Drawing.Size(131, 16)
        Me.FW4.TabIndex = 88
        Me.FW4.TabStop = True
        Me.FW4.Text = "自定义标记单元格"
        Me.FW4.UseVisualStyleBackColor = False
        '
        'FW3
        '
        Me.FW3.AutoSize = True
        Me.FW3.BackColor = System.Drawing.SystemColors.Control
        Me.FW3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW3.Location = New System.Drawing.Point(183, 22)
        Me.FW3.Name = "FW3"
        Me.FW3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW3.Size = New System.Drawing.Size(155, 16)
        Me.FW3.TabIndex = 87
        Me.FW3.TabStop = True
        Me.FW3.Text = "标记完毕后不退出当前窗口"
        Me.FW3.UseVisualStyleBackColor = False
        '
        'FW2
        '
        Me.FW2.AutoSize = True
        Me.FW2.BackColor = System.Drawing.SystemColors.Control
        Me.FW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW2.Location = New System.Drawing.Point(95, 22)
        Me.FW2.Name = "FW2"
        Me.FW2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW2.Size = New System.Drawing.Size(83, 16)
        Me.FW2.TabIndex = 86
        Me.FW2.TabStop = True
        Me.FW2.Text = "单元格颜色"
        Me.FW2.UseVisualStyleBackColor = False
        '
        'FW1
        '
        Me.FW1.AutoSize = True
        Me.FW1.BackColor = System.Drawing.SystemColors.Control
        Me.FW1.Checked = True
        Me.FW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW1.Location = New System.Drawing.Point(15, 22)
        Me.FW1.Name = "FW1"
        Me.FW1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW1.Size = New System.Drawing.Size(71, 16)
        Me.FW1.TabIndex = 85
        Me.FW1.TabStop = True
        Me.FW1.Text = "单元格"
        Me.FW1.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.QD2)
        Me.GroupBox1.Controls.Add(Me.QD1)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(3, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(492, 59)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "选项"
        '
        'QD2
        '
        Me.QD2.AutoSize = True
        Me.QD2.BackColor = System.Drawing.SystemColors.Control
        Me.QD2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.QD2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QD2.Location = New System.Drawing.Point(16, 35)
        Me.QD2.Name = "QD2"
        Me.QD2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QD2.Size = New System.Drawing.Size(179, 16)
        Me.QD2.TabIndex = 86
        Me.QD2.Text = "同列单元格"
        Me.QD2.UseVisualStyleBackColor = False
        '
        'QD1
        '
        Me.QD1.AutoSize = True
        Me.QD1.BackColor = System.Drawing.SystemColors.Control
        Me.QD1.Checked = True
        Me.QD1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.QD1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QD1.Location = New System.Drawing.Point(15, 16)
        Me.QD1.Name = "QD1"
        Me.QD1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QD1.Size = New System.Drawing.Size(353, 16)
        Me.QD1.TabIndex = 85
        Me.QD1.TabStop = True
        Me.QD1.Text = "将非引用区域的字符转成数值格式，以增加单元格的兼容性"
        Me.QD1.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.FS3)
        Me.GroupBox2.Controls.Add(Me.FS2)
        Me.GroupBox2.Controls.Add(Me.FS1)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(3, 125)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(492, 49)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "标记完毕后此窗口的状态"
        '
        'FS3
        '
        Me.FS3.AutoSize = True
        Me.FS3.BackColor = System.Drawing.SystemColors.Control
        Me.FS3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FS3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FS3.Location = New System.Drawing.Point(305, 21)
        Me.FS3.Name = "FS3"
        Me.FS3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FS3.Size = New System.Drawing.Size(107, 16)
        Me.FS3.TabIndex = 88
        Me.FS3.Text = "标记完毕保持原状"
        Me.FS3.UseVisualStyleBackColor = False
        '
        'FS2
        '
        Me.FS2.AutoSize = True
        Me.FS2.BackColor = System.Drawing.SystemColors.Control
        Me.FS2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FS2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FS2.Location = New System.Drawing.Point(193, 21)
        Me.FS2.Name = "FS2"
        Me.FS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FS2.Size = New System.Drawing.Size(71, 16)
        Me.FS2.TabIndex = 87
        Me.FS2.Text = "自动隐藏"
        Me.FS2.UseVisualStyleBackColor = False
        '
        'FS1
        '
        Me.FS1.AutoSize = True
        Me.FS1.BackColor = System.Drawing.SystemColors.Control
        Me.FS1.Checked = True
        Me.FS1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FS1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FS1.Location = New System.Drawing.Point(9, 21)
        Me.FS1.Name = "FS1"
        Me.FS1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FS1.Size = New System.Drawing.Size(167, 16)
        Me.FS1.TabIndex = 86
        Me.FS1.TabStop = True
        Me.FS1.Text = "标记完毕后关闭当前窗口"
        Me.FS1.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(39, 180)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 28)
        Me.Button1.TabIndex = 50
        Me.Button1.Text = "标记"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(352, 180)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(91, 28)
        Me.Button2.TabIndex = 51
        Me.Button2.Text = "设置"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Location = New System.Drawing.Point(246, 180)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(91, 28)
        Me.Button3.TabIndex = 52
        Me.Button3.Text = "关闭"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'chk_PLnotClosing
        '
        Me.chk_PLnotClosing.AutoSize = True
        Me.chk_PLnotClosing.Location = New System.Drawing.Point(502, 187)
        Me.chk_PLnotClosing.Name = "chk_PLnotClosing"
        Me.chk_PLnotClosing.Size = New System.Drawing.Size(240, 16)
        Me.chk_PLnotClosing.TabIndex = 53
        Me.chk_PLnotClosing.Text = "替换完毕保持此窗口仍为最上层不退出"
        Me.chk_PLnotClosing.UseVisualStyleBackColor = True
        '
        'SCWBYYGS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(502, 212)
        Me.Controls.Add(Me.chk_PLnotClosing)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Frame2)
        Me.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SCWBYYGS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "标记外部引用"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents FW3 As System.Windows.Forms.RadioButton
    Public WithEvents FW2 As System.Windows.Forms.RadioButton
    Public WithEvents FW1 As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents QD2 As System.Windows.Forms.RadioButton
    Public WithEvents QD1 As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents FS1 As System.Windows.Forms.RadioButton
    Public WithEvents FS3 As System.Windows.Forms.RadioButton
    Public WithEvents FS2 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents FW4 As System.Windows.Forms.RadioButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents chk_PLnotClosing As System.Windows.Forms.CheckBox
End Class
