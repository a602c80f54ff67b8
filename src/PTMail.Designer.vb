<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PTMail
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
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FJM = New System.Windows.Forms.TextBox()
        Me.ZW = New System.Windows.Forms.TextBox()
        Me.ZT = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Command6 = New System.Windows.Forms.Button()
        Me.Command5 = New System.Windows.Forms.Button()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.SJRYX = New System.Windows.Forms.TextBox()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tCC = New System.Windows.Forms.TextBox()
        Me.tBCC = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'FJM
        '
        Me.FJM.AcceptsReturn = True
        Me.FJM.BackColor = System.Drawing.SystemColors.Window
        Me.FJM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FJM.Font = New System.Drawing.Font("黑体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FJM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FJM.Location = New System.Drawing.Point(130, 345)
        Me.FJM.Margin = New System.Windows.Forms.Padding(2)
        Me.FJM.MaxLength = 0
        Me.FJM.Multiline = True
        Me.FJM.Name = "FJM"
        Me.FJM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FJM.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FJM.Size = New System.Drawing.Size(445, 64)
        Me.FJM.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.FJM, "")
        '
        'ZW
        '
        Me.ZW.AcceptsReturn = True
        Me.ZW.BackColor = System.Drawing.SystemColors.Window
        Me.ZW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ZW.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ZW.Location = New System.Drawing.Point(2, 47)
        Me.ZW.Margin = New System.Windows.Forms.Padding(2)
        Me.ZW.MaxLength = 0
        Me.ZW.Multiline = True
        Me.ZW.Name = "ZW"
        Me.ZW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZW.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ZW.Size = New System.Drawing.Size(573, 130)
        Me.ZW.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.ZW, "发送邮件可以一对多进行发送，多个发件或抄送收件人邮箱地址请以英文分号分隔，如：a@11." &
        "com;b@12.com")
        '
        'ZT
        '
        Me.ZT.AcceptsReturn = True
        Me.ZT.BackColor = System.Drawing.SystemColors.Window
        Me.ZT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ZT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ZT.Location = New System.Drawing.Point(70, 4)
        Me.ZT.Margin = New System.Windows.Forms.Padding(2)
        Me.ZT.MaxLength = 0
        Me.ZT.Multiline = True
        Me.ZT.Name = "ZT"
        Me.ZT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZT.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ZT.Size = New System.Drawing.Size(505, 21)
        Me.ZT.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.ZT, "")
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(334, 421)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(70, 29)
        Me.Button1.TabIndex = 26
        Me.Button1.Text = "取消"
        Me.ToolTip1.SetToolTip(Me.Button1, "")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Location = New System.Drawing.Point(3, 198)
        Me.Command6.Margin = New System.Windows.Forms.Padding(2)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(70, 27)
        Me.Command6.TabIndex = 25
        Me.Command6.Text = "发送"
        Me.Command6.UseVisualStyleBackColor = False
        '
        'Command5
        '
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Location = New System.Drawing.Point(2, 379)
        Me.Command5.Margin = New System.Windows.Forms.Padding(2)
        Me.Command5.Name = "Command5"
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.Size = New System.Drawing.Size(124, 29)
        Me.Command5.TabIndex = 24
        Me.Command5.Text = "手工添加附件"
        Me.Command5.UseVisualStyleBackColor = False
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(181, 420)
        Me.Command4.Margin = New System.Windows.Forms.Padding(2)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(92, 29)
        Me.Command4.TabIndex = 22
        Me.Command4.Text = "签名设置"
        Me.Command4.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(56, 420)
        Me.Command3.Margin = New System.Windows.Forms.Padding(2)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(70, 29)
        Me.Command3.TabIndex = 21
        Me.Command3.Text = "邮箱设置"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(2, 346)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(124, 29)
        Me.Command1.TabIndex = 19
        Me.Command1.Text = "添加附件"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'SJRYX
        '
        Me.SJRYX.AcceptsReturn = True
        Me.SJRYX.BackColor = System.Drawing.SystemColors.Window
        Me.SJRYX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SJRYX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SJRYX.Location = New System.Drawing.Point(75, 188)
        Me.SJRYX.Margin = New System.Windows.Forms.Padding(2)
        Me.SJRYX.MaxLength = 0
        Me.SJRYX.Multiline = True
        Me.SJRYX.Name = "SJRYX"
        Me.SJRYX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SJRYX.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SJRYX.Size = New System.Drawing.Size(500, 45)
        Me.SJRYX.TabIndex = 18
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(438, 420)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(70, 29)
        Me.Command2.TabIndex = 13
        Me.Command2.Text = "取消"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(2, 295)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(573, 53)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "附件："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(2, 30)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "邮件正文:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(2, 4)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "邮件主题:"
        '
        'tCC
        '
        Me.tCC.AcceptsReturn = True
        Me.tCC.BackColor = System.Drawing.SystemColors.Window
        Me.tCC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tCC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tCC.Location = New System.Drawing.Point(75, 237)
        Me.tCC.Margin = New System.Windows.Forms.Padding(2)
        Me.tCC.MaxLength = 0
        Me.tCC.Multiline = True
        Me.tCC.Name = "tCC"
        Me.tCC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tCC.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tCC.Size = New System.Drawing.Size(500, 24)
        Me.tCC.TabIndex = 27
        '
        'tBCC
        '
        Me.tBCC.AcceptsReturn = True
        Me.tBCC.BackColor = System.Drawing.SystemColors.Window
        Me.tBCC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tBCC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tBCC.Location = New System.Drawing.Point(75, 265)
        Me.tBCC.Margin = New System.Windows.Forms.Padding(2)
        Me.tBCC.MaxLength = 0
        Me.tBCC.Multiline = True
        Me.tBCC.Name = "tBCC"
        Me.tBCC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tBCC.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tBCC.Size = New System.Drawing.Size(500, 24)
        Me.tBCC.TabIndex = 28
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 244)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "密件抄送"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 275)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "附件"
        '
        'PTMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(581, 458)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tBCC)
        Me.Controls.Add(Me.tCC)
        Me.Controls.Add(Me.SJRYX)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Command6)
        Me.Controls.Add(Me.Command5)
        Me.Controls.Add(Me.Command4)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.FJM)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.ZW)
        Me.Controls.Add(Me.ZT)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PTMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "发送邮件"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents FJM As System.Windows.Forms.TextBox
    Public WithEvents ZW As System.Windows.Forms.TextBox
    Public WithEvents ZT As System.Windows.Forms.TextBox
    Public WithEvents Command6 As System.Windows.Forms.Button
    Public WithEvents Command5 As System.Windows.Forms.Button
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents SJRYX As System.Windows.Forms.TextBox
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents tCC As System.Windows.Forms.TextBox
    Public WithEvents tBCC As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
End Class
