<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GSZCZ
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Command7 = New System.Windows.Forms.Button()
        Me.tYS = New System.Windows.Forms.Label()
        Me.R5 = New System.Windows.Forms.RadioButton()
        Me.R1 = New System.Windows.Forms.RadioButton()
        Me.R2 = New System.Windows.Forms.RadioButton()
        Me.R4 = New System.Windows.Forms.RadioButton()
        Me.R3 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.R6 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.R6)
        Me.GroupBox1.Controls.Add(Me.Command7)
        Me.GroupBox1.Controls.Add(Me.tYS)
        Me.GroupBox1.Controls.Add(Me.R5)
        Me.GroupBox1.Controls.Add(Me.R1)
        Me.GroupBox1.Controls.Add(Me.R2)
        Me.GroupBox1.Controls.Add(Me.R4)
        Me.GroupBox1.Controls.Add(Me.R3)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(405, 131)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "请选择定制方案"
        '
        'Command7
        '
        Me.Command7.BackColor = System.Drawing.SystemColors.Control
        Me.Command7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7.Location = New System.Drawing.Point(307, 92)
        Me.Command7.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Command7.Name = "Command7"
        Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7.Size = New System.Drawing.Size(84, 27)
        Me.Command7.TabIndex = 31
        Me.Command7.Text = "筛选表头"
        Me.Command7.UseVisualStyleBackColor = False
        '
        'tYS
        '
        Me.tYS.BackColor = System.Drawing.Color.Blue
        Me.tYS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tYS.Cursor = System.Windows.Forms.Cursors.Default
        Me.tYS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tYS.Location = New System.Drawing.Point(252, 97)
        Me.tYS.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.tYS.Name = "tYS"
        Me.tYS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tYS.Size = New System.Drawing.Size(37, 19)
        Me.tYS.TabIndex = 9
        '
        'R5
        '
        Me.R5.AutoSize = True
        Me.R5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R5.Location = New System.Drawing.Point(21, 98)
        Me.R5.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.R5.Name = "R5"
        Me.R5.Size = New System.Drawing.Size(227, 16)
        Me.R5.TabIndex = 4
        Me.R5.TabStop = True
        Me.R5.Text = "员工例假信息"
        Me.R5.UseVisualStyleBackColor = True
        '
        'R1
        '
        Me.R1.AutoSize = True
        Me.R1.Checked = True
        Me.R1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R1.Location = New System.Drawing.Point(21, 21)
        Me.R1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.R1.Name = "R1"
        Me.R1.Size = New System.Drawing.Size(167, 16)
        Me.R1.TabIndex = 3
        Me.R1.TabStop = True
        Me.R1.Text = "公司信息自动生成"
        Me.R1.UseVisualStyleBackColor = True
        '
        'R2
        '
        Me.R2.AutoSize = True
        Me.R2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R2.Location = New System.Drawing.Point(21, 46)
        Me.R2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.R2.Name = "R2"
        Me.R2.Size = New System.Drawing.Size(83, 16)
        Me.R2.TabIndex = 0
        Me.R2.Text = "企业信息管理"
        Me.R2.UseVisualStyleBackColor = True
        '
        'R4
        '
        Me.R4.AutoSize = True
        Me.R4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R4.Location = New System.Drawing.Point(21, 73)
        Me.R4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.R4.Name = "R4"
        Me.R4.Size = New System.Drawing.Size(131, 16)
        Me.R4.TabIndex = 2
        Me.R4.Text = "上海地区"
        Me.R4.UseVisualStyleBackColor = True
        '
        'R3
        '
        Me.R3.AutoSize = True
        Me.R3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R3.Location = New System.Drawing.Point(214, 46)
        Me.R3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.R3.Name = "R3"
        Me.R3.Size = New System.Drawing.Size(131, 16)
        Me.R3.TabIndex = 1
        Me.R3.Text = "北京地区"
        Me.R3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(38, 144)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 29)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "装订打印"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(313, 145)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(79, 29)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "取消"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Location = New System.Drawing.Point(197, 145)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(79, 29)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "取消"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'R6
        '
        Me.R6.AutoSize = True
        Me.R6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R6.Location = New System.Drawing.Point(214, 21)
        Me.R6.Margin = New System.Windows.Forms.Padding(2)
        Me.R6.Name = "R6"
        Me.R6.Size = New System.Drawing.Size(179, 16)
        Me.R6.TabIndex = 32
        Me.R6.Text = "唯数字获取"
        Me.R6.UseVisualStyleBackColor = True
        '
        'GSZCZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(411, 186)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GSZCZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "创建工程/新建台账/表头筛选"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents R4 As System.Windows.Forms.RadioButton
    Friend WithEvents R3 As System.Windows.Forms.RadioButton
    Friend WithEvents R2 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents R1 As System.Windows.Forms.RadioButton
    Public WithEvents tYS As System.Windows.Forms.Label
    Public WithEvents Command7 As System.Windows.Forms.Button
    Friend WithEvents R5 As System.Windows.Forms.RadioButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents R6 As System.Windows.Forms.RadioButton
End Class
