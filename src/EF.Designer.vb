Partial Class EF
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EF))
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.与电脑绑定注册方式 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.与U盘绑定注册方式 = New System.Windows.Forms.TabPage()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Udriver = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Uxlh = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Ydriver = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Yxlh = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.与电脑绑定注册方式.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.与U盘绑定注册方式.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(570, 494)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = EncryptedStrings.Decode(180)
        Me.Button2.Size = New System.Drawing.Size(93, 27)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = EncryptedStrings.Decode(272)
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox7)
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(4, 2)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = EncryptedStrings.Decode(400)
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(681, 185)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = EncryptedStrings.Decode(291974)
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.PictureBox2)
        Me.GroupBox7.Controls.Add(Me.TextBox22)
        Me.GroupBox7.Controls.Add(Me.TextBox21)
        Me.GroupBox7.Controls.Add(Me.TextBox18)
        Me.GroupBox7.Controls.Add(Me.TextBox20)
        Me.GroupBox7.Location = New System.Drawing.Point(419, 20)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Name = EncryptedStrings.Decode(291998)
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Size = New System.Drawing.Size(257, 162)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = EncryptedStrings.Decode(292020)
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject(EncryptedStrings.Decode(39126)), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(79, 10)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox2.Name = EncryptedStrings.Decode(39164)
        Me.PictureBox2.Size = New System.Drawing.Size(172, 147)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.TextBox22.Location = New System.Drawing.Point(29, 120)
        Me.TextBox22.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox22.Multiline = True
        Me.TextBox22.Name = EncryptedStrings.Decode(292040)
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.Size = New System.Drawing.Size(43, 18)
        Me.TextBox22.TabIndex = 3
        Me.TextBox22.Text = EncryptedStrings.Decode(292062)
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox21.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.TextBox21.Location = New System.Drawing.Point(14, 99)
        Me.TextBox21.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = EncryptedStrings.Decode(292072)
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(59, 18)
        Me.TextBox21.TabIndex = 2
        Me.TextBox21.Text = EncryptedStrings.Decode(292094)
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.TextBox18.Location = New System.Drawing.Point(15, 62)
        Me.TextBox18.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox18.Multiline = True
        Me.TextBox18.Name = EncryptedStrings.Decode(292108)
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(58, 18)
        Me.TextBox18.TabIndex = 1
        Me.TextBox18.Text = EncryptedStrings.Decode(73418)
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.TextBox20.Location = New System.Drawing.Point(15, 45)
        Me.TextBox20.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox20.Multiline = True
        Me.TextBox20.Name = EncryptedStrings.Decode(292130)
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(89, 14)
        Me.TextBox20.TabIndex = 0
        Me.TextBox20.Text = EncryptedStrings.Decode(292152)
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBox3)
        Me.GroupBox5.Controls.Add(Me.PictureBox1)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.TextBox14)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Controls.Add(Me.TextBox5)
        Me.GroupBox5.Controls.Add(Me.TextBox4)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 13)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = EncryptedStrings.Decode(16602)
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(412, 169)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = EncryptedStrings.Decode(292164)
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject(EncryptedStrings.Decode(292186)), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(95, 14)
        Me.PictureBox3.Name = EncryptedStrings.Decode(292224)
        Me.PictureBox3.Size = New System.Drawing.Size(134, 151)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject(EncryptedStrings.Decode(39074)), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(240, 14)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = EncryptedStrings.Decode(3512)
        Me.PictureBox1.Size = New System.Drawing.Size(158, 151)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.TextBox3.Location = New System.Drawing.Point(4, 35)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = EncryptedStrings.Decode(8798)
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(210, 14)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.Text = EncryptedStrings.Decode(292250)
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Location = New System.Drawing.Point(6, 18)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = EncryptedStrings.Decode(292266)
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(124, 14)
        Me.TextBox14.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.TextBox2.Location = New System.Drawing.Point(6, 53)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = EncryptedStrings.Decode(4580)
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(151, 14)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = EncryptedStrings.Decode(292288)
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.TextBox5.Location = New System.Drawing.Point(19, 106)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = EncryptedStrings.Decode(91072)
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(210, 14)
        Me.TextBox5.TabIndex = 4
        Me.TextBox5.Text = EncryptedStrings.Decode(292062)
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.TextBox4.Location = New System.Drawing.Point(6, 83)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = EncryptedStrings.Decode(91112)
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(210, 14)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = EncryptedStrings.Decode(292320)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.与电脑绑定注册方式)
        Me.TabControl1.Controls.Add(Me.与U盘绑定注册方式)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabControl1.Location = New System.Drawing.Point(2, 190)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = EncryptedStrings.Decode(5722)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(685, 274)
        Me.TabControl1.TabIndex = 6
        '
        '与电脑绑定注册方式
        '
        Me.与电脑绑定注册方式.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.与电脑绑定注册方式.Controls.Add(Me.GroupBox3)
        Me.与电脑绑定注册方式.Controls.Add(Me.TextBox1)
        Me.与电脑绑定注册方式.Controls.Add(Me.GroupBox1)
        Me.与电脑绑定注册方式.Controls.Add(Me.TextBox11)
        Me.与电脑绑定注册方式.Location = New System.Drawing.Point(4, 22)
        Me.与电脑绑定注册方式.Margin = New System.Windows.Forms.Padding(2)
        Me.与电脑绑定注册方式.Name = EncryptedStrings.Decode(292336)
        Me.与电脑绑定注册方式.Padding = New System.Windows.Forms.Padding(2)
        Me.与电脑绑定注册方式.Size = New System.Drawing.Size(677, 248)
        Me.与电脑绑定注册方式.TabIndex = 0
        Me.与电脑绑定注册方式.Text = EncryptedStrings.Decode(292336)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox13)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.TextBox8)
        Me.GroupBox3.Controls.Add(Me.TextBox12)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(3, 28)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = EncryptedStrings.Decode(3138)
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(672, 109)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = EncryptedStrings.Decode(292358)
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.White
        Me.TextBox13.ForeColor = System.Drawing.Color.Blue
        Me.TextBox13.Location = New System.Drawing.Point(254, 18)
        Me.TextBox13.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox13.Name = EncryptedStrings.Decode(292380)
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(181, 21)
        Me.TextBox13.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(139, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = EncryptedStrings.Decode(372)
        Me.Label1.Size = New System.Drawing.Size(113, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = EncryptedStrings.Decode(292402)
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Location = New System.Drawing.Point(8, 83)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = EncryptedStrings.Decode(91232)
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(660, 17)
        Me.TextBox8.TabIndex = 0
        Me.TextBox8.Text = EncryptedStrings.Decode(292424)
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.ForeColor = System.Drawing.Color.Blue
        Me.TextBox12.Location = New System.Drawing.Point(4, 46)
        Me.TextBox12.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = EncryptedStrings.Decode(292562)
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(655, 30)
        Me.TextBox12.TabIndex = 2
        Me.TextBox12.Text = EncryptedStrings.Decode(292584)
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.ForeColor = System.Drawing.Color.Red
        Me.TextBox1.Location = New System.Drawing.Point(41, 7)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = EncryptedStrings.Decode(4634)
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(619, 18)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Text = EncryptedStrings.Decode(292778)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.TextBox10)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 149)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = EncryptedStrings.Decode(288)
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(674, 66)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = EncryptedStrings.Decode(292874)
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.ForeColor = System.Drawing.Color.Blue
        Me.TextBox6.Location = New System.Drawing.Point(27, 20)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = EncryptedStrings.Decode(91092)
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(494, 17)
        Me.TextBox6.TabIndex = 3
        Me.TextBox6.Text = EncryptedStrings.Decode(292896)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(4, 36)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = EncryptedStrings.Decode(140)
        Me.Button1.Size = New System.Drawing.Size(152, 22)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = EncryptedStrings.Decode(292966)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Location = New System.Drawing.Point(170, 41)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = EncryptedStrings.Decode(292996)
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(494, 17)
        Me.TextBox10.TabIndex = 2
        Me.TextBox10.Text = EncryptedStrings.Decode(293018)
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Location = New System.Drawing.Point(5, 226)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = EncryptedStrings.Decode(293120)
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(665, 20)
        Me.TextBox11.TabIndex = 10
        Me.TextBox11.Text = EncryptedStrings.Decode(293142)
        '
        '与U盘绑定注册方式
        '
        Me.与U盘绑定注册方式.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.与U盘绑定注册方式.Controls.Add(Me.TextBox17)
        Me.与U盘绑定注册方式.Controls.Add(Me.GroupBox8)
        Me.与U盘绑定注册方式.Controls.Add(Me.GroupBox9)
        Me.与U盘绑定注册方式.Controls.Add(Me.TextBox29)
        Me.与U盘绑定注册方式.Location = New System.Drawing.Point(4, 22)
        Me.与U盘绑定注册方式.Margin = New System.Windows.Forms.Padding(2)
        Me.与U盘绑定注册方式.Name = EncryptedStrings.Decode(293246)
        Me.与U盘绑定注册方式.Padding = New System.Windows.Forms.Padding(2)
        Me.与U盘绑定注册方式.Size = New System.Drawing.Size(677, 248)
        Me.与U盘绑定注册方式.TabIndex = 1
        Me.与U盘绑定注册方式.Text = EncryptedStrings.Decode(293246)
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Location = New System.Drawing.Point(6, 218)
        Me.TextBox17.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox17.Multiline = True
        Me.TextBox17.Name = EncryptedStrings.Decode(293268)
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(665, 20)
        Me.TextBox17.TabIndex = 11
        Me.TextBox17.Text = EncryptedStrings.Decode(293290)
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TextBox16)
        Me.GroupBox8.Controls.Add(Me.TextBox23)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(0, 133)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Name = EncryptedStrings.Decode(293380)
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Size = New System.Drawing.Size(673, 70)
        Me.GroupBox8.TabIndex = 13
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = EncryptedStrings.Decode(292874)
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.ForeColor = System.Drawing.Color.Blue
        Me.TextBox16.Location = New System.Drawing.Point(28, 18)
        Me.TextBox16.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = EncryptedStrings.Decode(293402)
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(494, 17)
        Me.TextBox16.TabIndex = 4
        Me.TextBox16.Text = EncryptedStrings.Decode(293424)
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Location = New System.Drawing.Point(2, 35)
        Me.TextBox23.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = EncryptedStrings.Decode(293498)
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(658, 30)
        Me.TextBox23.TabIndex = 2
        Me.TextBox23.Text = EncryptedStrings.Decode(293520)
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TextBox9)
        Me.GroupBox9.Controls.Add(Me.TextBox15)
        Me.GroupBox9.Controls.Add(Me.Udriver)
        Me.GroupBox9.Controls.Add(Me.Label3)
        Me.GroupBox9.Controls.Add(Me.Button4)
        Me.GroupBox9.Controls.Add(Me.Uxlh)
        Me.GroupBox9.Controls.Add(Me.Label2)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(2, 23)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Name = EncryptedStrings.Decode(293738)
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Size = New System.Drawing.Size(671, 100)
        Me.GroupBox9.TabIndex = 12
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = EncryptedStrings.Decode(292358)
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Location = New System.Drawing.Point(-4, 77)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = EncryptedStrings.Decode(293760)
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(660, 17)
        Me.TextBox9.TabIndex = 9
        Me.TextBox9.Text = EncryptedStrings.Decode(293780)
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.ForeColor = System.Drawing.Color.Blue
        Me.TextBox15.Location = New System.Drawing.Point(-1, 43)
        Me.TextBox15.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = EncryptedStrings.Decode(293920)
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(655, 30)
        Me.TextBox15.TabIndex = 10
        Me.TextBox15.Text = EncryptedStrings.Decode(293942)
        '
        'Udriver
        '
        Me.Udriver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Udriver.FormattingEnabled = True
        Me.Udriver.Location = New System.Drawing.Point(246, 14)
        Me.Udriver.Margin = New System.Windows.Forms.Padding(2)
        Me.Udriver.Name = EncryptedStrings.Decode(294140)
        Me.Udriver.Size = New System.Drawing.Size(69, 20)
        Me.Udriver.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(168, 18)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = EncryptedStrings.Decode(1074)
        Me.Label3.Size = New System.Drawing.Size(83, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = EncryptedStrings.Decode(294158)
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(26, 16)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = EncryptedStrings.Decode(254)
        Me.Button4.Size = New System.Drawing.Size(100, 22)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = EncryptedStrings.Decode(294176)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Uxlh
        '
        Me.Uxlh.BackColor = System.Drawing.Color.White
        Me.Uxlh.ForeColor = System.Drawing.Color.Blue
        Me.Uxlh.Location = New System.Drawing.Point(431, 14)
        Me.Uxlh.Margin = New System.Windows.Forms.Padding(2)
        Me.Uxlh.Name = EncryptedStrings.Decode(294200)
        Me.Uxlh.ReadOnly = True
        Me.Uxlh.Size = New System.Drawing.Size(171, 21)
        Me.Uxlh.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(345, 17)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = EncryptedStrings.Decode(334)
        Me.Label2.Size = New System.Drawing.Size(83, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = EncryptedStrings.Decode(294212)
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox29.ForeColor = System.Drawing.Color.Red
        Me.TextBox29.Location = New System.Drawing.Point(6, 6)
        Me.TextBox29.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox29.Multiline = True
        Me.TextBox29.Name = EncryptedStrings.Decode(294230)
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(651, 18)
        Me.TextBox29.TabIndex = 11
        Me.TextBox29.Text = EncryptedStrings.Decode(294252)
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.TextBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.TextBox30)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = EncryptedStrings.Decode(5748)
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(677, 248)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = EncryptedStrings.Decode(294362)
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Location = New System.Drawing.Point(8, 220)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = EncryptedStrings.Decode(91212)
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(665, 20)
        Me.TextBox7.TabIndex = 14
        Me.TextBox7.Text = EncryptedStrings.Decode(294388)
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox24)
        Me.GroupBox4.Controls.Add(Me.TextBox25)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(2, 135)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = EncryptedStrings.Decode(3366)
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(673, 70)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = EncryptedStrings.Decode(292874)
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox24.ForeColor = System.Drawing.Color.Blue
        Me.TextBox24.Location = New System.Drawing.Point(28, 18)
        Me.TextBox24.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = EncryptedStrings.Decode(294482)
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(494, 17)
        Me.TextBox24.TabIndex = 4
        Me.TextBox24.Text = EncryptedStrings.Decode(294504)
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.Location = New System.Drawing.Point(2, 35)
        Me.TextBox25.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = EncryptedStrings.Decode(294582)
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(658, 30)
        Me.TextBox25.TabIndex = 2
        Me.TextBox25.Text = EncryptedStrings.Decode(294604)
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ComboBox1)
        Me.GroupBox6.Controls.Add(Me.TextBox26)
        Me.GroupBox6.Controls.Add(Me.TextBox27)
        Me.GroupBox6.Controls.Add(Me.Ydriver)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Controls.Add(Me.Yxlh)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(4, 25)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = EncryptedStrings.Decode(13994)
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(671, 100)
        Me.GroupBox6.TabIndex = 16
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = EncryptedStrings.Decode(292358)
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {EncryptedStrings.Decode(294830), EncryptedStrings.Decode(294842), EncryptedStrings.Decode(294854)})
        Me.ComboBox1.Location = New System.Drawing.Point(4, 16)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox1.Name = EncryptedStrings.Decode(34624)
        Me.ComboBox1.Size = New System.Drawing.Size(76, 20)
        Me.ComboBox1.TabIndex = 11
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox26.Location = New System.Drawing.Point(3, 77)
        Me.TextBox26.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox26.Multiline = True
        Me.TextBox26.Name = EncryptedStrings.Decode(294866)
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.Size = New System.Drawing.Size(660, 17)
        Me.TextBox26.TabIndex = 9
        Me.TextBox26.Text = EncryptedStrings.Decode(294888)
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.ForeColor = System.Drawing.Color.Blue
        Me.TextBox27.Location = New System.Drawing.Point(-1, 43)
        Me.TextBox27.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox27.Multiline = True
        Me.TextBox27.Name = EncryptedStrings.Decode(295018)
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(655, 30)
        Me.TextBox27.TabIndex = 10
        Me.TextBox27.Text = EncryptedStrings.Decode(295040)
        '
        'Ydriver
        '
        Me.Ydriver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Ydriver.FormattingEnabled = True
        Me.Ydriver.Location = New System.Drawing.Point(343, 16)
        Me.Ydriver.Margin = New System.Windows.Forms.Padding(2)
        Me.Ydriver.Name = EncryptedStrings.Decode(295242)
        Me.Ydriver.Size = New System.Drawing.Size(47, 20)
        Me.Ydriver.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(257, 19)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = EncryptedStrings.Decode(502)
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = EncryptedStrings.Decode(295260)
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(111, 14)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = EncryptedStrings.Decode(220)
        Me.Button3.Size = New System.Drawing.Size(133, 22)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = EncryptedStrings.Decode(295278)
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Yxlh
        '
        Me.Yxlh.BackColor = System.Drawing.Color.White
        Me.Yxlh.ForeColor = System.Drawing.Color.Blue
        Me.Yxlh.Location = New System.Drawing.Point(492, 13)
        Me.Yxlh.Margin = New System.Windows.Forms.Padding(2)
        Me.Yxlh.Name = EncryptedStrings.Decode(295302)
        Me.Yxlh.ReadOnly = True
        Me.Yxlh.Size = New System.Drawing.Size(171, 21)
        Me.Yxlh.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(410, 19)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = EncryptedStrings.Decode(436)
        Me.Label5.Size = New System.Drawing.Size(89, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = EncryptedStrings.Decode(295314)
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox30.ForeColor = System.Drawing.Color.Red
        Me.TextBox30.Location = New System.Drawing.Point(8, 8)
        Me.TextBox30.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = EncryptedStrings.Decode(295332)
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(651, 18)
        Me.TextBox30.TabIndex = 15
        Me.TextBox30.Text = EncryptedStrings.Decode(295354)
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.ForeColor = System.Drawing.Color.Blue
        Me.TextBox19.Location = New System.Drawing.Point(9, 472)
        Me.TextBox19.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = EncryptedStrings.Decode(295472)
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(663, 18)
        Me.TextBox19.TabIndex = 12
        Me.TextBox19.Text = EncryptedStrings.Decode(295494)
        '
        'TextBox31
        '
        Me.TextBox31.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox31.ForeColor = System.Drawing.Color.Blue
        Me.TextBox31.Location = New System.Drawing.Point(9, 494)
        Me.TextBox31.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox31.Multiline = True
        Me.TextBox31.Name = EncryptedStrings.Decode(295626)
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(490, 18)
        Me.TextBox31.TabIndex = 13
        Me.TextBox31.Text = EncryptedStrings.Decode(295648)
        '
        'EF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(692, 527)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button2)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = EncryptedStrings.Decode(295726)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = EncryptedStrings.Decode(295734)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.与电脑绑定注册方式.ResumeLayout(False)
        Me.与电脑绑定注册方式.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.与U盘绑定注册方式.ResumeLayout(False)
        Me.与U盘绑定注册方式.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents 与电脑绑定注册方式 As System.Windows.Forms.TabPage
    Friend WithEvents 与U盘绑定注册方式 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Udriver As System.Windows.Forms.ComboBox
    Friend WithEvents Uxlh As System.Windows.Forms.TextBox
End Class
