Partial Class DWDTH
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.sheetR1 = New System.Windows.Forms.RadioButton()
        Me.sheetR2 = New System.Windows.Forms.RadioButton()
        Me.sheetR3 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.RangeR1 = New System.Windows.Forms.RadioButton()
        Me.RangeR2 = New System.Windows.Forms.RadioButton()
        Me.yyzButton = New System.Windows.Forms.RadioButton()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.PP = New System.Windows.Forms.CheckBox()
        Me.MH = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CZbutton = New System.Windows.Forms.Button()
        Me.THbutton = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TS1 = New System.Windows.Forms.Label()
        Me.TS2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.sheetR1)
        Me.Frame1.Controls.Add(Me.sheetR2)
        Me.Frame1.Controls.Add(Me.sheetR3)
        Me.Frame1.Controls.Add(Me.TextBox1)
        Me.Frame1.Location = New System.Drawing.Point(12, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(210, 122)
        Me.Frame1.TabIndex = 0
        Me.Frame1.Text = "Frame1"
        '
        'sheetR1
        '
        Me.sheetR1.Location = New System.Drawing.Point(10, 20)
        Me.sheetR1.Name = "sheetR1"
        Me.sheetR1.Size = New System.Drawing.Size(190, 20)
        Me.sheetR1.TabIndex = 1
        Me.sheetR1.Text = "sheetR1"
        Me.sheetR1.Checked = True
        '
        'sheetR2
        '
        Me.sheetR2.Location = New System.Drawing.Point(10, 44)
        Me.sheetR2.Name = "sheetR2"
        Me.sheetR2.Size = New System.Drawing.Size(190, 20)
        Me.sheetR2.TabIndex = 2
        Me.sheetR2.Text = "sheetR2"
        '
        'sheetR3
        '
        Me.sheetR3.Location = New System.Drawing.Point(10, 68)
        Me.sheetR3.Name = "sheetR3"
        Me.sheetR3.Size = New System.Drawing.Size(190, 20)
        Me.sheetR3.TabIndex = 3
        Me.sheetR3.Text = "sheetR3"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(10, 92)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(190, 21)
        Me.TextBox1.TabIndex = 4
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.RangeR1)
        Me.Frame2.Controls.Add(Me.RangeR2)
        Me.Frame2.Controls.Add(Me.yyzButton)
        Me.Frame2.Controls.Add(Me.TextBox2)
        Me.Frame2.Location = New System.Drawing.Point(232, 12)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(210, 122)
        Me.Frame2.TabIndex = 5
        Me.Frame2.Text = "Frame2"
        '
        'RangeR1
        '
        Me.RangeR1.Location = New System.Drawing.Point(10, 20)
        Me.RangeR1.Name = "RangeR1"
        Me.RangeR1.Size = New System.Drawing.Size(190, 20)
        Me.RangeR1.TabIndex = 6
        Me.RangeR1.Text = "RangeR1"
        Me.RangeR1.Checked = True
        '
        'RangeR2
        '
        Me.RangeR2.Location = New System.Drawing.Point(10, 44)
        Me.RangeR2.Name = "RangeR2"
        Me.RangeR2.Size = New System.Drawing.Size(190, 20)
        Me.RangeR2.TabIndex = 7
        Me.RangeR2.Text = "RangeR2"
        '
        'yyzButton
        '
        Me.yyzButton.Location = New System.Drawing.Point(10, 68)
        Me.yyzButton.Name = "yyzButton"
        Me.yyzButton.Size = New System.Drawing.Size(190, 20)
        Me.yyzButton.TabIndex = 8
        Me.yyzButton.Text = "yyzButton"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(10, 92)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(190, 21)
        Me.TextBox2.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Text1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Text2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Text3)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 140)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(430, 100)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Label5"
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(90, 19)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(330, 21)
        Me.Text1.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 20)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Label2"
        '
        'Text2
        '
        Me.Text2.Location = New System.Drawing.Point(90, 44)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(330, 21)
        Me.Text2.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 20)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Label3"
        '
        'Text3
        '
        Me.Text3.Location = New System.Drawing.Point(90, 69)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(330, 21)
        Me.Text3.TabIndex = 16
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.PP)
        Me.GroupBox2.Controls.Add(Me.MH)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 246)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(430, 80)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.Text = "GroupBox2"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(10, 20)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox4.TabIndex = 18
        Me.CheckBox4.Text = "CheckBox4"
        '
        'PP
        '
        Me.PP.Location = New System.Drawing.Point(110, 20)
        Me.PP.Name = "PP"
        Me.PP.Size = New System.Drawing.Size(95, 20)
        Me.PP.TabIndex = 19
        Me.PP.Text = "PP"
        '
        'MH
        '
        Me.MH.Location = New System.Drawing.Point(210, 20)
        Me.MH.Name = "MH"
        Me.MH.Size = New System.Drawing.Size(95, 20)
        Me.MH.TabIndex = 20
        Me.MH.Text = "MH"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(310, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(110, 20)
        Me.CheckBox1.TabIndex = 21
        Me.CheckBox1.Text = "CheckBox1"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(10, 48)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton1.TabIndex = 22
        Me.RadioButton1.Text = "RadioButton1"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(110, 48)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton2.TabIndex = 23
        Me.RadioButton2.Text = "RadioButton2"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(210, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 20)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Label6"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(262, 46)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 21)
        Me.NumericUpDown1.TabIndex = 25
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(330, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Label4"
        '
        'CZbutton
        '
        Me.CZbutton.Location = New System.Drawing.Point(12, 334)
        Me.CZbutton.Name = "CZbutton"
        Me.CZbutton.Size = New System.Drawing.Size(80, 26)
        Me.CZbutton.TabIndex = 27
        Me.CZbutton.Text = "CZbutton"
        '
        'THbutton
        '
        Me.THbutton.Location = New System.Drawing.Point(98, 334)
        Me.THbutton.Name = "THbutton"
        Me.THbutton.Size = New System.Drawing.Size(80, 26)
        Me.THbutton.TabIndex = 28
        Me.THbutton.Text = "THbutton"
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(184, 334)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(80, 26)
        Me.Command2.TabIndex = 29
        Me.Command2.Text = "Command2"
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(270, 334)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(80, 26)
        Me.Command3.TabIndex = 30
        Me.Command3.Text = "Command3"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(356, 334)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 26)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "Button2"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 366)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 26)
        Me.Button3.TabIndex = 32
        Me.Button3.Text = "Button3"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(98, 366)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(338, 23)
        Me.ProgressBar1.TabIndex = 33
        Me.ProgressBar1.Visible = False
        '
        'TS1
        '
        Me.TS1.Location = New System.Drawing.Point(12, 398)
        Me.TS1.Name = "TS1"
        Me.TS1.Size = New System.Drawing.Size(210, 20)
        Me.TS1.TabIndex = 34
        Me.TS1.Text = "TS1"
        '
        'TS2
        '
        Me.TS2.Location = New System.Drawing.Point(232, 398)
        Me.TS2.Name = "TS2"
        Me.TS2.Size = New System.Drawing.Size(210, 20)
        Me.TS2.TabIndex = 35
        Me.TS2.Text = "TS2"
        '
        'DWDTH
        '
        Me.ClientSize = New System.Drawing.Size(454, 426)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CZbutton)
        Me.Controls.Add(Me.THbutton)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TS1)
        Me.Controls.Add(Me.TS2)
        Me.Name = "DWDTH"
        Me.Text = "DWDTH"
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub


    Public WithEvents TS1 As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents THbutton As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents CZbutton As System.Windows.Forms.Button
    Friend WithEvents PP As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Public WithEvents sheetR2 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents sheetR1 As System.Windows.Forms.RadioButton
    Friend WithEvents MH As System.Windows.Forms.CheckBox
    Public WithEvents sheetR3 As System.Windows.Forms.RadioButton
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents yyzButton As System.Windows.Forms.RadioButton
End Class
