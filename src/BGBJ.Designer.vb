<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BGBJ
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
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Check4 = New System.Windows.Forms.CheckBox()
        Me.Check3 = New System.Windows.Forms.CheckBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.YS = New System.Windows.Forms.Label()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me.按区域比较 = New System.Windows.Forms.TabPage()
        Me.XZQY2 = New System.Windows.Forms.Label()
        Me.XZQY1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.按工作表比较 = New System.Windows.Forms.TabPage()
        Me.C1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.C2 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.按工作簿比较 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MBWD = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SSTab1.SuspendLayout()
        Me.按区域比较.SuspendLayout()
        Me.按工作表比较.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.按工作簿比较.SuspendLayout()
        Me.SuspendLayout()
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(29, 343)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(99, 30)
        Me.Command2.TabIndex = 30
        Me.Command2.Text = "开始处理(&X)"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(297, 343)
        Me.Command3.Margin = New System.Windows.Forms.Padding(2)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(107, 30)
        Me.Command3.TabIndex = 31
        Me.Command3.Text = "取消(&E)"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.Check4)
        Me.Frame5.Controls.Add(Me.Check3)
        Me.Frame5.Controls.Add(Me.Check2)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(7, 219)
        Me.Frame5.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(426, 53)
        Me.Frame5.TabIndex = 35
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "表格2"
        '
        'Check4
        '
        Me.Check4.AutoSize = True
        Me.Check4.BackColor = System.Drawing.SystemColors.Control
        Me.Check4.Checked = True
        Me.Check4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check4.Location = New System.Drawing.Point(241, 26)
        Me.Check4.Margin = New System.Windows.Forms.Padding(2)
        Me.Check4.Name = "Check4"
        Me.Check4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check4.Size = New System.Drawing.Size(156, 16)
        Me.Check4.TabIndex = 32
        Me.Check4.Text = "表格2如果含有标题请勾选"
        Me.Check4.UseVisualStyleBackColor = False
        '
        'Check3
        '
        Me.Check3.AutoSize = True
        Me.Check3.BackColor = System.Drawing.SystemColors.Control
        Me.Check3.Checked = True
        Me.Check3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check3.Location = New System.Drawing.Point(122, 26)
        Me.Check3.Margin = New System.Windows.Forms.Padding(2)
        Me.Check3.Name = "Check3"
        Me.Check3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check3.Size = New System.Drawing.Size(72, 16)
        Me.Check3.TabIndex = 31
        Me.Check3.Text = "区域高亮"
        Me.Check3.UseVisualStyleBackColor = False
        '
        'Check2
        '
        Me.Check2.AutoSize = True
        Me.Check2.BackColor = System.Drawing.SystemColors.Control
        Me.Check2.Checked = True
        Me.Check2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check2.Location = New System.Drawing.Point(21, 26)
        Me.Check2.Margin = New System.Windows.Forms.Padding(2)
        Me.Check2.Name = "Check2"
        Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check2.Size = New System.Drawing.Size(60, 16)
        Me.Check2.TabIndex = 30
        Me.Check2.Text = "标题行"
        Me.Check2.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.Option1)
        Me.Frame4.Controls.Add(Me.Option2)
        Me.Frame4.Controls.Add(Me.Label3)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(6, 162)
        Me.Frame4.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(427, 53)
        Me.Frame4.TabIndex = 34
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "内容资料的对比结果展示！"
        '
        'Option1
        '
        Me.Option1.AutoSize = True
        Me.Option1.BackColor = System.Drawing.SystemColors.Control
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.Location = New System.Drawing.Point(23, 24)
        Me.Option1.Margin = New System.Windows.Forms.Padding(2)
        Me.Option1.Name = "Option1"
        Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1.Size = New System.Drawing.Size(131, 16)
        Me.Option1.TabIndex = 24
        Me.Option1.TabStop = True
        Me.Option1.Text = "保留原结构按位置对应"
        Me.Option1.UseVisualStyleBackColor = False
        '
        'Option2
        '
        Me.Option2.AutoSize = True
        Me.Option2.BackColor = System.Drawing.SystemColors.Control
        Me.Option2.Checked = True
        Me.Option2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.Location = New System.Drawing.Point(242, 24)
        Me.Option2.Margin = New System.Windows.Forms.Padding(2)
        Me.Option2.Name = "Option2"
        Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option2.Size = New System.Drawing.Size(119, 16)
        Me.Option2.TabIndex = 23
        Me.Option2.TabStop = True
        Me.Option2.Text = "按主键值所在行对应"
        Me.Option2.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(5, 22)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(62, 18)
        Me.Label3.TabIndex = 12
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me.Check1)
        Me.Frame1.Controls.Add(Me.YS)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(5, 279)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(428, 56)
        Me.Frame1.TabIndex = 33
        Me.Frame1.TabStop = False
        Me.Frame1.Text = ""
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(119, 18)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(113, 32)
        Me.Command1.TabIndex = 29
        Me.Command1.Text = "加载配置"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Checked = True
        Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(7, 27)
        Me.Check1.Margin = New System.Windows.Forms.Padding(2)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(108, 16)
        Me.Check1.TabIndex = 13
        Me.Check1.Text = "保存当前配置"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'YS
        '
        Me.YS.BackColor = System.Drawing.SystemColors.Control
        Me.YS.Cursor = System.Windows.Forms.Cursors.Default
        Me.YS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.YS.Location = New System.Drawing.Point(244, 20)
        Me.YS.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.YS.Name = "YS"
        Me.YS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YS.Size = New System.Drawing.Size(170, 26)
        Me.YS.TabIndex = 7
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.按区域比较)
        Me.SSTab1.Controls.Add(Me.按工作表比较)
        Me.SSTab1.Controls.Add(Me.按工作簿比较)
        Me.SSTab1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 25)
        Me.SSTab1.Location = New System.Drawing.Point(4, 2)
        Me.SSTab1.Margin = New System.Windows.Forms.Padding(2)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(429, 155)
        Me.SSTab1.TabIndex = 32
        '
        '按区域比较
        '
        Me.按区域比较.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.按区域比较.Controls.Add(Me.XZQY2)
        Me.按区域比较.Controls.Add(Me.XZQY1)
        Me.按区域比较.Controls.Add(Me.Label5)
        Me.按区域比较.Location = New System.Drawing.Point(4, 29)
        Me.按区域比较.Margin = New System.Windows.Forms.Padding(2)
        Me.按区域比较.Name = "按区域比较"
        Me.按区域比较.Padding = New System.Windows.Forms.Padding(2)
        Me.按区域比较.Size = New System.Drawing.Size(421, 122)
        Me.按区域比较.TabIndex = 2
        Me.按区域比较.Text = "按区域比较"
        '
        'XZQY2
        '
        Me.XZQY2.BackColor = System.Drawing.SystemColors.Control
        Me.XZQY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.XZQY2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XZQY2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XZQY2.Location = New System.Drawing.Point(150, 18)
        Me.XZQY2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.XZQY2.Name = "XZQY2"
        Me.XZQY2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XZQY2.Size = New System.Drawing.Size(132, 23)
        Me.XZQY2.TabIndex = 27
        Me.XZQY2.Text = ""
        Me.XZQY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'XZQY1
        '
        Me.XZQY1.BackColor = System.Drawing.SystemColors.Control
        Me.XZQY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.XZQY1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XZQY1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XZQY1.Location = New System.Drawing.Point(11, 18)
        Me.XZQY1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.XZQY1.Name = "XZQY1"
        Me.XZQY1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XZQY1.Size = New System.Drawing.Size(132, 23)
        Me.XZQY1.TabIndex = 26
        Me.XZQY1.Text = ""
        Me.XZQY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(4, 63)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(409, 49)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "在表格2中对应的值"
        '
        '按工作表比较
        '
        Me.按工作表比较.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.按工作表比较.Controls.Add(Me.C1)
        Me.按工作表比较.Controls.Add(Me.Label4)
        Me.按工作表比较.Controls.Add(Me.GroupBox2)
        Me.按工作表比较.Location = New System.Drawing.Point(4, 29)
        Me.按工作表比较.Margin = New System.Windows.Forms.Padding(2)
        Me.按工作表比较.Name = "按工作表比较"
        Me.按工作表比较.Size = New System.Drawing.Size(421, 122)
        Me.按工作表比较.TabIndex = 3
        Me.按工作表比较.Text = "按工作表比较"
        '
        'C1
        '
        Me.C1.BackColor = System.Drawing.SystemColors.Window
        Me.C1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.C1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.C1.Location = New System.Drawing.Point(136, 12)
        Me.C1.Margin = New System.Windows.Forms.Padding(2)
        Me.C1.Name = "C1"
        Me.C1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C1.Size = New System.Drawing.Size(197, 20)
        Me.C1.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(14, 15)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "对比面"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.Option4)
        Me.GroupBox2.Controls.Add(Me.Option3)
        Me.GroupBox2.Controls.Add(Me.C2)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(9, 38)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(401, 76)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'Option4
        '
        Me.Option4.AutoSize = True
        Me.Option4.BackColor = System.Drawing.SystemColors.Control
        Me.Option4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.Location = New System.Drawing.Point(127, 22)
        Me.Option4.Margin = New System.Windows.Forms.Padding(2)
        Me.Option4.Name = "Option4"
        Me.Option4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option4.Size = New System.Drawing.Size(95, 16)
        Me.Option4.TabIndex = 21
        Me.Option4.TabStop = True
        Me.Option4.Text = "下拉选择"
        Me.Option4.UseVisualStyleBackColor = False
        '
        'Option3
        '
        Me.Option3.AutoSize = True
        Me.Option3.BackColor = System.Drawing.SystemColors.Control
        Me.Option3.Checked = True
        Me.Option3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.Location = New System.Drawing.Point(14, 22)
        Me.Option3.Margin = New System.Windows.Forms.Padding(2)
        Me.Option3.Name = "Option3"
        Me.Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option3.Size = New System.Drawing.Size(95, 16)
        Me.Option3.TabIndex = 22
        Me.Option3.TabStop = True
        Me.Option3.Text = "浏览目录"
        Me.Option3.UseVisualStyleBackColor = False
        '
        'C2
        '
        Me.C2.BackColor = System.Drawing.SystemColors.Window
        Me.C2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.C2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.C2.Location = New System.Drawing.Point(127, 47)
        Me.C2.Margin = New System.Windows.Forms.Padding(2)
        Me.C2.Name = "C2"
        Me.C2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C2.Size = New System.Drawing.Size(197, 20)
        Me.C2.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(14, 50)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(89, 12)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "选择文件 资料1"
        '
        '按工作簿比较
        '
        Me.按工作簿比较.AllowDrop = True
        Me.按工作簿比较.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.按工作簿比较.Controls.Add(Me.Button1)
        Me.按工作簿比较.Controls.Add(Me.MBWD)
        Me.按工作簿比较.Controls.Add(Me.Label7)
        Me.按工作簿比较.Controls.Add(Me.Label6)
        Me.按工作簿比较.Location = New System.Drawing.Point(4, 29)
        Me.按工作簿比较.Margin = New System.Windows.Forms.Padding(2)
        Me.按工作簿比较.Name = "按工作簿比较"
        Me.按工作簿比较.Size = New System.Drawing.Size(421, 122)
        Me.按工作簿比较.TabIndex = 4
        Me.按工作簿比较.Text = "按工作簿比较"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(76, 37)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(158, 33)
        Me.Button1.TabIndex = 32
        Me.Button1.Text = "软件说明(&H)"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'MBWD
        '
        Me.MBWD.AllowDrop = True
        Me.MBWD.AutoSize = True
        Me.MBWD.BackColor = System.Drawing.SystemColors.Control
        Me.MBWD.Cursor = System.Windows.Forms.Cursors.Default
        Me.MBWD.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MBWD.ForeColor = System.Drawing.Color.Blue
        Me.MBWD.Location = New System.Drawing.Point(19, 83)
        Me.MBWD.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.MBWD.Name = "MBWD"
        Me.MBWD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MBWD.Size = New System.Drawing.Size(233, 24)
        Me.MBWD.TabIndex = 31
        Me.MBWD.Text = "目标位置"
        Me.MBWD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(10, 48)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "目标位置:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 9)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(131, 12)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "对比的主键项目"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(169, 343)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(91, 30)
        Me.Button2.TabIndex = 36
        Me.Button2.Text = "取消资料(&C)"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'BGBJ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command3
        Me.ClientSize = New System.Drawing.Size(437, 380)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.SSTab1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BGBJ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "表格比对(指定主键)---EXCEL必备工具箱V15.95"
        Me.TopMost = True
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.SSTab1.ResumeLayout(False)
        Me.按区域比较.ResumeLayout(False)
        Me.按工作表比较.ResumeLayout(False)
        Me.按工作表比较.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.按工作簿比较.ResumeLayout(False)
        Me.按工作簿比较.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents Check4 As System.Windows.Forms.CheckBox
    Public WithEvents Check3 As System.Windows.Forms.CheckBox
    Public WithEvents Check2 As System.Windows.Forms.CheckBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents YS As System.Windows.Forms.Label
    Public WithEvents SSTab1 As System.Windows.Forms.TabControl
    Friend WithEvents 按区域比较 As System.Windows.Forms.TabPage
    Friend WithEvents 按工作表比较 As System.Windows.Forms.TabPage
    Friend WithEvents 按工作簿比较 As System.Windows.Forms.TabPage
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents XZQY2 As System.Windows.Forms.Label
    Public WithEvents XZQY1 As System.Windows.Forms.Label
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents Option3 As System.Windows.Forms.RadioButton
    Public WithEvents Option4 As System.Windows.Forms.RadioButton
    Public WithEvents C2 As System.Windows.Forms.ComboBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents C1 As System.Windows.Forms.ComboBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents MBWD As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Button2 As System.Windows.Forms.Button
End Class
