<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JMJM
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BJFA = New System.Windows.Forms.CheckBox()
        Me.BJDX = New System.Windows.Forms.CheckBox()
        Me.SJTSB = New System.Windows.Forms.CheckBox()
        Me.ZDSX = New System.Windows.Forms.CheckBox()
        Me.SCH = New System.Windows.Forms.CheckBox()
        Me.SCL = New System.Windows.Forms.CheckBox()
        Me.PX = New System.Windows.Forms.CheckBox()
        Me.CRCLJ = New System.Windows.Forms.CheckBox()
        Me.CRH = New System.Windows.Forms.CheckBox()
        Me.CRL = New System.Windows.Forms.CheckBox()
        Me.HGS = New System.Windows.Forms.CheckBox()
        Me.LGS = New System.Windows.Forms.CheckBox()
        Me.DYG = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Frame1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Text1)
        Me.Frame1.Controls.Add(Me.Check1)
        Me.Frame1.Controls.Add(Me.Option2)
        Me.Frame1.Controls.Add(Me.Option1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(2, 2)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(473, 78)
        Me.Frame1.TabIndex = 11
        Me.Frame1.TabStop = False
        Me.Frame1.Text = ""
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Enabled = False
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Text1.Location = New System.Drawing.Point(102, 45)
        Me.Text1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(207, 21)
        Me.Text1.TabIndex = 9
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(12, 48)
        Me.Check1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(84, 16)
        Me.Check1.TabIndex = 8
        Me.Check1.Text = ""
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Option2
        '
        Me.Option2.AutoSize = True
        Me.Option2.BackColor = System.Drawing.SystemColors.Control
        Me.Option2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.Location = New System.Drawing.Point(174, 21)
        Me.Option2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Option2.Name = "Option2"
        Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option2.Size = New System.Drawing.Size(143, 16)
        Me.Option2.TabIndex = 7
        Me.Option2.TabStop = True
        Me.Option2.Text = ""
        Me.Option2.UseVisualStyleBackColor = False
        '
        'Option1
        '
        Me.Option1.AutoSize = True
        Me.Option1.BackColor = System.Drawing.SystemColors.Control
        Me.Option1.Checked = True
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.Location = New System.Drawing.Point(12, 21)
        Me.Option1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Option1.Name = "Option1"
        Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1.Size = New System.Drawing.Size(131, 16)
        Me.Option1.TabIndex = 6
        Me.Option1.TabStop = True
        Me.Option1.Text = ""
        Me.Option1.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(375, 292)
        Me.Command3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(79, 30)
        Me.Command3.TabIndex = 14
        Me.Command3.Text = ""
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(124, 292)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(92, 30)
        Me.Command2.TabIndex = 13
        Me.Command2.Text = ""
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(28, 292)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(92, 30)
        Me.Command1.TabIndex = 12
        Me.Command1.Text = ""
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 219)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(431, 36)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 199)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BJFA)
        Me.GroupBox1.Controls.Add(Me.BJDX)
        Me.GroupBox1.Controls.Add(Me.SJTSB)
        Me.GroupBox1.Controls.Add(Me.ZDSX)
        Me.GroupBox1.Controls.Add(Me.SCH)
        Me.GroupBox1.Controls.Add(Me.SCL)
        Me.GroupBox1.Controls.Add(Me.PX)
        Me.GroupBox1.Controls.Add(Me.CRCLJ)
        Me.GroupBox1.Controls.Add(Me.CRH)
        Me.GroupBox1.Controls.Add(Me.CRL)
        Me.GroupBox1.Controls.Add(Me.HGS)
        Me.GroupBox1.Controls.Add(Me.LGS)
        Me.GroupBox1.Controls.Add(Me.DYG)
        Me.GroupBox1.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(2, 86)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(473, 103)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'BJFA
        '
        Me.BJFA.AutoSize = True
        Me.BJFA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BJFA.Location = New System.Drawing.Point(373, 75)
        Me.BJFA.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BJFA.Name = "BJFA"
        Me.BJFA.Size = New System.Drawing.Size(72, 16)
        Me.BJFA.TabIndex = 5
        Me.BJFA.Text = ""
        Me.BJFA.UseVisualStyleBackColor = True
        '
        'BJDX
        '
        Me.BJDX.AutoSize = True
        Me.BJDX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BJDX.Location = New System.Drawing.Point(260, 75)
        Me.BJDX.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BJDX.Name = "BJDX"
        Me.BJDX.Size = New System.Drawing.Size(72, 16)
        Me.BJDX.TabIndex = 5
        Me.BJDX.Text = ""
        Me.BJDX.UseVisualStyleBackColor = True
        '
        'SJTSB
        '
        Me.SJTSB.AutoSize = True
        Me.SJTSB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SJTSB.Location = New System.Drawing.Point(140, 75)
        Me.SJTSB.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.SJTSB.Name = "SJTSB"
        Me.SJTSB.Size = New System.Drawing.Size(108, 16)
        Me.SJTSB.TabIndex = 5
        Me.SJTSB.Text = ""
        Me.SJTSB.UseVisualStyleBackColor = True
        '
        'ZDSX
        '
        Me.ZDSX.AutoSize = True
        Me.ZDSX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZDSX.Location = New System.Drawing.Point(10, 75)
        Me.ZDSX.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ZDSX.Name = "ZDSX"
        Me.ZDSX.Size = New System.Drawing.Size(96, 16)
        Me.ZDSX.TabIndex = 4
        Me.ZDSX.Text = ""
        Me.ZDSX.UseVisualStyleBackColor = True
        '
        'SCH
        '
        Me.SCH.AutoSize = True
        Me.SCH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SCH.Location = New System.Drawing.Point(260, 46)
        Me.SCH.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.SCH.Name = "SCH"
        Me.SCH.Size = New System.Drawing.Size(60, 16)
        Me.SCH.TabIndex = 3
        Me.SCH.Text = ""
        Me.SCH.UseVisualStyleBackColor = True
        '
        'SCL
        '
        Me.SCL.AutoSize = True
        Me.SCL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SCL.Location = New System.Drawing.Point(140, 47)
        Me.SCL.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.SCL.Name = "SCL"
        Me.SCL.Size = New System.Drawing.Size(60, 16)
        Me.SCL.TabIndex = 2
        Me.SCL.Text = ""
        Me.SCL.UseVisualStyleBackColor = True
        '
        'PX
        '
        Me.PX.AutoSize = True
        Me.PX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PX.Location = New System.Drawing.Point(373, 18)
        Me.PX.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PX.Name = "PX"
        Me.PX.Size = New System.Drawing.Size(48, 16)
        Me.PX.TabIndex = 1
        Me.PX.Text = ""
        Me.PX.UseVisualStyleBackColor = True
        '
        'CRCLJ
        '
        Me.CRCLJ.AutoSize = True
        Me.CRCLJ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CRCLJ.Location = New System.Drawing.Point(373, 47)
        Me.CRCLJ.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CRCLJ.Name = "CRCLJ"
        Me.CRCLJ.Size = New System.Drawing.Size(84, 16)
        Me.CRCLJ.TabIndex = 1
        Me.CRCLJ.Text = ""
        Me.CRCLJ.UseVisualStyleBackColor = True
        '
        'CRH
        '
        Me.CRH.AutoSize = True
        Me.CRH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CRH.Location = New System.Drawing.Point(74, 46)
        Me.CRH.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CRH.Name = "CRH"
        Me.CRH.Size = New System.Drawing.Size(60, 16)
        Me.CRH.TabIndex = 1
        Me.CRH.Text = ""
        Me.CRH.UseVisualStyleBackColor = True
        '
        'CRL
        '
        Me.CRL.AutoSize = True
        Me.CRL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CRL.Location = New System.Drawing.Point(10, 46)
        Me.CRL.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CRL.Name = "CRL"
        Me.CRL.Size = New System.Drawing.Size(60, 16)
        Me.CRL.TabIndex = 1
        Me.CRL.Text = ""
        Me.CRL.UseVisualStyleBackColor = True
        '
        'HGS
        '
        Me.HGS.AutoSize = True
        Me.HGS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HGS.Location = New System.Drawing.Point(260, 20)
        Me.HGS.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.HGS.Name = "HGS"
        Me.HGS.Size = New System.Drawing.Size(84, 16)
        Me.HGS.TabIndex = 0
        Me.HGS.Text = ""
        Me.HGS.UseVisualStyleBackColor = True
        '
        'LGS
        '
        Me.LGS.AutoSize = True
        Me.LGS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LGS.Location = New System.Drawing.Point(140, 20)
        Me.LGS.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.LGS.Name = "LGS"
        Me.LGS.Size = New System.Drawing.Size(84, 16)
        Me.LGS.TabIndex = 0
        Me.LGS.Text = ""
        Me.LGS.UseVisualStyleBackColor = True
        '
        'DYG
        '
        Me.DYG.AutoSize = True
        Me.DYG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DYG.Location = New System.Drawing.Point(9, 20)
        Me.DYG.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.DYG.Name = "DYG"
        Me.DYG.Size = New System.Drawing.Size(108, 16)
        Me.DYG.TabIndex = 0
        Me.DYG.Text = ""
        Me.DYG.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(255, 292)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(79, 30)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = ""
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(26, 272)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(209, 12)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = ""
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(239, 272)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1.TabIndex = 20
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = ""
        '
        'JMJM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command3
        Me.ClientSize = New System.Drawing.Size(481, 328)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "JMJM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DYG As System.Windows.Forms.CheckBox
    Friend WithEvents HGS As System.Windows.Forms.CheckBox
    Friend WithEvents LGS As System.Windows.Forms.CheckBox
    Friend WithEvents CRH As System.Windows.Forms.CheckBox
    Friend WithEvents CRL As System.Windows.Forms.CheckBox
    Friend WithEvents CRCLJ As System.Windows.Forms.CheckBox
    Friend WithEvents BJFA As System.Windows.Forms.CheckBox
    Friend WithEvents BJDX As System.Windows.Forms.CheckBox
    Friend WithEvents ZDSX As System.Windows.Forms.CheckBox
    Friend WithEvents SCH As System.Windows.Forms.CheckBox
    Friend WithEvents SCL As System.Windows.Forms.CheckBox
    Friend WithEvents PX As System.Windows.Forms.CheckBox
    Friend WithEvents SJTSB As System.Windows.Forms.CheckBox
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
