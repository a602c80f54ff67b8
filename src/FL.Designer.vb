<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FL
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Scroll终止行号 = New System.Windows.Forms.VScrollBar()
        Me.Text终止行号 = New System.Windows.Forms.TextBox()
        Me.Scroll起始行号 = New System.Windows.Forms.VScrollBar()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Text起始行号 = New System.Windows.Forms.TextBox()
        Me.Scroll每页行数 = New System.Windows.Forms.VScrollBar()
        Me.Text每页行数 = New System.Windows.Forms.TextBox()
        Me.Scroll每栏列数 = New System.Windows.Forms.VScrollBar()
        Me.Text每栏列数 = New System.Windows.Forms.TextBox()
        Me.Scroll每页栏数 = New System.Windows.Forms.VScrollBar()
        Me.Text每页栏数 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Check新增工作表 = New System.Windows.Forms.CheckBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.DYYL = New System.Windows.Forms.CheckBox()
        Me.Check分页符 = New System.Windows.Forms.CheckBox()
        Me.Check缩放 = New System.Windows.Forms.CheckBox()
        Me.Check每页独立表头 = New System.Windows.Forms.CheckBox()
        Me.Check清除公式 = New System.Windows.Forms.CheckBox()
        Me.链接方式 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(94, 193)
        Me.Command3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(109, 31)
        Me.Command3.TabIndex = 22
        Me.Command3.Text = "完成(&D)"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(305, 193)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(91, 31)
        Me.Command2.TabIndex = 21
        Me.Command2.Text = "浏览(&B)"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(7, 193)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(83, 31)
        Me.Command1.TabIndex = 20
        Me.Command1.Text = "试运行"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Scroll终止行号
        '
        Me.Scroll终止行号.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Scroll终止行号.LargeChange = 1
        Me.Scroll终止行号.Location = New System.Drawing.Point(150, 148)
        Me.Scroll终止行号.Maximum = 32767
        Me.Scroll终止行号.Minimum = 1
        Me.Scroll终止行号.Name = "Scroll终止行号"
        Me.Scroll终止行号.Size = New System.Drawing.Size(13, 20)
        Me.Scroll终止行号.TabIndex = 18
        Me.Scroll终止行号.TabStop = True
        Me.Scroll终止行号.Value = 1
        '
        'Text终止行号
        '
        Me.Text终止行号.AcceptsReturn = True
        Me.Text终止行号.BackColor = System.Drawing.SystemColors.Window
        Me.Text终止行号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text终止行号.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text终止行号.Location = New System.Drawing.Point(101, 151)
        Me.Text终止行号.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Text终止行号.MaxLength = 0
        Me.Text终止行号.Name = "Text终止行号"
        Me.Text终止行号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text终止行号.Size = New System.Drawing.Size(51, 21)
        Me.Text终止行号.TabIndex = 17
        Me.Text终止行号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Scroll起始行号
        '
        Me.Scroll起始行号.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Scroll起始行号.LargeChange = 1
        Me.Scroll起始行号.Location = New System.Drawing.Point(150, 113)
        Me.Scroll起始行号.Maximum = 32767
        Me.Scroll起始行号.Minimum = 1
        Me.Scroll起始行号.Name = "Scroll起始行号"
        Me.Scroll起始行号.Size = New System.Drawing.Size(13, 20)
        Me.Scroll起始行号.TabIndex = 15
        Me.Scroll起始行号.TabStop = True
        Me.Scroll起始行号.Value = 1
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Scroll终止行号)
        Me.Frame1.Controls.Add(Me.Text终止行号)
        Me.Frame1.Controls.Add(Me.Scroll起始行号)
        Me.Frame1.Controls.Add(Me.Text起始行号)
        Me.Frame1.Controls.Add(Me.Scroll每页行数)
        Me.Frame1.Controls.Add(Me.Text每页行数)
        Me.Frame1.Controls.Add(Me.Scroll每栏列数)
        Me.Frame1.Controls.Add(Me.Text每栏列数)
        Me.Frame1.Controls.Add(Me.Scroll每页栏数)
        Me.Frame1.Controls.Add(Me.Text每页栏数)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(2, 1)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(187, 185)
        Me.Frame1.TabIndex = 23
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "页面设置"
        '
        'Text起始行号
        '
        Me.Text起始行号.AcceptsReturn = True
        Me.Text起始行号.BackColor = System.Drawing.SystemColors.Window
        Me.Text起始行号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text起始行号.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text起始行号.Location = New System.Drawing.Point(101, 115)
        Me.Text起始行号.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Text起始行号.MaxLength = 0
        Me.Text起始行号.Name = "Text起始行号"
        Me.Text起始行号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text起始行号.Size = New System.Drawing.Size(51, 21)
        Me.Text起始行号.TabIndex = 14
        Me.Text起始行号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Scroll每页行数
        '
        Me.Scroll每页行数.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Scroll每页行数.LargeChange = 1
        Me.Scroll每页行数.Location = New System.Drawing.Point(150, 81)
        Me.Scroll每页行数.Maximum = 32767
        Me.Scroll每页行数.Minimum = 1
        Me.Scroll每页行数.Name = "Scroll每页行数"
        Me.Scroll每页行数.Size = New System.Drawing.Size(13, 20)
        Me.Scroll每页行数.TabIndex = 12
        Me.Scroll每页行数.TabStop = True
        Me.Scroll每页行数.Value = 1
        '
        'Text每页行数
        '
        Me.Text每页行数.AcceptsReturn = True
        Me.Text每页行数.BackColor = System.Drawing.SystemColors.Window
        Me.Text每页行数.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text每页行数.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text每页行数.Location = New System.Drawing.Point(101, 84)
        Me.Text每页行数.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Text每页行数.MaxLength = 0
        Me.Text每页行数.Name = "Text每页行数"
        Me.Text每页行数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text每页行数.Size = New System.Drawing.Size(51, 21)
        Me.Text每页行数.TabIndex = 11
        Me.Text每页行数.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Scroll每栏列数
        '
        Me.Scroll每栏列数.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Scroll每栏列数.LargeChange = 1
        Me.Scroll每栏列数.Location = New System.Drawing.Point(150, 50)
        Me.Scroll每栏列数.Maximum = 32767
        Me.Scroll每栏列数.Minimum = 1
        Me.Scroll每栏列数.Name = "Scroll每栏列数"
        Me.Scroll每栏列数.Size = New System.Drawing.Size(13, 20)
        Me.Scroll每栏列数.TabIndex = 9
        Me.Scroll每栏列数.TabStop = True
        Me.Scroll每栏列数.Value = 1
        '
        'Text每栏列数
        '
        Me.Text每栏列数.AcceptsReturn = True
        Me.Text每栏列数.BackColor = System.Drawing.SystemColors.Window
        Me.Text每栏列数.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text每栏列数.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text每栏列数.Location = New System.Drawing.Point(101, 52)
        Me.Text每栏列数.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Text每栏列数.MaxLength = 0
        Me.Text每栏列数.Name = "Text每栏列数"
        Me.Text每栏列数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text每栏列数.Size = New System.Drawing.Size(51, 21)
        Me.Text每栏列数.TabIndex = 8
        Me.Text每栏列数.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Scroll每页栏数
        '
        Me.Scroll每页栏数.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Scroll每页栏数.LargeChange = 1
        Me.Scroll每页栏数.Location = New System.Drawing.Point(150, 19)
        Me.Scroll每页栏数.Maximum = 32767
        Me.Scroll每页栏数.Minimum = 2
        Me.Scroll每页栏数.Name = "Scroll每页栏数"
        Me.Scroll每页栏数.Size = New System.Drawing.Size(13, 20)
        Me.Scroll每页栏数.TabIndex = 6
        Me.Scroll每页栏数.TabStop = True
        Me.Scroll每页栏数.Value = 2
        '
        'Text每页栏数
        '
        Me.Text每页栏数.AcceptsReturn = True
        Me.Text每页栏数.BackColor = System.Drawing.SystemColors.Window
        Me.Text每页栏数.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text每页栏数.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text每页栏数.Location = New System.Drawing.Point(101, 21)
        Me.Text每页栏数.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Text每页栏数.MaxLength = 0
        Me.Text每页栏数.Name = "Text每页栏数"
        Me.Text每页栏数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text每页栏数.Size = New System.Drawing.Size(51, 21)
        Me.Text每页栏数.TabIndex = 5
        Me.Text每页栏数.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(11, 153)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(77, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "终止行号:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(11, 118)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "起始行号:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(11, 86)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "每页行数:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(11, 54)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "每页栏数:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(11, 24)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "每栏列数:"
        '
        'Check新增工作表
        '
        Me.Check新增工作表.AutoSize = True
        Me.Check新增工作表.BackColor = System.Drawing.SystemColors.Control
        Me.Check新增工作表.Checked = True
        Me.Check新增工作表.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check新增工作表.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check新增工作表.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check新增工作表.Location = New System.Drawing.Point(12, 18)
        Me.Check新增工作表.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Check新增工作表.Name = "Check新增工作表"
        Me.Check新增工作表.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check新增工作表.Size = New System.Drawing.Size(84, 16)
        Me.Check新增工作表.TabIndex = 20
        Me.Check新增工作表.Text = "每页新增工作表"
        Me.Check新增工作表.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.DYYL)
        Me.Frame2.Controls.Add(Me.Check分页符)
        Me.Frame2.Controls.Add(Me.Check缩放)
        Me.Frame2.Controls.Add(Me.Check每页独立表头)
        Me.Frame2.Controls.Add(Me.Check清除公式)
        Me.Frame2.Controls.Add(Me.链接方式)
        Me.Frame2.Controls.Add(Me.Check新增工作表)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(193, 2)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(203, 184)
        Me.Frame2.TabIndex = 24
        Me.Frame2.TabStop = False
        Me.Frame2.Text = ""
        '
        'DYYL
        '
        Me.DYYL.AutoSize = True
        Me.DYYL.BackColor = System.Drawing.SystemColors.Control
        Me.DYYL.Checked = True
        Me.DYYL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DYYL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DYYL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DYYL.Location = New System.Drawing.Point(12, 159)
        Me.DYYL.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.DYYL.Name = "DYYL"
        Me.DYYL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DYYL.Size = New System.Drawing.Size(96, 16)
        Me.DYYL.TabIndex = 26
        Me.DYYL.Text = "单页预览"
        Me.DYYL.UseVisualStyleBackColor = False
        '
        'Check分页符
        '
        Me.Check分页符.AutoSize = True
        Me.Check分页符.BackColor = System.Drawing.SystemColors.Control
        Me.Check分页符.Checked = True
        Me.Check分页符.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check分页符.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check分页符.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check分页符.Location = New System.Drawing.Point(12, 133)
        Me.Check分页符.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Check分页符.Name = "Check分页符"
        Me.Check分页符.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check分页符.Size = New System.Drawing.Size(84, 16)
        Me.Check分页符.TabIndex = 25
        Me.Check分页符.Text = "去除手动分页符"
        Me.Check分页符.UseVisualStyleBackColor = False
        '
        'Check缩放
        '
        Me.Check缩放.AutoSize = True
        Me.Check缩放.BackColor = System.Drawing.SystemColors.Control
        Me.Check缩放.Checked = True
        Me.Check缩放.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check缩放.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check缩放.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check缩放.Location = New System.Drawing.Point(12, 109)
        Me.Check缩放.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Check缩放.Name = "Check缩放"
        Me.Check缩放.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check缩放.Size = New System.Drawing.Size(114, 16)
        Me.Check缩放.TabIndex = 24
        Me.Check缩放.Text = "每页等比例缩放"
        Me.Check缩放.UseVisualStyleBackColor = False
        '
        'Check每页独立表头
        '
        Me.Check每页独立表头.AutoSize = True
        Me.Check每页独立表头.BackColor = System.Drawing.SystemColors.Control
        Me.Check每页独立表头.Checked = True
        Me.Check每页独立表头.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check每页独立表头.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check每页独立表头.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check每页独立表头.Location = New System.Drawing.Point(12, 86)
        Me.Check每页独立表头.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Check每页独立表头.Name = "Check每页独立表头"
        Me.Check每页独立表头.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check每页独立表头.Size = New System.Drawing.Size(96, 16)
        Me.Check每页独立表头.TabIndex = 23
        Me.Check每页独立表头.Text = "每页独立表头"
        Me.Check每页独立表头.UseVisualStyleBackColor = False
        '
        'Check清除公式
        '
        Me.Check清除公式.AutoSize = True
        Me.Check清除公式.BackColor = System.Drawing.SystemColors.Control
        Me.Check清除公式.Checked = True
        Me.Check清除公式.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check清除公式.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check清除公式.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check清除公式.Location = New System.Drawing.Point(12, 63)
        Me.Check清除公式.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Check清除公式.Name = "Check清除公式"
        Me.Check清除公式.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check清除公式.Size = New System.Drawing.Size(72, 16)
        Me.Check清除公式.TabIndex = 22
        Me.Check清除公式.Text = "清除公式"
        Me.Check清除公式.UseVisualStyleBackColor = False
        '
        '链接方式
        '
        Me.链接方式.AutoSize = True
        Me.链接方式.BackColor = System.Drawing.SystemColors.Control
        Me.链接方式.Cursor = System.Windows.Forms.Cursors.Hand
        Me.链接方式.ForeColor = System.Drawing.SystemColors.ControlText
        Me.链接方式.Location = New System.Drawing.Point(12, 40)
        Me.链接方式.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.链接方式.Name = "链接方式"
        Me.链接方式.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.链接方式.Size = New System.Drawing.Size(72, 16)
        Me.链接方式.TabIndex = 21
        Me.链接方式.Text = "链接方式"
        Me.链接方式.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(210, 193)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(91, 31)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "取消"
        Me.ToolTip1.SetToolTip(Me.Button1, "")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'FL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(400, 232)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "按页面分拆工作表"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Scroll终止行号 As System.Windows.Forms.VScrollBar
    Public WithEvents Text终止行号 As System.Windows.Forms.TextBox
    Public WithEvents Scroll起始行号 As System.Windows.Forms.VScrollBar
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Text起始行号 As System.Windows.Forms.TextBox
    Public WithEvents Scroll每页行数 As System.Windows.Forms.VScrollBar
    Public WithEvents Text每页行数 As System.Windows.Forms.TextBox
    Public WithEvents Scroll每栏列数 As System.Windows.Forms.VScrollBar
    Public WithEvents Text每栏列数 As System.Windows.Forms.TextBox
    Public WithEvents Scroll每页栏数 As System.Windows.Forms.VScrollBar
    Public WithEvents Text每页栏数 As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Check新增工作表 As System.Windows.Forms.CheckBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents DYYL As System.Windows.Forms.CheckBox
    Public WithEvents Check分页符 As System.Windows.Forms.CheckBox
    Public WithEvents Check缩放 As System.Windows.Forms.CheckBox
    Public WithEvents Check每页独立表头 As System.Windows.Forms.CheckBox
    Public WithEvents Check清除公式 As System.Windows.Forms.CheckBox
    Public WithEvents 链接方式 As System.Windows.Forms.CheckBox
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Button1 As System.Windows.Forms.Button
End Class
