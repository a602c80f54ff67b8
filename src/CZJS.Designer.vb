<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CZJS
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Text6 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Line4 = New EXCEL必备工具箱.Line()
        Me.Line1 = New EXCEL必备工具箱.Line()
        Me.Line3 = New EXCEL必备工具箱.Line()
        Me.Line2 = New EXCEL必备工具箱.Line()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.text1 = New System.Windows.Forms.TextBox()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.Text5 = New System.Windows.Forms.TextBox()
        Me.Line6 = New EXCEL必备工具箱.Line()
        Me.Line5 = New EXCEL必备工具箱.Line()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Line7 = New EXCEL必备工具箱.Line()
        Me.Line8 = New EXCEL必备工具箱.Line()
        Me.Line9 = New EXCEL必备工具箱.Line()
        Me.Line11 = New EXCEL必备工具箱.Line()
        Me.Line12 = New EXCEL必备工具箱.Line()
        Me.Line10 = New EXCEL必备工具箱.Line()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Text6)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(4, 130)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(372, 43)
        Me.Frame2.TabIndex = 13
        Me.Frame2.TabStop = False
        '
        'Text6
        '
        Me.Text6.AcceptsReturn = True
        Me.Text6.BackColor = System.Drawing.SystemColors.Window
        Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text6.Location = New System.Drawing.Point(80, 14)
        Me.Text6.Margin = New System.Windows.Forms.Padding(2)
        Me.Text6.MaxLength = 0
        Me.Text6.Name = "Text6"
        Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6.Size = New System.Drawing.Size(141, 21)
        Me.Text6.TabIndex = 9
        Me.Text6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(54, 19)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "标签"
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(270, 179)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(94, 29)
        Me.Command2.TabIndex = 15
        Me.Command2.Text = "插入"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(11, 179)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(100, 29)
        Me.Command1.TabIndex = 14
        Me.Command1.Text = "取消"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Line4
        '
        Me.Line4.FootLineColor = System.Drawing.Color.Black
        Me.Line4.LineType = EXCEL必备工具箱.Line.Type.Tf
        Me.Line4.Location = New System.Drawing.Point(186, 29)
        Me.Line4.Margin = New System.Windows.Forms.Padding(2)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(15, 2)
        Me.Line4.TabIndex = 11
        Me.Line4.TopLineColor = System.Drawing.Color.White
        '
        'Line1
        '
        Me.Line1.FootLineColor = System.Drawing.Color.Black
        Me.Line1.LineType = EXCEL必备工具箱.Line.Type.Tf
        Me.Line1.Location = New System.Drawing.Point(174, 22)
        Me.Line1.Margin = New System.Windows.Forms.Padding(2)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(27, 2)
        Me.Line1.TabIndex = 8
        Me.Line1.TopLineColor = System.Drawing.Color.White
        '
        'Line3
        '
        Me.Line3.FootLineColor = System.Drawing.Color.Black
        Me.Line3.LineType = EXCEL必备工具箱.Line.Type.Tf
        Me.Line3.Location = New System.Drawing.Point(174, 93)
        Me.Line3.Margin = New System.Windows.Forms.Padding(2)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(27, 2)
        Me.Line3.TabIndex = 10
        Me.Line3.TopLineColor = System.Drawing.Color.White
        '
        'Line2
        '
        Me.Line2.FootLineColor = System.Drawing.Color.Black
        Me.Line2.LineType = EXCEL必备工具箱.Line.Type.Tf
        Me.Line2.Location = New System.Drawing.Point(186, 56)
        Me.Line2.Margin = New System.Windows.Forms.Padding(2)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(15, 2)
        Me.Line2.TabIndex = 9
        Me.Line2.TopLineColor = System.Drawing.Color.White
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(63, 51)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(11, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "同"
        '
        'text1
        '
        Me.text1.AcceptsReturn = True
        Me.text1.BackColor = System.Drawing.SystemColors.Window
        Me.text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.text1.Location = New System.Drawing.Point(24, 16)
        Me.text1.Margin = New System.Windows.Forms.Padding(2)
        Me.text1.MaxLength = 0
        Me.text1.Name = "text1"
        Me.text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.text1.Size = New System.Drawing.Size(121, 21)
        Me.text1.TabIndex = 1
        Me.text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(24, 83)
        Me.Text2.Margin = New System.Windows.Forms.Padding(2)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(121, 21)
        Me.Text2.TabIndex = 2
        Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Text3
        '
        Me.Text3.AcceptsReturn = True
        Me.Text3.BackColor = System.Drawing.SystemColors.Window
        Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.Location = New System.Drawing.Point(195, 16)
        Me.Text3.Margin = New System.Windows.Forms.Padding(2)
        Me.Text3.MaxLength = 0
        Me.Text3.Name = "Text3"
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.Size = New System.Drawing.Size(132, 21)
        Me.Text3.TabIndex = 3
        Me.Text3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Text4
        '
        Me.Text4.AcceptsReturn = True
        Me.Text4.BackColor = System.Drawing.SystemColors.Window
        Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text4.Location = New System.Drawing.Point(195, 48)
        Me.Text4.Margin = New System.Windows.Forms.Padding(2)
        Me.Text4.MaxLength = 0
        Me.Text4.Name = "Text4"
        Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text4.Size = New System.Drawing.Size(132, 21)
        Me.Text4.TabIndex = 4
        Me.Text4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Text5
        '
        Me.Text5.AcceptsReturn = True
        Me.Text5.BackColor = System.Drawing.SystemColors.Window
        Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5.Location = New System.Drawing.Point(195, 83)
        Me.Text5.Margin = New System.Windows.Forms.Padding(2)
        Me.Text5.MaxLength = 0
        Me.Text5.Name = "Text5"
        Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5.Size = New System.Drawing.Size(132, 21)
        Me.Text5.TabIndex = 5
        Me.Text5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Line6
        '
        Me.Line6.FootLineColor = System.Drawing.Color.Black
        Me.Line6.LineType = EXCEL必备工具箱.Line.Type.SX
        Me.Line6.Location = New System.Drawing.Point(174, 22)
        Me.Line6.Margin = New System.Windows.Forms.Padding(2)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(2, 72)
        Me.Line6.TabIndex = 13
        Me.Line6.TopLineColor = System.Drawing.Color.White
        '
        'Line5
        '
        Me.Line5.FootLineColor = System.Drawing.Color.Black
        Me.Line5.LineType = EXCEL必备工具箱.Line.Type.SX
        Me.Line5.Location = New System.Drawing.Point(186, 29)
        Me.Line5.Margin = New System.Windows.Forms.Padding(2)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(2, 29)
        Me.Line5.TabIndex = 14
        Me.Line5.TopLineColor = System.Drawing.Color.White
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Line7)
        Me.Frame1.Controls.Add(Me.Line8)
        Me.Frame1.Controls.Add(Me.Line9)
        Me.Frame1.Controls.Add(Me.Line5)
        Me.Frame1.Controls.Add(Me.Line6)
        Me.Frame1.Controls.Add(Me.Text5)
        Me.Frame1.Controls.Add(Me.Text4)
        Me.Frame1.Controls.Add(Me.Text3)
        Me.Frame1.Controls.Add(Me.Text2)
        Me.Frame1.Controls.Add(Me.text1)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Line2)
        Me.Frame1.Controls.Add(Me.Line3)
        Me.Frame1.Controls.Add(Me.Line1)
        Me.Frame1.Controls.Add(Me.Line4)
        Me.Frame1.Controls.Add(Me.Line11)
        Me.Frame1.Controls.Add(Me.Line12)
        Me.Frame1.Controls.Add(Me.Line10)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 6)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(372, 120)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = False
        '
        'Line7
        '
        Me.Line7.FootLineColor = System.Drawing.Color.Black
        Me.Line7.LineType = EXCEL必备工具箱.Line.Type.SX
        Me.Line7.Location = New System.Drawing.Point(18, 29)
        Me.Line7.Margin = New System.Windows.Forms.Padding(2)
        Me.Line7.Name = "Line7"
        Me.Line7.Size = New System.Drawing.Size(2, 29)
        Me.Line7.TabIndex = 20
        Me.Line7.TopLineColor = System.Drawing.Color.White
        '
        'Line8
        '
        Me.Line8.FootLineColor = System.Drawing.Color.Black
        Me.Line8.LineType = EXCEL必备工具箱.Line.Type.SX
        Me.Line8.Location = New System.Drawing.Point(6, 22)
        Me.Line8.Margin = New System.Windows.Forms.Padding(2)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(2, 72)
        Me.Line8.TabIndex = 19
        Me.Line8.TopLineColor = System.Drawing.Color.White
        '
        'Line9
        '
        Me.Line9.FootLineColor = System.Drawing.Color.Black
        Me.Line9.LineType = EXCEL必备工具箱.Line.Type.Tf
        Me.Line9.Location = New System.Drawing.Point(18, 56)
        Me.Line9.Margin = New System.Windows.Forms.Padding(2)
        Me.Line9.Name = "Line9"
        Me.Line9.Size = New System.Drawing.Size(40, 2)
        Me.Line9.TabIndex = 16
        Me.Line9.TopLineColor = System.Drawing.Color.White
        '
        'Line11
        '
        Me.Line11.FootLineColor = System.Drawing.Color.Black
        Me.Line11.LineType = EXCEL必备工具箱.Line.Type.Tf
        Me.Line11.Location = New System.Drawing.Point(6, 22)
        Me.Line11.Margin = New System.Windows.Forms.Padding(2)
        Me.Line11.Name = "Line11"
        Me.Line11.Size = New System.Drawing.Size(27, 2)
        Me.Line11.TabIndex = 15
        Me.Line11.TopLineColor = System.Drawing.Color.White
        '
        'Line12
        '
        Me.Line12.FootLineColor = System.Drawing.Color.Black
        Me.Line12.LineType = EXCEL必备工具箱.Line.Type.Tf
        Me.Line12.Location = New System.Drawing.Point(18, 29)
        Me.Line12.Margin = New System.Windows.Forms.Padding(2)
        Me.Line12.Name = "Line12"
        Me.Line12.Size = New System.Drawing.Size(15, 2)
        Me.Line12.TabIndex = 18
        Me.Line12.TopLineColor = System.Drawing.Color.White
        '
        'Line10
        '
        Me.Line10.FootLineColor = System.Drawing.Color.Black
        Me.Line10.LineType = EXCEL必备工具箱.Line.Type.Tf
        Me.Line10.Location = New System.Drawing.Point(6, 93)
        Me.Line10.Margin = New System.Windows.Forms.Padding(2)
        Me.Line10.Name = "Line10"
        Me.Line10.Size = New System.Drawing.Size(27, 2)
        Me.Line10.TabIndex = 17
        Me.Line10.TopLineColor = System.Drawing.Color.White
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(131, 179)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(94, 29)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "确定"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'CZJS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(383, 219)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CZJS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "唱唱锦霜"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Text6 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents Line4 As Line
    Friend WithEvents Line1 As Line
    Friend WithEvents Line3 As Line
    Friend WithEvents Line2 As Line
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents text1 As System.Windows.Forms.TextBox
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Public WithEvents Text5 As System.Windows.Forms.TextBox
    Friend WithEvents Line6 As Line
    Friend WithEvents Line5 As Line
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Line7 As Line
    Friend WithEvents Line8 As Line
    Friend WithEvents Line9 As Line
    Friend WithEvents Line11 As Line
    Friend WithEvents Line12 As Line
    Friend WithEvents Line10 As Line
    Public WithEvents Button1 As System.Windows.Forms.Button
End Class
