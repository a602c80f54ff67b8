Partial Class QZFQZF
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cAllBlank = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.R3 = New System.Windows.Forms.RadioButton
        Me.R2 = New System.Windows.Forms.RadioButton
        Me.R1 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.cHLGS = New System.Windows.Forms.CheckBox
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.R2N1 = New System.Windows.Forms.NumericUpDown
        Me.R2_2 = New System.Windows.Forms.RadioButton
        Me.ChkBlankStr = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.R4N2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R6N1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R5N1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R4N1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R2N2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R2N1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkBlankStr)
        Me.GroupBox1.Controls.Add(Me.cAllBlank)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.R3)
        Me.GroupBox1.Controls.Add(Me.R2)
        Me.GroupBox1.Controls.Add(Me.R1)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 5)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(452, 80)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'cAllBlank
        '
        Me.cAllBlank.AutoSize = True
        Me.cAllBlank.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cAllBlank.Enabled = False
        Me.cAllBlank.Location = New System.Drawing.Point(197, 56)
        Me.cAllBlank.Margin = New System.Windows.Forms.Padding(2)
        Me.cAllBlank.Name = "cAllBlank"
        Me.cAllBlank.Size = New System.Drawing.Size(72, 16)
        Me.cAllBlank.TabIndex = 3
        Me.cAllBlank.Text = "空格"
        Me.cAllBlank.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Location = New System.Drawing.Point(273, 55)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "包 括1"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(115, 55)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "标记重复项"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'R3
        '
        Me.R3.AutoSize = True
        Me.R3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R3.Location = New System.Drawing.Point(8, 54)
        Me.R3.Margin = New System.Windows.Forms.Padding(2)
        Me.R3.Name = "R3"
        Me.R3.Size = New System.Drawing.Size(101, 16)
        Me.R3.TabIndex = 2
        Me.R3.TabStop = True
        Me.R3.Text = "等号变为等于零"
        Me.R3.UseVisualStyleBackColor = True
        '
        'R2
        '
        Me.R2.AutoSize = True
        Me.R2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R2.Location = New System.Drawing.Point(10, 33)
        Me.R2.Margin = New System.Windows.Forms.Padding(2)
        Me.R2.Name = "R2"
        Me.R2.Size = New System.Drawing.Size(71, 16)
        Me.R2.TabIndex = 1
        Me.R2.Text = ""
        Me.R2.UseVisualStyleBackColor = True
        '
        'R1
        '
        Me.R1.AutoSize = True
        Me.R1.Checked = True
        Me.R1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R1.Location = New System.Drawing.Point(10, 12)
        Me.R1.Margin = New System.Windows.Forms.Padding(2)
        Me.R1.Name = "R1"
        Me.R1.Size = New System.Drawing.Size(71, 16)
        Me.R1.TabIndex = 0
        Me.R1.TabStop = True
        Me.R1.Text = "公式结构"
        Me.R1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.RadioButton8)
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 90)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(448, 86)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(4, 63)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(437, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "格式：名称A,无重复A1!;名称1,相同区域1!;名称2,相同区域2!|列号,相同列1!,相同列2!;"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton8.Location = New System.Drawing.Point(305, 18)
        Me.RadioButton8.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton8.TabIndex = 4
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = ""
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton5.Location = New System.Drawing.Point(84, 39)
        Me.RadioButton5.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(179, 16)
        Me.RadioButton5.TabIndex = 3
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "公式同结构向上循环提取"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton4.Location = New System.Drawing.Point(10, 39)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "去重"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton3.Location = New System.Drawing.Point(214, 18)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = ""
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton2.Location = New System.Drawing.Point(120, 18)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "尾行"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton1.Location = New System.Drawing.Point(10, 19)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "删首"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(29, 284)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 28)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "设置锁"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(341, 284)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(77, 28)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "导出"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton7)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 185)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(445, 42)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = ""
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Checked = True
        Me.RadioButton7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton7.Location = New System.Drawing.Point(140, 19)
        Me.RadioButton7.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "空单元格"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton6.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton6.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.Text = "=VALUE(文本转数)"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ComboBox1)
        Me.GroupBox4.Controls.Add(Me.CheckBox3)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 231)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(444, 38)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"删首", "筛选", "编辑锁", "排序"})
        Me.ComboBox1.Location = New System.Drawing.Point(116, 15)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(48, 20)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Text = "删首"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox3.Location = New System.Drawing.Point(8, 17)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(114, 16)
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.Text = ""
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Location = New System.Drawing.Point(256, 284)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(77, 28)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "取消"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(3, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(466, 350)
        Me.TabControl1.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(458, 324)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "左侧公式提取值(条件提取)"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.cHLGS)
        Me.TabPage2.Controls.Add(Me.Frame1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(458, 324)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "左侧公式取对应值与列"
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Location = New System.Drawing.Point(164, 280)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(81, 29)
        Me.Button4.TabIndex = 38
        Me.Button4.Text = "设置锁"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button5.Location = New System.Drawing.Point(266, 280)
        Me.Button5.Margin = New System.Windows.Forms.Padding(2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(81, 29)
        Me.Button5.TabIndex = 40
        Me.Button5.Text = "取消"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button6.Location = New System.Drawing.Point(351, 280)
        Me.Button6.Margin = New System.Windows.Forms.Padding(2)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(81, 29)
        Me.Button6.TabIndex = 39
        Me.Button6.Text = "导出"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton10)
        Me.GroupBox5.Controls.Add(Me.RadioButton11)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 220)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(424, 44)
        Me.GroupBox5.TabIndex = 37
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = ""
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton10.Location = New System.Drawing.Point(187, 18)
        Me.RadioButton10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "空单元格"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton11.Location = New System.Drawing.Point(13, 19)
        Me.RadioButton11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.Text = "=VALUE(文本转数)"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'cHLGS
        '
        Me.cHLGS.AutoSize = True
        Me.cHLGS.Checked = True
        Me.cHLGS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cHLGS.Location = New System.Drawing.Point(14, 288)
        Me.cHLGS.Name = "cHLGS"
        Me.cHLGS.Size = New System.Drawing.Size(132, 16)
        Me.cHLGS.TabIndex = 36
        Me.cHLGS.Text = "本公式与后公式"
        Me.cHLGS.UseVisualStyleBackColor = True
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
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.R2N1)
        Me.Frame1.Controls.Add(Me.R2_2)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(5, 5)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(448, 208)
        Me.Frame1.TabIndex = 29
        Me.Frame1.TabStop = False
        Me.Frame1.Text = ""
        '
        'R5S1
        '
        Me.R5S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.R5S1.Location = New System.Drawing.Point(208, 71)
        Me.R5S1.Name = "R5S1"
        Me.R5S1.Size = New System.Drawing.Size(50, 21)
        Me.R5S1.TabIndex = 27
        Me.R5S1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'R4N2
        '
        Me.R4N2.Location = New System.Drawing.Point(221, 44)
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
        Me.Label14.Location = New System.Drawing.Point(229, 160)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(0, 12)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = ""
        '
        'R8S1
        '
        Me.R8S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.R8S1.Location = New System.Drawing.Point(60, 156)
        Me.R8S1.Name = "R8S1"
        Me.R8S1.Size = New System.Drawing.Size(50, 21)
        Me.R8S1.TabIndex = 40
        Me.R8S1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(116, 160)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(215, 12)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "      列 到  列 (从1列起,时间格式不变 )"
        '
        'R8
        '
        Me.R8.AutoSize = True
        Me.R8.Location = New System.Drawing.Point(10, 158)
        Me.R8.Name = "R8"
        Me.R8.Size = New System.Drawing.Size(47, 16)
        Me.R8.TabIndex = 38
        Me.R8.Text = "行"
        Me.R8.UseVisualStyleBackColor = True
        '
        'R7S2
        '
        Me.R7S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.R7S2.Location = New System.Drawing.Point(126, 129)
        Me.R7S2.Name = "R7S2"
        Me.R7S2.Size = New System.Drawing.Size(50, 21)
        Me.R7S2.TabIndex = 37
        Me.R7S2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(179, 133)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 12)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "设置抛出异常值"
        '
        'R7S1
        '
        Me.R7S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.R7S1.Location = New System.Drawing.Point(46, 129)
        Me.R7S1.Name = "R7S1"
        Me.R7S1.Size = New System.Drawing.Size(50, 21)
        Me.R7S1.TabIndex = 34
        Me.R7S1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(103, 132)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 12)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "行"
        '
        'R7
        '
        Me.R7.AutoSize = True
        Me.R7.Location = New System.Drawing.Point(10, 129)
        Me.R7.Name = "R7"
        Me.R7.Size = New System.Drawing.Size(35, 16)
        Me.R7.TabIndex = 32
        Me.R7.Text = "取同"
        Me.R7.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(321, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "行序列"
        '
        'R6N1
        '
        Me.R6N1.Location = New System.Drawing.Point(265, 101)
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
        Me.R6S1.Location = New System.Drawing.Point(46, 101)
        Me.R6S1.Name = "R6S1"
        Me.R6S1.Size = New System.Drawing.Size(50, 21)
        Me.R6S1.TabIndex = 29
        Me.R6S1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(102, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(161, 12)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "   行提取到右侧公式的"
        '
        'R6
        '
        Me.R6.AutoSize = True
        Me.R6.Location = New System.Drawing.Point(10, 102)
        Me.R6.Name = "R6"
        Me.R6.Size = New System.Drawing.Size(35, 16)
        Me.R6.TabIndex = 24
        Me.R6.Text = "取同"
        Me.R6.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(266, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 12)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(227, 12)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "   列提取到右侧公式的"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(112, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 12)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "   左侧公式每隔"
        '
        'R5N1
        '
        Me.R5N1.Location = New System.Drawing.Point(60, 73)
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
        Me.R5.Location = New System.Drawing.Point(10, 75)
        Me.R5.Name = "R5"
        Me.R5.Size = New System.Drawing.Size(47, 16)
        Me.R5.TabIndex = 16
        Me.R5.Text = "行"
        Me.R5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(279, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "行序列"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(111, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 12)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = ""
        '
        'R4N1
        '
        Me.R4N1.Location = New System.Drawing.Point(59, 44)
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
        Me.R4.Location = New System.Drawing.Point(10, 46)
        Me.R4.Name = "R4"
        Me.R4.Size = New System.Drawing.Size(47, 16)
        Me.R4.TabIndex = 11
        Me.R4.Text = "行"
        Me.R4.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(268, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "行序列"
        '
        'R2N2
        '
        Me.R2N2.Location = New System.Drawing.Point(207, 18)
        Me.R2N2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.R2N2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.R2N2.Name = "R2N2"
        Me.R2N2.Size = New System.Drawing.Size(50, 21)
        Me.R2N2.TabIndex = 4
        Me.R2N2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R2N2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(110, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "取最上面的值"
        '
        'R2N1
        '
        Me.R2N1.Location = New System.Drawing.Point(58, 18)
        Me.R2N1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.R2N1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.R2N1.Name = "R2N1"
        Me.R2N1.Size = New System.Drawing.Size(50, 21)
        Me.R2N1.TabIndex = 2
        Me.R2N1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R2N1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'R2_2
        '
        Me.R2_2.AutoSize = True
        Me.R2_2.Location = New System.Drawing.Point(9, 20)
        Me.R2_2.Name = "R2_2"
        Me.R2_2.Size = New System.Drawing.Size(47, 16)
        Me.R2_2.TabIndex = 1
        Me.R2_2.Text = "行"
        Me.R2_2.UseVisualStyleBackColor = True
        '
        'ChkBlankStr
        '
        Me.ChkBlankStr.AutoSize = True
        Me.ChkBlankStr.Checked = True
        Me.ChkBlankStr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBlankStr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChkBlankStr.Enabled = False
        Me.ChkBlankStr.Location = New System.Drawing.Point(361, 54)
        Me.ChkBlankStr.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkBlankStr.Name = "ChkBlankStr"
        Me.ChkBlankStr.Size = New System.Drawing.Size(72, 16)
        Me.ChkBlankStr.TabIndex = 4
        Me.ChkBlankStr.Text = "筛选空串"
        Me.ChkBlankStr.UseVisualStyleBackColor = True
        '
        'QZFQZF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(469, 355)
        Me.Controls.Add(Me.TabControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "QZFQZF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QZFQZF"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.R4N2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R6N1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R5N1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R4N1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R2N2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R2N1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cAllBlank As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents R3 As System.Windows.Forms.RadioButton
    Friend WithEvents R2 As System.Windows.Forms.RadioButton
    Friend WithEvents R1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents cHLGS As System.Windows.Forms.CheckBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents R5S1 As System.Windows.Forms.TextBox
    Friend WithEvents R4N2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents R8S1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents R8 As System.Windows.Forms.RadioButton
    Friend WithEvents R7S2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents R7S1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents R7 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents R6N1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents R6S1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents R6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents R5N1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents R5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents R4N1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents R4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents R2N2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents R2N1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents R2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents ChkBlankStr As System.Windows.Forms.CheckBox
End Class
