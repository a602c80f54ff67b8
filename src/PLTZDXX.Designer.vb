<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PLTZDXX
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.YW3 = New System.Windows.Forms.RadioButton()
        Me.YW2 = New System.Windows.Forms.RadioButton()
        Me.CH4 = New System.Windows.Forms.CheckBox()
        Me.YW5 = New System.Windows.Forms.RadioButton()
        Me.YW4 = New System.Windows.Forms.RadioButton()
        Me.YW1 = New System.Windows.Forms.RadioButton()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.FW3 = New System.Windows.Forms.RadioButton()
        Me.FW2 = New System.Windows.Forms.RadioButton()
        Me.FW1 = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.QJ1 = New System.Windows.Forms.RadioButton()
        Me.QJ2 = New System.Windows.Forms.RadioButton()
        Me.QJ3 = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.chk_PLnotClosing = New System.Windows.Forms.CheckBox()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(7, 210)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(425, 12)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Label1"
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(301, 237)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(84, 29)
        Me.Command2.TabIndex = 19
        Me.Command2.Text = "Command2"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(51, 237)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(84, 29)
        Me.Command1.TabIndex = 18
        Me.Command1.Text = "Command1"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.YW3)
        Me.Frame1.Controls.Add(Me.YW2)
        Me.Frame1.Controls.Add(Me.CH4)
        Me.Frame1.Controls.Add(Me.YW5)
        Me.Frame1.Controls.Add(Me.YW4)
        Me.Frame1.Controls.Add(Me.YW1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(-1, 65)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(275, 134)
        Me.Frame1.TabIndex = 17
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Frame1"
        '
        'YW3
        '
        Me.YW3.AutoSize = True
        Me.YW3.BackColor = System.Drawing.SystemColors.Control
        Me.YW3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YW3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.YW3.Location = New System.Drawing.Point(146, 49)
        Me.YW3.Margin = New System.Windows.Forms.Padding(2)
        Me.YW3.Name = "YW3"
        Me.YW3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YW3.Size = New System.Drawing.Size(107, 16)
        Me.YW3.TabIndex = 20
        Me.YW3.TabStop = True
        Me.YW3.Text = "YW3"
        Me.YW3.UseVisualStyleBackColor = False
        '
        'YW2
        '
        Me.YW2.AutoSize = True
        Me.YW2.BackColor = System.Drawing.SystemColors.Control
        Me.YW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YW2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.YW2.Location = New System.Drawing.Point(13, 49)
        Me.YW2.Margin = New System.Windows.Forms.Padding(2)
        Me.YW2.Name = "YW2"
        Me.YW2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YW2.Size = New System.Drawing.Size(107, 16)
        Me.YW2.TabIndex = 19
        Me.YW2.TabStop = True
        Me.YW2.Text = "YW2"
        Me.YW2.UseVisualStyleBackColor = False
        '
        'CH4
        '
        Me.CH4.AutoSize = True
        Me.CH4.Location = New System.Drawing.Point(146, 78)
        Me.CH4.Margin = New System.Windows.Forms.Padding(2)
        Me.CH4.Name = "CH4"
        Me.CH4.Size = New System.Drawing.Size(120, 16)
        Me.CH4.TabIndex = 24
        Me.CH4.Text = "CH4"
        Me.CH4.UseVisualStyleBackColor = True
        '
        'YW5
        '
        Me.YW5.AutoSize = True
        Me.YW5.BackColor = System.Drawing.SystemColors.Control
        Me.YW5.Checked = False
        Me.YW5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YW5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.YW5.Location = New System.Drawing.Point(13, 104)
        Me.YW5.Margin = New System.Windows.Forms.Padding(2)
        Me.YW5.Name = "YW5"
        Me.YW5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YW5.Size = New System.Drawing.Size(167, 16)
        Me.YW5.TabIndex = 23
        Me.YW5.TabStop = True
        Me.YW5.Text = "YW5"
        Me.YW5.UseVisualStyleBackColor = False
        '
        'YW4
        '
        Me.YW4.AutoSize = True
        Me.YW4.BackColor = System.Drawing.SystemColors.Control
        Me.YW4.Checked = True
        Me.YW4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YW4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.YW4.Location = New System.Drawing.Point(13, 77)
        Me.YW4.Margin = New System.Windows.Forms.Padding(2)
        Me.YW4.Name = "YW4"
        Me.YW4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YW4.Size = New System.Drawing.Size(107, 16)
        Me.YW4.TabIndex = 22
        Me.YW4.TabStop = True
        Me.YW4.Text = "YW4"
        Me.YW4.UseVisualStyleBackColor = False
        '
        'YW1
        '
        Me.YW1.AutoSize = True
        Me.YW1.BackColor = System.Drawing.SystemColors.Control
        Me.YW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YW1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.YW1.Location = New System.Drawing.Point(13, 23)
        Me.YW1.Margin = New System.Windows.Forms.Padding(2)
        Me.YW1.Name = "YW1"
        Me.YW1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YW1.Size = New System.Drawing.Size(59, 16)
        Me.YW1.TabIndex = 21
        Me.YW1.TabStop = True
        Me.YW1.Text = "YW1"
        Me.YW1.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.FW3)
        Me.Frame2.Controls.Add(Me.FW2)
        Me.Frame2.Controls.Add(Me.FW1)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(-1, 3)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(457, 51)
        Me.Frame2.TabIndex = 20
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Frame2"
        '
        'FW3
        '
        Me.FW3.AutoSize = True
        Me.FW3.BackColor = System.Drawing.SystemColors.Control
        Me.FW3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW3.Location = New System.Drawing.Point(266, 21)
        Me.FW3.Margin = New System.Windows.Forms.Padding(2)
        Me.FW3.Name = "FW3"
        Me.FW3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW3.Size = New System.Drawing.Size(155, 16)
        Me.FW3.TabIndex = 11
        Me.FW3.TabStop = True
        Me.FW3.Text = "FW3"
        Me.FW3.UseVisualStyleBackColor = False
        '
        'FW2
        '
        Me.FW2.AutoSize = True
        Me.FW2.BackColor = System.Drawing.SystemColors.Control
        Me.FW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW2.Location = New System.Drawing.Point(146, 21)
        Me.FW2.Margin = New System.Windows.Forms.Padding(2)
        Me.FW2.Name = "FW2"
        Me.FW2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW2.Size = New System.Drawing.Size(83, 16)
        Me.FW2.TabIndex = 10
        Me.FW2.TabStop = True
        Me.FW2.Text = "FW2"
        Me.FW2.UseVisualStyleBackColor = False
        '
        'FW1
        '
        Me.FW1.AutoSize = True
        Me.FW1.BackColor = System.Drawing.SystemColors.Control
        Me.FW1.Checked = True
        Me.FW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW1.Location = New System.Drawing.Point(14, 21)
        Me.FW1.Margin = New System.Windows.Forms.Padding(2)
        Me.FW1.Name = "FW1"
        Me.FW1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW1.Size = New System.Drawing.Size(71, 16)
        Me.FW1.TabIndex = 9
        Me.FW1.TabStop = True
        Me.FW1.Text = "FW1"
        Me.FW1.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.QJ1)
        Me.Frame3.Controls.Add(Me.QJ2)
        Me.Frame3.Controls.Add(Me.QJ3)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(278, 66)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(178, 133)
        Me.Frame3.TabIndex = 21
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Frame3"
        '
        'QJ1
        '
        Me.QJ1.AutoSize = True
        Me.QJ1.BackColor = System.Drawing.SystemColors.Control
        Me.QJ1.Checked = True
        Me.QJ1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.QJ1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QJ1.Location = New System.Drawing.Point(23, 34)
        Me.QJ1.Margin = New System.Windows.Forms.Padding(2)
        Me.QJ1.Name = "QJ1"
        Me.QJ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QJ1.Size = New System.Drawing.Size(59, 16)
        Me.QJ1.TabIndex = 18
        Me.QJ1.TabStop = True
        Me.QJ1.Text = "YW1"
        Me.QJ1.UseVisualStyleBackColor = False
        '
        'QJ2
        '
        Me.QJ2.AutoSize = True
        Me.QJ2.BackColor = System.Drawing.SystemColors.Control
        Me.QJ2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.QJ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QJ2.Location = New System.Drawing.Point(23, 65)
        Me.QJ2.Margin = New System.Windows.Forms.Padding(2)
        Me.QJ2.Name = "QJ2"
        Me.QJ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QJ2.Size = New System.Drawing.Size(107, 16)
        Me.QJ2.TabIndex = 17
        Me.QJ2.TabStop = True
        Me.QJ2.Text = "QJ2"
        Me.QJ2.UseVisualStyleBackColor = False
        '
        'QJ3
        '
        Me.QJ3.AutoSize = True
        Me.QJ3.BackColor = System.Drawing.SystemColors.Control
        Me.QJ3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.QJ3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QJ3.Location = New System.Drawing.Point(23, 96)
        Me.QJ3.Margin = New System.Windows.Forms.Padding(2)
        Me.QJ3.Name = "QJ3"
        Me.QJ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QJ3.Size = New System.Drawing.Size(107, 16)
        Me.QJ3.TabIndex = 16
        Me.QJ3.TabStop = True
        Me.QJ3.Text = "QJ3"
        Me.QJ3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(191, 237)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(84, 29)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "Button1"
        Me.ToolTip1.SetToolTip(Me.Button1, "Button1")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'chk_PLnotClosing
        '
        Me.chk_PLnotClosing.AutoSize = True
        Me.chk_PLnotClosing.Location = New System.Drawing.Point(414, 237)
        Me.chk_PLnotClosing.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_PLnotClosing.Name = "chk_PLnotClosing"
        Me.chk_PLnotClosing.Size = New System.Drawing.Size(240, 16)
        Me.chk_PLnotClosing.TabIndex = 49
        Me.chk_PLnotClosing.Text = "chk_PLnotClosing"
        Me.chk_PLnotClosing.UseVisualStyleBackColor = True
        Me.chk_PLnotClosing.Visible = False
        '
        'PLTZDXX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(459, 272)
        Me.Controls.Add(Me.chk_PLnotClosing)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PLTZDXX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PLTZDXX"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents YW4 As System.Windows.Forms.RadioButton
    Public WithEvents YW1 As System.Windows.Forms.RadioButton
    Public WithEvents YW3 As System.Windows.Forms.RadioButton
    Public WithEvents YW2 As System.Windows.Forms.RadioButton
    Public WithEvents FW3 As System.Windows.Forms.RadioButton
    Public WithEvents FW2 As System.Windows.Forms.RadioButton
    Public WithEvents FW1 As System.Windows.Forms.RadioButton
    Public WithEvents QJ1 As System.Windows.Forms.RadioButton
    Public WithEvents QJ2 As System.Windows.Forms.RadioButton
    Public WithEvents QJ3 As System.Windows.Forms.RadioButton
    Public WithEvents YW5 As System.Windows.Forms.RadioButton
    Friend WithEvents CH4 As System.Windows.Forms.CheckBox
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chk_PLnotClosing As System.Windows.Forms.CheckBox
End Class
