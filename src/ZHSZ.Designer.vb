Partial Class ZHSZ
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl() : Me.功能区 = New System.Windows.Forms.TabPage() : Me.LSYCGJZ = New System.Windows.Forms.CheckBox() : Me.Button4 = New System.Windows.Forms.Button() : Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.grpQT = New System.Windows.Forms.GroupBox() : Me.CheckBox15 = New System.Windows.Forms.CheckBox() : Me.CheckBox14 = New System.Windows.Forms.CheckBox() : Me.CheckBox3 = New System.Windows.Forms.CheckBox() : Me.CheckBox5 = New System.Windows.Forms.CheckBox() : Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.grpGJX = New System.Windows.Forms.GroupBox() : Me.CheckBox20 = New System.Windows.Forms.CheckBox() : Me.CheckBox17 = New System.Windows.Forms.CheckBox() : Me.CheckBox4 = New System.Windows.Forms.CheckBox() : Me.CheckBox13 = New System.Windows.Forms.CheckBox() : Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox() : Me.CheckBox7 = New System.Windows.Forms.CheckBox() : Me.CheckBox6 = New System.Windows.Forms.CheckBox() : Me.CheckBox2 = New System.Windows.Forms.CheckBox() : Me.Label1 = New System.Windows.Forms.Label() : Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.显示设置 = New System.Windows.Forms.TabPage() : Me.LJ = New System.Windows.Forms.CheckBox() : Me.GrpXS = New System.Windows.Forms.GroupBox() : Me.Button3 = New System.Windows.Forms.Button() : Me.HFMR = New System.Windows.Forms.Button() : Me.BT = New System.Windows.Forms.CheckBox()
        Me.BQ = New System.Windows.Forms.CheckBox() : Me.LZ = New System.Windows.Forms.CheckBox() : Me.SP = New System.Windows.Forms.CheckBox() : Me.CZ = New System.Windows.Forms.CheckBox() : Me.WGX = New System.Windows.Forms.CheckBox()
        Me.注册 = New System.Windows.Forms.TabPage() : Me.CheckBox8 = New System.Windows.Forms.CheckBox() : Me.Button7 = New System.Windows.Forms.Button() : Me.BB = New System.Windows.Forms.Label() : Me.Label3 = New System.Windows.Forms.Label() : Me.ZCHE = New System.Windows.Forms.Button() : Me.BBZT = New System.Windows.Forms.Label()
        Me.其他 = New System.Windows.Forms.TabPage() : Me.Button9 = New System.Windows.Forms.Button() : Me.LinkLabel2 = New System.Windows.Forms.LinkLabel() : Me.Label12 = New System.Windows.Forms.Label() : Me.Label8 = New System.Windows.Forms.Label() : Me.TextBox1 = New System.Windows.Forms.TextBox() : Me.Label7 = New System.Windows.Forms.Label()
        Me.NewestBB = New System.Windows.Forms.LinkLabel() : Me.SJ = New System.Windows.Forms.Button() : Me.Label6 = New System.Windows.Forms.Label() : Me.Label4 = New System.Windows.Forms.Label() : Me.chkKCX = New System.Windows.Forms.CheckBox() : Me.Button1 = New System.Windows.Forms.Button() : Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.卸载 = New System.Windows.Forms.TabPage() : Me.Label2 = New System.Windows.Forms.Label() : Me.Button6 = New System.Windows.Forms.Button() : Me.LinkLabel1 = New System.Windows.Forms.LinkLabel() : Me.Button5 = New System.Windows.Forms.Button()
        Me.快捷键 = New System.Windows.Forms.TabPage() : Me.ComboBox2 = New System.Windows.Forms.ComboBox() : Me.CheckBox19 = New System.Windows.Forms.CheckBox() : Me.ComboBox1 = New System.Windows.Forms.ComboBox() : Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.WPS = New System.Windows.Forms.TabPage() : Me.Label5 = New System.Windows.Forms.Label() : Me.CHKwpsRD = New System.Windows.Forms.CheckBox() : Me.CHKwpsMB = New System.Windows.Forms.CheckBox()
        Me.缩放比例 = New System.Windows.Forms.TabPage() : Me.Button10 = New System.Windows.Forms.Button() : Me.SF_group = New System.Windows.Forms.GroupBox() : Me.SF3 = New System.Windows.Forms.RadioButton() : Me.SF2 = New System.Windows.Forms.RadioButton() : Me.SF1 = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label() : Me.Label10 = New System.Windows.Forms.Label() : Me.Label9 = New System.Windows.Forms.Label() : Me.cZTBL = New System.Windows.Forms.ComboBox() : Me.ChkZTBL = New System.Windows.Forms.CheckBox() : Me.Label11 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button() : Me.Button2 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout() : Me.功能区.SuspendLayout() : Me.grpQT.SuspendLayout() : Me.grpGJX.SuspendLayout() : Me.显示设置.SuspendLayout() : Me.GrpXS.SuspendLayout() : Me.注册.SuspendLayout() : Me.其他.SuspendLayout() : Me.卸载.SuspendLayout() : Me.快捷键.SuspendLayout() : Me.WPS.SuspendLayout() : Me.缩放比例.SuspendLayout() : Me.SF_group.SuspendLayout() : Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.功能区) : Me.TabControl1.Controls.Add(Me.显示设置) : Me.TabControl1.Controls.Add(Me.注册) : Me.TabControl1.Controls.Add(Me.其他) : Me.TabControl1.Controls.Add(Me.卸载) : Me.TabControl1.Controls.Add(Me.快捷键) : Me.TabControl1.Controls.Add(Me.WPS) : Me.TabControl1.Controls.Add(Me.缩放比例)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Hand : Me.TabControl1.ItemSize = New System.Drawing.Size(70, 23) : Me.TabControl1.Location = New System.Drawing.Point(3, 4) : Me.TabControl1.Margin = New System.Windows.Forms.Padding(2) : Me.TabControl1.Name = "TabControl1" : Me.TabControl1.SelectedIndex = 0 : Me.TabControl1.Size = New System.Drawing.Size(568, 283) : Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed : Me.TabControl1.TabIndex = 1
        '
        '功能区
        '
        Me.功能区.BackColor = System.Drawing.SystemColors.ButtonFace : Me.功能区.Controls.Add(Me.LSYCGJZ) : Me.功能区.Controls.Add(Me.Button4) : Me.功能区.Controls.Add(Me.CheckBox10) : Me.功能区.Controls.Add(Me.grpQT) : Me.功能区.Controls.Add(Me.grpGJX) : Me.功能区.Controls.Add(Me.CheckBox9) : Me.功能区.Controls.Add(Me.CheckBox7) : Me.功能区.Controls.Add(Me.CheckBox6) : Me.功能区.Controls.Add(Me.CheckBox2) : Me.功能区.Controls.Add(Me.Label1) : Me.功能区.Controls.Add(Me.CheckBox1)
        Me.功能区.Location = New System.Drawing.Point(4, 27) : Me.功能区.Margin = New System.Windows.Forms.Padding(2) : Me.功能区.Name = "功能区" : Me.功能区.Padding = New System.Windows.Forms.Padding(2) : Me.功能区.Size = New System.Drawing.Size(560, 252) : Me.功能区.TabIndex = 0 : Me.功能区.Text = "功能区"
        '
        'LSYCGJZ
        '
        Me.LSYCGJZ.AutoSize = True : Me.LSYCGJZ.Cursor = System.Windows.Forms.Cursors.Hand : Me.LSYCGJZ.Location = New System.Drawing.Point(323, 218) : Me.LSYCGJZ.Margin = New System.Windows.Forms.Padding(2) : Me.LSYCGJZ.Name = "LSYCGJZ" : Me.LSYCGJZ.Size = New System.Drawing.Size(192, 16) : Me.LSYCGJZ.TabIndex = 15 : Me.LSYCGJZ.Text = "" : Me.LSYCGJZ.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand : Me.Button4.Location = New System.Drawing.Point(12, 209) : Me.Button4.Margin = New System.Windows.Forms.Padding(2) : Me.Button4.Name = "Button4" : Me.Button4.Size = New System.Drawing.Size(191, 32) : Me.Button4.TabIndex = 14 : Me.Button4.Text = "打开注释所在文件夹" : Me.Button4.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True : Me.CheckBox10.Location = New System.Drawing.Point(11, 94) : Me.CheckBox10.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox10.Name = "CheckBox10" : Me.CheckBox10.Size = New System.Drawing.Size(96, 16) : Me.CheckBox10.TabIndex = 8 : Me.CheckBox10.Text = "" : Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'grpQT
        '
        Me.grpQT.Controls.Add(Me.CheckBox15) : Me.grpQT.Controls.Add(Me.CheckBox14) : Me.grpQT.Controls.Add(Me.CheckBox3) : Me.grpQT.Controls.Add(Me.CheckBox5) : Me.grpQT.Controls.Add(Me.CheckBox11) : Me.grpQT.Cursor = System.Windows.Forms.Cursors.Hand : Me.grpQT.Location = New System.Drawing.Point(14, 101) : Me.grpQT.Margin = New System.Windows.Forms.Padding(2) : Me.grpQT.Name = "grpQT" : Me.grpQT.Padding = New System.Windows.Forms.Padding(2) : Me.grpQT.Size = New System.Drawing.Size(541, 70) : Me.grpQT.TabIndex = 13 : Me.grpQT.TabStop = False
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True : Me.CheckBox15.Location = New System.Drawing.Point(151, 44) : Me.CheckBox15.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox15.Name = "CheckBox15" : Me.CheckBox15.Size = New System.Drawing.Size(108, 16) : Me.CheckBox15.TabIndex = 16 : Me.CheckBox15.Text = "" : Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True : Me.CheckBox14.Location = New System.Drawing.Point(10, 44) : Me.CheckBox14.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox14.Name = "CheckBox14" : Me.CheckBox14.Size = New System.Drawing.Size(108, 16) : Me.CheckBox14.TabIndex = 15 : Me.CheckBox14.Text = "折叠：恢复顺序" : Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True : Me.CheckBox3.Location = New System.Drawing.Point(151, 19) : Me.CheckBox3.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox3.Name = "CheckBox3" : Me.CheckBox3.Size = New System.Drawing.Size(72, 16) : Me.CheckBox3.TabIndex = 14 : Me.CheckBox3.Text = "启用日期" : Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True : Me.CheckBox5.Location = New System.Drawing.Point(10, 19) : Me.CheckBox5.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox5.Name = "CheckBox5" : Me.CheckBox5.Size = New System.Drawing.Size(72, 16) : Me.CheckBox5.TabIndex = 13 : Me.CheckBox5.Text = "汉信动态" : Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True : Me.CheckBox11.Location = New System.Drawing.Point(309, 19) : Me.CheckBox11.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox11.Name = "CheckBox11" : Me.CheckBox11.Size = New System.Drawing.Size(72, 16) : Me.CheckBox11.TabIndex = 12 : Me.CheckBox11.Text = "" : Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'grpGJX
        '
        Me.grpGJX.Controls.Add(Me.CheckBox20) : Me.grpGJX.Controls.Add(Me.CheckBox17) : Me.grpGJX.Controls.Add(Me.CheckBox4) : Me.grpGJX.Controls.Add(Me.CheckBox13) : Me.grpGJX.Controls.Add(Me.CheckBox12) : Me.grpGJX.Location = New System.Drawing.Point(4, 0) : Me.grpGJX.Margin = New System.Windows.Forms.Padding(2) : Me.grpGJX.Name = "grpGJX" : Me.grpGJX.Padding = New System.Windows.Forms.Padding(2) : Me.grpGJX.Size = New System.Drawing.Size(551, 40) : Me.grpGJX.TabIndex = 12 : Me.grpGJX.TabStop = False
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True : Me.CheckBox20.Cursor = System.Windows.Forms.Cursors.Hand : Me.CheckBox20.Location = New System.Drawing.Point(94, 13) : Me.CheckBox20.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox20.Name = "CheckBox20" : Me.CheckBox20.Size = New System.Drawing.Size(84, 16) : Me.CheckBox20.TabIndex = 7 : Me.CheckBox20.Text = "缩放比例：" : Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True : Me.CheckBox17.Cursor = System.Windows.Forms.Cursors.Hand : Me.CheckBox17.Location = New System.Drawing.Point(319, 13) : Me.CheckBox17.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox17.Name = "CheckBox17" : Me.CheckBox17.Size = New System.Drawing.Size(72, 16) : Me.CheckBox17.TabIndex = 6 : Me.CheckBox17.Text = "帮助：" : Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True : Me.CheckBox4.Cursor = System.Windows.Forms.Cursors.Hand : Me.CheckBox4.Location = New System.Drawing.Point(436, 13) : Me.CheckBox4.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox4.Name = "CheckBox4" : Me.CheckBox4.Size = New System.Drawing.Size(96, 16) : Me.CheckBox4.TabIndex = 5 : Me.CheckBox4.Text = "前缀““◆””，以便折叠" : Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True : Me.CheckBox13.Cursor = System.Windows.Forms.Cursors.Hand : Me.CheckBox13.Location = New System.Drawing.Point(209, 13) : Me.CheckBox13.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox13.Name = "CheckBox13" : Me.CheckBox13.Size = New System.Drawing.Size(72, 16) : Me.CheckBox13.TabIndex = 1 : Me.CheckBox13.Text = "" : Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True : Me.CheckBox12.Cursor = System.Windows.Forms.Cursors.Hand : Me.CheckBox12.Location = New System.Drawing.Point(8, 13) : Me.CheckBox12.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox12.Name = "CheckBox12" : Me.CheckBox12.Size = New System.Drawing.Size(72, 16) : Me.CheckBox12.TabIndex = 0 : Me.CheckBox12.Text = "" : Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True : Me.CheckBox9.Cursor = System.Windows.Forms.Cursors.Hand : Me.CheckBox9.Location = New System.Drawing.Point(165, 70) : Me.CheckBox9.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox9.Name = "CheckBox9" : Me.CheckBox9.Size = New System.Drawing.Size(96, 16) : Me.CheckBox9.TabIndex = 7 : Me.CheckBox9.Text = "" : Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True : Me.CheckBox7.Cursor = System.Windows.Forms.Cursors.Hand : Me.CheckBox7.Location = New System.Drawing.Point(11, 70) : Me.CheckBox7.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox7.Name = "CheckBox7" : Me.CheckBox7.Size = New System.Drawing.Size(96, 16) : Me.CheckBox7.TabIndex = 5 : Me.CheckBox7.Text = "右键““红双红””：" : Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True : Me.CheckBox6.Cursor = System.Windows.Forms.Cursors.Hand : Me.CheckBox6.Location = New System.Drawing.Point(323, 44) : Me.CheckBox6.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox6.Name = "CheckBox6" : Me.CheckBox6.Size = New System.Drawing.Size(96, 16) : Me.CheckBox6.TabIndex = 2 : Me.CheckBox6.Text = "" : Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True : Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Hand : Me.CheckBox2.Location = New System.Drawing.Point(165, 44) : Me.CheckBox2.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox2.Name = "CheckBox2" : Me.CheckBox2.Size = New System.Drawing.Size(96, 16) : Me.CheckBox2.TabIndex = 2 : Me.CheckBox2.Text = "前缀““又””：" : Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True : Me.Label1.Cursor = System.Windows.Forms.Cursors.Default : Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte)) : Me.Label1.Location = New System.Drawing.Point(10, 181) : Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.Label1.Name = "Label1" : Me.Label1.Size = New System.Drawing.Size(533, 12) : Me.Label1.TabIndex = 1 : Me.Label1.Text = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True : Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Hand : Me.CheckBox1.Location = New System.Drawing.Point(11, 44) : Me.CheckBox1.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox1.Name = "CheckBox1" : Me.CheckBox1.Size = New System.Drawing.Size(96, 16) : Me.CheckBox1.TabIndex = 0 : Me.CheckBox1.Text = "日期加星期：" : Me.CheckBox1.UseVisualStyleBackColor = True
        '
        '显示设置
        '
        Me.显示设置.BackColor = System.Drawing.SystemColors.ButtonFace : Me.显示设置.Controls.Add(Me.LJ) : Me.显示设置.Controls.Add(Me.GrpXS) : Me.显示设置.Location = New System.Drawing.Point(4, 27) : Me.显示设置.Margin = New System.Windows.Forms.Padding(2) : Me.显示设置.Name = "显示设置" : Me.显示设置.Size = New System.Drawing.Size(560, 252) : Me.显示设置.TabIndex = 1 : Me.显示设置.Text = "基本设置"
        '
        'LJ
        '
        Me.LJ.AutoSize = True : Me.LJ.Location = New System.Drawing.Point(21, 197) : Me.LJ.Margin = New System.Windows.Forms.Padding(2) : Me.LJ.Name = "LJ" : Me.LJ.Size = New System.Drawing.Size(222, 16) : Me.LJ.TabIndex = 7 : Me.LJ.Text = "导入至““宏命令””功能，同名将覆盖，建议如此操作" : Me.LJ.UseVisualStyleBackColor = True
        '
        'GrpXS
        '
        Me.GrpXS.Controls.Add(Me.Button3) : Me.GrpXS.Controls.Add(Me.HFMR) : Me.GrpXS.Controls.Add(Me.BT) : Me.GrpXS.Controls.Add(Me.BQ) : Me.GrpXS.Controls.Add(Me.LZ) : Me.GrpXS.Controls.Add(Me.SP) : Me.GrpXS.Controls.Add(Me.CZ) : Me.GrpXS.Controls.Add(Me.WGX)
        Me.GrpXS.Location = New System.Drawing.Point(10, 10) : Me.GrpXS.Margin = New System.Windows.Forms.Padding(2) : Me.GrpXS.Name = "GrpXS" : Me.GrpXS.Padding = New System.Windows.Forms.Padding(2) : Me.GrpXS.Size = New System.Drawing.Size(545, 153) : Me.GrpXS.TabIndex = 6 : Me.GrpXS.TabStop = False : Me.GrpXS.Text = ""
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(279, 99) : Me.Button3.Margin = New System.Windows.Forms.Padding(2) : Me.Button3.Name = "Button3" : Me.Button3.Size = New System.Drawing.Size(151, 31) : Me.Button3.TabIndex = 14 : Me.Button3.Text = "保存设置文件到桌面" : Me.Button3.UseVisualStyleBackColor = True
        '
        'HFMR
        '
        Me.HFMR.Location = New System.Drawing.Point(117, 99) : Me.HFMR.Margin = New System.Windows.Forms.Padding(2) : Me.HFMR.Name = "HFMR" : Me.HFMR.Size = New System.Drawing.Size(128, 31) : Me.HFMR.TabIndex = 12 : Me.HFMR.Text = "" : Me.HFMR.UseVisualStyleBackColor = True
        '
        'BT
        '
        Me.BT.AutoSize = True : Me.BT.Checked = True : Me.BT.CheckState = System.Windows.Forms.CheckState.Checked : Me.BT.Location = New System.Drawing.Point(408, 26) : Me.BT.Margin = New System.Windows.Forms.Padding(2) : Me.BT.Name = "BT" : Me.BT.Size = New System.Drawing.Size(72, 16) : Me.BT.TabIndex = 11 : Me.BT.Text = "" : Me.BT.UseVisualStyleBackColor = True
        '
        'BQ
        '
        Me.BQ.AutoSize = True : Me.BQ.Checked = True : Me.BQ.CheckState = System.Windows.Forms.CheckState.Checked : Me.BQ.Location = New System.Drawing.Point(255, 26) : Me.BQ.Margin = New System.Windows.Forms.Padding(2) : Me.BQ.Name = "BQ" : Me.BQ.Size = New System.Drawing.Size(84, 16) : Me.BQ.TabIndex = 10 : Me.BQ.Text = "" : Me.BQ.UseVisualStyleBackColor = True
        '
        'LZ
        '
        Me.LZ.AutoSize = True : Me.LZ.Checked = True : Me.LZ.CheckState = System.Windows.Forms.CheckState.Checked : Me.LZ.Location = New System.Drawing.Point(121, 26) : Me.LZ.Margin = New System.Windows.Forms.Padding(2) : Me.LZ.Name = "LZ" : Me.LZ.Size = New System.Drawing.Size(72, 16) : Me.LZ.TabIndex = 9 : Me.LZ.Text = "" : Me.LZ.UseVisualStyleBackColor = True
        '
        'SP
        '
        Me.SP.AutoSize = True : Me.SP.Checked = True : Me.SP.CheckState = System.Windows.Forms.CheckState.Checked : Me.SP.Location = New System.Drawing.Point(11, 60) : Me.SP.Margin = New System.Windows.Forms.Padding(2) : Me.SP.Name = "SP" : Me.SP.Size = New System.Drawing.Size(84, 16) : Me.SP.TabIndex = 8 : Me.SP.Text = "" : Me.SP.UseVisualStyleBackColor = True
        '
        'CZ
        '
        Me.CZ.AutoSize = True : Me.CZ.Checked = True : Me.CZ.CheckState = System.Windows.Forms.CheckState.Checked : Me.CZ.Location = New System.Drawing.Point(121, 60) : Me.CZ.Margin = New System.Windows.Forms.Padding(2) : Me.CZ.Name = "CZ" : Me.CZ.Size = New System.Drawing.Size(84, 16) : Me.CZ.TabIndex = 7 : Me.CZ.Text = "" : Me.CZ.UseVisualStyleBackColor = True
        '
        'WGX
        '
        Me.WGX.AutoSize = True : Me.WGX.Checked = True : Me.WGX.CheckState = System.Windows.Forms.CheckState.Checked : Me.WGX.Location = New System.Drawing.Point(11, 26) : Me.WGX.Margin = New System.Windows.Forms.Padding(2) : Me.WGX.Name = "WGX" : Me.WGX.Size = New System.Drawing.Size(60, 16) : Me.WGX.TabIndex = 6 : Me.WGX.Text = "" : Me.WGX.UseVisualStyleBackColor = True
        '
        '注册
        '
        Me.注册.BackColor = System.Drawing.SystemColors.ButtonFace : Me.注册.Controls.Add(Me.CheckBox8) : Me.注册.Controls.Add(Me.Button7) : Me.注册.Controls.Add(Me.BB) : Me.注册.Controls.Add(Me.Label3) : Me.注册.Controls.Add(Me.ZCHE) : Me.注册.Controls.Add(Me.BBZT)
        Me.注册.Location = New System.Drawing.Point(4, 27) : Me.注册.Margin = New System.Windows.Forms.Padding(2) : Me.注册.Name = "注册" : Me.注册.Size = New System.Drawing.Size(560, 252) : Me.注册.TabIndex = 2 : Me.注册.Text = "注册"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True : Me.CheckBox8.Location = New System.Drawing.Point(283, 155) : Me.CheckBox8.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox8.Name = "CheckBox8" : Me.CheckBox8.Size = New System.Drawing.Size(72, 16) : Me.CheckBox8.TabIndex = 30 : Me.CheckBox8.Text = "" : Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(28, 147) : Me.Button7.Margin = New System.Windows.Forms.Padding(2) : Me.Button7.Name = "Button7" : Me.Button7.Size = New System.Drawing.Size(233, 30) : Me.Button7.TabIndex = 29 : Me.Button7.Text = "" : Me.Button7.UseVisualStyleBackColor = True
        '
        'BB
        '
        Me.BB.AutoSize = True : Me.BB.Cursor = System.Windows.Forms.Cursors.Default : Me.BB.Location = New System.Drawing.Point(101, 22) : Me.BB.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.BB.Name = "BB" : Me.BB.Size = New System.Drawing.Size(0, 12) : Me.BB.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True : Me.Label3.Cursor = System.Windows.Forms.Cursors.Default : Me.Label3.Location = New System.Drawing.Point(35, 22) : Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.Label3.Name = "Label3" : Me.Label3.Size = New System.Drawing.Size(65, 12) : Me.Label3.TabIndex = 5 : Me.Label3.Text = "打开即窗显示：““"
        '
        'ZCHE
        '
        Me.ZCHE.Location = New System.Drawing.Point(233, 10) : Me.ZCHE.Margin = New System.Windows.Forms.Padding(2) : Me.ZCHE.Name = "ZCHE" : Me.ZCHE.Size = New System.Drawing.Size(99, 31) : Me.ZCHE.TabIndex = 2 : Me.ZCHE.Text = "" : Me.ZCHE.UseVisualStyleBackColor = True
        '
        'BBZT
        '
        Me.BBZT.AutoSize = True : Me.BBZT.Cursor = System.Windows.Forms.Cursors.Default : Me.BBZT.Location = New System.Drawing.Point(35, 42) : Me.BBZT.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.BBZT.Name = "BBZT" : Me.BBZT.Size = New System.Drawing.Size(0, 12) : Me.BBZT.TabIndex = 1
        '
        '其他
        '
        Me.其他.BackColor = System.Drawing.SystemColors.ButtonFace : Me.其他.Controls.Add(Me.Button9) : Me.其他.Controls.Add(Me.LinkLabel2) : Me.其他.Controls.Add(Me.Label12) : Me.其他.Controls.Add(Me.Label8) : Me.其他.Controls.Add(Me.TextBox1) : Me.其他.Controls.Add(Me.Label7) : Me.其他.Controls.Add(Me.NewestBB) : Me.其他.Controls.Add(Me.SJ) : Me.其他.Controls.Add(Me.Label6) : Me.其他.Controls.Add(Me.Label4) : Me.其他.Controls.Add(Me.chkKCX) : Me.其他.Controls.Add(Me.Button1) : Me.其他.Controls.Add(Me.CheckBox16)
        Me.其他.Location = New System.Drawing.Point(4, 27) : Me.其他.Margin = New System.Windows.Forms.Padding(2) : Me.其他.Name = "其他" : Me.其他.Size = New System.Drawing.Size(560, 252) : Me.其他.TabIndex = 3 : Me.其他.Text = "其他"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(280, 140) : Me.Button9.Margin = New System.Windows.Forms.Padding(2) : Me.Button9.Name = "Button9" : Me.Button9.Size = New System.Drawing.Size(101, 29) : Me.Button9.TabIndex = 24 : Me.Button9.Text = "" : Me.Button9.UseVisualStyleBackColor = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True : Me.LinkLabel2.Location = New System.Drawing.Point(170, 55) : Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.LinkLabel2.Name = "LinkLabel2" : Me.LinkLabel2.Size = New System.Drawing.Size(137, 12) : Me.LinkLabel2.TabIndex = 22 : Me.LinkLabel2.TabStop = True : Me.LinkLabel2.Text = "放入打印区（蓝色）"
        '
        'Label12
        '
        Me.Label12.AutoSize = True : Me.Label12.Cursor = System.Windows.Forms.Cursors.Default : Me.Label12.ForeColor = System.Drawing.SystemColors.WindowFrame : Me.Label12.Location = New System.Drawing.Point(14, 55) : Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.Label12.Name = "Label12" : Me.Label12.Size = New System.Drawing.Size(149, 12) : Me.Label12.TabIndex = 23 : Me.Label12.Text = "收藏过的公式文件夹的完全路径："
        '
        'Label8
        '
        Me.Label8.AutoSize = True : Me.Label8.Cursor = System.Windows.Forms.Cursors.Default : Me.Label8.Location = New System.Drawing.Point(8, 216) : Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.Label8.Name = "Label8" : Me.Label8.Size = New System.Drawing.Size(293, 12) : Me.Label8.TabIndex = 21 : Me.Label8.Text = "#"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ButtonFace : Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None : Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default : Me.TextBox1.Location = New System.Drawing.Point(107, 184) : Me.TextBox1.Margin = New System.Windows.Forms.Padding(2) : Me.TextBox1.Name = "TextBox1" : Me.TextBox1.Multiline = True : Me.TextBox1.Size = New System.Drawing.Size(274, 14) : Me.TextBox1.TabIndex = 20 : Me.TextBox1.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True : Me.Label7.Cursor = System.Windows.Forms.Cursors.Default : Me.Label7.Location = New System.Drawing.Point(8, 184) : Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.Label7.Name = "Label7" : Me.Label7.Size = New System.Drawing.Size(101, 12) : Me.Label7.TabIndex = 19 : Me.Label7.Text = "如果启用着，那么打开文件夹，就会自动定位到2017-02.txt中的公式内容。"
        '
        'NewestBB
        '
        Me.NewestBB.AutoSize = True : Me.NewestBB.Location = New System.Drawing.Point(109, 148) : Me.NewestBB.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.NewestBB.Name = "NewestBB" : Me.NewestBB.Size = New System.Drawing.Size(53, 12) : Me.NewestBB.TabIndex = 18 : Me.NewestBB.TabStop = True : Me.NewestBB.Text = "www.toolbox.example"
        '
        'SJ
        '
        Me.SJ.Location = New System.Drawing.Point(172, 140) : Me.SJ.Margin = New System.Windows.Forms.Padding(2) : Me.SJ.Name = "SJ" : Me.SJ.Size = New System.Drawing.Size(101, 29) : Me.SJ.TabIndex = 17 : Me.SJ.Text = "" : Me.SJ.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True : Me.Label6.Cursor = System.Windows.Forms.Cursors.Default : Me.Label6.Location = New System.Drawing.Point(14, 148) : Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.Label6.Name = "Label6" : Me.Label6.Size = New System.Drawing.Size(89, 12) : Me.Label6.TabIndex = 15 : Me.Label6.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True : Me.Label4.Cursor = System.Windows.Forms.Cursors.Default : Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte)) : Me.Label4.Location = New System.Drawing.Point(20, 111) : Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.Label4.Name = "Label4" : Me.Label4.Size = New System.Drawing.Size(365, 12) : Me.Label4.TabIndex = 12 : Me.Label4.Text = "需要的自定义命令按钮，添加至【快捷命令栏】即可使用。"
        '
        'chkKCX
        '
        Me.chkKCX.AutoSize = True : Me.chkKCX.Checked = True : Me.chkKCX.CheckState = System.Windows.Forms.CheckState.Checked : Me.chkKCX.Location = New System.Drawing.Point(10, 84) : Me.chkKCX.Margin = New System.Windows.Forms.Padding(2) : Me.chkKCX.Name = "chkKCX" : Me.chkKCX.Size = New System.Drawing.Size(108, 16) : Me.chkKCX.TabIndex = 11 : Me.chkKCX.Text = "快捷菜单栏：" : Me.chkKCX.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(342, 15) : Me.Button1.Margin = New System.Windows.Forms.Padding(2) : Me.Button1.Name = "Button1" : Me.Button1.Size = New System.Drawing.Size(192, 35) : Me.Button1.TabIndex = 10 : Me.Button1.Text = "" : Me.Button1.UseVisualStyleBackColor = True : Me.Button1.Visible = False
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True : Me.CheckBox16.Checked = True : Me.CheckBox16.CheckState = System.Windows.Forms.CheckState.Checked : Me.CheckBox16.Location = New System.Drawing.Point(10, 25) : Me.CheckBox16.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox16.Name = "CheckBox16" : Me.CheckBox16.Size = New System.Drawing.Size(144, 16) : Me.CheckBox16.TabIndex = 9 : Me.CheckBox16.Text = "" : Me.CheckBox16.UseVisualStyleBackColor = True
        '
        '卸载
        '
        Me.卸载.BackColor = System.Drawing.SystemColors.ButtonFace : Me.卸载.Controls.Add(Me.Label2) : Me.卸载.Controls.Add(Me.Button6) : Me.卸载.Controls.Add(Me.LinkLabel1) : Me.卸载.Controls.Add(Me.Button5) : Me.卸载.Location = New System.Drawing.Point(4, 27) : Me.卸载.Margin = New System.Windows.Forms.Padding(2) : Me.卸载.Name = "卸载" : Me.卸载.Size = New System.Drawing.Size(560, 252) : Me.卸载.TabIndex = 4 : Me.卸载.Text = "卸载"
        '
        'Label2
        '
        Me.Label2.AutoSize = True : Me.Label2.Cursor = System.Windows.Forms.Cursors.Default : Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte)) : Me.Label2.Location = New System.Drawing.Point(25, 116) : Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.Label2.Name = "Label2" : Me.Label2.Size = New System.Drawing.Size(407, 12) : Me.Label2.TabIndex = 6 : Me.Label2.Text = ""
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(27, 57) : Me.Button6.Margin = New System.Windows.Forms.Padding(2) : Me.Button6.Name = "Button6" : Me.Button6.Size = New System.Drawing.Size(207, 32) : Me.Button6.TabIndex = 5 : Me.Button6.Text = "应用TXT内的公式至工作表" : Me.Button6.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True : Me.LinkLabel1.Location = New System.Drawing.Point(25, 24) : Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.LinkLabel1.Name = "LinkLabel1" : Me.LinkLabel1.Size = New System.Drawing.Size(245, 12) : Me.LinkLabel1.TabIndex = 3 : Me.LinkLabel1.TabStop = True : Me.LinkLabel1.Text = ""
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(27, 148) : Me.Button5.Margin = New System.Windows.Forms.Padding(2) : Me.Button5.Name = "Button5" : Me.Button5.Size = New System.Drawing.Size(207, 32) : Me.Button5.TabIndex = 1 : Me.Button5.Text = "导入TXT文件内容" : Me.Button5.UseVisualStyleBackColor = True
        '
        '快捷键
        '
        Me.快捷键.BackColor = System.Drawing.SystemColors.ButtonFace : Me.快捷键.Controls.Add(Me.ComboBox2) : Me.快捷键.Controls.Add(Me.CheckBox19) : Me.快捷键.Controls.Add(Me.ComboBox1) : Me.快捷键.Controls.Add(Me.CheckBox18) : Me.快捷键.Location = New System.Drawing.Point(4, 27) : Me.快捷键.Margin = New System.Windows.Forms.Padding(2) : Me.快捷键.Name = "快捷键" : Me.快捷键.Size = New System.Drawing.Size(560, 252) : Me.快捷键.TabIndex = 5 : Me.快捷键.Text = "快捷键"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList : Me.ComboBox2.FormattingEnabled = True : Me.ComboBox2.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", "", "", "", ""}) : Me.ComboBox2.Location = New System.Drawing.Point(330, 60) : Me.ComboBox2.Margin = New System.Windows.Forms.Padding(2) : Me.ComboBox2.Name = "ComboBox2" : Me.ComboBox2.Size = New System.Drawing.Size(73, 20) : Me.ComboBox2.TabIndex = 3 : Me.ComboBox2.Visible = False
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True : Me.CheckBox19.Location = New System.Drawing.Point(14, 62) : Me.CheckBox19.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox19.Name = "CheckBox19" : Me.CheckBox19.Size = New System.Drawing.Size(312, 16) : Me.CheckBox19.TabIndex = 2 : Me.CheckBox19.Text = "" : Me.CheckBox19.UseVisualStyleBackColor = True : Me.CheckBox19.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList : Me.ComboBox1.FormattingEnabled = True : Me.ComboBox1.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", "", "", "", ""}) : Me.ComboBox1.Location = New System.Drawing.Point(273, 23) : Me.ComboBox1.Margin = New System.Windows.Forms.Padding(2) : Me.ComboBox1.Name = "ComboBox1" : Me.ComboBox1.Size = New System.Drawing.Size(74, 20) : Me.ComboBox1.TabIndex = 1
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True : Me.CheckBox18.Checked = True : Me.CheckBox18.CheckState = System.Windows.Forms.CheckState.Checked : Me.CheckBox18.Location = New System.Drawing.Point(14, 25) : Me.CheckBox18.Margin = New System.Windows.Forms.Padding(2) : Me.CheckBox18.Name = "CheckBox18" : Me.CheckBox18.Size = New System.Drawing.Size(264, 16) : Me.CheckBox18.TabIndex = 0 : Me.CheckBox18.Text = "" : Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'WPS
        '
        Me.WPS.BackColor = System.Drawing.SystemColors.ButtonFace : Me.WPS.Controls.Add(Me.Label5) : Me.WPS.Controls.Add(Me.CHKwpsRD) : Me.WPS.Controls.Add(Me.CHKwpsMB) : Me.WPS.Location = New System.Drawing.Point(4, 27) : Me.WPS.Margin = New System.Windows.Forms.Padding(2) : Me.WPS.Name = "WPS" : Me.WPS.Size = New System.Drawing.Size(560, 252) : Me.WPS.TabIndex = 6 : Me.WPS.Text = "WPS"
        '
        'Label5
        '
        Me.Label5.AutoSize = True : Me.Label5.Cursor = System.Windows.Forms.Cursors.Default : Me.Label5.ForeColor = System.Drawing.Color.Red : Me.Label5.Location = New System.Drawing.Point(12, 111) : Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.Label5.Name = "Label5" : Me.Label5.Size = New System.Drawing.Size(383, 60) : Me.Label5.TabIndex = 2 : Me.Label5.Text = ""
        '
        'CHKwpsRD
        '
        Me.CHKwpsRD.AutoSize = True : Me.CHKwpsRD.Location = New System.Drawing.Point(17, 59) : Me.CHKwpsRD.Margin = New System.Windows.Forms.Padding(2) : Me.CHKwpsRD.Name = "CHKwpsRD" : Me.CHKwpsRD.Size = New System.Drawing.Size(348, 16) : Me.CHKwpsRD.TabIndex = 1 : Me.CHKwpsRD.Text = "" : Me.CHKwpsRD.UseVisualStyleBackColor = True
        '
        'CHKwpsMB
        '
        Me.CHKwpsMB.AutoSize = True : Me.CHKwpsMB.Checked = True : Me.CHKwpsMB.CheckState = System.Windows.Forms.CheckState.Checked : Me.CHKwpsMB.Location = New System.Drawing.Point(17, 25) : Me.CHKwpsMB.Margin = New System.Windows.Forms.Padding(2) : Me.CHKwpsMB.Name = "CHKwpsMB" : Me.CHKwpsMB.Size = New System.Drawing.Size(366, 16) : Me.CHKwpsMB.TabIndex = 0 : Me.CHKwpsMB.Text = "" : Me.CHKwpsMB.UseVisualStyleBackColor = True
        '
        '缩放比例
        '
        Me.缩放比例.BackColor = System.Drawing.SystemColors.ButtonFace : Me.缩放比例.Controls.Add(Me.Button10) : Me.缩放比例.Controls.Add(Me.SF_group) : Me.缩放比例.Controls.Add(Me.Label10) : Me.缩放比例.Controls.Add(Me.Label9) : Me.缩放比例.Controls.Add(Me.cZTBL) : Me.缩放比例.Controls.Add(Me.ChkZTBL) : Me.缩放比例.Controls.Add(Me.Label11)
        Me.缩放比例.Location = New System.Drawing.Point(4, 27) : Me.缩放比例.Margin = New System.Windows.Forms.Padding(2) : Me.缩放比例.Name = "缩放比例" : Me.缩放比例.Padding = New System.Windows.Forms.Padding(2) : Me.缩放比例.Size = New System.Drawing.Size(560, 252) : Me.缩放比例.TabIndex = 7 : Me.缩放比例.Text = "缩放比例"
        '
        'Button10
        '
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand : Me.Button10.DialogResult = System.Windows.Forms.DialogResult.Cancel : Me.Button10.Location = New System.Drawing.Point(394, 97) : Me.Button10.Margin = New System.Windows.Forms.Padding(2) : Me.Button10.Name = "Button10" : Me.Button10.Size = New System.Drawing.Size(108, 30) : Me.Button10.TabIndex = 11 : Me.Button10.Text = "" : Me.Button10.UseVisualStyleBackColor = True
        '
        'SF_group
        '
        Me.SF_group.Controls.Add(Me.SF3) : Me.SF_group.Controls.Add(Me.SF2) : Me.SF_group.Controls.Add(Me.SF1) : Me.SF_group.Controls.Add(Me.Label13) : Me.SF_group.Location = New System.Drawing.Point(49, 39) : Me.SF_group.Name = "SF_group" : Me.SF_group.Size = New System.Drawing.Size(505, 51) : Me.SF_group.TabIndex = 10 : Me.SF_group.TabStop = False
        '
        'SF3
        '
        Me.SF3.AutoSize = True : Me.SF3.Checked = True : Me.SF3.Location = New System.Drawing.Point(369, 22) : Me.SF3.Name = "SF3" : Me.SF3.Size = New System.Drawing.Size(119, 16) : Me.SF3.TabIndex = 3 : Me.SF3.TabStop = True : Me.SF3.Text = "右键设置中" : Me.SF3.UseVisualStyleBackColor = True
        '
        'SF2
        '
        Me.SF2.AutoSize = True : Me.SF2.Location = New System.Drawing.Point(220, 22) : Me.SF2.Name = "SF2" : Me.SF2.Size = New System.Drawing.Size(83, 16) : Me.SF2.TabIndex = 2 : Me.SF2.Text = "" : Me.SF2.UseVisualStyleBackColor = True
        '
        'SF1
        '
        Me.SF1.AutoSize = True : Me.SF1.Location = New System.Drawing.Point(95, 23) : Me.SF1.Name = "SF1" : Me.SF1.Size = New System.Drawing.Size(83, 16) : Me.SF1.TabIndex = 1 : Me.SF1.Text = "" : Me.SF1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True : Me.Label13.Location = New System.Drawing.Point(6, 24) : Me.Label13.Name = "Label13" : Me.Label13.Size = New System.Drawing.Size(65, 12) : Me.Label13.TabIndex = 0 : Me.Label13.Text = "左键/右键："
        '
        'Label10
        '
        Me.Label10.AutoSize = True : Me.Label10.Cursor = System.Windows.Forms.Cursors.Default : Me.Label10.ForeColor = System.Drawing.SystemColors.WindowFrame : Me.Label10.Location = New System.Drawing.Point(47, 226) : Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.Label10.Name = "Label10" : Me.Label10.Size = New System.Drawing.Size(305, 12) : Me.Label10.TabIndex = 9 : Me.Label10.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True : Me.Label9.Location = New System.Drawing.Point(216, 24) : Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.Label9.Name = "Label9" : Me.Label9.Size = New System.Drawing.Size(11, 12) : Me.Label9.TabIndex = 8 : Me.Label9.Text = "√"
        '
        'cZTBL
        '
        Me.cZTBL.FormattingEnabled = True : Me.cZTBL.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}) : Me.cZTBL.Location = New System.Drawing.Point(135, 20) : Me.cZTBL.Margin = New System.Windows.Forms.Padding(2) : Me.cZTBL.Name = "cZTBL" : Me.cZTBL.Size = New System.Drawing.Size(77, 20) : Me.cZTBL.TabIndex = 7 : Me.cZTBL.Text = ""
        '
        'ChkZTBL
        '
        Me.ChkZTBL.AutoSize = True : Me.ChkZTBL.Location = New System.Drawing.Point(34, 23) : Me.ChkZTBL.Margin = New System.Windows.Forms.Padding(2) : Me.ChkZTBL.Name = "ChkZTBL" : Me.ChkZTBL.Size = New System.Drawing.Size(108, 16) : Me.ChkZTBL.TabIndex = 6 : Me.ChkZTBL.Text = "自适应分辨率" : Me.ChkZTBL.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True : Me.Label11.Cursor = System.Windows.Forms.Cursors.Default : Me.Label11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte)) : Me.Label11.Location = New System.Drawing.Point(47, 157) : Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0) : Me.Label11.Name = "Label11" : Me.Label11.Size = New System.Drawing.Size(485, 60) : Me.Label11.TabIndex = 5 : Me.Label11.Text = ""
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand : Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel : Me.Button2.Location = New System.Drawing.Point(425, 292) : Me.Button2.Margin = New System.Windows.Forms.Padding(2) : Me.Button2.Name = "Button2" : Me.Button2.Size = New System.Drawing.Size(84, 30) : Me.Button2.TabIndex = 1 : Me.Button2.Text = "退出" : Me.Button2.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand : Me.Button8.DialogResult = System.Windows.Forms.DialogResult.Cancel : Me.Button8.Location = New System.Drawing.Point(215, 292) : Me.Button8.Margin = New System.Windows.Forms.Padding(2) : Me.Button8.Name = "Button8" : Me.Button8.Size = New System.Drawing.Size(84, 30) : Me.Button8.TabIndex = 2 : Me.Button8.Text = "" : Me.Button8.UseVisualStyleBackColor = True
        '
        'ZHSZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!) : Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font : Me.CancelButton = Me.Button2 : Me.ClientSize = New System.Drawing.Size(573, 327) : Me.Controls.Add(Me.Button8) : Me.Controls.Add(Me.Button2) : Me.Controls.Add(Me.TabControl1) : Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Location = New System.Drawing.Point(100, 200) : Me.MaximizeBox = False : Me.MinimizeBox = False : Me.Name = "ZHSZ" : Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual : Me.Text = "EXCEL必备工具箱-设置"
        Me.TabControl1.ResumeLayout(False) : Me.功能区.ResumeLayout(False) : Me.功能区.PerformLayout() : Me.grpQT.ResumeLayout(False) : Me.grpQT.PerformLayout() : Me.grpGJX.ResumeLayout(False) : Me.grpGJX.PerformLayout() : Me.显示设置.ResumeLayout(False) : Me.显示设置.PerformLayout() : Me.GrpXS.ResumeLayout(False) : Me.GrpXS.PerformLayout() : Me.注册.ResumeLayout(False) : Me.注册.PerformLayout()
        Me.其他.ResumeLayout(False) : Me.其他.PerformLayout() : Me.卸载.ResumeLayout(False) : Me.卸载.PerformLayout() : Me.快捷键.ResumeLayout(False) : Me.快捷键.PerformLayout() : Me.WPS.ResumeLayout(False) : Me.WPS.PerformLayout() : Me.缩放比例.ResumeLayout(False) : Me.缩放比例.PerformLayout() : Me.SF_group.ResumeLayout(False) : Me.SF_group.PerformLayout() : Me.ResumeLayout(False)
    End Sub

End Class
