<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ZDCS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Captions tJS in the lower row of GroupBox3.
    ''' </summary>
    Friend WithEvents LblJS As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Check1 and Check2 both start checked.
    ''' </summary>
    Friend WithEvents Check1 As System.Windows.Forms.CheckBox
    Friend WithEvents Check2 As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the form's CancelButton with DialogResult Cancel, so Esc or a click closes a modal
    ''' dialog without any handler.
    ''' </summary>
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Command1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Holds RadioButton3, RadioButton4 and the two step counters; RadioButton3 starts checked, and
    ''' a radio choice here does not clear the radios in GroupBox1 or GroupBox3, since each
    ''' container forms its own group.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Both step counters range from 1 to 10000 and start at 1.
    ''' </summary>
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Starts hidden and shares TabIndex 8 with Command2, so their tab order follows their order in
    ''' the form's control collection.
    ''' </summary>
    Friend WithEvents FQ As System.Windows.Forms.Button
    ''' <summary>
    ''' Limited to 1 through 16384, default 3, so it never yields zero.
    ''' </summary>
    Friend WithEvents nFA As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Captions tKS, which shares a row with tJS beside RadioButton6.
    ''' </summary>
    Friend WithEvents LblKS As System.Windows.Forms.Label
    Friend WithEvents tKS As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Right-aligned and on the top row of GroupBox3, beside RadioButton5, which starts checked.
    ''' </summary>
    Friend WithEvents tHJ As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Groups tHJ, tKS, tJS, their labels, and RadioButton5 and RadioButton6, so those two radios
    ''' are mutually exclusive.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents tJS As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to it; its events need
    ''' AddHandler.
    ''' </summary>
    Friend WithEvents XSZ As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Holds RadioButton1, which starts checked, and RadioButton2, with Label4 and LinkLabel2
    ''' beside them.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Maximum 420 with Step 1, so 420 PerformStep calls fill the bar.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' Sits between Command1 and Command2 on the bottom row of buttons.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' DR starts checked; CF, GS and DC start unchecked.
    ''' </summary>
    Friend WithEvents DR As System.Windows.Forms.CheckBox
    Friend WithEvents CF As System.Windows.Forms.CheckBox
    Friend WithEvents GS As System.Windows.Forms.CheckBox
    Friend WithEvents DC As System.Windows.Forms.CheckBox
    Friend WithEvents bt2select As System.Windows.Forms.Button
    ''' <summary>
    ''' Given a 16 by 16 size but no image.
    ''' </summary>
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tHJ = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.FQ = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.XSZ = New System.Windows.Forms.CheckBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.tJS = New System.Windows.Forms.TextBox()
        Me.LblJS = New System.Windows.Forms.Label()
        Me.tKS = New System.Windows.Forms.TextBox()
        Me.LblKS = New System.Windows.Forms.Label()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.nFA = New System.Windows.Forms.NumericUpDown()
        Me.DR = New System.Windows.Forms.CheckBox()
        Me.CF = New System.Windows.Forms.CheckBox()
        Me.GS = New System.Windows.Forms.CheckBox()
        Me.DC = New System.Windows.Forms.CheckBox()
        Me.bt2select = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nFA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tHJ
        '
        Me.tHJ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tHJ.Location = New System.Drawing.Point(167, 19)
        Me.tHJ.Margin = New System.Windows.Forms.Padding(2)
        Me.tHJ.Name = ""
        Me.tHJ.Size = New System.Drawing.Size(123, 21)
        Me.tHJ.TabIndex = 1
        Me.tHJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label2.Location = New System.Drawing.Point(9, 133)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = ""
        Me.Label2.Size = New System.Drawing.Size(173, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = ""
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.Checked = True
        Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Check1.Location = New System.Drawing.Point(11, 156)
        Me.Check1.Margin = New System.Windows.Forms.Padding(2)
        Me.Check1.Name = ""
        Me.Check1.Size = New System.Drawing.Size(276, 16)
        Me.Check1.TabIndex = 5
        Me.Check1.Text = ""
        Me.Check1.UseVisualStyleBackColor = True
        '
        'Check2
        '
        Me.Check2.AutoSize = True
        Me.Check2.Checked = True
        Me.Check2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check2.Location = New System.Drawing.Point(11, 182)
        Me.Check2.Margin = New System.Windows.Forms.Padding(2)
        Me.Check2.Name = ""
        Me.Check2.Size = New System.Drawing.Size(240, 16)
        Me.Check2.TabIndex = 6
        Me.Check2.Text = ""
        Me.Check2.UseVisualStyleBackColor = True
        '
        'Command1
        '
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Command1.Location = New System.Drawing.Point(11, 335)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = ""
        Me.Command1.Size = New System.Drawing.Size(85, 32)
        Me.Command1.TabIndex = 7
        Me.Command1.Text = ""
        Me.Command1.UseVisualStyleBackColor = True
        '
        'Command2
        '
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.Location = New System.Drawing.Point(259, 335)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = ""
        Me.Command2.Size = New System.Drawing.Size(77, 32)
        Me.Command2.TabIndex = 8
        Me.Command2.Text = ""
        Me.Command2.UseVisualStyleBackColor = True
        '
        'FQ
        '
        Me.FQ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FQ.Location = New System.Drawing.Point(350, 335)
        Me.FQ.Margin = New System.Windows.Forms.Padding(2)
        Me.FQ.Name = ""
        Me.FQ.Size = New System.Drawing.Size(89, 32)
        Me.FQ.TabIndex = 8
        Me.FQ.Text = ""
        Me.FQ.UseVisualStyleBackColor = True
        Me.FQ.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ProgressBar1.Location = New System.Drawing.Point(7, 294)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgressBar1.Maximum = 420
        Me.ProgressBar1.Name = ""
        Me.ProgressBar1.Size = New System.Drawing.Size(445, 11)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 9
        Me.ProgressBar1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(6, 310)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = ""
        Me.Label3.Size = New System.Drawing.Size(233, 12)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = ""
        '
        'XSZ
        '
        Me.XSZ.AutoSize = True
        Me.XSZ.Checked = True
        Me.XSZ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.XSZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XSZ.Location = New System.Drawing.Point(12, 210)
        Me.XSZ.Margin = New System.Windows.Forms.Padding(2)
        Me.XSZ.Name = ""
        Me.XSZ.Size = New System.Drawing.Size(144, 16)
        Me.XSZ.TabIndex = 11
        Me.XSZ.Text = ""
        Me.XSZ.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LinkLabel1.Location = New System.Drawing.Point(184, 214)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = ""
        Me.LinkLabel1.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.GroupBox1.Location = New System.Drawing.Point(5, 78)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = ""
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(447, 42)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(372, 20)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel2.Name = ""
        Me.LinkLabel2.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel2.TabIndex = 3
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = ""
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(263, 18)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton2.Name = ""
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = ""
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(166, 18)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton1.Name = ""
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = ""
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 20)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = ""
        Me.Label4.Size = New System.Drawing.Size(101, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(7, 236)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = ""
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(445, 54)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.NumericUpDown2.Location = New System.Drawing.Point(221, 22)
        Me.NumericUpDown2.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown2.Name = ""
        Me.NumericUpDown2.Size = New System.Drawing.Size(61, 21)
        Me.NumericUpDown2.TabIndex = 5
        Me.NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(10, 23)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton3.Name = ""
        Me.RadioButton3.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = ""
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.NumericUpDown1.Location = New System.Drawing.Point(121, 22)
        Me.NumericUpDown1.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = ""
        Me.NumericUpDown1.Size = New System.Drawing.Size(56, 21)
        Me.NumericUpDown1.TabIndex = 1
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton4.Location = New System.Drawing.Point(78, 23)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton4.Name = ""
        Me.RadioButton4.Size = New System.Drawing.Size(233, 16)
        Me.RadioButton4.TabIndex = 4
        Me.RadioButton4.Text = ""
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(161, 335)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = ""
        Me.Button1.Size = New System.Drawing.Size(85, 32)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = ""
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.tJS)
        Me.GroupBox3.Controls.Add(Me.LblJS)
        Me.GroupBox3.Controls.Add(Me.tKS)
        Me.GroupBox3.Controls.Add(Me.LblKS)
        Me.GroupBox3.Controls.Add(Me.tHJ)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.GroupBox3.Location = New System.Drawing.Point(4, -3)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = ""
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(448, 77)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        '
        'tJS
        '
        Me.tJS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tJS.Location = New System.Drawing.Point(315, 48)
        Me.tJS.Margin = New System.Windows.Forms.Padding(2)
        Me.tJS.Name = ""
        Me.tJS.Size = New System.Drawing.Size(120, 21)
        Me.tJS.TabIndex = 20
        Me.tJS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblJS
        '
        Me.LblJS.AutoSize = True
        Me.LblJS.Location = New System.Drawing.Point(294, 52)
        Me.LblJS.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblJS.Name = ""
        Me.LblJS.Size = New System.Drawing.Size(17, 12)
        Me.LblJS.TabIndex = 19
        Me.LblJS.Text = ""
        '
        'tKS
        '
        Me.tKS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tKS.Location = New System.Drawing.Point(167, 48)
        Me.tKS.Margin = New System.Windows.Forms.Padding(2)
        Me.tKS.Name = ""
        Me.tKS.Size = New System.Drawing.Size(124, 21)
        Me.tKS.TabIndex = 3
        Me.tKS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblKS
        '
        Me.LblKS.AutoSize = True
        Me.LblKS.Location = New System.Drawing.Point(132, 52)
        Me.LblKS.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblKS.Name = ""
        Me.LblKS.Size = New System.Drawing.Size(17, 12)
        Me.LblKS.TabIndex = 2
        Me.LblKS.Text = ""
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(10, 50)
        Me.RadioButton6.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton6.Name = ""
        Me.RadioButton6.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.Text = ""
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Location = New System.Drawing.Point(11, 21)
        Me.RadioButton5.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton5.Name = ""
        Me.RadioButton5.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = ""
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'nFA
        '
        Me.nFA.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.nFA.Location = New System.Drawing.Point(186, 131)
        Me.nFA.Margin = New System.Windows.Forms.Padding(2)
        Me.nFA.Maximum = New Decimal(New Integer() {16384, 0, 0, 0})
        Me.nFA.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nFA.Name = ""
        Me.nFA.Size = New System.Drawing.Size(82, 21)
        Me.nFA.TabIndex = 19
        Me.nFA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nFA.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'DR
        '
        Me.DR.Location = New System.Drawing.Point(300, 156)
        Me.DR.Name = "DR"
        Me.DR.Size = New System.Drawing.Size(70, 16)
        Me.DR.Text = "DR"
        Me.DR.Checked = True
        '
        'CF
        '
        Me.CF.Location = New System.Drawing.Point(300, 182)
        Me.CF.Name = "CF"
        Me.CF.Size = New System.Drawing.Size(70, 16)
        Me.CF.Text = "CF"
        '
        'GS
        '
        Me.GS.Location = New System.Drawing.Point(300, 210)
        Me.GS.Name = "GS"
        Me.GS.Size = New System.Drawing.Size(70, 16)
        Me.GS.Text = "GS"
        '
        'DC
        '
        Me.DC.Location = New System.Drawing.Point(375, 210)
        Me.DC.Name = "DC"
        Me.DC.Size = New System.Drawing.Size(70, 16)
        Me.DC.Text = "DC"
        '
        'bt2select
        '
        Me.bt2select.Location = New System.Drawing.Point(375, 152)
        Me.bt2select.Name = "bt2select"
        Me.bt2select.Size = New System.Drawing.Size(70, 22)
        Me.bt2select.Text = "bt2select"
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(375, 182)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        '
        'ZDCS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(456, 372)
        Me.Controls.Add(Me.nFA)
        Me.Controls.Add(Me.DR)
        Me.Controls.Add(Me.CF)
        Me.Controls.Add(Me.GS)
        Me.Controls.Add(Me.DC)
        Me.Controls.Add(Me.bt2select)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.XSZ)
        Me.Controls.Add(Me.FQ)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Check2)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ""
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.nFA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
