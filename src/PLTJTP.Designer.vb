Partial Class PLTJTP
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PLTJTP))
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.DRTP_DXBH = New System.Windows.Forms.CheckBox()
        Me.DRTP_SDZHB = New System.Windows.Forms.CheckBox()
        Me.DRTP_KD = New System.Windows.Forms.TextBox()
        Me.DRTP_GD = New System.Windows.Forms.TextBox()
        Me.DRTP_Option3 = New System.Windows.Forms.RadioButton()
        Me.DRTP_Option2 = New System.Windows.Forms.RadioButton()
        Me.DRTP_Option1 = New System.Windows.Forms.RadioButton()
        Me.DRTP_YS = New System.Windows.Forms.CheckBox()
        Me.DRTP_SSXS = New System.Windows.Forms.CheckBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.XZML = New System.Windows.Forms.Button()
        Me.DRTP_ZBDR = New System.Windows.Forms.CheckBox()
        Me.DRTP_cZML = New System.Windows.Forms.CheckBox()
        Me.tML = New System.Windows.Forms.ComboBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.清除所有文件夹记录ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lML = New System.Windows.Forms.Label()
        Me.DRTP_DBDR = New System.Windows.Forms.CheckBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.bClearML = New System.Windows.Forms.Button()
        Me.DRTP_MHPP = New System.Windows.Forms.CheckBox()
        Me.DRTP_XSKZM = New System.Windows.Forms.CheckBox()
        Me.Option5 = New System.Windows.Forms.RadioButton()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tLeftRightBlank = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tUpDownBlank = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DRTP_TPWZ = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DRTP_MIDDLE = New System.Windows.Forms.RadioButton()
        Me.DRTP_LEFT = New System.Windows.Forms.RadioButton()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DRTP_OptionFrame = New System.Windows.Forms.GroupBox()
        Me.DRTP_LSDZYTS = New System.Windows.Forms.CheckBox()
        Me.DRTP_XZMLSDZ = New System.Windows.Forms.CheckBox()
        Me.DRTP_JSBH = New System.Windows.Forms.CheckBox()
        Me.DRTP_ICO = New System.Windows.Forms.TextBox()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(443, 458)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(89, 32)
        Me.Command2.TabIndex = 21
        Me.Command2.Text = "关闭界面"
        Me.ToolTip1.SetToolTip(Me.Command2, "关闭本工具，不处理数据。")
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(23, 458)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(145, 32)
        Me.Command1.TabIndex = 20
        Me.Command1.Text = "子目录标注D5,N5标题"
        Me.ToolTip1.SetToolTip(Me.Command1, "全方位一键工程目录方便管理分析子目录工作表，使所有工作表""打印和页面设置Print,PrintSet""用过" &
        "的纸设为默认纸张大小,打印方向，删除页眉文件木室标及设上边距为空，在G列走动下边距移动在""G…")
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.LinkLabel2)
        Me.Frame2.Controls.Add(Me.DRTP_DXBH)
        Me.Frame2.Controls.Add(Me.DRTP_SDZHB)
        Me.Frame2.Controls.Add(Me.DRTP_KD)
        Me.Frame2.Controls.Add(Me.DRTP_GD)
        Me.Frame2.Controls.Add(Me.DRTP_Option3)
        Me.Frame2.Controls.Add(Me.DRTP_Option2)
        Me.Frame2.Controls.Add(Me.DRTP_Option1)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(5, 209)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(594, 120)
        Me.Frame2.TabIndex = 19
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "一键处理所有子目录中工作簿的所有工作表"
        Me.ToolTip1.SetToolTip(Me.Frame2, "正在处理所有子目录中工作表""AAA"",并将所有工作表Print,PrintSet用过的纸设为默认纸张大小,打印方向，删" &
        "除页眉文件木室标及设上边距为空，..")
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(406, 97)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel2.TabIndex = 28
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "打开"
        '
        'DRTP_DXBH
        '
        Me.DRTP_DXBH.AutoSize = True
        Me.DRTP_DXBH.Checked = True
        Me.DRTP_DXBH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DRTP_DXBH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DRTP_DXBH.Location = New System.Drawing.Point(203, 96)
        Me.DRTP_DXBH.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_DXBH.Name = "DRTP_DXBH"
        Me.DRTP_DXBH.Size = New System.Drawing.Size(144, 16)
        Me.DRTP_DXBH.TabIndex = 14
        Me.DRTP_DXBH.Text = "删除所有子目录第一行"
        Me.ToolTip1.SetToolTip(Me.DRTP_DXBH, "正在处理所有子目录中工作表""AAA"",并将所有工作表Print,PrintSet用过的纸设为默认纸张大小,打印方向，删" &
        "除页眉文件木室标及设上边距为空，..")
        Me.DRTP_DXBH.UseVisualStyleBackColor = True
        '
        'DRTP_SDZHB
        '
        Me.DRTP_SDZHB.AutoSize = True
        Me.DRTP_SDZHB.Checked = True
        Me.DRTP_SDZHB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DRTP_SDZHB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DRTP_SDZHB.Location = New System.Drawing.Point(14, 96)
        Me.DRTP_SDZHB.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_SDZHB.Name = "DRTP_SDZHB"
        Me.DRTP_SDZHB.Size = New System.Drawing.Size(84, 16)
        Me.DRTP_SDZHB.TabIndex = 13
        Me.DRTP_SDZHB.Text = "转换文件列号"
        Me.DRTP_SDZHB.UseVisualStyleBackColor = True
        '
        'DRTP_KD
        '
        Me.DRTP_KD.AcceptsReturn = True
        Me.DRTP_KD.BackColor = System.Drawing.SystemColors.Window
        Me.DRTP_KD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DRTP_KD.Enabled = False
        Me.DRTP_KD.ForeColor = System.Drawing.Color.Blue
        Me.DRTP_KD.Location = New System.Drawing.Point(273, 65)
        Me.DRTP_KD.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_KD.MaxLength = 0
        Me.DRTP_KD.Name = "DRTP_KD"
        Me.DRTP_KD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DRTP_KD.Size = New System.Drawing.Size(63, 21)
        Me.DRTP_KD.TabIndex = 12
        Me.DRTP_KD.Text = "0"
        Me.DRTP_KD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DRTP_GD
        '
        Me.DRTP_GD.AcceptsReturn = True
        Me.DRTP_GD.BackColor = System.Drawing.SystemColors.Window
        Me.DRTP_GD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DRTP_GD.Enabled = False
        Me.DRTP_GD.ForeColor = System.Drawing.Color.Blue
        Me.DRTP_GD.Location = New System.Drawing.Point(122, 65)
        Me.DRTP_GD.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_GD.MaxLength = 0
        Me.DRTP_GD.Name = "DRTP_GD"
        Me.DRTP_GD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DRTP_GD.Size = New System.Drawing.Size(65, 21)
        Me.DRTP_GD.TabIndex = 11
        Me.DRTP_GD.Text = "0"
        Me.DRTP_GD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DRTP_Option3
        '
        Me.DRTP_Option3.AutoSize = True
        Me.DRTP_Option3.BackColor = System.Drawing.SystemColors.Control
        Me.DRTP_Option3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DRTP_Option3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DRTP_Option3.Location = New System.Drawing.Point(14, 66)
        Me.DRTP_Option3.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_Option3.Name = "DRTP_Option3"
        Me.DRTP_Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DRTP_Option3.Size = New System.Drawing.Size(359, 16)
        Me.DRTP_Option3.TabIndex = 10
        Me.DRTP_Option3.Text = ""
        Me.DRTP_Option3.UseVisualStyleBackColor = False
        '
        'DRTP_Option2
        '
        Me.DRTP_Option2.AutoSize = True
        Me.DRTP_Option2.BackColor = System.Drawing.SystemColors.Control
        Me.DRTP_Option2.Checked = True
        Me.DRTP_Option2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DRTP_Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DRTP_Option2.Location = New System.Drawing.Point(14, 41)
        Me.DRTP_Option2.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_Option2.Name = "DRTP_Option2"
        Me.DRTP_Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DRTP_Option2.Size = New System.Drawing.Size(167, 16)
        Me.DRTP_Option2.TabIndex = 9
        Me.DRTP_Option2.TabStop = True
        Me.DRTP_Option2.Text = "方案二:生成工程目录表"
        Me.DRTP_Option2.UseVisualStyleBackColor = False
        '
        'DRTP_Option1
        '
        Me.DRTP_Option1.AutoSize = True
        Me.DRTP_Option1.BackColor = System.Drawing.SystemColors.Control
        Me.DRTP_Option1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DRTP_Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DRTP_Option1.Location = New System.Drawing.Point(14, 19)
        Me.DRTP_Option1.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_Option1.Name = "DRTP_Option1"
        Me.DRTP_Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DRTP_Option1.Size = New System.Drawing.Size(167, 16)
        Me.DRTP_Option1.TabIndex = 8
        Me.DRTP_Option1.Text = "方案一:批量处理所有子目录中工作表""AAA""的内容，不用标题目录"
        Me.DRTP_Option1.UseVisualStyleBackColor = False
        '
        'DRTP_YS
        '
        Me.DRTP_YS.AutoSize = True
        Me.DRTP_YS.ForeColor = System.Drawing.Color.Blue
        Me.DRTP_YS.Location = New System.Drawing.Point(20, 180)
        Me.DRTP_YS.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_YS.Name = "DRTP_YS"
        Me.DRTP_YS.Size = New System.Drawing.Size(192, 16)
        Me.DRTP_YS.TabIndex = 29
        Me.DRTP_YS.Text = "保存工程目录为网页"
        Me.ToolTip1.SetToolTip(Me.DRTP_YS, "工程目录下生成网页目录Mulu.htm，用浏览器或Editra或Notepad等网页编辑软件打开保存工程目录" &
        "方便管理分析子目录工作表，使所有工作表Print,PrintSet用过的纸设为默认纸张大小,打印方向，删除页眉文件木室" &
        "标及设上边距为空，在G列...")
        Me.DRTP_YS.UseVisualStyleBackColor = True
        '
        'DRTP_SSXS
        '
        Me.DRTP_SSXS.AutoSize = True
        Me.DRTP_SSXS.Checked = True
        Me.DRTP_SSXS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DRTP_SSXS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DRTP_SSXS.Location = New System.Drawing.Point(319, 357)
        Me.DRTP_SSXS.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_SSXS.Name = "DRTP_SSXS"
        Me.DRTP_SSXS.Size = New System.Drawing.Size(168, 16)
        Me.DRTP_SSXS.TabIndex = 15
        Me.DRTP_SSXS.Text = ""
        Me.DRTP_SSXS.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Button2)
        Me.Frame1.Controls.Add(Me.XZML)
        Me.Frame1.Controls.Add(Me.DRTP_ZBDR)
        Me.Frame1.Controls.Add(Me.DRTP_cZML)
        Me.Frame1.Controls.Add(Me.tML)
        Me.Frame1.Controls.Add(Me.lML)
        Me.Frame1.Controls.Add(Me.DRTP_DBDR)
        Me.Frame1.Controls.Add(Me.LinkLabel3)
        Me.Frame1.Controls.Add(Me.bClearML)
        Me.Frame1.Controls.Add(Me.DRTP_MHPP)
        Me.Frame1.Controls.Add(Me.DRTP_XSKZM)
        Me.Frame1.Controls.Add(Me.Option5)
        Me.Frame1.Controls.Add(Me.Option4)
        Me.Frame1.Controls.Add(Me.GroupBox2)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(5, 4)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(594, 168)
        Me.Frame1.TabIndex = 18
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "工程目录"
        '
        'XZML
        '
        Me.XZML.Location = New System.Drawing.Point(314, 34)
        Me.XZML.Margin = New System.Windows.Forms.Padding(2)
        Me.XZML.Name = "XZML"
        Me.XZML.Size = New System.Drawing.Size(161, 30)
        Me.XZML.TabIndex = 25
        Me.XZML.Text = "处理所有子目录中工作表""AAA"""
        Me.ToolTip1.SetToolTip(Me.XZML, "")
        Me.XZML.UseVisualStyleBackColor = True
        Me.XZML.Visible = False
        '
        'DRTP_ZBDR
        '
        Me.DRTP_ZBDR.AutoSize = True
        Me.DRTP_ZBDR.Location = New System.Drawing.Point(37, 72)
        Me.DRTP_ZBDR.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_ZBDR.Name = "DRTP_ZBDR"
        Me.DRTP_ZBDR.Size = New System.Drawing.Size(72, 16)
        Me.DRTP_ZBDR.TabIndex = 33
        Me.DRTP_ZBDR.Text = "一键工程目录处理的一组按钮"
        Me.ToolTip1.SetToolTip(Me.DRTP_ZBDR, "")
        Me.DRTP_ZBDR.UseVisualStyleBackColor = True
        '
        'DRTP_cZML
        '
        Me.DRTP_cZML.AutoSize = True
        Me.DRTP_cZML.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DRTP_cZML.Location = New System.Drawing.Point(505, 96)
        Me.DRTP_cZML.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_cZML.Name = "DRTP_cZML"
        Me.DRTP_cZML.Size = New System.Drawing.Size(84, 16)
        Me.DRTP_cZML.TabIndex = 30
        Me.DRTP_cZML.Text = "处理提示信息"
        Me.ToolTip1.SetToolTip(Me.DRTP_cZML, "处理所有子目录中工作表""AAA""，并使所有工作表Print,PrintSet用过的纸设为默认纸张大小,打印方向，" &
        "删除页眉文件木室标及设上边距为空，...")
        Me.DRTP_cZML.UseVisualStyleBackColor = True
        '
        'tML
        '
        Me.tML.BackColor = System.Drawing.SystemColors.Window
        Me.tML.ContextMenuStrip = Me.ContextMenuStrip1
        Me.tML.FormattingEnabled = True
        Me.tML.Location = New System.Drawing.Point(110, 94)
        Me.tML.Margin = New System.Windows.Forms.Padding(2)
        Me.tML.Name = "tML"
        Me.tML.Size = New System.Drawing.Size(362, 20)
        Me.tML.TabIndex = 29
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.清除所有文件夹记录ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(197, 48)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItem1.Text = "保留工程目录文件夹记录"
        '
        '清除所有文件夹记录ToolStripMenuItem
        '
        Me.清除所有文件夹记录ToolStripMenuItem.Name = "清除所有文件夹记录ToolStripMenuItem"
        Me.清除所有文件夹记录ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.清除所有文件夹记录ToolStripMenuItem.Text = "清除所有文件夹记录"
        '
        'lML
        '
        Me.lML.AutoSize = True
        Me.lML.BackColor = System.Drawing.SystemColors.Control
        Me.lML.Cursor = System.Windows.Forms.Cursors.Default
        Me.lML.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lML.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lML.Location = New System.Drawing.Point(11, 100)
        Me.lML.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lML.Name = "lML"
        Me.lML.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lML.Size = New System.Drawing.Size(101, 12)
        Me.lML.TabIndex = 27
        Me.lML.Text = ""
        Me.lML.Visible = False
        '
        'DRTP_DBDR
        '
        Me.DRTP_DBDR.AutoSize = True
        Me.DRTP_DBDR.Location = New System.Drawing.Point(203, 72)
        Me.DRTP_DBDR.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_DBDR.Name = "DRTP_DBDR"
        Me.DRTP_DBDR.Size = New System.Drawing.Size(300, 16)
        Me.DRTP_DBDR.TabIndex = 32
        Me.DRTP_DBDR.Text = "删除页眉文件木室标及上边距"
        Me.ToolTip1.SetToolTip(Me.DRTP_DBDR, "正在处理所有子目录中工作表AAA，并将所有工作表Print,PrintSet用过的纸设为默认纸" &
        "张大小,打印方向，删除页眉文件木室标及设上边距为空，")
        Me.DRTP_DBDR.UseVisualStyleBackColor = True
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(318, 14)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel3.TabIndex = 31
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "打开"
        '
        'bClearML
        '
        Me.bClearML.AutoSize = True
        Me.bClearML.BackColor = System.Drawing.Color.Red
        Me.bClearML.Image = CType(resources.GetObject("bClearML.Image"), System.Drawing.Image)
        Me.bClearML.Location = New System.Drawing.Point(476, 92)
        Me.bClearML.Margin = New System.Windows.Forms.Padding(2)
        Me.bClearML.Name = "bClearML"
        Me.bClearML.Size = New System.Drawing.Size(27, 22)
        Me.bClearML.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.bClearML, "")
        Me.bClearML.UseVisualStyleBackColor = False
        '
        'DRTP_MHPP
        '
        Me.DRTP_MHPP.AutoSize = True
        Me.DRTP_MHPP.Location = New System.Drawing.Point(203, 44)
        Me.DRTP_MHPP.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_MHPP.Name = "DRTP_MHPP"
        Me.DRTP_MHPP.Size = New System.Drawing.Size(96, 16)
        Me.DRTP_MHPP.TabIndex = 24
        Me.DRTP_MHPP.Text = "转换数据文件"
        Me.ToolTip1.SetToolTip(Me.DRTP_MHPP, "")
        Me.DRTP_MHPP.UseVisualStyleBackColor = True
        '
        'DRTP_XSKZM
        '
        Me.DRTP_XSKZM.AutoSize = True
        Me.DRTP_XSKZM.BackColor = System.Drawing.SystemColors.Control
        Me.DRTP_XSKZM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DRTP_XSKZM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DRTP_XSKZM.Location = New System.Drawing.Point(203, 17)
        Me.DRTP_XSKZM.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_XSKZM.Name = "DRTP_XSKZM"
        Me.DRTP_XSKZM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DRTP_XSKZM.Size = New System.Drawing.Size(84, 16)
        Me.DRTP_XSKZM.TabIndex = 18
        Me.DRTP_XSKZM.Text = "生成字目录"
        Me.ToolTip1.SetToolTip(Me.DRTP_XSKZM, "生成字目录工作表""AAA""包含所有子目录中名称间的超级链接，全方位一键工程目录方便管理分析子目录工作" &
        "表，使所有工作表Print,Pr...")
        Me.DRTP_XSKZM.UseVisualStyleBackColor = False
        '
        'Option5
        '
        Me.Option5.AutoSize = True
        Me.Option5.BackColor = System.Drawing.SystemColors.Control
        Me.Option5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.Location = New System.Drawing.Point(8, 43)
        Me.Option5.Margin = New System.Windows.Forms.Padding(2)
        Me.Option5.Name = "Option5"
        Me.Option5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option5.Size = New System.Drawing.Size(179, 16)
        Me.Option5.TabIndex = 20
        Me.Option5.TabStop = True
        Me.Option5.Text = ""
        Me.ToolTip1.SetToolTip(Me.Option5, "附加功能，灰色时鼠标可选择按钮，按钮下标题反回工作表，标题都是符合处理生成目录记录表的" &
        "子目录中即工作表")
        Me.Option5.UseVisualStyleBackColor = False
        '
        'Option4
        '
        Me.Option4.AutoSize = True
        Me.Option4.BackColor = System.Drawing.SystemColors.Control
        Me.Option4.Checked = True
        Me.Option4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.Location = New System.Drawing.Point(8, 18)
        Me.Option4.Margin = New System.Windows.Forms.Padding(2)
        Me.Option4.Name = "Option4"
        Me.Option4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option4.Size = New System.Drawing.Size(155, 16)
        Me.Option4.TabIndex = 19
        Me.Option4.TabStop = True
        Me.Option4.Text = ""
        Me.ToolTip1.SetToolTip(Me.Option4, "")
        Me.Option4.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tLeftRightBlank)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.tUpDownBlank)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.DRTP_TPWZ)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(2, 118)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(587, 48)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        '
        'tLeftRightBlank
        '
        Me.tLeftRightBlank.Location = New System.Drawing.Point(503, 16)
        Me.tLeftRightBlank.Margin = New System.Windows.Forms.Padding(2)
        Me.tLeftRightBlank.Name = "tLeftRightBlank"
        Me.tLeftRightBlank.Size = New System.Drawing.Size(43, 21)
        Me.tLeftRightBlank.TabIndex = 26
        Me.tLeftRightBlank.Text = "0"
        Me.tLeftRightBlank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tLeftRightBlank, "")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(434, 21)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "在线帮助(Ctrl+左键)"
        Me.ToolTip1.SetToolTip(Me.Label8, "参考视频(鼠标点击)")
        '
        'tUpDownBlank
        '
        Me.tUpDownBlank.Location = New System.Drawing.Point(340, 17)
        Me.tUpDownBlank.Margin = New System.Windows.Forms.Padding(2)
        Me.tUpDownBlank.Name = "tUpDownBlank"
        Me.tUpDownBlank.Size = New System.Drawing.Size(44, 21)
        Me.tUpDownBlank.TabIndex = 24
        Me.tUpDownBlank.Text = "0"
        Me.tUpDownBlank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tUpDownBlank, "!!!操作入口，方案一和方案二操作前必须先选定的工作表A2单元的内容的宽度数。")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(277, 21)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "操作手册(鼠标点击)"
        Me.ToolTip1.SetToolTip(Me.Label7, "参考视频(鼠标点击)")
        '
        'DRTP_TPWZ
        '
        Me.DRTP_TPWZ.BackColor = System.Drawing.SystemColors.Window
        Me.DRTP_TPWZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DRTP_TPWZ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DRTP_TPWZ.ForeColor = System.Drawing.Color.Blue
        Me.DRTP_TPWZ.Items.AddRange(New Object() {"删除", "KDSC", "KD替换", "KDR", "KD"})
        Me.DRTP_TPWZ.Location = New System.Drawing.Point(104, 18)
        Me.DRTP_TPWZ.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_TPWZ.Name = "DRTP_TPWZ"
        Me.DRTP_TPWZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DRTP_TPWZ.Size = New System.Drawing.Size(140, 20)
        Me.DRTP_TPWZ.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.DRTP_TPWZ, "")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 21)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 12)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "将按钮标题更新到工作表"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(39, 414)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(389, 12)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "工程目录和5色标分析子目录工作表,除""删字目录""外请选择工作表AAA.所有工作表"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(2, 391)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(389, 12)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "工程目录带工程名称(逗号分隔),5色标D,F,I,L,N一键处理所有工作簿工作表"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = " "
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(252, 458)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(89, 32)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "开始处理"
        Me.ToolTip1.SetToolTip(Me.Button1, "在""处理区""选项卡直接一键处理所有子目录工作簿的工作表")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(41, 437)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(209, 12)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "EX学习交流区"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DRTP_MIDDLE)
        Me.GroupBox1.Controls.Add(Me.DRTP_LEFT)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 336)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(300, 46)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "方案二:分析子目录中工作表.设""工作表文件名.工作表名"",A2标题计算宽度,其它标题默认,值克隆"
        '
        'DRTP_MIDDLE
        '
        Me.DRTP_MIDDLE.AutoSize = True
        Me.DRTP_MIDDLE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DRTP_MIDDLE.Location = New System.Drawing.Point(123, 20)
        Me.DRTP_MIDDLE.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_MIDDLE.Name = "DRTP_MIDDLE"
        Me.DRTP_MIDDLE.Size = New System.Drawing.Size(71, 16)
        Me.DRTP_MIDDLE.TabIndex = 1
        Me.DRTP_MIDDLE.TabStop = True
        Me.DRTP_MIDDLE.Text = "居中对齐"
        Me.DRTP_MIDDLE.UseVisualStyleBackColor = True
        '
        'DRTP_LEFT
        '
        Me.DRTP_LEFT.AutoSize = True
        Me.DRTP_LEFT.Checked = True
        Me.DRTP_LEFT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DRTP_LEFT.Location = New System.Drawing.Point(14, 20)
        Me.DRTP_LEFT.Margin = New System.Windows.Forms.Padding(2)
        Me.DRTP_LEFT.Name = "DRTP_LEFT"
        Me.DRTP_LEFT.Size = New System.Drawing.Size(71, 16)
        Me.DRTP_LEFT.TabIndex = 0
        Me.DRTP_LEFT.TabStop = True
        Me.DRTP_LEFT.Text = "靠左对齐"
        Me.DRTP_LEFT.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(478, 391)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(113, 12)
        Me.LinkLabel1.TabIndex = 27
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "用前必读(Ctrl+左键)"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(478, 34)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(99, 30)
        Me.Button2.TabIndex = 34
        Me.Button2.Text = "180基地"
        Me.ToolTip1.SetToolTip(Me.Button2, "学习交流区基地")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DRTP_OptionFrame
        '
        Me.DRTP_OptionFrame.Controls.Add(Me.DRTP_LSDZYTS)
        Me.DRTP_OptionFrame.Controls.Add(Me.DRTP_XZMLSDZ)
        Me.DRTP_OptionFrame.Controls.Add(Me.DRTP_JSBH)
        Me.DRTP_OptionFrame.Location = New System.Drawing.Point(5, 495)
        Me.DRTP_OptionFrame.Name = "DRTP_OptionFrame"
        Me.DRTP_OptionFrame.Size = New System.Drawing.Size(420, 40)
        Me.DRTP_OptionFrame.Text = "DRTP_OptionFrame"
        '
        'DRTP_LSDZYTS
        '
        Me.DRTP_LSDZYTS.Location = New System.Drawing.Point(10, 16)
        Me.DRTP_LSDZYTS.Name = "DRTP_LSDZYTS"
        Me.DRTP_LSDZYTS.Size = New System.Drawing.Size(130, 18)
        Me.DRTP_LSDZYTS.Text = "DRTP_LSDZYTS"
        '
        'DRTP_XZMLSDZ
        '
        Me.DRTP_XZMLSDZ.Location = New System.Drawing.Point(145, 16)
        Me.DRTP_XZMLSDZ.Name = "DRTP_XZMLSDZ"
        Me.DRTP_XZMLSDZ.Size = New System.Drawing.Size(130, 18)
        Me.DRTP_XZMLSDZ.Text = "DRTP_XZMLSDZ"
        '
        'DRTP_JSBH
        '
        Me.DRTP_JSBH.Location = New System.Drawing.Point(280, 16)
        Me.DRTP_JSBH.Name = "DRTP_JSBH"
        Me.DRTP_JSBH.Size = New System.Drawing.Size(130, 18)
        Me.DRTP_JSBH.Text = "DRTP_JSBH"
        '
        'DRTP_ICO
        '
        Me.DRTP_ICO.Location = New System.Drawing.Point(435, 508)
        Me.DRTP_ICO.Name = "DRTP_ICO"
        Me.DRTP_ICO.Size = New System.Drawing.Size(160, 21)
        '
        'PLTJTP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(602, 540)
        Me.Controls.Add(Me.DRTP_YS)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DRTP_SSXS)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DRTP_OptionFrame)
        Me.Controls.Add(Me.DRTP_ICO)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PLTJTP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "选择数据所在文件夹(如调用，别忘Rem 即可退出MyStart，返厚初中高三九年级数学学习)"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
