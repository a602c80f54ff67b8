Partial Class WJHB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Option5 = New System.Windows.Forms.RadioButton()
        Me.Option6 = New System.Windows.Forms.RadioButton()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.MH = New System.Windows.Forms.CheckBox()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.VScroll1 = New System.Windows.Forms.VScrollBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Check3 = New System.Windows.Forms.CheckBox()
        Me.BCSZ = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.常规合并 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Czml = New System.Windows.Forms.CheckBox()
        Me.cWJJ = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.拼合式合并 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.FW2combo = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.N2 = New System.Windows.Forms.NumericUpDown()
        Me.N1 = New System.Windows.Forms.NumericUpDown()
        Me.FW2 = New System.Windows.Forms.RadioButton()
        Me.FW1 = New System.Windows.Forms.RadioButton()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FW2ts = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.AreaCombo = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Czml2 = New System.Windows.Forms.CheckBox()
        Me.cWJJ2 = New System.Windows.Forms.CheckBox()
        Me.Check5 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.执行追加合并 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Check4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.常规合并.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.拼合式合并.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.N2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Option5)
        Me.Frame2.Controls.Add(Me.Option6)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(3, 288)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(645, 54)
        Me.Frame2.TabIndex = 7
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "选择字段行合并方式，并执行关键字整理"
        '
        'Option5
        '
        Me.Option5.AutoSize = True
        Me.Option5.BackColor = System.Drawing.SystemColors.Control
        Me.Option5.Checked = True
        Me.Option5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.Location = New System.Drawing.Point(56, 26)
        Me.Option5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Option5.Name = "Option5"
        Me.Option5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option5.Size = New System.Drawing.Size(88, 19)
        Me.Option5.TabIndex = 17
        Me.Option5.TabStop = True
        Me.Option5.Text = "横向拼合"
        Me.Option5.UseVisualStyleBackColor = False
        '
        'Option6
        '
        Me.Option6.AutoSize = True
        Me.Option6.BackColor = System.Drawing.SystemColors.Control
        Me.Option6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option6.Location = New System.Drawing.Point(239, 25)
        Me.Option6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Option6.Name = "Option6"
        Me.Option6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option6.Size = New System.Drawing.Size(88, 19)
        Me.Option6.TabIndex = 16
        Me.Option6.TabStop = True
        Me.Option6.Text = "纵向拼合"
        Me.Option6.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(475, 382)
        Me.Command2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(109, 34)
        Me.Command2.TabIndex = 6
        Me.Command2.Text = "关闭本窗体"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(23, 382)
        Me.Command1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(109, 34)
        Me.Command1.TabIndex = 5
        Me.Command1.Text = "开始合并"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.MH)
        Me.Frame1.Controls.Add(Me.Option4)
        Me.Frame1.Controls.Add(Me.Text1)
        Me.Frame1.Controls.Add(Me.Option2)
        Me.Frame1.Controls.Add(Me.Option1)
        Me.Frame1.Controls.Add(Me.Option3)
        Me.Frame1.Controls.Add(Me.VScroll1)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Text2)
        Me.Frame1.Controls.Add(Me.Check1)
        Me.Frame1.Controls.Add(Me.Check2)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(3, 34)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(647, 178)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "同一工作表中不同区域数据拼合"
        '
        'MH
        '
        Me.MH.AutoSize = True
        Me.MH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MH.Location = New System.Drawing.Point(245, 114)
        Me.MH.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MH.Name = "MH"
        Me.MH.Size = New System.Drawing.Size(89, 19)
        Me.MH.TabIndex = 29
        Me.MH.Text = "字段行有相同的不进行合并时，保留这些字段行"
        Me.ToolTip1.SetToolTip(Me.MH, "合并时覆盖")
        Me.MH.UseVisualStyleBackColor = True
        Me.MH.Visible = False
        '
        'Option4
        '
        Me.Option4.AutoSize = True
        Me.Option4.BackColor = System.Drawing.SystemColors.Control
        Me.Option4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.Location = New System.Drawing.Point(9, 148)
        Me.Option4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Option4.Name = "Option4"
        Me.Option4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option4.Size = New System.Drawing.Size(268, 19)
        Me.Option4.TabIndex = 30
        Me.Option4.TabStop = True
        Me.Option4.Text = "分析表头,识别字段进行合并"
        Me.Option4.UseVisualStyleBackColor = False
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(201, 48)
        Me.Text1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(36, 25)
        Me.Text1.TabIndex = 21
        Me.Text1.Text = "22"
        Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Option2
        '
        Me.Option2.AutoSize = True
        Me.Option2.BackColor = System.Drawing.SystemColors.Control
        Me.Option2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.Location = New System.Drawing.Point(9, 50)
        Me.Option2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Option2.Name = "Option2"
        Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option2.Size = New System.Drawing.Size(178, 19)
        Me.Option2.TabIndex = 27
        Me.Option2.TabStop = True
        Me.Option2.Text = "各表放置到各工作表"
        Me.Option2.UseVisualStyleBackColor = False
        '
        'Option1
        '
        Me.Option1.AutoSize = True
        Me.Option1.BackColor = System.Drawing.SystemColors.Control
        Me.Option1.Checked = True
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.Location = New System.Drawing.Point(9, 24)
        Me.Option1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Option1.Name = "Option1"
        Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1.Size = New System.Drawing.Size(263, 19)
        Me.Option1.TabIndex = 28
        Me.Option1.TabStop = True
        Me.Option1.Text = "第一列相同的放置一起,排序按第一列,相加,追加"
        Me.Option1.UseVisualStyleBackColor = False
        '
        'Option3
        '
        Me.Option3.AutoSize = True
        Me.Option3.BackColor = System.Drawing.SystemColors.Control
        Me.Option3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.Location = New System.Drawing.Point(9, 82)
        Me.Option3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Option3.Name = "Option3"
        Me.Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option3.Size = New System.Drawing.Size(283, 19)
        Me.Option3.TabIndex = 26
        Me.Option3.TabStop = True
        Me.Option3.Text = "区域2相邻的各单元格内容合并到一个单元格"
        Me.Option3.UseVisualStyleBackColor = False
        '
        'VScroll1
        '
        Me.VScroll1.Cursor = System.Windows.Forms.Cursors.Default
        Me.VScroll1.LargeChange = 1
        Me.VScroll1.Location = New System.Drawing.Point(233, 49)
        Me.VScroll1.Maximum = 256
        Me.VScroll1.Minimum = 1
        Me.VScroll1.Name = "VScroll1"
        Me.VScroll1.Size = New System.Drawing.Size(18, 21)
        Me.VScroll1.TabIndex = 20
        Me.VScroll1.TabStop = True
        Me.VScroll1.Value = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(261, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "找到的文件"
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(29, 110)
        Me.Text2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(211, 25)
        Me.Text2.TabIndex = 18
        Me.Text2.Visible = False
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(355, 50)
        Me.Check1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(194, 19)
        Me.Check1.TabIndex = 17
        Me.Check1.Text = "不合并区"
        Me.Check1.UseVisualStyleBackColor = False
        Me.Check1.Visible = False
        '
        'Check2
        '
        Me.Check2.AutoSize = True
        Me.Check2.BackColor = System.Drawing.SystemColors.Control
        Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check2.Location = New System.Drawing.Point(355, 112)
        Me.Check2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Check2.Name = "Check2"
        Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check2.Size = New System.Drawing.Size(194, 19)
        Me.Check2.TabIndex = 25
        Me.Check2.Text = "不合并区"
        Me.Check2.UseVisualStyleBackColor = False
        Me.Check2.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "提示"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox1.Location = New System.Drawing.Point(19, 352)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(262, 19)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "将F列添加到D列之后标记为空的C列"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "把后面区域的F1位置单元格内容删掉")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'BCSZ
        '
        Me.BCSZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.BCSZ.Location = New System.Drawing.Point(15, 125)
        Me.BCSZ.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCSZ.Name = "BCSZ"
        Me.BCSZ.Size = New System.Drawing.Size(147, 29)
        Me.BCSZ.TabIndex = 30
        Me.BCSZ.Text = "执行定框和移动"
        Me.ToolTip1.SetToolTip(Me.BCSZ, "设置定框区域起始行、列，并按此设置移动定框区域。注：不是执行移动数据的动作，移动后可" &
        "以看到效果吗，可以撤销。")
        Me.BCSZ.UseVisualStyleBackColor = True
        Me.BCSZ.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.常规合并)
        Me.TabControl1.Controls.Add(Me.拼合式合并)
        Me.TabControl1.Location = New System.Drawing.Point(3, 2)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(665, 456)
        Me.TabControl1.TabIndex = 9
        '
        '常规合并
        '
        Me.常规合并.BackColor = System.Drawing.SystemColors.Control
        Me.常规合并.Controls.Add(Me.GroupBox6)
        Me.常规合并.Controls.Add(Me.Button1)
        Me.常规合并.Controls.Add(Me.Label2)
        Me.常规合并.Controls.Add(Me.Frame1)
        Me.常规合并.Controls.Add(Me.CheckBox1)
        Me.常规合并.Controls.Add(Me.Command1)
        Me.常规合并.Controls.Add(Me.Frame2)
        Me.常规合并.Controls.Add(Me.Command2)
        Me.常规合并.Location = New System.Drawing.Point(4, 25)
        Me.常规合并.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.常规合并.Name = "常规合并"
        Me.常规合并.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.常规合并.Size = New System.Drawing.Size(657, 427)
        Me.常规合并.TabIndex = 0
        Me.常规合并.Text = "文件/工作表常规合并"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.LinkLabel3)
        Me.GroupBox6.Controls.Add(Me.Czml)
        Me.GroupBox6.Controls.Add(Me.cWJJ)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 222)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(640, 50)
        Me.GroupBox6.TabIndex = 20
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "选项"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(413, 22)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(37, 15)
        Me.LinkLabel3.TabIndex = 3
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "示例"
        '
        'Czml
        '
        Me.Czml.AutoSize = True
        Me.Czml.Enabled = False
        Me.Czml.Location = New System.Drawing.Point(233, 21)
        Me.Czml.Margin = New System.Windows.Forms.Padding(4)
        Me.Czml.Name = "Czml"
        Me.Czml.Size = New System.Drawing.Size(104, 19)
        Me.Czml.TabIndex = 1
        Me.Czml.Text = "移动定框"
        Me.Czml.UseVisualStyleBackColor = True
        '
        'cWJJ
        '
        Me.cWJJ.AutoSize = True
        Me.cWJJ.Location = New System.Drawing.Point(12, 21)
        Me.cWJJ.Margin = New System.Windows.Forms.Padding(4)
        Me.cWJJ.Name = "cWJJ"
        Me.cWJJ.Size = New System.Drawing.Size(179, 19)
        Me.cWJJ.TabIndex = 0
        Me.cWJJ.Text = "筛选入后续内容命名"
        Me.cWJJ.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(267, 382)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(109, 34)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "关闭本窗体"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(5, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(427, 15)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "注：在'要操作的文件夹'内保存要操作的目标工作薄，操作完毕生成的新工作薄也保存在该文件夹下。"
        '
        '拼合式合并
        '
        Me.拼合式合并.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.拼合式合并.Controls.Add(Me.GroupBox1)
        Me.拼合式合并.Controls.Add(Me.GroupBox2)
        Me.拼合式合并.Controls.Add(Me.Check5)
        Me.拼合式合并.Controls.Add(Me.Button3)
        Me.拼合式合并.Controls.Add(Me.执行追加合并)
        Me.拼合式合并.Controls.Add(Me.Button2)
        Me.拼合式合并.Controls.Add(Me.Check4)
        Me.拼合式合并.Controls.Add(Me.CheckBox3)
        Me.拼合式合并.Controls.Add(Me.Frame4)
        Me.拼合式合并.Controls.Add(Me.Label3)
        Me.拼合式合并.Location = New System.Drawing.Point(4, 25)
        Me.拼合式合并.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.拼合式合并.Name = "拼合式合并"
        Me.拼合式合并.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.拼合式合并.Size = New System.Drawing.Size(657, 427)
        Me.拼合式合并.TabIndex = 1
        Me.拼合式合并.Text = "单工作表拼合合并"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.FW2combo)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.BCSZ)
        Me.GroupBox1.Controls.Add(Me.N2)
        Me.GroupBox1.Controls.Add(Me.N1)
        Me.GroupBox1.Controls.Add(Me.FW2)
        Me.GroupBox1.Controls.Add(Me.FW1)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.Combo1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.FW2ts)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(3, 62)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(649, 161)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "要操作的文件（夹）"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.AreaCombo)
        Me.Panel2.Location = New System.Drawing.Point(341, 45)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 30)
        Me.Panel2.Visible = False
        '
        'AreaCombo
        '
        Me.AreaCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AreaCombo.Location = New System.Drawing.Point(3, 4)
        Me.AreaCombo.Name = "AreaCombo"
        Me.AreaCombo.Size = New System.Drawing.Size(190, 23)
        '
        'FW2combo
        '
        Me.FW2combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.FW2combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FW2combo.FormattingEnabled = True
        Me.FW2combo.Location = New System.Drawing.Point(103, 49)
        Me.FW2combo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FW2combo.Name = "FW2combo"
        Me.FW2combo.Size = New System.Drawing.Size(232, 23)
        Me.FW2combo.TabIndex = 26
        Me.FW2combo.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(169, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(382, 15)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "具有相同内容时(如编号、名称)，是指具有所有指定关键字都相同的几行"
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(404, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(233, 15)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "按相关内容格式处理数据并转直放置"
        '
        'N2
        '
        Me.N2.Location = New System.Drawing.Point(306, 87)
        Me.N2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.N2.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.N2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N2.Name = "N2"
        Me.N2.Size = New System.Drawing.Size(60, 25)
        Me.N2.TabIndex = 29
        Me.N2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'N1
        '
        Me.N1.Location = New System.Drawing.Point(47, 85)
        Me.N1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.N1.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.N1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N1.Name = "N1"
        Me.N1.Size = New System.Drawing.Size(60, 25)
        Me.N1.TabIndex = 28
        Me.N1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'FW2
        '
        Me.FW2.AutoSize = True
        Me.FW2.Cursor = System.Windows.Forms.Cursors.Default
        Me.FW2.Location = New System.Drawing.Point(192, 21)
        Me.FW2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FW2.Name = "FW2"
        Me.FW2.Size = New System.Drawing.Size(133, 19)
        Me.FW2.TabIndex = 25
        Me.FW2.Text = "目标区域中的重复项目合并为1项，并将后续内容挪到一起,某一选项有重复项(条件:第1,2列内容相同)" &
    "内容的转直放置"
        Me.FW2.UseVisualStyleBackColor = True
        '
        'FW1
        '
        Me.FW1.AutoSize = True
        Me.FW1.Checked = True
        Me.FW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW1.Location = New System.Drawing.Point(9, 22)
        Me.FW1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FW1.Name = "FW1"
        Me.FW1.Size = New System.Drawing.Size(118, 19)
        Me.FW1.TabIndex = 24
        Me.FW1.TabStop = True
        Me.FW1.Text = "第一列相同在一起,第一列排序,内容合并,某一选项有两项以上相同内容转直放置"
        Me.FW1.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LinkLabel1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(372, 24)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(105, 15)
        Me.LinkLabel1.TabIndex = 23
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "查看操作说明文件"
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.Items.AddRange(New Object() {"直观排序", "特殊排序"})
        Me.Combo1.Location = New System.Drawing.Point(196, 87)
        Me.Combo1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(72, 23)
        Me.Combo1.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(37, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "操作"
        '
        'FW2ts
        '
        Me.FW2ts.AutoSize = True
        Me.FW2ts.Location = New System.Drawing.Point(12, 54)
        Me.FW2ts.Name = "FW2ts"
        Me.FW2ts.Size = New System.Drawing.Size(97, 15)
        Me.FW2ts.TabIndex = 27
        Me.FW2ts.Text = "字段设置在："
        Me.FW2ts.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.LinkLabel2)
        Me.GroupBox2.Controls.Add(Me.Czml2)
        Me.GroupBox2.Controls.Add(Me.cWJJ2)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 221)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(652, 50)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 21)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 15)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "选择总表的位置："
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(548, 22)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(37, 15)
        Me.LinkLabel2.TabIndex = 3
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "示例"
        '
        'Czml2
        '
        Me.Czml2.AutoSize = True
        Me.Czml2.Enabled = False
        Me.Czml2.Location = New System.Drawing.Point(405, 20)
        Me.Czml2.Margin = New System.Windows.Forms.Padding(4)
        Me.Czml2.Name = "Czml2"
        Me.Czml2.Size = New System.Drawing.Size(104, 19)
        Me.Czml2.TabIndex = 1
        Me.Czml2.Text = "移动定框"
        Me.Czml2.UseVisualStyleBackColor = True
        '
        'cWJJ2
        '
        Me.cWJJ2.AutoSize = True
        Me.cWJJ2.Location = New System.Drawing.Point(159, 20)
        Me.cWJJ2.Margin = New System.Windows.Forms.Padding(4)
        Me.cWJJ2.Name = "cWJJ2"
        Me.cWJJ2.Size = New System.Drawing.Size(179, 19)
        Me.cWJJ2.TabIndex = 0
        Me.cWJJ2.Text = "筛选入后续内容命名"
        Me.cWJJ2.UseVisualStyleBackColor = True
        '
        'Check5
        '
        Me.Check5.AutoSize = True
        Me.Check5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check5.Location = New System.Drawing.Point(19, 352)
        Me.Check5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Check5.Name = "Check5"
        Me.Check5.Size = New System.Drawing.Size(338, 19)
        Me.Check5.TabIndex = 42
        Me.Check5.Text = "想和其他文件夹内工作表合并，则在其中几个表外同时多选时选此"
        Me.Check5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(229, 381)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(103, 35)
        Me.Button3.TabIndex = 34
        Me.Button3.Text = "关闭本窗体"
        Me.Button3.UseVisualStyleBackColor = False
        '
        '执行追加合并
        '
        Me.执行追加合并.BackColor = System.Drawing.SystemColors.Control
        Me.执行追加合并.Cursor = System.Windows.Forms.Cursors.Hand
        Me.执行追加合并.ForeColor = System.Drawing.SystemColors.ControlText
        Me.执行追加合并.Location = New System.Drawing.Point(49, 382)
        Me.执行追加合并.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.执行追加合并.Name = "执行追加合并"
        Me.执行追加合并.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.执行追加合并.Size = New System.Drawing.Size(101, 34)
        Me.执行追加合并.TabIndex = 32
        Me.执行追加合并.Text = "开始合并"
        Me.执行追加合并.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(396, 381)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(101, 34)
        Me.Button2.TabIndex = 33
        Me.Button2.Text = "关闭本窗体"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Check4
        '
        Me.Check4.AutoSize = True
        Me.Check4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check4.Location = New System.Drawing.Point(292, 328)
        Me.Check4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Check4.Name = "Check4"
        Me.Check4.Size = New System.Drawing.Size(224, 19)
        Me.Check4.TabIndex = 31
        Me.Check4.Text = "不合并，将'不合并'内容另存为文件"
        Me.Check4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox3.Location = New System.Drawing.Point(19, 328)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox3.Size = New System.Drawing.Size(239, 19)
        Me.CheckBox3.TabIndex = 30
        Me.CheckBox3.Text = "合并时不操作左边的列"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.Label8)
        Me.Frame4.Controls.Add(Me.CheckBox4)
        Me.Frame4.Controls.Add(Me.CheckBox2)
        Me.Frame4.Controls.Add(Me.Check3)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(3, 269)
        Me.Frame4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(649, 48)
        Me.Frame4.TabIndex = 28
        Me.Frame4.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 21)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 15)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "选择工作表："
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox4.Location = New System.Drawing.Point(289, 19)
        Me.CheckBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox4.Size = New System.Drawing.Size(89, 19)
        Me.CheckBox4.TabIndex = 20
        Me.CheckBox4.Text = "字段收集"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox2.Location = New System.Drawing.Point(411, 19)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox2.Size = New System.Drawing.Size(89, 19)
        Me.CheckBox2.TabIndex = 19
        Me.CheckBox2.Text = "各文件内表格最上行为字段"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'Check3
        '
        Me.Check3.AutoSize = True
        Me.Check3.BackColor = System.Drawing.SystemColors.Control
        Me.Check3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check3.Location = New System.Drawing.Point(156, 16)
        Me.Check3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Check3.Name = "Check3"
        Me.Check3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check3.Size = New System.Drawing.Size(89, 19)
        Me.Check3.TabIndex = 18
        Me.Check3.Text = "字段收集"
        Me.Check3.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(5, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(414, 45)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "此处选择工作表以后的上述各个选项设置都以工作表为单位进行保存，有新的设置或更改，请点击执行更新设置," &
    "没有任何改变则请点击还原设置，无变革则自动保存。"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(113, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 15)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "状态"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(278, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 15)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "行："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(372, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 15)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "列："
        '
        'WJHB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(668, 459)
        Me.Controls.Add(Me.TabControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WJHB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "多文件移入总表"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.常规合并.ResumeLayout(False)
        Me.常规合并.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.拼合式合并.ResumeLayout(False)
        Me.拼合式合并.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.N2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
