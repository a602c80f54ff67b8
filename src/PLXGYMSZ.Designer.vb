Partial Class PLXGYMSZ
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PLXGYMSZ))
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.MH = New System.Windows.Forms.CheckBox()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.tDDBTH = New System.Windows.Forms.TextBox()
        Me.cDDBT = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.tDYQY = New System.Windows.Forms.TextBox()
        Me.DYQY = New System.Windows.Forms.CheckBox()
        Me.ZZLX = New System.Windows.Forms.ComboBox()
        Me.ZDZZ = New System.Windows.Forms.CheckBox()
        Me.CZJZ = New System.Windows.Forms.CheckBox()
        Me.SPJZ = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.vYJ = New System.Windows.Forms.TextBox()
        Me.vYM = New System.Windows.Forms.TextBox()
        Me.vRIGHT = New System.Windows.Forms.TextBox()
        Me.vLEFT = New System.Windows.Forms.TextBox()
        Me.vBOT = New System.Windows.Forms.TextBox()
        Me.vTOP = New System.Windows.Forms.TextBox()
        Me.YJ = New System.Windows.Forms.CheckBox()
        Me.YM = New System.Windows.Forms.CheckBox()
        Me.cRIGHT = New System.Windows.Forms.CheckBox()
        Me.cLEFT = New System.Windows.Forms.CheckBox()
        Me.cBOT = New System.Windows.Forms.CheckBox()
        Me.cTOP = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.vSFBL = New System.Windows.Forms.NumericUpDown()
        Me.cSFBL = New System.Windows.Forms.CheckBox()
        Me.SWG = New System.Windows.Forms.CheckBox()
        Me.SWK = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.MR = New System.Windows.Forms.RadioButton()
        Me.ZX = New System.Windows.Forms.RadioButton()
        Me.HX = New System.Windows.Forms.RadioButton()
        Me.DS = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkClearYMYJ = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.YJright = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.YJmiddle = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.YJleft = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.YMright = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.YMmiddle = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.YMleft = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MyContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.带换行符的示例ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.页眉页脚中使用图片示例ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Czml = New System.Windows.Forms.CheckBox()
        Me.cWJJ = New System.Windows.Forms.CheckBox()
        Me.Frame1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.vSFBL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MyContextMenu.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Text2)
        Me.Frame1.Controls.Add(Me.NumericUpDown1)
        Me.Frame1.Controls.Add(Me.MH)
        Me.Frame1.Controls.Add(Me.Option2)
        Me.Frame1.Controls.Add(Me.Option1)
        Me.Frame1.Controls.Add(Me.Option3)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(3, 7)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(606, 75)
        Me.Frame1.TabIndex = 11
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "奇偶页不同（单奇页，单偶页的页眉可同时配置，不要求单奇页不为空）"
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(281, 47)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(211, 21)
        Me.Text2.TabIndex = 18
        Me.Text2.Visible = False
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Cursor = System.Windows.Forms.Cursors.Default
        Me.NumericUpDown1.Location = New System.Drawing.Point(414, 21)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(66, 21)
        Me.NumericUpDown1.TabIndex = 30
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'MH
        '
        Me.MH.AutoSize = True
        Me.MH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MH.Location = New System.Drawing.Point(498, 49)
        Me.MH.Name = "MH"
        Me.MH.Size = New System.Drawing.Size(72, 16)
        Me.MH.TabIndex = 29
        Me.MH.Text = "保持长宽比"
        Me.MH.UseVisualStyleBackColor = True
        Me.MH.Visible = False
        '
        'Option2
        '
        Me.Option2.AutoSize = True
        Me.Option2.BackColor = System.Drawing.SystemColors.Control
        Me.Option2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.Location = New System.Drawing.Point(272, 23)
        Me.Option2.Name = "Option2"
        Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option2.Size = New System.Drawing.Size(149, 16)
        Me.Option2.TabIndex = 27
        Me.Option2.TabStop = True
        Me.Option2.Text = "半页"
        Me.Option2.UseVisualStyleBackColor = False
        '
        'Option1
        '
        Me.Option1.AutoSize = True
        Me.Option1.BackColor = System.Drawing.SystemColors.Control
        Me.Option1.Checked = True
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.Location = New System.Drawing.Point(8, 23)
        Me.Option1.Name = "Option1"
        Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1.Size = New System.Drawing.Size(257, 16)
        Me.Option1.TabIndex = 28
        Me.Option1.TabStop = True
        Me.Option1.Text = ""
        Me.Option1.UseVisualStyleBackColor = False
        '
        'Option3
        '
        Me.Option3.AutoSize = True
        Me.Option3.BackColor = System.Drawing.SystemColors.Control
        Me.Option3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.Location = New System.Drawing.Point(8, 49)
        Me.Option3.Name = "Option3"
        Me.Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option3.Size = New System.Drawing.Size(275, 16)
        Me.Option3.TabIndex = 26
        Me.Option3.TabStop = True
        Me.Option3.Text = "第一页及其后的页配置不同页眉"
        Me.Option3.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(484, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(113, 12)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "页眉/页脚的行数(每页)"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(326, 397)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(78, 29)
        Me.Command1.TabIndex = 12
        Me.Command1.Text = "恢复初始值"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(518, 397)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(85, 29)
        Me.Command2.TabIndex = 13
        Me.Command2.Text = "取消"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.tDDBTH)
        Me.GroupBox1.Controls.Add(Me.cDDBT)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.tDYQY)
        Me.GroupBox1.Controls.Add(Me.DYQY)
        Me.GroupBox1.Controls.Add(Me.ZZLX)
        Me.GroupBox1.Controls.Add(Me.ZDZZ)
        Me.GroupBox1.Controls.Add(Me.CZJZ)
        Me.GroupBox1.Controls.Add(Me.SPJZ)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.DS)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(606, 201)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "页眉/页脚设置"
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.Location = New System.Drawing.Point(448, 173)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 22)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "修改"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'tDDBTH
        '
        Me.tDDBTH.BackColor = System.Drawing.SystemColors.Control
        Me.tDDBTH.Location = New System.Drawing.Point(245, 173)
        Me.tDDBTH.Name = "tDDBTH"
        Me.tDDBTH.Size = New System.Drawing.Size(201, 21)
        Me.tDDBTH.TabIndex = 16
        Me.tDDBTH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cDDBT
        '
        Me.cDDBT.AutoSize = True
        Me.cDDBT.Cursor = System.Windows.Forms.Cursors.Default
        Me.cDDBT.Location = New System.Drawing.Point(5, 179)
        Me.cDDBT.Name = "cDDBT"
        Me.cDDBT.Size = New System.Drawing.Size(234, 16)
        Me.cDDBT.TabIndex = 15
        Me.cDDBT.Text = "勾选后，页脚下方文字使用标题中的文字"
        Me.cDDBT.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Location = New System.Drawing.Point(447, 146)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 22)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "修改"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'tDYQY
        '
        Me.tDYQY.BackColor = System.Drawing.SystemColors.Control
        Me.tDYQY.Location = New System.Drawing.Point(245, 146)
        Me.tDYQY.Name = "tDYQY"
        Me.tDYQY.Size = New System.Drawing.Size(201, 21)
        Me.tDYQY.TabIndex = 13
        Me.tDYQY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DYQY
        '
        Me.DYQY.AutoSize = True
        Me.DYQY.Cursor = System.Windows.Forms.Cursors.Default
        Me.DYQY.Location = New System.Drawing.Point(12, 150)
        Me.DYQY.Name = "DYQY"
        Me.DYQY.Size = New System.Drawing.Size(222, 16)
        Me.DYQY.TabIndex = 12
        Me.DYQY.Text = ""
        Me.DYQY.UseVisualStyleBackColor = True
        '
        'ZZLX
        '
        Me.ZZLX.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZZLX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZZLX.FormattingEnabled = True
        Me.ZZLX.Location = New System.Drawing.Point(352, 113)
        Me.ZZLX.Name = "ZZLX"
        Me.ZZLX.Size = New System.Drawing.Size(115, 20)
        Me.ZZLX.TabIndex = 11
        '
        'ZDZZ
        '
        Me.ZDZZ.AutoSize = True
        Me.ZDZZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZDZZ.Location = New System.Drawing.Point(268, 117)
        Me.ZDZZ.Name = "ZDZZ"
        Me.ZDZZ.Size = New System.Drawing.Size(78, 16)
        Me.ZDZZ.TabIndex = 10
        Me.ZDZZ.Text = ""
        Me.ZDZZ.UseVisualStyleBackColor = True
        '
        'CZJZ
        '
        Me.CZJZ.AutoSize = True
        Me.CZJZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CZJZ.Location = New System.Drawing.Point(90, 118)
        Me.CZJZ.Name = "CZJZ"
        Me.CZJZ.Size = New System.Drawing.Size(72, 16)
        Me.CZJZ.TabIndex = 9
        Me.CZJZ.Text = "奇偶页不同"
        Me.CZJZ.UseVisualStyleBackColor = True
        '
        'SPJZ
        '
        Me.SPJZ.AutoSize = True
        Me.SPJZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.SPJZ.Location = New System.Drawing.Point(12, 118)
        Me.SPJZ.Name = "SPJZ"
        Me.SPJZ.Size = New System.Drawing.Size(72, 16)
        Me.SPJZ.TabIndex = 8
        Me.SPJZ.Text = "水平居中"
        Me.SPJZ.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.vYJ)
        Me.GroupBox4.Controls.Add(Me.vYM)
        Me.GroupBox4.Controls.Add(Me.vRIGHT)
        Me.GroupBox4.Controls.Add(Me.vLEFT)
        Me.GroupBox4.Controls.Add(Me.vBOT)
        Me.GroupBox4.Controls.Add(Me.vTOP)
        Me.GroupBox4.Controls.Add(Me.YJ)
        Me.GroupBox4.Controls.Add(Me.YM)
        Me.GroupBox4.Controls.Add(Me.cRIGHT)
        Me.GroupBox4.Controls.Add(Me.cLEFT)
        Me.GroupBox4.Controls.Add(Me.cBOT)
        Me.GroupBox4.Controls.Add(Me.cTOP)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 67)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(594, 45)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "普通页眉"
        '
        'vYJ
        '
        Me.vYJ.Location = New System.Drawing.Point(547, 16)
        Me.vYJ.Name = "vYJ"
        Me.vYJ.Size = New System.Drawing.Size(41, 21)
        Me.vYJ.TabIndex = 17
        Me.vYJ.Text = ""
        Me.vYJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vYM
        '
        Me.vYM.Location = New System.Drawing.Point(442, 16)
        Me.vYM.Name = "vYM"
        Me.vYM.Size = New System.Drawing.Size(41, 21)
        Me.vYM.TabIndex = 16
        Me.vYM.Text = ""
        Me.vYM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vRIGHT
        '
        Me.vRIGHT.Location = New System.Drawing.Point(334, 16)
        Me.vRIGHT.Name = "vRIGHT"
        Me.vRIGHT.Size = New System.Drawing.Size(41, 21)
        Me.vRIGHT.TabIndex = 15
        Me.vRIGHT.Text = "12"
        Me.vRIGHT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vLEFT
        '
        Me.vLEFT.Location = New System.Drawing.Point(226, 17)
        Me.vLEFT.Name = "vLEFT"
        Me.vLEFT.Size = New System.Drawing.Size(41, 21)
        Me.vLEFT.TabIndex = 14
        Me.vLEFT.Text = "12"
        Me.vLEFT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vBOT
        '
        Me.vBOT.Location = New System.Drawing.Point(137, 17)
        Me.vBOT.Name = "vBOT"
        Me.vBOT.Size = New System.Drawing.Size(41, 21)
        Me.vBOT.TabIndex = 13
        Me.vBOT.Text = "12"
        Me.vBOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vTOP
        '
        Me.vTOP.Location = New System.Drawing.Point(46, 19)
        Me.vTOP.Name = "vTOP"
        Me.vTOP.Size = New System.Drawing.Size(41, 21)
        Me.vTOP.TabIndex = 12
        Me.vTOP.Text = "12"
        Me.vTOP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'YJ
        '
        Me.YJ.AutoSize = True
        Me.YJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.YJ.Location = New System.Drawing.Point(497, 18)
        Me.YJ.Name = "YJ"
        Me.YJ.Size = New System.Drawing.Size(60, 16)
        Me.YJ.TabIndex = 11
        Me.YJ.Text = ""
        Me.YJ.UseVisualStyleBackColor = True
        '
        'YM
        '
        Me.YM.AutoSize = True
        Me.YM.Cursor = System.Windows.Forms.Cursors.Default
        Me.YM.Location = New System.Drawing.Point(392, 18)
        Me.YM.Name = "YM"
        Me.YM.Size = New System.Drawing.Size(60, 16)
        Me.YM.TabIndex = 9
        Me.YM.Text = "右上：&d/&p页"
        Me.YM.UseVisualStyleBackColor = True
        '
        'cRIGHT
        '
        Me.cRIGHT.AutoSize = True
        Me.cRIGHT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cRIGHT.Location = New System.Drawing.Point(292, 18)
        Me.cRIGHT.Name = "cRIGHT"
        Me.cRIGHT.Size = New System.Drawing.Size(48, 16)
        Me.cRIGHT.TabIndex = 7
        Me.cRIGHT.Text = "还原"
        Me.cRIGHT.UseVisualStyleBackColor = True
        '
        'cLEFT
        '
        Me.cLEFT.AutoSize = True
        Me.cLEFT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cLEFT.Location = New System.Drawing.Point(187, 19)
        Me.cLEFT.Name = "cLEFT"
        Me.cLEFT.Size = New System.Drawing.Size(48, 16)
        Me.cLEFT.TabIndex = 5
        Me.cLEFT.Text = ""
        Me.cLEFT.UseVisualStyleBackColor = True
        '
        'cBOT
        '
        Me.cBOT.AutoSize = True
        Me.cBOT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cBOT.Location = New System.Drawing.Point(96, 19)
        Me.cBOT.Name = "cBOT"
        Me.cBOT.Size = New System.Drawing.Size(48, 16)
        Me.cBOT.TabIndex = 3
        Me.cBOT.Text = ""
        Me.cBOT.UseVisualStyleBackColor = True
        '
        'cTOP
        '
        Me.cTOP.AutoSize = True
        Me.cTOP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cTOP.Location = New System.Drawing.Point(4, 21)
        Me.cTOP.Name = "cTOP"
        Me.cTOP.Size = New System.Drawing.Size(48, 16)
        Me.cTOP.TabIndex = 0
        Me.cTOP.Text = "清空"
        Me.cTOP.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.vSFBL)
        Me.GroupBox3.Controls.Add(Me.cSFBL)
        Me.GroupBox3.Controls.Add(Me.SWG)
        Me.GroupBox3.Controls.Add(Me.SWK)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(200, 20)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(394, 40)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = ""
        '
        'vSFBL
        '
        Me.vSFBL.Cursor = System.Windows.Forms.Cursors.Default
        Me.vSFBL.Location = New System.Drawing.Point(86, 16)
        Me.vSFBL.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.vSFBL.Name = "vSFBL"
        Me.vSFBL.Size = New System.Drawing.Size(44, 21)
        Me.vSFBL.TabIndex = 1
        Me.vSFBL.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'cSFBL
        '
        Me.cSFBL.AutoSize = True
        Me.cSFBL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSFBL.Location = New System.Drawing.Point(5, 18)
        Me.cSFBL.Name = "cSFBL"
        Me.cSFBL.Size = New System.Drawing.Size(84, 16)
        Me.cSFBL.TabIndex = 6
        Me.cSFBL.Text = "默认缩放比例:"
        Me.cSFBL.UseVisualStyleBackColor = True
        '
        'SWG
        '
        Me.SWG.AutoSize = True
        Me.SWG.Cursor = System.Windows.Forms.Cursors.Default
        Me.SWG.Location = New System.Drawing.Point(303, 18)
        Me.SWG.Name = "SWG"
        Me.SWG.Size = New System.Drawing.Size(78, 16)
        Me.SWG.TabIndex = 5
        Me.SWG.Text = "示例预览"
        Me.SWG.UseVisualStyleBackColor = True
        '
        'SWK
        '
        Me.SWK.AutoSize = True
        Me.SWK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SWK.Location = New System.Drawing.Point(198, 18)
        Me.SWK.Name = "SWK"
        Me.SWK.Size = New System.Drawing.Size(78, 16)
        Me.SWK.TabIndex = 4
        Me.SWK.Text = "单元格边框"
        Me.SWK.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(128, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "9/"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MR)
        Me.GroupBox2.Controls.Add(Me.ZX)
        Me.GroupBox2.Controls.Add(Me.HX)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 40)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "顶端"
        '
        'MR
        '
        Me.MR.AutoSize = True
        Me.MR.Checked = True
        Me.MR.Cursor = System.Windows.Forms.Cursors.Default
        Me.MR.Location = New System.Drawing.Point(12, 17)
        Me.MR.Name = "MR"
        Me.MR.Size = New System.Drawing.Size(71, 16)
        Me.MR.TabIndex = 2
        Me.MR.TabStop = True
        Me.MR.Text = "仅 文本 框中文字(不添加页码)"
        Me.MR.UseVisualStyleBackColor = True
        '
        'ZX
        '
        Me.ZX.AutoSize = True
        Me.ZX.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZX.Location = New System.Drawing.Point(88, 17)
        Me.ZX.Name = "ZX"
        Me.ZX.Size = New System.Drawing.Size(47, 16)
        Me.ZX.TabIndex = 1
        Me.ZX.Text = ""
        Me.ZX.UseVisualStyleBackColor = True
        '
        'HX
        '
        Me.HX.AutoSize = True
        Me.HX.Cursor = System.Windows.Forms.Cursors.Default
        Me.HX.Location = New System.Drawing.Point(138, 18)
        Me.HX.Name = "HX"
        Me.HX.Size = New System.Drawing.Size(47, 16)
        Me.HX.TabIndex = 0
        Me.HX.Text = "从本文件第一页打印"
        Me.HX.UseVisualStyleBackColor = True
        '
        'DS
        '
        Me.DS.AutoSize = True
        Me.DS.Cursor = System.Windows.Forms.Cursors.Default
        Me.DS.Location = New System.Drawing.Point(173, 118)
        Me.DS.Name = "DS"
        Me.DS.Size = New System.Drawing.Size(72, 16)
        Me.DS.TabIndex = 6
        Me.DS.Text = "还原"
        Me.DS.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(427, 397)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(85, 29)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "取消"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkClearYMYJ)
        Me.GroupBox5.Controls.Add(Me.PictureBox1)
        Me.GroupBox5.Controls.Add(Me.LinkLabel1)
        Me.GroupBox5.Controls.Add(Me.YJright)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.YJmiddle)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.YJleft)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.YMright)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.YMmiddle)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.YMleft)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 304)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(606, 80)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "特殊页眉"
        '
        'chkClearYMYJ
        '
        Me.chkClearYMYJ.AutoSize = True
        Me.chkClearYMYJ.Location = New System.Drawing.Point(82, 0)
        Me.chkClearYMYJ.Name = "chkClearYMYJ"
        Me.chkClearYMYJ.Size = New System.Drawing.Size(156, 16)
        Me.chkClearYMYJ.TabIndex = 41
        Me.chkClearYMYJ.Text = ""
        Me.chkClearYMYJ.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(579, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 40
        Me.PictureBox1.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(582, 29)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(17, 12)
        Me.LinkLabel1.TabIndex = 39
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = ".hlp"
        '
        'YJright
        '
        Me.YJright.AcceptsReturn = True
        Me.YJright.BackColor = System.Drawing.SystemColors.Window
        Me.YJright.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.YJright.ForeColor = System.Drawing.SystemColors.WindowText
        Me.YJright.Location = New System.Drawing.Point(433, 50)
        Me.YJright.MaxLength = 0
        Me.YJright.Name = "YJright"
        Me.YJright.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YJright.Size = New System.Drawing.Size(143, 21)
        Me.YJright.TabIndex = 38
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(407, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(36, 18)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "页数:"
        '
        'YJmiddle
        '
        Me.YJmiddle.AcceptsReturn = True
        Me.YJmiddle.BackColor = System.Drawing.SystemColors.Window
        Me.YJmiddle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.YJmiddle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.YJmiddle.Location = New System.Drawing.Point(214, 50)
        Me.YJmiddle.MaxLength = 0
        Me.YJmiddle.Name = "YJmiddle"
        Me.YJmiddle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YJmiddle.Size = New System.Drawing.Size(187, 21)
        Me.YJmiddle.TabIndex = 36
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(194, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(36, 18)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "行数:"
        '
        'YJleft
        '
        Me.YJleft.AcceptsReturn = True
        Me.YJleft.BackColor = System.Drawing.SystemColors.Window
        Me.YJleft.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.YJleft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.YJleft.Location = New System.Drawing.Point(61, 50)
        Me.YJleft.MaxLength = 0
        Me.YJleft.Name = "YJleft"
        Me.YJleft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YJleft.Size = New System.Drawing.Size(130, 21)
        Me.YJleft.TabIndex = 34
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(41, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(36, 18)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "居左:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(6, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(36, 18)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "列数:"
        '
        'YMright
        '
        Me.YMright.AcceptsReturn = True
        Me.YMright.BackColor = System.Drawing.SystemColors.Window
        Me.YMright.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.YMright.ForeColor = System.Drawing.SystemColors.WindowText
        Me.YMright.Location = New System.Drawing.Point(433, 23)
        Me.YMright.MaxLength = 0
        Me.YMright.Name = "YMright"
        Me.YMright.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YMright.Size = New System.Drawing.Size(143, 21)
        Me.YMright.TabIndex = 31
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(407, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(36, 18)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "页数:"
        '
        'YMmiddle
        '
        Me.YMmiddle.AcceptsReturn = True
        Me.YMmiddle.BackColor = System.Drawing.SystemColors.Window
        Me.YMmiddle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.YMmiddle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.YMmiddle.Location = New System.Drawing.Point(214, 23)
        Me.YMmiddle.MaxLength = 0
        Me.YMmiddle.Name = "YMmiddle"
        Me.YMmiddle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YMmiddle.Size = New System.Drawing.Size(187, 21)
        Me.YMmiddle.TabIndex = 29
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(194, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(36, 18)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "行数:"
        '
        'YMleft
        '
        Me.YMleft.AcceptsReturn = True
        Me.YMleft.BackColor = System.Drawing.SystemColors.Window
        Me.YMleft.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.YMleft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.YMleft.Location = New System.Drawing.Point(61, 23)
        Me.YMleft.MaxLength = 0
        Me.YMleft.Name = "YMleft"
        Me.YMleft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YMleft.Size = New System.Drawing.Size(130, 21)
        Me.YMleft.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(41, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(36, 18)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "居左:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(36, 18)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "居右:"
        '
        'MyContextMenu
        '
        Me.MyContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripSeparator1, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripSeparator2, Me.带换行符的示例ToolStripMenuItem, Me.页眉页脚中使用图片示例ToolStripMenuItem})
        Me.MyContextMenu.Name = "MyContextMenu"
        Me.MyContextMenu.Size = New System.Drawing.Size(347, 214)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(346, 22)
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(346, 22)
        Me.ToolStripMenuItem2.Text = "天蓝"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(346, 22)
        Me.ToolStripMenuItem3.Text = "洋红"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(343, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(346, 22)
        Me.ToolStripMenuItem4.Text = "ToolStripMenuItem1"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(346, 22)
        Me.ToolStripMenuItem5.Text = ""
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(346, 22)
        Me.ToolStripMenuItem6.Text = "ToolStripMenuItem1"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(346, 22)
        Me.ToolStripMenuItem7.Text = "ToolStripMenuItem1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(343, 6)
        '
        '带换行符的示例ToolStripMenuItem
        '
        Me.带换行符的示例ToolStripMenuItem.Name = "带换行符的示例ToolStripMenuItem"
        Me.带换行符的示例ToolStripMenuItem.Size = New System.Drawing.Size(346, 22)
        Me.带换行符的示例ToolStripMenuItem.Text = "层叠窗口"
        '
        '页眉页脚中使用图片示例ToolStripMenuItem
        '
        Me.页眉页脚中使用图片示例ToolStripMenuItem.Name = "页眉页脚中使用图片示例ToolStripMenuItem"
        Me.页眉页脚中使用图片示例ToolStripMenuItem.Size = New System.Drawing.Size(346, 22)
        Me.页眉页脚中使用图片示例ToolStripMenuItem.Text = "参考宏"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.LinkLabel2)
        Me.GroupBox6.Controls.Add(Me.Czml)
        Me.GroupBox6.Controls.Add(Me.cWJJ)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 389)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(296, 39)
        Me.GroupBox6.TabIndex = 17
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = ""
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(256, 19)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel2.TabIndex = 2
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = ""
        '
        'Czml
        '
        Me.Czml.AutoSize = True
        Me.Czml.Enabled = False
        Me.Czml.Location = New System.Drawing.Point(165, 16)
        Me.Czml.Name = "Czml"
        Me.Czml.Size = New System.Drawing.Size(84, 16)
        Me.Czml.TabIndex = 1
        Me.Czml.Text = "CheckBox1"
        Me.Czml.UseVisualStyleBackColor = True
        '
        'cWJJ
        '
        Me.cWJJ.AutoSize = True
        Me.cWJJ.Location = New System.Drawing.Point(14, 16)
        Me.cWJJ.Name = "cWJJ"
        Me.cWJJ.Size = New System.Drawing.Size(144, 16)
        Me.cWJJ.TabIndex = 0
        Me.cWJJ.Text = "【CheckBox】勾选时以白色填充"
        Me.cWJJ.UseVisualStyleBackColor = True
        '
        'PLXGYMSZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(614, 436)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Command2)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PLXGYMSZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.vSFBL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MyContextMenu.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
