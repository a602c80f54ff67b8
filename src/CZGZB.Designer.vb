Partial Class CZGZB
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.T1 = New System.Windows.Forms.TabPage()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.chkWJM = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T2 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ChkChange = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T4 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RadioFold = New System.Windows.Forms.RadioButton()
        Me.Radiofiles = New System.Windows.Forms.RadioButton()
        Me.Czml = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T3 = New System.Windows.Forms.TabPage()
        Me.cClearFormula = New System.Windows.Forms.CheckBox()
        Me.cWDdisplay = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.cClearFormat = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.T1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.T2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.T4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.T3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.T1)
        Me.TabControl1.Controls.Add(Me.T2)
        Me.TabControl1.Controls.Add(Me.T4)
        Me.TabControl1.Controls.Add(Me.T3)
        Me.TabControl1.Location = New System.Drawing.Point(3, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(568, 220)
        Me.TabControl1.TabIndex = 0
        '
        'T1
        '
        Me.T1.BackColor = System.Drawing.SystemColors.Control
        Me.T1.Controls.Add(Me.Button7)
        Me.T1.Controls.Add(Me.Button6)
        Me.T1.Controls.Add(Me.Button4)
        Me.T1.Controls.Add(Me.chkWJM)
        Me.T1.Controls.Add(Me.Label3)
        Me.T1.Controls.Add(Me.Button10)
        Me.T1.Controls.Add(Me.GroupBox1)
        Me.T1.Controls.Add(Me.Button9)
        Me.T1.Controls.Add(Me.Button5)
        Me.T1.Controls.Add(Me.ListBox1)
        Me.T1.Controls.Add(Me.Label2)
        Me.T1.Controls.Add(Me.Label1)
        Me.T1.Location = New System.Drawing.Point(4, 22)
        Me.T1.Name = "T1"
        Me.T1.Padding = New System.Windows.Forms.Padding(3)
        Me.T1.Size = New System.Drawing.Size(560, 194)
        Me.T1.TabIndex = 0
        Me.T1.Text = "显示批注"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(463, 102)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(73, 24)
        Me.Button7.TabIndex = 34
        Me.Button7.Text = "执行操作"
        Me.ToolTip1.SetToolTip(Me.Button7, "")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(463, 75)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(73, 24)
        Me.Button6.TabIndex = 33
        Me.Button6.Text = "打开"
        Me.ToolTip1.SetToolTip(Me.Button6, "")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(463, 50)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(73, 24)
        Me.Button4.TabIndex = 32
        Me.Button4.Text = "确认被换"
        Me.ToolTip1.SetToolTip(Me.Button4, "")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'chkWJM
        '
        Me.chkWJM.AutoSize = True
        Me.chkWJM.Location = New System.Drawing.Point(134, 135)
        Me.chkWJM.Name = "chkWJM"
        Me.chkWJM.Size = New System.Drawing.Size(240, 16)
        Me.chkWJM.TabIndex = 31
        Me.chkWJM.Text = "同时更改工作簿名"
        Me.chkWJM.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(557, 12)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "替换后应去掉列:"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(384, 102)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(73, 24)
        Me.Button10.TabIndex = 29
        Me.Button10.Text = "选定内容"
        Me.ToolTip1.SetToolTip(Me.Button10, "")
        Me.Button10.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 149)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(541, 40)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "替换方式选择："
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton4.Location = New System.Drawing.Point(239, 15)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(191, 16)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = ""
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton3.Location = New System.Drawing.Point(124, 15)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(77, 16)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "普通替换"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(384, 77)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(73, 24)
        Me.Button9.TabIndex = 28
        Me.Button9.Text = "替换应用"
        Me.ToolTip1.SetToolTip(Me.Button9, "")
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(384, 51)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(73, 24)
        Me.Button5.TabIndex = 27
        Me.Button5.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button5, "新建文件夹")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(122, 52)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(255, 76)
        Me.ListBox1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(54, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 49)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "在步骤二下点击读取"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(485, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "在步骤二下点击读取："
        '
        'T2
        '
        Me.T2.BackColor = System.Drawing.SystemColors.Control
        Me.T2.Controls.Add(Me.GroupBox3)
        Me.T2.Controls.Add(Me.Label7)
        Me.T2.Controls.Add(Me.Label5)
        Me.T2.Controls.Add(Me.GroupBox2)
        Me.T2.Controls.Add(Me.Label6)
        Me.T2.Location = New System.Drawing.Point(4, 22)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(560, 194)
        Me.T2.TabIndex = 3
        Me.T2.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ChkChange)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 125)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(503, 60)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        '
        'ChkChange
        '
        Me.ChkChange.AutoSize = True
        Me.ChkChange.Checked = True
        Me.ChkChange.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkChange.Location = New System.Drawing.Point(7, 37)
        Me.ChkChange.Name = "ChkChange"
        Me.ChkChange.Size = New System.Drawing.Size(378, 16)
        Me.ChkChange.TabIndex = 37
        Me.ChkChange.Text = ""
        Me.ChkChange.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(431, 12)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "替换按钮所在列:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(14, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(467, 24)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(347, 12)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "替换方式选择："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(503, 43)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(149, 12)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "此处为替换。"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton2.Location = New System.Drawing.Point(333, 18)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(143, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "上月首位的那一天"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton1.Location = New System.Drawing.Point(161, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(143, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Text = ""
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(473, 12)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = ""
        '
        'T4
        '
        Me.T4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.T4.Controls.Add(Me.GroupBox6)
        Me.T4.Controls.Add(Me.GroupBox5)
        Me.T4.Controls.Add(Me.Label16)
        Me.T4.Controls.Add(Me.Label14)
        Me.T4.Location = New System.Drawing.Point(4, 22)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(560, 194)
        Me.T4.TabIndex = 4
        Me.T4.Text = "查找替换"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.RadioFold)
        Me.GroupBox6.Controls.Add(Me.Radiofiles)
        Me.GroupBox6.Controls.Add(Me.Czml)
        Me.GroupBox6.Location = New System.Drawing.Point(10, 34)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(536, 49)
        Me.GroupBox6.TabIndex = 39
        Me.GroupBox6.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 12)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "鼠标移动到按钮上会出现文字提示功能"
        '
        'RadioFold
        '
        Me.RadioFold.AutoSize = True
        Me.RadioFold.Location = New System.Drawing.Point(247, 18)
        Me.RadioFold.Name = "RadioFold"
        Me.RadioFold.Size = New System.Drawing.Size(83, 16)
        Me.RadioFold.TabIndex = 3
        Me.RadioFold.Text = ""
        Me.RadioFold.UseVisualStyleBackColor = True
        '
        'Radiofiles
        '
        Me.Radiofiles.AutoSize = True
        Me.Radiofiles.Checked = True
        Me.Radiofiles.Location = New System.Drawing.Point(110, 18)
        Me.Radiofiles.Name = "Radiofiles"
        Me.Radiofiles.Size = New System.Drawing.Size(95, 16)
        Me.Radiofiles.TabIndex = 2
        Me.Radiofiles.TabStop = True
        Me.Radiofiles.Text = ""
        Me.Radiofiles.UseVisualStyleBackColor = True
        '
        'Czml
        '
        Me.Czml.AutoSize = True
        Me.Czml.Enabled = False
        Me.Czml.Location = New System.Drawing.Point(388, 19)
        Me.Czml.Name = "Czml"
        Me.Czml.Size = New System.Drawing.Size(84, 16)
        Me.Czml.TabIndex = 1
        Me.Czml.Text = ""
        Me.Czml.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TextBox1)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 99)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(536, 58)
        Me.GroupBox5.TabIndex = 38
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "语法错误"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Location = New System.Drawing.Point(132, 23)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(378, 21)
        Me.TextBox1.TabIndex = 37
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(13, 26)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(113, 12)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "--01-0节假日---"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(293, 12)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "上月末的那一天"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(22, 170)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(257, 12)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "】选择列表项："
        '
        'T3
        '
        Me.T3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.T3.Controls.Add(Me.cClearFormat)
        Me.T3.Controls.Add(Me.cClearFormula)
        Me.T3.Controls.Add(Me.cWDdisplay)
        Me.T3.Controls.Add(Me.Label13)
        Me.T3.Controls.Add(Me.GroupBox4)
        Me.T3.Controls.Add(Me.LinkLabel1)
        Me.T3.Controls.Add(Me.Label11)
        Me.T3.Controls.Add(Me.Label10)
        Me.T3.Location = New System.Drawing.Point(4, 22)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(560, 194)
        Me.T3.TabIndex = 2
        Me.T3.Text = "图表绘制"
        '
        'cClearFormula
        '
        Me.cClearFormula.AutoSize = True
        Me.cClearFormula.Checked = True
        Me.cClearFormula.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cClearFormula.Location = New System.Drawing.Point(249, 101)
        Me.cClearFormula.Name = "cClearFormula"
        Me.cClearFormula.Size = New System.Drawing.Size(72, 16)
        Me.cClearFormula.TabIndex = 38
        Me.cClearFormula.Text = ""
        Me.cClearFormula.UseVisualStyleBackColor = True
        '
        'cWDdisplay
        '
        Me.cWDdisplay.AutoSize = True
        Me.cWDdisplay.Checked = True
        Me.cWDdisplay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cWDdisplay.Location = New System.Drawing.Point(37, 101)
        Me.cWDdisplay.Name = "cWDdisplay"
        Me.cWDdisplay.Size = New System.Drawing.Size(192, 16)
        Me.cWDdisplay.TabIndex = 37
        Me.cWDdisplay.Text = ""
        Me.cWDdisplay.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(35, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(281, 12)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "替换模式"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.RadioButton6)
        Me.GroupBox4.Controls.Add(Me.RadioButton5)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 139)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(541, 40)
        Me.GroupBox4.TabIndex = 35
        Me.GroupBox4.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 12)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "替换方式选择："
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton6.Location = New System.Drawing.Point(239, 15)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(191, 16)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.Text = ""
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton5.Location = New System.Drawing.Point(124, 15)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(77, 16)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "普通替换"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(377, 68)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(125, 12)
        Me.LinkLabel1.TabIndex = 34
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "图表幻灯"
        Me.ToolTip1.SetToolTip(Me.LinkLabel1, "图表幻灯")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 65)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(329, 24)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "选择要添加的图表绘制方式："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(539, 36)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(262, 239)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "选择..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(371, 239)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "关闭(&C)"
        Me.ToolTip1.SetToolTip(Me.Button2, "")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Location = New System.Drawing.Point(473, 239)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "应用(&A)"
        Me.ToolTip1.SetToolTip(Me.Button3, "")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = ""
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 223)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(566, 10)
        Me.ProgressBar1.TabIndex = 6
        Me.ProgressBar1.Visible = False
        '
        'cClearFormat
        '
        Me.cClearFormat.AutoSize = True
        Me.cClearFormat.Location = New System.Drawing.Point(379, 101)
        Me.cClearFormat.Name = "cClearFormat"
        Me.cClearFormat.Size = New System.Drawing.Size(72, 16)
        Me.cClearFormat.TabIndex = 39
        Me.cClearFormat.Text = ""
        Me.cClearFormat.UseVisualStyleBackColor = True
        '
        'CZGZB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button3
        Me.ClientSize = New System.Drawing.Size(574, 269)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaximizeBox = False
        Me.Name = "CZGZB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "COMMAND SCRIPT-"
        Me.TabControl1.ResumeLayout(False)
        Me.T1.ResumeLayout(False)
        Me.T1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.T2.ResumeLayout(False)
        Me.T2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.T4.ResumeLayout(False)
        Me.T4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.T3.ResumeLayout(False)
        Me.T3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents T1 As System.Windows.Forms.TabPage
    Friend WithEvents T2 As System.Windows.Forms.TabPage
    Friend WithEvents T3 As System.Windows.Forms.TabPage
    Friend WithEvents T4 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents chkWJM As System.Windows.Forms.CheckBox
    Friend WithEvents ChkChange As System.Windows.Forms.CheckBox
    Friend WithEvents Czml As System.Windows.Forms.CheckBox
    Friend WithEvents cClearFormula As System.Windows.Forms.CheckBox
    Friend WithEvents cWDdisplay As System.Windows.Forms.CheckBox
    Friend WithEvents cClearFormat As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioFold As System.Windows.Forms.RadioButton
    Friend WithEvents Radiofiles As System.Windows.Forms.RadioButton
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
