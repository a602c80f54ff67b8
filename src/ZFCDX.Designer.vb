<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZFCDX
    Inherits System.Windows.Forms.Form
#Region "Windows 窗体设计器生成的代码 "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        AddHandler Command1.Click, AddressOf Command1_Click
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Not components Is Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents FW3 As System.Windows.Forms.RadioButton
    Public WithEvents FW2 As System.Windows.Forms.RadioButton
    Public WithEvents FW1 As System.Windows.Forms.RadioButton
    Friend WithEvents R1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents R2N2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents R2N1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents R2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents R4N2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents R4N1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents R4 As System.Windows.Forms.RadioButton
    Friend WithEvents R5N1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents R5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents R6N1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents R6S1 As System.Windows.Forms.TextBox
    Friend WithEvents R5S1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents R6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents R7S2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents R7S1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents R7 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents R8S1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents R8 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents cHLGS As System.Windows.Forms.CheckBox
    Friend WithEvents cBL As System.Windows.Forms.CheckBox
    Friend WithEvents chk_PLnotClosing As System.Windows.Forms.CheckBox
    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.R5S1 = New System.Windows.Forms.TextBox
        Me.R4N2 = New System.Windows.Forms.NumericUpDown
        Me.Label14 = New System.Windows.Forms.Label
        Me.R8S1 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.R8 = New System.Windows.Forms.RadioButton
        Me.R7S2 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.R7S1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.R7 = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.R6N1 = New System.Windows.Forms.NumericUpDown
        Me.R6S1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.R6 = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.R5N1 = New System.Windows.Forms.NumericUpDown
        Me.R5 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.R4N1 = New System.Windows.Forms.NumericUpDown
        Me.R4 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.R2N2 = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.R2N1 = New System.Windows.Forms.NumericUpDown
        Me.R2 = New System.Windows.Forms.RadioButton
        Me.R1 = New System.Windows.Forms.RadioButton
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.FW3 = New System.Windows.Forms.RadioButton
        Me.FW2 = New System.Windows.Forms.RadioButton
        Me.FW1 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.cHLGS = New System.Windows.Forms.CheckBox
        Me.cBL = New System.Windows.Forms.CheckBox
        Me.chk_PLnotClosing = New System.Windows.Forms.CheckBox
        Me.Frame1.SuspendLayout()
        CType(Me.R4N2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R6N1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R5N1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R4N1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R2N2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R2N1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(215, 368)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(80, 30)
        Me.Button1.TabIndex = 33
        Me.Button1.Text = "全部刷新"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.R5S1)
        Me.Frame1.Controls.Add(Me.R4N2)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.R8S1)
        Me.Frame1.Controls.Add(Me.Label15)
        Me.Frame1.Controls.Add(Me.R8)
        Me.Frame1.Controls.Add(Me.R7S2)
        Me.Frame1.Controls.Add(Me.Label12)
        Me.Frame1.Controls.Add(Me.R7S1)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.Controls.Add(Me.R7)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.R6N1)
        Me.Frame1.Controls.Add(Me.R6S1)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.R6)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.R5N1)
        Me.Frame1.Controls.Add(Me.R5)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.R4N1)
        Me.Frame1.Controls.Add(Me.R4)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.R2N2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.R2N1)
        Me.Frame1.Controls.Add(Me.R2)
        Me.Frame1.Controls.Add(Me.R1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(5, 47)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(424, 242)
        Me.Frame1.TabIndex = 28
        Me.Frame1.TabStop = False
        Me.Frame1.Text = ""
        '
        'R5S1
        '
        Me.R5S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.R5S1.Location = New System.Drawing.Point(215, 100)
        Me.R5S1.Name = "R5S1"
        Me.R5S1.Size = New System.Drawing.Size(50, 21)
        Me.R5S1.TabIndex = 27
        Me.R5S1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'R4N2
        '
        Me.R4N2.Location = New System.Drawing.Point(228, 69)
        Me.R4N2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.R4N2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.R4N2.Name = "R4N2"
        Me.R4N2.Size = New System.Drawing.Size(50, 21)
        Me.R4N2.TabIndex = 14
        Me.R4N2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R4N2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(236, 189)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(0, 12)
        Me.Label14.TabIndex = 41
        '
        'R8S1
        '
        Me.R8S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.R8S1.Location = New System.Drawing.Point(67, 185)
        Me.R8S1.Name = "R8S1"
        Me.R8S1.Size = New System.Drawing.Size(50, 21)
        Me.R8S1.TabIndex = 40
        Me.R8S1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(123, 189)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(239, 12)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "的第一个"
        '
        'R8
        '
        Me.R8.AutoSize = True
        Me.R8.Location = New System.Drawing.Point(17, 187)
        Me.R8.Name = "R8"
        Me.R8.Size = New System.Drawing.Size(47, 16)
        Me.R8.TabIndex = 38
        Me.R8.Text = "内容"
        Me.R8.UseVisualStyleBackColor = True
        '
        'R7S2
        '
        Me.R7S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.R7S2.Location = New System.Drawing.Point(133, 157)
        Me.R7S2.Name = "R7S2"
        Me.R7S2.Size = New System.Drawing.Size(50, 21)
        Me.R7S2.TabIndex = 37
        Me.R7S2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(186, 161)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(113, 12)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "行至单元格"
        '
        'R7S1
        '
        Me.R7S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.R7S1.Location = New System.Drawing.Point(53, 157)
        Me.R7S1.Name = "R7S1"
        Me.R7S1.Size = New System.Drawing.Size(50, 21)
        Me.R7S1.TabIndex = 34
        Me.R7S1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(110, 160)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 12)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "该工作"
        '
        'R7
        '
        Me.R7.AutoSize = True
        Me.R7.Location = New System.Drawing.Point(17, 157)
        Me.R7.Name = "R7"
        Me.R7.Size = New System.Drawing.Size(35, 16)
        Me.R7.TabIndex = 32
        Me.R7.Text = "则"
        Me.R7.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(328, 133)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "该工作簿"
        '
        'R6N1
        '
        Me.R6N1.Location = New System.Drawing.Point(272, 130)
        Me.R6N1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.R6N1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.R6N1.Name = "R6N1"
        Me.R6N1.Size = New System.Drawing.Size(50, 21)
        Me.R6N1.TabIndex = 30
        Me.R6N1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R6N1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'R6S1
        '
        Me.R6S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.R6S1.Location = New System.Drawing.Point(53, 130)
        Me.R6S1.Name = "R6S1"
        Me.R6S1.Size = New System.Drawing.Size(50, 21)
        Me.R6S1.TabIndex = 29
        Me.R6S1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(109, 133)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(161, 12)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "行保持粘贴"
        '
        'R6
        '
        Me.R6.AutoSize = True
        Me.R6.Location = New System.Drawing.Point(17, 131)
        Me.R6.Name = "R6"
        Me.R6.Size = New System.Drawing.Size(35, 16)
        Me.R6.TabIndex = 24
        Me.R6.Text = "则"
        Me.R6.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(273, 103)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 12)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "的数据 至右列插入"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 218)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(227, 12)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "不同窗口复制同一行[列]数据至指定工作簿"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(119, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 12)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "基于第[列/行]"
        '
        'R5N1
        '
        Me.R5N1.Location = New System.Drawing.Point(67, 102)
        Me.R5N1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.R5N1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.R5N1.Name = "R5N1"
        Me.R5N1.Size = New System.Drawing.Size(50, 21)
        Me.R5N1.TabIndex = 17
        Me.R5N1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R5N1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'R5
        '
        Me.R5.AutoSize = True
        Me.R5.Location = New System.Drawing.Point(17, 104)
        Me.R5.Name = "R5"
        Me.R5.Size = New System.Drawing.Size(47, 16)
        Me.R5.TabIndex = 16
        Me.R5.Text = "基于"
        Me.R5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(286, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "基于第"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(118, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 12)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "基于第[列/行]"
        '
        'R4N1
        '
        Me.R4N1.Location = New System.Drawing.Point(66, 69)
        Me.R4N1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.R4N1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.R4N1.Name = "R4N1"
        Me.R4N1.Size = New System.Drawing.Size(50, 21)
        Me.R4N1.TabIndex = 12
        Me.R4N1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R4N1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'R4
        '
        Me.R4.AutoSize = True
        Me.R4.Location = New System.Drawing.Point(17, 71)
        Me.R4.Name = "R4"
        Me.R4.Size = New System.Drawing.Size(47, 16)
        Me.R4.TabIndex = 11
        Me.R4.Text = "基于"
        Me.R4.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(275, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "为"
        '
        'R2N2
        '
        Me.R2N2.Location = New System.Drawing.Point(214, 43)
        Me.R2N2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.R2N2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.R2N2.Name = "R2N2"
        Me.R2N2.Size = New System.Drawing.Size(50, 21)
        Me.R2N2.TabIndex = 4
        Me.R2N2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R2N2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(117, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "选择最大[列/行]"
        '
        'R2N1
        '
        Me.R2N1.Location = New System.Drawing.Point(65, 43)
        Me.R2N1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.R2N1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.R2N1.Name = "R2N1"
        Me.R2N1.Size = New System.Drawing.Size(50, 21)
        Me.R2N1.TabIndex = 2
        Me.R2N1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R2N1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'R2
        '
        Me.R2.AutoSize = True
        Me.R2.Location = New System.Drawing.Point(16, 45)
        Me.R2.Name = "R2"
        Me.R2.Size = New System.Drawing.Size(47, 16)
        Me.R2.TabIndex = 1
        Me.R2.Text = "选择[列/行]"
        Me.R2.UseVisualStyleBackColor = True
        '
        'R1
        '
        Me.R1.AutoSize = True
        Me.R1.Checked = True
        Me.R1.Location = New System.Drawing.Point(16, 20)
        Me.R1.Name = "R1"
        Me.R1.Size = New System.Drawing.Size(71, 16)
        Me.R1.TabIndex = 0
        Me.R1.TabStop = True
        Me.R1.Text = "固定[列/行]"
        Me.R1.UseVisualStyleBackColor = True
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(299, 368)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(80, 30)
        Me.Command2.TabIndex = 32
        Me.Command2.Text = "关闭"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(99, 368)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(87, 30)
        Me.Command1.TabIndex = 31
        Me.Command1.Text = "使用"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.FW3)
        Me.Frame2.Controls.Add(Me.FW2)
        Me.Frame2.Controls.Add(Me.FW1)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(5, 4)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(420, 41)
        Me.Frame2.TabIndex = 27
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "选择窗体"
        '
        'FW3
        '
        Me.FW3.AutoSize = True
        Me.FW3.BackColor = System.Drawing.SystemColors.Control
        Me.FW3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW3.Location = New System.Drawing.Point(191, 17)
        Me.FW3.Margin = New System.Windows.Forms.Padding(2)
        Me.FW3.Name = "FW3"
        Me.FW3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW3.Size = New System.Drawing.Size(155, 16)
        Me.FW3.TabIndex = 7
        Me.FW3.Text = "选择工作簿"
        Me.FW3.UseVisualStyleBackColor = False
        '
        'FW2
        '
        Me.FW2.AutoSize = True
        Me.FW2.BackColor = System.Drawing.SystemColors.Control
        Me.FW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW2.Location = New System.Drawing.Point(96, 17)
        Me.FW2.Margin = New System.Windows.Forms.Padding(2)
        Me.FW2.Name = "FW2"
        Me.FW2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW2.Size = New System.Drawing.Size(83, 16)
        Me.FW2.TabIndex = 6
        Me.FW2.Text = "当前工作簿"
        Me.FW2.UseVisualStyleBackColor = False
        '
        'FW1
        '
        Me.FW1.AutoSize = True
        Me.FW1.BackColor = System.Drawing.SystemColors.Control
        Me.FW1.Checked = True
        Me.FW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW1.Location = New System.Drawing.Point(7, 17)
        Me.FW1.Margin = New System.Windows.Forms.Padding(2)
        Me.FW1.Name = "FW1"
        Me.FW1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW1.Size = New System.Drawing.Size(71, 16)
        Me.FW1.TabIndex = 5
        Me.FW1.TabStop = True
        Me.FW1.Text = "当前工作表"
        Me.FW1.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton7)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 319)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(424, 44)
        Me.GroupBox3.TabIndex = 34
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "选择窗体"
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Checked = True
        Me.RadioButton7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton7.Location = New System.Drawing.Point(187, 18)
        Me.RadioButton7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "选择工作簿"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton6.Location = New System.Drawing.Point(13, 19)
        Me.RadioButton6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.Text = "当前工作簿"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'cHLGS
        '
        Me.cHLGS.AutoSize = True
        Me.cHLGS.Checked = True
        Me.cHLGS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cHLGS.Location = New System.Drawing.Point(19, 297)
        Me.cHLGS.Name = "cHLGS"
        Me.cHLGS.Size = New System.Drawing.Size(132, 16)
        Me.cHLGS.TabIndex = 35
        Me.cHLGS.Text = "不指定工作簿名称"
        Me.cHLGS.UseVisualStyleBackColor = True
        '
        'cBL
        '
        Me.cBL.AutoSize = True
        Me.cBL.Checked = True
        Me.cBL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cBL.Location = New System.Drawing.Point(196, 298)
        Me.cBL.Name = "cBL"
        Me.cBL.Size = New System.Drawing.Size(144, 16)
        Me.cBL.TabIndex = 36
        Me.cBL.Text = "路径级联保持一致"
        Me.cBL.UseVisualStyleBackColor = True
        '
        'chk_PLnotClosing
        '
        Me.chk_PLnotClosing.AutoSize = True
        Me.chk_PLnotClosing.Location = New System.Drawing.Point(442, 380)
        Me.chk_PLnotClosing.Name = "chk_PLnotClosing"
        Me.chk_PLnotClosing.Size = New System.Drawing.Size(240, 16)
        Me.chk_PLnotClosing.TabIndex = 49
        Me.chk_PLnotClosing.Text = ""
        Me.chk_PLnotClosing.UseVisualStyleBackColor = True
        '
        'ZFCDX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(436, 403)
        Me.Controls.Add(Me.chk_PLnotClosing)
        Me.Controls.Add(Me.cBL)
        Me.Controls.Add(Me.cHLGS)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame2)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ZFCDX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "文件与粘贴"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.R4N2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R6N1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R5N1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R4N1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R2N2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R2N1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
