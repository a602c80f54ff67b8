<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TPSX
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PicListBox = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkHL = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.C24 = New System.Windows.Forms.CheckBox()
        Me.C21 = New System.Windows.Forms.CheckBox()
        Me.C11 = New System.Windows.Forms.CheckBox()
        Me.C12 = New System.Windows.Forms.CheckBox()
        Me.C17 = New System.Windows.Forms.CheckBox()
        Me.C10 = New System.Windows.Forms.CheckBox()
        Me.C13 = New System.Windows.Forms.CheckBox()
        Me.C9 = New System.Windows.Forms.CheckBox()
        Me.C8 = New System.Windows.Forms.CheckBox()
        Me.C7 = New System.Windows.Forms.CheckBox()
        Me.C6 = New System.Windows.Forms.CheckBox()
        Me.C5 = New System.Windows.Forms.CheckBox()
        Me.C3 = New System.Windows.Forms.CheckBox()
        Me.C2 = New System.Windows.Forms.CheckBox()
        Me.C1 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.YXSL = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.TT2 = New System.Windows.Forms.TextBox()
        Me.TC2 = New System.Windows.Forms.CheckBox()
        Me.TT1 = New System.Windows.Forms.TextBox()
        Me.TC1 = New System.Windows.Forms.CheckBox()
        Me.chkZHB = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button12 = New System.Windows.Forms.Button()
        Me.cOnlySelection = New System.Windows.Forms.CheckBox()
        Me.cOnlyVisible = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'PicListBox
        '
        Me.PicListBox.AllowDrop = True
        Me.PicListBox.FormattingEnabled = True
        Me.PicListBox.Location = New System.Drawing.Point(5, 25)
        Me.PicListBox.Name = "PicListBox"
        Me.PicListBox.Size = New System.Drawing.Size(304, 420)
        Me.PicListBox.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "在此输入字符串："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(314, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(333, 240)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(214, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(96, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button3, "")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(111, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(96, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button2, "")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkHL)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 165)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(321, 71)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = ""
        '
        'chkHL
        '
        Me.chkHL.AutoSize = True
        Me.chkHL.Checked = True
        Me.chkHL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHL.Location = New System.Drawing.Point(159, 19)
        Me.chkHL.Name = "chkHL"
        Me.chkHL.Size = New System.Drawing.Size(84, 16)
        Me.chkHL.TabIndex = 2
        Me.chkHL.Text = ""
        Me.chkHL.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(13, 45)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(297, 21)
        Me.TextBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = ""
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(7, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button1, "")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.C24)
        Me.GroupBox2.Controls.Add(Me.C21)
        Me.GroupBox2.Controls.Add(Me.C11)
        Me.GroupBox2.Controls.Add(Me.C12)
        Me.GroupBox2.Controls.Add(Me.C17)
        Me.GroupBox2.Controls.Add(Me.C10)
        Me.GroupBox2.Controls.Add(Me.C13)
        Me.GroupBox2.Controls.Add(Me.C9)
        Me.GroupBox2.Controls.Add(Me.C8)
        Me.GroupBox2.Controls.Add(Me.C7)
        Me.GroupBox2.Controls.Add(Me.C6)
        Me.GroupBox2.Controls.Add(Me.C5)
        Me.GroupBox2.Controls.Add(Me.C3)
        Me.GroupBox2.Controls.Add(Me.C2)
        Me.GroupBox2.Controls.Add(Me.C1)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 44)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(321, 116)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'C24
        '
        Me.C24.AutoSize = True
        Me.C24.Location = New System.Drawing.Point(12, 46)
        Me.C24.Name = "C24"
        Me.C24.Size = New System.Drawing.Size(96, 16)
        Me.C24.TabIndex = 15
        Me.C24.Text = ""
        Me.C24.UseVisualStyleBackColor = True
        '
        'C21
        '
        Me.C21.AutoSize = True
        Me.C21.Location = New System.Drawing.Point(11, 68)
        Me.C21.Name = "C21"
        Me.C21.Size = New System.Drawing.Size(102, 16)
        Me.C21.TabIndex = 14
        Me.C21.Text = ""
        Me.C21.UseVisualStyleBackColor = True
        '
        'C11
        '
        Me.C11.AutoSize = True
        Me.C11.Location = New System.Drawing.Point(244, 68)
        Me.C11.Name = "C11"
        Me.C11.Size = New System.Drawing.Size(72, 16)
        Me.C11.TabIndex = 10
        Me.C11.Text = ""
        Me.C11.UseVisualStyleBackColor = True
        '
        'C12
        '
        Me.C12.AutoSize = True
        Me.C12.Location = New System.Drawing.Point(118, 94)
        Me.C12.Name = "C12"
        Me.C12.Size = New System.Drawing.Size(90, 16)
        Me.C12.TabIndex = 11
        Me.C12.Text = ""
        Me.C12.UseVisualStyleBackColor = True
        '
        'C17
        '
        Me.C17.AutoSize = True
        Me.C17.Location = New System.Drawing.Point(173, 22)
        Me.C17.Name = "C17"
        Me.C17.Size = New System.Drawing.Size(60, 16)
        Me.C17.TabIndex = 13
        Me.C17.Text = ""
        Me.C17.UseVisualStyleBackColor = True
        '
        'C10
        '
        Me.C10.AutoSize = True
        Me.C10.Location = New System.Drawing.Point(173, 68)
        Me.C10.Name = "C10"
        Me.C10.Size = New System.Drawing.Size(72, 16)
        Me.C10.TabIndex = 9
        Me.C10.Text = ""
        Me.C10.UseVisualStyleBackColor = True
        '
        'C13
        '
        Me.C13.AutoSize = True
        Me.C13.Location = New System.Drawing.Point(12, 22)
        Me.C13.Name = "C13"
        Me.C13.Size = New System.Drawing.Size(48, 16)
        Me.C13.TabIndex = 12
        Me.C13.Text = ""
        Me.C13.UseVisualStyleBackColor = True
        '
        'C9
        '
        Me.C9.AutoSize = True
        Me.C9.Location = New System.Drawing.Point(119, 22)
        Me.C9.Name = "C9"
        Me.C9.Size = New System.Drawing.Size(48, 16)
        Me.C9.TabIndex = 8
        Me.C9.Text = ""
        Me.C9.UseVisualStyleBackColor = True
        '
        'C8
        '
        Me.C8.AutoSize = True
        Me.C8.Location = New System.Drawing.Point(12, 94)
        Me.C8.Name = "C8"
        Me.C8.Size = New System.Drawing.Size(72, 16)
        Me.C8.TabIndex = 7
        Me.C8.Text = ""
        Me.C8.UseVisualStyleBackColor = True
        '
        'C7
        '
        Me.C7.AutoSize = True
        Me.C7.Location = New System.Drawing.Point(244, 46)
        Me.C7.Name = "C7"
        Me.C7.Size = New System.Drawing.Size(72, 16)
        Me.C7.TabIndex = 6
        Me.C7.Text = ""
        Me.C7.UseVisualStyleBackColor = True
        '
        'C6
        '
        Me.C6.AutoSize = True
        Me.C6.Location = New System.Drawing.Point(119, 46)
        Me.C6.Name = "C6"
        Me.C6.Size = New System.Drawing.Size(48, 16)
        Me.C6.TabIndex = 5
        Me.C6.Text = ""
        Me.C6.UseVisualStyleBackColor = True
        '
        'C5
        '
        Me.C5.AutoSize = True
        Me.C5.Location = New System.Drawing.Point(173, 46)
        Me.C5.Name = "C5"
        Me.C5.Size = New System.Drawing.Size(60, 16)
        Me.C5.TabIndex = 4
        Me.C5.Text = ""
        Me.C5.UseVisualStyleBackColor = True
        '
        'C3
        '
        Me.C3.AutoSize = True
        Me.C3.Location = New System.Drawing.Point(244, 22)
        Me.C3.Name = "C3"
        Me.C3.Size = New System.Drawing.Size(48, 16)
        Me.C3.TabIndex = 2
        Me.C3.Text = ""
        Me.C3.UseVisualStyleBackColor = True
        '
        'C2
        '
        Me.C2.AutoSize = True
        Me.C2.Location = New System.Drawing.Point(119, 68)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(48, 16)
        Me.C2.TabIndex = 1
        Me.C2.Text = ""
        Me.C2.UseVisualStyleBackColor = True
        '
        'C1
        '
        Me.C1.AutoSize = True
        Me.C1.Location = New System.Drawing.Point(65, 22)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(48, 16)
        Me.C1.TabIndex = 0
        Me.C1.Text = ""
        Me.C1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button4.Location = New System.Drawing.Point(537, 455)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(76, 23)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button4, "")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Controls.Add(Me.Button11)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.Controls.Add(Me.Button6)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.Button8)
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Location = New System.Drawing.Point(314, 276)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(333, 76)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = ""
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(72, 54)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(204, 16)
        Me.CheckBox2.TabIndex = 13
        Me.CheckBox2.Text = ""
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button11.Location = New System.Drawing.Point(8, 49)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(58, 23)
        Me.Button11.TabIndex = 12
        Me.Button11.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button11, "")
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button7.Location = New System.Drawing.Point(263, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(60, 23)
        Me.Button7.TabIndex = 11
        Me.Button7.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button7, "")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button6.Location = New System.Drawing.Point(199, 20)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(58, 23)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button6, "")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button9.Location = New System.Drawing.Point(133, 20)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(62, 23)
        Me.Button9.TabIndex = 5
        Me.Button9.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button9, "")
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button8.Location = New System.Drawing.Point(72, 20)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(55, 23)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button8, "")
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button5.Location = New System.Drawing.Point(10, 20)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(58, 23)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button5, "")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
        Me.Button10.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button10.Location = New System.Drawing.Point(447, 1)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(97, 23)
        Me.Button10.TabIndex = 10
        Me.Button10.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button10, "")
        Me.Button10.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(614, 8)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.Text = ""
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 458)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = ""
        '
        'YXSL
        '
        Me.YXSL.AutoSize = True
        Me.YXSL.Location = New System.Drawing.Point(145, 458)
        Me.YXSL.Name = "YXSL"
        Me.YXSL.Size = New System.Drawing.Size(23, 12)
        Me.YXSL.TabIndex = 9
        Me.YXSL.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button13)
        Me.GroupBox5.Controls.Add(Me.CheckBox5)
        Me.GroupBox5.Controls.Add(Me.TT2)
        Me.GroupBox5.Controls.Add(Me.TC2)
        Me.GroupBox5.Controls.Add(Me.TT1)
        Me.GroupBox5.Controls.Add(Me.TC1)
        Me.GroupBox5.Controls.Add(Me.chkZHB)
        Me.GroupBox5.Location = New System.Drawing.Point(315, 357)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(332, 92)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = ""
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(259, 30)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(57, 23)
        Me.Button13.TabIndex = 23
        Me.Button13.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button13, "")
        Me.Button13.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(128, 68)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox5.TabIndex = 22
        Me.CheckBox5.Text = ""
        Me.ToolTip1.SetToolTip(Me.CheckBox5, "")
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'TT2
        '
        Me.TT2.Location = New System.Drawing.Point(206, 39)
        Me.TT2.Name = "TT2"
        Me.TT2.Size = New System.Drawing.Size(42, 21)
        Me.TT2.TabIndex = 21
        Me.TT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TC2
        '
        Me.TC2.AutoSize = True
        Me.TC2.Location = New System.Drawing.Point(8, 44)
        Me.TC2.Name = "TC2"
        Me.TC2.Size = New System.Drawing.Size(198, 16)
        Me.TC2.TabIndex = 20
        Me.TC2.Text = ""
        Me.TC2.UseVisualStyleBackColor = True
        '
        'TT1
        '
        Me.TT1.Location = New System.Drawing.Point(206, 16)
        Me.TT1.Name = "TT1"
        Me.TT1.Size = New System.Drawing.Size(42, 21)
        Me.TT1.TabIndex = 19
        Me.TT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TC1
        '
        Me.TC1.AutoSize = True
        Me.TC1.Location = New System.Drawing.Point(8, 21)
        Me.TC1.Name = "TC1"
        Me.TC1.Size = New System.Drawing.Size(198, 16)
        Me.TC1.TabIndex = 18
        Me.TC1.Text = ""
        Me.TC1.UseVisualStyleBackColor = True
        '
        'chkZHB
        '
        Me.chkZHB.AutoSize = True
        Me.chkZHB.Checked = True
        Me.chkZHB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZHB.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkZHB.Location = New System.Drawing.Point(30, 68)
        Me.chkZHB.Name = "chkZHB"
        Me.chkZHB.Size = New System.Drawing.Size(84, 16)
        Me.chkZHB.TabIndex = 17
        Me.chkZHB.Text = ""
        Me.ToolTip1.SetToolTip(Me.chkZHB, "")
        Me.chkZHB.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = ""
        '
        'Button12
        '
        Me.Button12.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button12.Location = New System.Drawing.Point(445, 455)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(76, 23)
        Me.Button12.TabIndex = 11
        Me.Button12.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button12, "")
        Me.Button12.UseVisualStyleBackColor = True
        '
        'cOnlySelection
        '
        Me.cOnlySelection.AutoSize = True
        Me.cOnlySelection.Location = New System.Drawing.Point(147, 5)
        Me.cOnlySelection.Name = "cOnlySelection"
        Me.cOnlySelection.Size = New System.Drawing.Size(180, 16)
        Me.cOnlySelection.TabIndex = 12
        Me.cOnlySelection.Text = ""
        Me.ToolTip1.SetToolTip(Me.cOnlySelection, "")
        Me.cOnlySelection.UseVisualStyleBackColor = True
        '
        'cOnlyVisible
        '
        Me.cOnlyVisible.AutoSize = True
        Me.cOnlyVisible.Location = New System.Drawing.Point(335, 5)
        Me.cOnlyVisible.Name = "cOnlyVisible"
        Me.cOnlyVisible.Size = New System.Drawing.Size(108, 16)
        Me.cOnlyVisible.TabIndex = 13
        Me.cOnlyVisible.Text = ""
        Me.ToolTip1.SetToolTip(Me.cOnlyVisible, "")
        Me.cOnlyVisible.UseVisualStyleBackColor = True
        '
        'TPSX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button4
        Me.ClientSize = New System.Drawing.Size(651, 482)
        Me.Controls.Add(Me.cOnlyVisible)
        Me.Controls.Add(Me.cOnlySelection)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.YXSL)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PicListBox)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TPSX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "文本转图片"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PicListBox As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents C1 As System.Windows.Forms.CheckBox
    Friend WithEvents C12 As System.Windows.Forms.CheckBox
    Friend WithEvents C13 As System.Windows.Forms.CheckBox
    Friend WithEvents C17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
