<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SJZH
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
        Me.sXS = New System.Windows.Forms.TextBox()
        Me.XSZH = New System.Windows.Forms.RadioButton()
        Me.WY = New System.Windows.Forms.RadioButton()
        Me.QY = New System.Windows.Forms.RadioButton()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.XS = New System.Windows.Forms.RadioButton()
        Me.XG = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.FW3 = New System.Windows.Forms.RadioButton()
        Me.FW2 = New System.Windows.Forms.RadioButton()
        Me.FW1 = New System.Windows.Forms.RadioButton()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'sXS
        '
        Me.sXS.AcceptsReturn = True
        Me.sXS.BackColor = System.Drawing.SystemColors.Window
        Me.sXS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.sXS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.sXS.Location = New System.Drawing.Point(99, 76)
        Me.sXS.Margin = New System.Windows.Forms.Padding(2)
        Me.sXS.MaxLength = 0
        Me.sXS.Name = "sXS"
        Me.sXS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sXS.Size = New System.Drawing.Size(92, 21)
        Me.sXS.TabIndex = 17
        Me.sXS.Text = "0"
        Me.sXS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'XSZH
        '
        Me.XSZH.AutoSize = True
        Me.XSZH.BackColor = System.Drawing.SystemColors.Control
        Me.XSZH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XSZH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XSZH.Location = New System.Drawing.Point(10, 78)
        Me.XSZH.Margin = New System.Windows.Forms.Padding(2)
        Me.XSZH.Name = "XSZH"
        Me.XSZH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XSZH.Size = New System.Drawing.Size(95, 16)
        Me.XSZH.TabIndex = 16
        Me.XSZH.TabStop = True
        Me.XSZH.Text = "保留小数位数"
        Me.XSZH.UseVisualStyleBackColor = False
        '
        'WY
        '
        Me.WY.AutoSize = True
        Me.WY.BackColor = System.Drawing.SystemColors.Control
        Me.WY.Checked = True
        Me.WY.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WY.Location = New System.Drawing.Point(10, 49)
        Me.WY.Margin = New System.Windows.Forms.Padding(2)
        Me.WY.Name = "WY"
        Me.WY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WY.Size = New System.Drawing.Size(83, 16)
        Me.WY.TabIndex = 8
        Me.WY.TabStop = True
        Me.WY.Text = ""
        Me.WY.UseVisualStyleBackColor = False
        '
        'QY
        '
        Me.QY.AutoSize = True
        Me.QY.BackColor = System.Drawing.SystemColors.Control
        Me.QY.Cursor = System.Windows.Forms.Cursors.Hand
        Me.QY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QY.Location = New System.Drawing.Point(10, 22)
        Me.QY.Margin = New System.Windows.Forms.Padding(2)
        Me.QY.Name = "QY"
        Me.QY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QY.Size = New System.Drawing.Size(83, 16)
        Me.QY.TabIndex = 7
        Me.QY.TabStop = True
        Me.QY.Text = "整行数字"
        Me.QY.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.sXS)
        Me.Frame2.Controls.Add(Me.XSZH)
        Me.Frame2.Controls.Add(Me.WY)
        Me.Frame2.Controls.Add(Me.QY)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(7, 65)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(210, 103)
        Me.Frame2.TabIndex = 17
        Me.Frame2.TabStop = False
        Me.Frame2.Text = ""
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.Items.AddRange(New Object() {"0", "0.00", "wr", "保留小数位数", "", ""})
        Me.Combo1.Location = New System.Drawing.Point(97, 73)
        Me.Combo1.Margin = New System.Windows.Forms.Padding(2)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(56, 20)
        Me.Combo1.TabIndex = 18
        '
        'XS
        '
        Me.XS.AutoSize = True
        Me.XS.BackColor = System.Drawing.SystemColors.Control
        Me.XS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XS.Location = New System.Drawing.Point(9, 25)
        Me.XS.Margin = New System.Windows.Forms.Padding(2)
        Me.XS.Name = "XS"
        Me.XS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XS.Size = New System.Drawing.Size(143, 16)
        Me.XS.TabIndex = 12
        Me.XS.TabStop = True
        Me.XS.Text = "保留小数位，剩下舍弃"
        Me.XS.UseVisualStyleBackColor = False
        '
        'XG
        '
        Me.XG.AutoSize = True
        Me.XG.BackColor = System.Drawing.SystemColors.Control
        Me.XG.Checked = True
        Me.XG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XG.Location = New System.Drawing.Point(9, 51)
        Me.XG.Margin = New System.Windows.Forms.Padding(2)
        Me.XG.Name = "XG"
        Me.XG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XG.Size = New System.Drawing.Size(71, 16)
        Me.XG.TabIndex = 11
        Me.XG.TabStop = True
        Me.XG.Text = "四舍五入"
        Me.XG.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 78)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(83, 12)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "保留小数位数"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Combo1)
        Me.Frame3.Controls.Add(Me.XS)
        Me.Frame3.Controls.Add(Me.XG)
        Me.Frame3.Controls.Add(Me.Label2)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(221, 65)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(166, 103)
        Me.Frame3.TabIndex = 18
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "保留选项"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(49, 251)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(79, 29)
        Me.Command1.TabIndex = 19
        Me.Command1.Text = "确定"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(274, 251)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(79, 29)
        Me.Command2.TabIndex = 20
        Me.Command2.Text = "取消"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'FW3
        '
        Me.FW3.AutoSize = True
        Me.FW3.BackColor = System.Drawing.SystemColors.Control
        Me.FW3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW3.Location = New System.Drawing.Point(239, 22)
        Me.FW3.Margin = New System.Windows.Forms.Padding(2)
        Me.FW3.Name = "FW3"
        Me.FW3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW3.Size = New System.Drawing.Size(131, 16)
        Me.FW3.TabIndex = 4
        Me.FW3.TabStop = True
        Me.FW3.Text = ""
        Me.FW3.UseVisualStyleBackColor = False
        '
        'FW2
        '
        Me.FW2.AutoSize = True
        Me.FW2.BackColor = System.Drawing.SystemColors.Control
        Me.FW2.Checked = True
        Me.FW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW2.Location = New System.Drawing.Point(123, 22)
        Me.FW2.Margin = New System.Windows.Forms.Padding(2)
        Me.FW2.Name = "FW2"
        Me.FW2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW2.Size = New System.Drawing.Size(83, 16)
        Me.FW2.TabIndex = 3
        Me.FW2.TabStop = True
        Me.FW2.Text = "不改变数字"
        Me.FW2.UseVisualStyleBackColor = False
        '
        'FW1
        '
        Me.FW1.AutoSize = True
        Me.FW1.BackColor = System.Drawing.SystemColors.Control
        Me.FW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW1.Location = New System.Drawing.Point(15, 22)
        Me.FW1.Margin = New System.Windows.Forms.Padding(2)
        Me.FW1.Name = "FW1"
        Me.FW1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW1.Size = New System.Drawing.Size(71, 16)
        Me.FW1.TabIndex = 2
        Me.FW1.TabStop = True
        Me.FW1.Text = "整列设置"
        Me.FW1.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.FW1)
        Me.Frame1.Controls.Add(Me.FW2)
        Me.Frame1.Controls.Add(Me.FW3)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(5, 7)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(382, 53)
        Me.Frame1.TabIndex = 16
        Me.Frame1.TabStop = False
        Me.Frame1.Text = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox1.Location = New System.Drawing.Point(17, 223)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox1.TabIndex = 21
        Me.CheckBox1.Text = "规避““将以文本形势存””提示"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(159, 251)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(79, 29)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "撤销ZH"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton7)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 172)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(380, 42)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "规避exce"
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton7.Location = New System.Drawing.Point(223, 18)
        Me.RadioButton7.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.Text = "大数字"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton6.Location = New System.Drawing.Point(13, 18)
        Me.RadioButton6.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "失精度（前12位）"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'SJZH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(391, 286)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SJZH"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "数据转换selecti"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents sXS As System.Windows.Forms.TextBox
    Public WithEvents XSZH As System.Windows.Forms.RadioButton
    Public WithEvents WY As System.Windows.Forms.RadioButton
    Public WithEvents QY As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public WithEvents XS As System.Windows.Forms.RadioButton
    Public WithEvents XG As System.Windows.Forms.RadioButton
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents FW3 As System.Windows.Forms.RadioButton
    Public WithEvents FW2 As System.Windows.Forms.RadioButton
    Public WithEvents FW1 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
End Class
