Partial Public Class DCTP
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.FW3 = New System.Windows.Forms.RadioButton()
        Me.FW2 = New System.Windows.Forms.RadioButton()
        Me.FW1 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.R1 = New System.Windows.Forms.RadioButton()
        Me.R3 = New System.Windows.Forms.RadioButton()
        Me.R4 = New System.Windows.Forms.RadioButton()
        Me.R5 = New System.Windows.Forms.RadioButton()
        Me.R2 = New System.Windows.Forms.RadioButton()
        Me.R0 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rPZTP = New System.Windows.Forms.RadioButton()
        Me.rPTTP = New System.Windows.Forms.RadioButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nFDBL = New System.Windows.Forms.NumericUpDown()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.PLfdbl = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.HasSheetName = New System.Windows.Forms.CheckBox()
        Me.HasFNname = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.P1 = New System.Windows.Forms.RadioButton()
        Me.P2 = New System.Windows.Forms.RadioButton()
        Me.P3 = New System.Windows.Forms.RadioButton()
        Me.P4 = New System.Windows.Forms.RadioButton()
        Me.P5 = New System.Windows.Forms.RadioButton()
        Me.P0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RadioFold = New System.Windows.Forms.RadioButton()
        Me.Radiofiles = New System.Windows.Forms.RadioButton()
        Me.Czml = New System.Windows.Forms.CheckBox()
        Me.Frame2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nFDBL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PLfdbl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.FW3)
        Me.Frame2.Controls.Add(Me.FW2)
        Me.Frame2.Controls.Add(Me.FW1)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(6, 6)
        Me.Frame2.Name = ""
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(483, 44)
        Me.Frame2.TabIndex = 47
        Me.Frame2.TabStop = False
        Me.Frame2.Text = ""
        '
        'FW3
        '
        Me.FW3.AutoSize = True
        Me.FW3.BackColor = System.Drawing.SystemColors.Control
        Me.FW3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW3.Location = New System.Drawing.Point(233, 21)
        Me.FW3.Name = ""
        Me.FW3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW3.Size = New System.Drawing.Size(155, 16)
        Me.FW3.TabIndex = 87
        Me.FW3.Text = ""
        Me.FW3.UseVisualStyleBackColor = False
        '
        'FW2
        '
        Me.FW2.AutoSize = True
        Me.FW2.BackColor = System.Drawing.SystemColors.Control
        Me.FW2.Checked = True
        Me.FW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW2.Location = New System.Drawing.Point(114, 21)
        Me.FW2.Name = ""
        Me.FW2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW2.Size = New System.Drawing.Size(83, 16)
        Me.FW2.TabIndex = 86
        Me.FW2.TabStop = True
        Me.FW2.Text = ""
        Me.FW2.UseVisualStyleBackColor = False
        '
        'FW1
        '
        Me.FW1.AutoSize = True
        Me.FW1.BackColor = System.Drawing.SystemColors.Control
        Me.FW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW1.Location = New System.Drawing.Point(12, 21)
        Me.FW1.Name = ""
        Me.FW1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW1.Size = New System.Drawing.Size(71, 16)
        Me.FW1.TabIndex = 85
        Me.FW1.Text = ""
        Me.FW1.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(71, 292)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 26)
        Me.Button1.TabIndex = 48
        Me.Button1.Text = "返回"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(225, 292)
        Me.Button2.Name = ""
        Me.Button2.Size = New System.Drawing.Size(81, 26)
        Me.Button2.TabIndex = 49
        Me.Button2.Text = ""
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Location = New System.Drawing.Point(361, 292)
        Me.Button3.Name = ""
        Me.Button3.Size = New System.Drawing.Size(81, 26)
        Me.Button3.TabIndex = 50
        Me.Button3.Text = ""
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.R1)
        Me.GroupBox1.Controls.Add(Me.R5)
        Me.GroupBox1.Controls.Add(Me.R4)
        Me.GroupBox1.Controls.Add(Me.R3)
        Me.GroupBox1.Controls.Add(Me.R2)
        Me.GroupBox1.Controls.Add(Me.R0)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(6, 108)
        Me.GroupBox1.Name = ""
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(483, 101)
        Me.GroupBox1.TabIndex = 51
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(117, 2)
        Me.Label2.Name = ""
        Me.Label2.Size = New System.Drawing.Size(335, 12)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = ""
        '
        'R1
        '
        Me.R1.AutoSize = True
        Me.R1.BackColor = System.Drawing.SystemColors.Control
        Me.R1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R1.Location = New System.Drawing.Point(233, 27)
        Me.R1.Name = ""
        Me.R1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R1.Size = New System.Drawing.Size(203, 16)
        Me.R1.TabIndex = 90
        Me.R1.TabStop = True
        Me.R1.Text = ""
        Me.R1.UseVisualStyleBackColor = False
        '
        'R5
        '
        Me.R5.AutoSize = True
        Me.R5.BackColor = System.Drawing.SystemColors.Control
        Me.R5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R5.Location = New System.Drawing.Point(233, 72)
        Me.R5.Name = ""
        Me.R5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R5.Size = New System.Drawing.Size(215, 16)
        Me.R5.TabIndex = 89
        Me.R5.TabStop = True
        Me.R5.Text = ""
        Me.R5.UseVisualStyleBackColor = False
        '
        'R4
        '
        Me.R4.AutoSize = True
        Me.R4.BackColor = System.Drawing.SystemColors.Control
        Me.R4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R4.Location = New System.Drawing.Point(12, 72)
        Me.R4.Name = ""
        Me.R4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R4.Size = New System.Drawing.Size(215, 16)
        Me.R4.TabIndex = 88
        Me.R4.TabStop = True
        Me.R4.Text = ""
        Me.R4.UseVisualStyleBackColor = False
        '
        'R3
        '
        Me.R3.AutoSize = True
        Me.R3.BackColor = System.Drawing.SystemColors.Control
        Me.R3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R3.Location = New System.Drawing.Point(233, 50)
        Me.R3.Name = ""
        Me.R3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R3.Size = New System.Drawing.Size(215, 16)
        Me.R3.TabIndex = 87
        Me.R3.TabStop = True
        Me.R3.Text = ""
        Me.R3.UseVisualStyleBackColor = False
        '
        'R2
        '
        Me.R2.AutoSize = True
        Me.R2.BackColor = System.Drawing.SystemColors.Control
        Me.R2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R2.Location = New System.Drawing.Point(12, 50)
        Me.R2.Name = ""
        Me.R2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R2.Size = New System.Drawing.Size(215, 16)
        Me.R2.TabIndex = 86
        Me.R2.TabStop = True
        Me.R2.Text = ""
        Me.R2.UseVisualStyleBackColor = False
        '
        'R0
        '
        Me.R0.AutoSize = True
        Me.R0.BackColor = System.Drawing.SystemColors.Control
        Me.R0.Checked = True
        Me.R0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.R0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R0.Location = New System.Drawing.Point(12, 28)
        Me.R0.Name = ""
        Me.R0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R0.Size = New System.Drawing.Size(95, 16)
        Me.R0.TabIndex = 85
        Me.R0.TabStop = True
        Me.R0.Text = ""
        Me.R0.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(29, 251)
        Me.Label1.Name = ""
        Me.Label1.Size = New System.Drawing.Size(317, 12)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(18, 227)
        Me.CheckBox1.Name = ""
        Me.CheckBox1.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox1.TabIndex = 53
        Me.CheckBox1.Text = ""
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.rPZTP)
        Me.GroupBox2.Controls.Add(Me.rPTTP)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(7, 55)
        Me.GroupBox2.Name = ""
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(482, 47)
        Me.GroupBox2.TabIndex = 54
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'rPZTP
        '
        Me.rPZTP.AutoSize = True
        Me.rPZTP.BackColor = System.Drawing.SystemColors.Control
        Me.rPZTP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rPZTP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rPZTP.Location = New System.Drawing.Point(233, 21)
        Me.rPZTP.Name = ""
        Me.rPZTP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rPZTP.Size = New System.Drawing.Size(95, 16)
        Me.rPZTP.TabIndex = 87
        Me.rPZTP.Text = ""
        Me.rPZTP.UseVisualStyleBackColor = False
        '
        'rPTTP
        '
        Me.rPTTP.AutoSize = True
        Me.rPTTP.BackColor = System.Drawing.SystemColors.Control
        Me.rPTTP.Checked = True
        Me.rPTTP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rPTTP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rPTTP.Location = New System.Drawing.Point(12, 21)
        Me.rPTTP.Name = ""
        Me.rPTTP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rPTTP.Size = New System.Drawing.Size(119, 16)
        Me.rPTTP.TabIndex = 85
        Me.rPTTP.TabStop = True
        Me.rPTTP.Text = ""
        Me.rPTTP.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 211)
        Me.ProgressBar1.Name = ""
        Me.ProgressBar1.Size = New System.Drawing.Size(483, 11)
        Me.ProgressBar1.TabIndex = 55
        Me.ProgressBar1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(39, 271)
        Me.Label3.Name = ""
        Me.Label3.Size = New System.Drawing.Size(353, 12)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(200, 229)
        Me.Label4.Name = ""
        Me.Label4.Size = New System.Drawing.Size(125, 12)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(380, 231)
        Me.Label5.Name = ""
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = ""
        '
        'nFDBL
        '
        Me.nFDBL.Location = New System.Drawing.Point(323, 226)
        Me.nFDBL.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nFDBL.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nFDBL.Name = ""
        Me.nFDBL.Size = New System.Drawing.Size(53, 21)
        Me.nFDBL.TabIndex = 59
        Me.nFDBL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nFDBL.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(398, 230)
        Me.LinkLabel1.Name = ""
        Me.LinkLabel1.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel1.TabIndex = 60
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = ""
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(1, 1)
        Me.TabControl1.Name = ""
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(503, 352)
        Me.TabControl1.TabIndex = 61
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.Frame2)
        Me.TabPage1.Controls.Add(Me.LinkLabel1)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.nFDBL)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.ProgressBar1)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = ""
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(495, 326)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage2.Controls.Add(Me.ProgressBar2)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.LinkLabel2)
        Me.TabPage2.Controls.Add(Me.PLfdbl)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = ""
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(495, 326)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = ""
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(8, 211)
        Me.ProgressBar2.Name = ""
        Me.ProgressBar2.Size = New System.Drawing.Size(483, 11)
        Me.ProgressBar2.TabIndex = 68
        Me.ProgressBar2.Visible = False
        '
        'Button4
        '
        Me.Button4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button4.Location = New System.Drawing.Point(48, 284)
        Me.Button4.Name = ""
        Me.Button4.Size = New System.Drawing.Size(81, 26)
        Me.Button4.TabIndex = 65
        Me.Button4.Text = "返回"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(202, 284)
        Me.Button5.Name = ""
        Me.Button5.Size = New System.Drawing.Size(81, 26)
        Me.Button5.TabIndex = 66
        Me.Button5.Text = ""
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button6.Location = New System.Drawing.Point(338, 284)
        Me.Button6.Name = ""
        Me.Button6.Size = New System.Drawing.Size(81, 26)
        Me.Button6.TabIndex = 67
        Me.Button6.Text = ""
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(19, 261)
        Me.Label7.Name = ""
        Me.Label7.Size = New System.Drawing.Size(353, 12)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = ""
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(217, 235)
        Me.LinkLabel2.Name = ""
        Me.LinkLabel2.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel2.TabIndex = 63
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = ""
        '
        'PLfdbl
        '
        Me.PLfdbl.Location = New System.Drawing.Point(142, 231)
        Me.PLfdbl.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.PLfdbl.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PLfdbl.Name = ""
        Me.PLfdbl.Size = New System.Drawing.Size(53, 21)
        Me.PLfdbl.TabIndex = 62
        Me.PLfdbl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PLfdbl.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 235)
        Me.Label6.Name = ""
        Me.Label6.Size = New System.Drawing.Size(125, 12)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.HasSheetName)
        Me.GroupBox4.Controls.Add(Me.HasFNname)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 163)
        Me.GroupBox4.Name = ""
        Me.GroupBox4.Size = New System.Drawing.Size(482, 46)
        Me.GroupBox4.TabIndex = 53
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = ""
        '
        'HasSheetName
        '
        Me.HasSheetName.AutoSize = True
        Me.HasSheetName.Location = New System.Drawing.Point(232, 20)
        Me.HasSheetName.Name = ""
        Me.HasSheetName.Size = New System.Drawing.Size(120, 16)
        Me.HasSheetName.TabIndex = 1
        Me.HasSheetName.Text = ""
        Me.HasSheetName.UseVisualStyleBackColor = True
        '
        'HasFNname
        '
        Me.HasFNname.AutoSize = True
        Me.HasFNname.Checked = True
        Me.HasFNname.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HasFNname.Location = New System.Drawing.Point(13, 21)
        Me.HasFNname.Name = ""
        Me.HasFNname.Size = New System.Drawing.Size(108, 16)
        Me.HasFNname.TabIndex = 0
        Me.HasFNname.Text = ""
        Me.HasFNname.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.P1)
        Me.GroupBox3.Controls.Add(Me.P5)
        Me.GroupBox3.Controls.Add(Me.P4)
        Me.GroupBox3.Controls.Add(Me.P3)
        Me.GroupBox3.Controls.Add(Me.P2)
        Me.GroupBox3.Controls.Add(Me.P0)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(7, 55)
        Me.GroupBox3.Name = ""
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox3.Size = New System.Drawing.Size(483, 101)
        Me.GroupBox3.TabIndex = 52
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = ""
        '
        'P1
        '
        Me.P1.AutoSize = True
        Me.P1.BackColor = System.Drawing.SystemColors.Control
        Me.P1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P1.Location = New System.Drawing.Point(233, 27)
        Me.P1.Name = ""
        Me.P1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.P1.Size = New System.Drawing.Size(143, 16)
        Me.P1.TabIndex = 90
        Me.P1.TabStop = True
        Me.P1.Text = ""
        Me.P1.UseVisualStyleBackColor = False
        '
        'P5
        '
        Me.P5.AutoSize = True
        Me.P5.BackColor = System.Drawing.SystemColors.Control
        Me.P5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P5.Location = New System.Drawing.Point(233, 72)
        Me.P5.Name = ""
        Me.P5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.P5.Size = New System.Drawing.Size(155, 16)
        Me.P5.TabIndex = 89
        Me.P5.TabStop = True
        Me.P5.Text = ""
        Me.P5.UseVisualStyleBackColor = False
        '
        'P4
        '
        Me.P4.AutoSize = True
        Me.P4.BackColor = System.Drawing.SystemColors.Control
        Me.P4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P4.Location = New System.Drawing.Point(12, 72)
        Me.P4.Name = ""
        Me.P4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.P4.Size = New System.Drawing.Size(155, 16)
        Me.P4.TabIndex = 88
        Me.P4.TabStop = True
        Me.P4.Text = ""
        Me.P4.UseVisualStyleBackColor = False
        '
        'P3
        '
        Me.P3.AutoSize = True
        Me.P3.BackColor = System.Drawing.SystemColors.Control
        Me.P3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P3.Location = New System.Drawing.Point(233, 50)
        Me.P3.Name = ""
        Me.P3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.P3.Size = New System.Drawing.Size(155, 16)
        Me.P3.TabIndex = 87
        Me.P3.TabStop = True
        Me.P3.Text = ""
        Me.P3.UseVisualStyleBackColor = False
        '
        'P2
        '
        Me.P2.AutoSize = True
        Me.P2.BackColor = System.Drawing.SystemColors.Control
        Me.P2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P2.Location = New System.Drawing.Point(12, 50)
        Me.P2.Name = ""
        Me.P2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.P2.Size = New System.Drawing.Size(155, 16)
        Me.P2.TabIndex = 86
        Me.P2.TabStop = True
        Me.P2.Text = ""
        Me.P2.UseVisualStyleBackColor = False
        '
        'P0
        '
        Me.P0.AutoSize = True
        Me.P0.BackColor = System.Drawing.SystemColors.Control
        Me.P0.Checked = True
        Me.P0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P0.Location = New System.Drawing.Point(12, 24)
        Me.P0.Name = ""
        Me.P0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.P0.Size = New System.Drawing.Size(95, 16)
        Me.P0.TabIndex = 85
        Me.P0.TabStop = True
        Me.P0.Text = ""
        Me.P0.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.RadioFold)
        Me.GroupBox6.Controls.Add(Me.Radiofiles)
        Me.GroupBox6.Controls.Add(Me.Czml)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox6.Name = ""
        Me.GroupBox6.Size = New System.Drawing.Size(482, 43)
        Me.GroupBox6.TabIndex = 25
        Me.GroupBox6.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 20)
        Me.Label17.Name = ""
        Me.Label17.Size = New System.Drawing.Size(137, 12)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = ""
        '
        'RadioFold
        '
        Me.RadioFold.AutoSize = True
        Me.RadioFold.Checked = True
        Me.RadioFold.Location = New System.Drawing.Point(270, 18)
        Me.RadioFold.Name = ""
        Me.RadioFold.Size = New System.Drawing.Size(83, 16)
        Me.RadioFold.TabIndex = 3
        Me.RadioFold.TabStop = True
        Me.RadioFold.Text = ""
        Me.RadioFold.UseVisualStyleBackColor = True
        '
        'Radiofiles
        '
        Me.Radiofiles.AutoSize = True
        Me.Radiofiles.Location = New System.Drawing.Point(160, 18)
        Me.Radiofiles.Name = ""
        Me.Radiofiles.Size = New System.Drawing.Size(95, 16)
        Me.Radiofiles.TabIndex = 2
        Me.Radiofiles.Text = ""
        Me.Radiofiles.UseVisualStyleBackColor = True
        '
        'Czml
        '
        Me.Czml.AutoSize = True
        Me.Czml.Location = New System.Drawing.Point(360, 18)
        Me.Czml.Name = ""
        Me.Czml.Size = New System.Drawing.Size(84, 16)
        Me.Czml.TabIndex = 1
        Me.Czml.Text = ""
        Me.Czml.UseVisualStyleBackColor = True
        '
        'DCTP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button3
        Me.ClientSize = New System.Drawing.Size(507, 356)
        Me.Controls.Add(Me.TabControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ""
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nFDBL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PLfdbl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


    ' Hidden-string accessor: decodes nothing and answers its number as text.
    Private Shared Function 我的语言_Data(ByVal id As Integer) As String
        ' Example: an id of 42 yields the text "42", with no padding or prefix added.
        Return CStr(id)
    End Function
End Class
