Partial Class PLGZBMC
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Bxx1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Bdz = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.Chz = New System.Windows.Forms.RadioButton()
        Me.Cqiandiao = New System.Windows.Forms.RadioButton()
        Me.Czf = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Dzf = New System.Windows.Forms.TextBox()
        Me.Dqd = New System.Windows.Forms.RadioButton()
        Me.Dhz = New System.Windows.Forms.RadioButton()
        Me._SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Eth = New System.Windows.Forms.TextBox()
        Me.Ecz = New System.Windows.Forms.TextBox()
        Me._SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Picture4 = New System.Windows.Forms.Panel()
        Me.Bxx2 = New System.Windows.Forms.RadioButton()
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me.Asx = New System.Windows.Forms.RadioButton()
        Me.Ajx = New System.Windows.Forms.RadioButton()
        Me.Azx = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Picture3 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Ahz = New System.Windows.Forms.RadioButton()
        Me.Aqd = New System.Windows.Forms.RadioButton()
        Me.Azf = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Picture5 = New System.Windows.Forms.Panel()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Achk = New System.Windows.Forms.CheckBox()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage2.SuspendLayout()
        Me.Picture3.SuspendLayout()
        Me._SSTab1_TabPage4.SuspendLayout()
        Me._SSTab1_TabPage3.SuspendLayout()
        Me.Picture4.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me.Picture2.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.Picture5.SuspendLayout()
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage1.SuspendLayout()
        Me.SuspendLayout()
        Me.Bxx1.AutoSize = True
        Me.Bxx1.BackColor = System.Drawing.SystemColors.Control
        Me.Bxx1.Checked = True
        Me.Bxx1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Bxx1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Bxx1.Location = New System.Drawing.Point(3, 4)
        Me.Bxx1.Name = "Bxx1"
        Me.Bxx1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Bxx1.Size = New System.Drawing.Size(155, 16)
        Me.Bxx1.TabIndex = 34
        Me.Bxx1.TabStop = True
        Me.Bxx1.Text = ""
        Me.Bxx1.UseVisualStyleBackColor = False
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(3, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(375, 47)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = ""
        Me.Bdz.AcceptsReturn = True
        Me.Bdz.BackColor = System.Drawing.SystemColors.Window
        Me.Bdz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Bdz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Bdz.Location = New System.Drawing.Point(295, 3)
        Me.Bdz.MaxLength = 0
        Me.Bdz.Name = "Bdz"
        Me.Bdz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Bdz.Size = New System.Drawing.Size(77, 21)
        Me.Bdz.TabIndex = 33
        Me.Bdz.Text = ""
        Me.Bdz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(257, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = ""
        Me._SSTab1_TabPage2.Controls.Add(Me.Label5)
        Me._SSTab1_TabPage2.Controls.Add(Me.Label9)
        Me._SSTab1_TabPage2.Controls.Add(Me.Picture3)
        Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
        Me._SSTab1_TabPage2.Size = New System.Drawing.Size(382, 129)
        Me._SSTab1_TabPage2.TabIndex = 2
        Me._SSTab1_TabPage2.Text = ""
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(5, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(371, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "提交信息太长五行，和行数对应则在提交信息框中，放在相应行数的最后。"
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(15, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(113, 12)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "示例的输入框中内容"
        Me.Picture3.BackColor = System.Drawing.SystemColors.Control
        Me.Picture3.Controls.Add(Me.Chz)
        Me.Picture3.Controls.Add(Me.Cqiandiao)
        Me.Picture3.Controls.Add(Me.Czf)
        Me.Picture3.Controls.Add(Me.Label4)
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture3.Location = New System.Drawing.Point(16, 46)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(286, 30)
        Me.Picture3.TabIndex = 27
        Me.Picture3.TabStop = True
        Me.Chz.AutoSize = True
        Me.Chz.BackColor = System.Drawing.SystemColors.Control
        Me.Chz.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chz.Location = New System.Drawing.Point(56, 6)
        Me.Chz.Name = "Chz"
        Me.Chz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chz.Size = New System.Drawing.Size(47, 16)
        Me.Chz.TabIndex = 30
        Me.Chz.TabStop = True
        Me.Chz.Text = "书写"
        Me.Chz.UseVisualStyleBackColor = False
        Me.Cqiandiao.AutoSize = True
        Me.Cqiandiao.BackColor = System.Drawing.SystemColors.Control
        Me.Cqiandiao.Checked = True
        Me.Cqiandiao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cqiandiao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cqiandiao.Location = New System.Drawing.Point(3, 6)
        Me.Cqiandiao.Name = "Cqiandiao"
        Me.Cqiandiao.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cqiandiao.Size = New System.Drawing.Size(47, 16)
        Me.Cqiandiao.TabIndex = 29
        Me.Cqiandiao.TabStop = True
        Me.Cqiandiao.Text = "同意"
        Me.Cqiandiao.UseVisualStyleBackColor = False
        Me.Czf.AcceptsReturn = True
        Me.Czf.BackColor = System.Drawing.SystemColors.Window
        Me.Czf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Czf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Czf.Location = New System.Drawing.Point(165, 3)
        Me.Czf.MaxLength = 0
        Me.Czf.Name = "Czf"
        Me.Czf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Czf.Size = New System.Drawing.Size(118, 21)
        Me.Czf.TabIndex = 28
        Me.Czf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(118, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = ""
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(6, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(372, 39)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = ""
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(15, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(149, 12)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = ""
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(142, 45)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "表头行数："
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(12, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(348, 42)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = ""
        Me.Dzf.AcceptsReturn = True
        Me.Dzf.BackColor = System.Drawing.SystemColors.Window
        Me.Dzf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Dzf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Dzf.Location = New System.Drawing.Point(213, 38)
        Me.Dzf.MaxLength = 0
        Me.Dzf.Name = "Dzf"
        Me.Dzf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dzf.Size = New System.Drawing.Size(57, 21)
        Me.Dzf.TabIndex = 16
        Me.Dzf.Text = ""
        Me.Dzf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Dqd.AutoSize = True
        Me.Dqd.BackColor = System.Drawing.SystemColors.Control
        Me.Dqd.Checked = True
        Me.Dqd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dqd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dqd.Location = New System.Drawing.Point(17, 43)
        Me.Dqd.Name = "Dqd"
        Me.Dqd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dqd.Size = New System.Drawing.Size(47, 16)
        Me.Dqd.TabIndex = 17
        Me.Dqd.TabStop = True
        Me.Dqd.Text = "同意"
        Me.Dqd.UseVisualStyleBackColor = False
        Me.Dhz.AutoSize = True
        Me.Dhz.BackColor = System.Drawing.SystemColors.Control
        Me.Dhz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Dhz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dhz.Location = New System.Drawing.Point(79, 43)
        Me.Dhz.Name = "Dhz"
        Me.Dhz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dhz.Size = New System.Drawing.Size(47, 16)
        Me.Dhz.TabIndex = 18
        Me.Dhz.TabStop = True
        Me.Dhz.Text = "书写"
        Me.Dhz.UseVisualStyleBackColor = False
        Me._SSTab1_TabPage4.Controls.Add(Me.Label11)
        Me._SSTab1_TabPage4.Controls.Add(Me.Label10)
        Me._SSTab1_TabPage4.Controls.Add(Me.Eth)
        Me._SSTab1_TabPage4.Controls.Add(Me.Ecz)
        Me._SSTab1_TabPage4.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage4.Name = "_SSTab1_TabPage4"
        Me._SSTab1_TabPage4.Size = New System.Drawing.Size(382, 129)
        Me._SSTab1_TabPage4.TabIndex = 4
        Me._SSTab1_TabPage4.Text = ""
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(102, 67)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = ""
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(15, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(149, 12)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = ""
        Me.Eth.AcceptsReturn = True
        Me.Eth.BackColor = System.Drawing.SystemColors.Window
        Me.Eth.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Eth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Eth.Location = New System.Drawing.Point(167, 63)
        Me.Eth.MaxLength = 0
        Me.Eth.Name = "Eth"
        Me.Eth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Eth.Size = New System.Drawing.Size(121, 21)
        Me.Eth.TabIndex = 12
        Me.Ecz.AcceptsReturn = True
        Me.Ecz.BackColor = System.Drawing.SystemColors.Window
        Me.Ecz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ecz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ecz.Location = New System.Drawing.Point(167, 37)
        Me.Ecz.MaxLength = 0
        Me.Ecz.Name = "Ecz"
        Me.Ecz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ecz.Size = New System.Drawing.Size(121, 21)
        Me.Ecz.TabIndex = 13
        Me._SSTab1_TabPage3.Controls.Add(Me.Label13)
        Me._SSTab1_TabPage3.Controls.Add(Me.Label14)
        Me._SSTab1_TabPage3.Controls.Add(Me.Label15)
        Me._SSTab1_TabPage3.Controls.Add(Me.Dzf)
        Me._SSTab1_TabPage3.Controls.Add(Me.Dqd)
        Me._SSTab1_TabPage3.Controls.Add(Me.Dhz)
        Me._SSTab1_TabPage3.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage3.Name = "_SSTab1_TabPage3"
        Me._SSTab1_TabPage3.Size = New System.Drawing.Size(382, 129)
        Me._SSTab1_TabPage3.TabIndex = 3
        Me._SSTab1_TabPage3.Text = ""
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(5, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(361, 15)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "示例：班级（自动转为一班）  年级（自动转为二年级）  必填项（自动转为*2*）"
        Me.Picture4.BackColor = System.Drawing.SystemColors.Control
        Me.Picture4.Controls.Add(Me.Bxx2)
        Me.Picture4.Controls.Add(Me.Bxx1)
        Me.Picture4.Controls.Add(Me.Bdz)
        Me.Picture4.Controls.Add(Me.Label3)
        Me.Picture4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture4.Location = New System.Drawing.Point(3, 3)
        Me.Picture4.Name = "Picture4"
        Me.Picture4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture4.Size = New System.Drawing.Size(375, 27)
        Me.Picture4.TabIndex = 32
        Me.Picture4.TabStop = True
        Me.Bxx2.AutoSize = True
        Me.Bxx2.BackColor = System.Drawing.SystemColors.Control
        Me.Bxx2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Bxx2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Bxx2.Location = New System.Drawing.Point(164, 4)
        Me.Bxx2.Name = "Bxx2"
        Me.Bxx2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Bxx2.Size = New System.Drawing.Size(83, 16)
        Me.Bxx2.TabIndex = 35
        Me.Bxx2.TabStop = True
        Me.Bxx2.Text = ""
        Me.Bxx2.UseVisualStyleBackColor = False
        Me._SSTab1_TabPage0.Controls.Add(Me.Achk)
        Me._SSTab1_TabPage0.Controls.Add(Me.Picture2)
        Me._SSTab1_TabPage0.Controls.Add(Me.Picture1)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label2)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(382, 129)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = ""
        Me.Achk.AutoSize = True
        Me.Achk.BackColor = System.Drawing.SystemColors.Control
        Me.Achk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Achk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Achk.Location = New System.Drawing.Point(9, 43)
        Me.Achk.Name = "Achk"
        Me.Achk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Achk.Size = New System.Drawing.Size(120, 16)
        Me.Achk.TabIndex = 3
        Me.Achk.Text = "内容必须内置于："
        Me.Achk.UseVisualStyleBackColor = False
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.Controls.Add(Me.Asx)
        Me.Picture2.Controls.Add(Me.Ajx)
        Me.Picture2.Controls.Add(Me.Azx)
        Me.Picture2.Controls.Add(Me.Label6)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture2.Location = New System.Drawing.Point(8, 7)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(244, 31)
        Me.Picture2.TabIndex = 22
        Me.Picture2.TabStop = True
        Me.Asx.AutoSize = True
        Me.Asx.BackColor = System.Drawing.SystemColors.Control
        Me.Asx.Checked = True
        Me.Asx.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Asx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Asx.Location = New System.Drawing.Point(4, 7)
        Me.Asx.Name = "Asx"
        Me.Asx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Asx.Size = New System.Drawing.Size(47, 16)
        Me.Asx.TabIndex = 25
        Me.Asx.TabStop = True
        Me.Asx.Text = "禁止"
        Me.Asx.UseVisualStyleBackColor = False
        Me.Ajx.AutoSize = True
        Me.Ajx.BackColor = System.Drawing.SystemColors.Control
        Me.Ajx.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ajx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ajx.Location = New System.Drawing.Point(52, 7)
        Me.Ajx.Name = "Ajx"
        Me.Ajx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ajx.Size = New System.Drawing.Size(47, 16)
        Me.Ajx.TabIndex = 24
        Me.Ajx.TabStop = True
        Me.Ajx.Text = ""
        Me.Ajx.UseVisualStyleBackColor = False
        Me.Azx.AcceptsReturn = True
        Me.Azx.BackColor = System.Drawing.SystemColors.Window
        Me.Azx.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Azx.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Azx.Location = New System.Drawing.Point(164, 5)
        Me.Azx.MaxLength = 0
        Me.Azx.Name = "Azx"
        Me.Azx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Azx.Size = New System.Drawing.Size(41, 21)
        Me.Azx.TabIndex = 23
        Me.Azx.Text = ""
        Me.Azx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(105, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "提示信息"
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Controls.Add(Me.Ahz)
        Me.Picture1.Controls.Add(Me.Aqd)
        Me.Picture1.Controls.Add(Me.Azf)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(8, 63)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(340, 32)
        Me.Picture1.TabIndex = 6
        Me.Picture1.TabStop = True
        Me.Picture1.Visible = False
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(105, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = ""
        Me.Ahz.AutoSize = True
        Me.Ahz.BackColor = System.Drawing.SystemColors.Control
        Me.Ahz.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ahz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ahz.Location = New System.Drawing.Point(52, 8)
        Me.Ahz.Name = "Ahz"
        Me.Ahz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ahz.Size = New System.Drawing.Size(47, 16)
        Me.Ahz.TabIndex = 9
        Me.Ahz.TabStop = True
        Me.Ahz.Text = "书写"
        Me.Ahz.UseVisualStyleBackColor = False
        Me.Aqd.AutoSize = True
        Me.Aqd.BackColor = System.Drawing.SystemColors.Control
        Me.Aqd.Checked = True
        Me.Aqd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Aqd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Aqd.Location = New System.Drawing.Point(3, 7)
        Me.Aqd.Name = "Aqd"
        Me.Aqd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Aqd.Size = New System.Drawing.Size(47, 16)
        Me.Aqd.TabIndex = 8
        Me.Aqd.TabStop = True
        Me.Aqd.Text = "同意"
        Me.Aqd.UseVisualStyleBackColor = False
        Me.Azf.AcceptsReturn = True
        Me.Azf.BackColor = System.Drawing.SystemColors.Window
        Me.Azf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Azf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Azf.Location = New System.Drawing.Point(145, 5)
        Me.Azf.MaxLength = 0
        Me.Azf.Name = "Azf"
        Me.Azf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Azf.Size = New System.Drawing.Size(159, 21)
        Me.Azf.TabIndex = 7
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(275, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "名称："
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(202, 52)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(70, 29)
        Me.Button1.TabIndex = 44
        Me.Button1.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button1, "")
        Me.Button1.UseVisualStyleBackColor = False
        Me.Picture5.BackColor = System.Drawing.SystemColors.Control
        Me.Picture5.Controls.Add(Me.Button1)
        Me.Picture5.Controls.Add(Me.Option2)
        Me.Picture5.Controls.Add(Me.Option1)
        Me.Picture5.Controls.Add(Me.Command1)
        Me.Picture5.Controls.Add(Me.Command2)
        Me.Picture5.Controls.Add(Me.Check1)
        Me.Picture5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture5.Location = New System.Drawing.Point(3, 189)
        Me.Picture5.Name = "Picture5"
        Me.Picture5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture5.Size = New System.Drawing.Size(390, 87)
        Me.Picture5.TabIndex = 41
        Me.Picture5.TabStop = True
        Me.Option2.AutoSize = True
        Me.Option2.BackColor = System.Drawing.SystemColors.Control
        Me.Option2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.Location = New System.Drawing.Point(161, 28)
        Me.Option2.Name = "Option2"
        Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option2.Size = New System.Drawing.Size(191, 16)
        Me.Option2.TabIndex = 43
        Me.Option2.TabStop = True
        Me.Option2.Text = "分行"
        Me.Option2.UseVisualStyleBackColor = False
        Me.Option1.AutoSize = True
        Me.Option1.BackColor = System.Drawing.SystemColors.Control
        Me.Option1.Checked = True
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.Location = New System.Drawing.Point(10, 28)
        Me.Option1.Name = "Option1"
        Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1.Size = New System.Drawing.Size(143, 16)
        Me.Option1.TabIndex = 42
        Me.Option1.TabStop = True
        Me.Option1.Text = "检查"
        Me.Option1.UseVisualStyleBackColor = False
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(40, 52)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(118, 29)
        Me.Command1.TabIndex = 41
        Me.Command1.Text = "确定"
        Me.Command1.UseVisualStyleBackColor = False
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(282, 52)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(70, 29)
        Me.Command2.TabIndex = 40
        Me.Command2.Text = "消息"
        Me.Command2.UseVisualStyleBackColor = False
        Me.Check1.AutoSize = True
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(10, 6)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(342, 16)
        Me.Check1.TabIndex = 39
        Me.Check1.Text = "分成多行"
        Me.Check1.UseVisualStyleBackColor = False
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage3)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage4)
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 25)
        Me.SSTab1.Location = New System.Drawing.Point(3, 22)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 1
        Me.SSTab1.Size = New System.Drawing.Size(390, 162)
        Me.SSTab1.TabIndex = 39
        Me._SSTab1_TabPage1.Controls.Add(Me.Label8)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label12)
        Me._SSTab1_TabPage1.Controls.Add(Me.Picture4)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(382, 129)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = ""
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(399, 281)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Picture5)
        Me.Controls.Add(Me.SSTab1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PLGZBMC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "条件设置备注内容"
        Me._SSTab1_TabPage2.ResumeLayout(False)
        Me._SSTab1_TabPage2.PerformLayout()
        Me.Picture3.ResumeLayout(False)
        Me.Picture3.PerformLayout()
        Me._SSTab1_TabPage4.ResumeLayout(False)
        Me._SSTab1_TabPage4.PerformLayout()
        Me._SSTab1_TabPage3.ResumeLayout(False)
        Me._SSTab1_TabPage3.PerformLayout()
        Me.Picture4.ResumeLayout(False)
        Me.Picture4.PerformLayout()
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me._SSTab1_TabPage0.PerformLayout()
        Me.Picture2.ResumeLayout(False)
        Me.Picture2.PerformLayout()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Picture5.ResumeLayout(False)
        Me.Picture5.PerformLayout()
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
