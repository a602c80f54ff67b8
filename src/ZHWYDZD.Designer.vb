<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZHWYDZD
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
        Me.DT = New System.Windows.Forms.RadioButton()
        Me.ZH = New System.Windows.Forms.RadioButton()
        Me.GH = New System.Windows.Forms.RadioButton()
        Me.JHJB = New System.Windows.Forms.RadioButton()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.UpDown2 = New System.Windows.Forms.VScrollBar()
        Me.Edit2 = New System.Windows.Forms.TextBox()
        Me.UpDown1 = New System.Windows.Forms.VScrollBar()
        Me.LX = New System.Windows.Forms.ComboBox()
        Me.Edit1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Frame1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DT
        '
        Me.DT.AutoSize = True
        Me.DT.BackColor = System.Drawing.SystemColors.Control
        Me.DT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DT.Location = New System.Drawing.Point(167, 50)
        Me.DT.Margin = New System.Windows.Forms.Padding(2)
        Me.DT.Name = "DT"
        Me.DT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DT.Size = New System.Drawing.Size(167, 16)
        Me.DT.TabIndex = 5
        Me.DT.TabStop = True
        Me.DT.Text = "DT-对账单"
        Me.DT.UseVisualStyleBackColor = False
        '
        'ZH
        '
        Me.ZH.AutoSize = True
        Me.ZH.BackColor = System.Drawing.SystemColors.Control
        Me.ZH.Checked = True
        Me.ZH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZH.Location = New System.Drawing.Point(17, 50)
        Me.ZH.Margin = New System.Windows.Forms.Padding(2)
        Me.ZH.Name = "ZH"
        Me.ZH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZH.Size = New System.Drawing.Size(95, 16)
        Me.ZH.TabIndex = 4
        Me.ZH.TabStop = True
        Me.ZH.Text = "ZH-中国银行网银"
        Me.ZH.UseVisualStyleBackColor = False
        '
        'GH
        '
        Me.GH.AutoSize = True
        Me.GH.BackColor = System.Drawing.SystemColors.Control
        Me.GH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GH.Location = New System.Drawing.Point(17, 23)
        Me.GH.Margin = New System.Windows.Forms.Padding(2)
        Me.GH.Name = "GH"
        Me.GH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GH.Size = New System.Drawing.Size(95, 16)
        Me.GH.TabIndex = 2
        Me.GH.TabStop = True
        Me.GH.Text = "GH-工行网银"
        Me.GH.UseVisualStyleBackColor = False
        '
        'JHJB
        '
        Me.JHJB.AutoSize = True
        Me.JHJB.BackColor = System.Drawing.SystemColors.Control
        Me.JHJB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.JHJB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.JHJB.Location = New System.Drawing.Point(167, 24)
        Me.JHJB.Margin = New System.Windows.Forms.Padding(2)
        Me.JHJB.Name = "JHJB"
        Me.JHJB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.JHJB.Size = New System.Drawing.Size(131, 16)
        Me.JHJB.TabIndex = 3
        Me.JHJB.TabStop = True
        Me.JHJB.Text = "JH-建行简版网银"
        Me.JHJB.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.DT)
        Me.Frame1.Controls.Add(Me.ZH)
        Me.Frame1.Controls.Add(Me.JHJB)
        Me.Frame1.Controls.Add(Me.GH)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(2, 10)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(408, 79)
        Me.Frame1.TabIndex = 19
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "选择需要识别银行对账单的银行：(请先选择银行）"
        '
        'UpDown2
        '
        Me.UpDown2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UpDown2.LargeChange = 1
        Me.UpDown2.Location = New System.Drawing.Point(254, 16)
        Me.UpDown2.Maximum = 12
        Me.UpDown2.Minimum = 1
        Me.UpDown2.Name = "UpDown2"
        Me.UpDown2.Size = New System.Drawing.Size(15, 17)
        Me.UpDown2.TabIndex = 12
        Me.UpDown2.TabStop = True
        Me.UpDown2.Value = 1
        '
        'Edit2
        '
        Me.Edit2.AcceptsReturn = True
        Me.Edit2.BackColor = System.Drawing.SystemColors.Window
        Me.Edit2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Edit2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Edit2.Location = New System.Drawing.Point(222, 16)
        Me.Edit2.Margin = New System.Windows.Forms.Padding(2)
        Me.Edit2.MaxLength = 0
        Me.Edit2.Name = "Edit2"
        Me.Edit2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Edit2.Size = New System.Drawing.Size(33, 21)
        Me.Edit2.TabIndex = 11
        Me.Edit2.Text = ""
        Me.Edit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UpDown1
        '
        Me.UpDown1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UpDown1.LargeChange = 1
        Me.UpDown1.Location = New System.Drawing.Point(117, 17)
        Me.UpDown1.Maximum = 3000
        Me.UpDown1.Minimum = 2000
        Me.UpDown1.Name = "UpDown1"
        Me.UpDown1.Size = New System.Drawing.Size(15, 17)
        Me.UpDown1.TabIndex = 9
        Me.UpDown1.TabStop = True
        Me.UpDown1.Value = 2011
        '
        'LX
        '
        Me.LX.BackColor = System.Drawing.SystemColors.Window
        Me.LX.Cursor = System.Windows.Forms.Cursors.Default
        Me.LX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LX.Items.AddRange(New Object() {"昌黎交行"})
        Me.LX.Location = New System.Drawing.Point(6, 15)
        Me.LX.Margin = New System.Windows.Forms.Padding(2)
        Me.LX.Name = "LX"
        Me.LX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LX.Size = New System.Drawing.Size(387, 20)
        Me.LX.TabIndex = 14
        '
        'Edit1
        '
        Me.Edit1.AcceptsReturn = True
        Me.Edit1.BackColor = System.Drawing.SystemColors.Window
        Me.Edit1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Edit1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Edit1.Location = New System.Drawing.Point(77, 17)
        Me.Edit1.Margin = New System.Windows.Forms.Padding(2)
        Me.Edit1.MaxLength = 0
        Me.Edit1.Name = "Edit1"
        Me.Edit1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Edit1.Size = New System.Drawing.Size(39, 21)
        Me.Edit1.TabIndex = 8
        Me.Edit1.Text = ""
        Me.Edit1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(183, 19)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(35, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "至20"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(39, 21)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "从20"
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(304, 226)
        Me.Command3.Margin = New System.Windows.Forms.Padding(2)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(81, 31)
        Me.Command3.TabIndex = 24
        Me.Command3.Text = "取消"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(150, 226)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(103, 31)
        Me.Command2.TabIndex = 23
        Me.Command2.Text = "帮助"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(16, 226)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(103, 31)
        Me.Command1.TabIndex = 22
        Me.Command1.Text = "开始识别"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.LX)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(4, 138)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(406, 39)
        Me.Frame3.TabIndex = 21
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "识别为日记账form"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.UpDown2)
        Me.Frame2.Controls.Add(Me.Edit2)
        Me.Frame2.Controls.Add(Me.UpDown1)
        Me.Frame2.Controls.Add(Me.Edit1)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(4, 93)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(406, 41)
        Me.Frame2.TabIndex = 20
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "在对账单窗口中选择如下多余信息消除"
        Me.Frame2.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(11, 187)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(328, 26)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "提示：只识别通过VBA导出"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "交行对账单.xls"
        '
        'ZHWYDZD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command3
        Me.ClientSize = New System.Drawing.Size(415, 263)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Label3)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ZHWYDZD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "交易对账单识别(无线研究版)"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents DT As System.Windows.Forms.RadioButton
    Public WithEvents ZH As System.Windows.Forms.RadioButton
    Public WithEvents GH As System.Windows.Forms.RadioButton
    Public WithEvents JHJB As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents UpDown2 As System.Windows.Forms.VScrollBar
    Public WithEvents Edit2 As System.Windows.Forms.TextBox
    Public WithEvents UpDown1 As System.Windows.Forms.VScrollBar
    Public WithEvents LX As System.Windows.Forms.ComboBox
    Public WithEvents Edit1 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
