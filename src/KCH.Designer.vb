<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KCH
    Inherits System.Windows.Forms.Form
#Region "Windows Form 设计器生成的代码 "
    Public Sub New()
        MyBase.New()
        'Windows 窗体设计器要求此调用。
        InitializeComponent()
    End Sub

    ''Windows 窗体重写 dispose 以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''Windows 窗体设计器需要此过程。可以使用 Windows 窗体设计器修改此过程。
    ''不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.FW1 = New System.Windows.Forms.RadioButton()
        Me.FW2 = New System.Windows.Forms.RadioButton()
        Me.tYS = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.FS3 = New System.Windows.Forms.RadioButton()
        Me.FS2 = New System.Windows.Forms.RadioButton()
        Me.FS1 = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.grpBK = New System.Windows.Forms.GroupBox()
        Me.tBKS = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comBKstyle = New System.Windows.Forms.ComboBox()
        Me.CheckHLBJS = New System.Windows.Forms.CheckBox()
        Me.checkDHBJS = New System.Windows.Forms.CheckBox()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.grpBK.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(347, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "请选择水印方式："
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(7, 239)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(478, 91)
        Me.Frame1.TabIndex = 19
        Me.Frame1.TabStop = False
        Me.Frame1.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 36)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(455, 34)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "点击""添加文本水印""按钮，再进行水印外观设置。点击""添加图片水印""按钮，再选择图片文件。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(2, 70)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(467, 12)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = ""
        Me.Label3.Visible = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(378, 338)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(92, 32)
        Me.Command2.TabIndex = 22
        Me.Command2.Text = "添加图片水印"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(167, 338)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(102, 32)
        Me.Command1.TabIndex = 21
        Me.Command1.Text = "添加文本水印"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Option1)
        Me.Frame2.Controls.Add(Me.Option2)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(5, 329)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(144, 42)
        Me.Frame2.TabIndex = 20
        Me.Frame2.TabStop = False
        '
        'Option1
        '
        Me.Option1.AutoSize = True
        Me.Option1.BackColor = System.Drawing.SystemColors.Control
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.Location = New System.Drawing.Point(21, 18)
        Me.Option1.Margin = New System.Windows.Forms.Padding(2)
        Me.Option1.Name = "Option1"
        Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1.Size = New System.Drawing.Size(47, 16)
        Me.Option1.TabIndex = 9
        Me.Option1.TabStop = True
        Me.Option1.Text = "金额"
        Me.Option1.UseVisualStyleBackColor = False
        '
        'Option2
        '
        Me.Option2.AutoSize = True
        Me.Option2.BackColor = System.Drawing.SystemColors.Control
        Me.Option2.Checked = True
        Me.Option2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.Location = New System.Drawing.Point(83, 18)
        Me.Option2.Margin = New System.Windows.Forms.Padding(2)
        Me.Option2.Name = "Option2"
        Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option2.Size = New System.Drawing.Size(47, 16)
        Me.Option2.TabIndex = 8
        Me.Option2.TabStop = True
        Me.Option2.Text = "密封"
        Me.Option2.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.FW1)
        Me.Frame4.Controls.Add(Me.FW2)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(5, 51)
        Me.Frame4.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(482, 45)
        Me.Frame4.TabIndex = 24
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "设置文本水印"
        '
        'FW1
        '
        Me.FW1.AutoSize = True
        Me.FW1.BackColor = System.Drawing.SystemColors.Control
        Me.FW1.Checked = True
        Me.FW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW1.Location = New System.Drawing.Point(32, 15)
        Me.FW1.Margin = New System.Windows.Forms.Padding(2)
        Me.FW1.Name = "FW1"
        Me.FW1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW1.Size = New System.Drawing.Size(83, 16)
        Me.FW1.TabIndex = 18
        Me.FW1.TabStop = True
        Me.FW1.Text = "排列"
        Me.FW1.UseVisualStyleBackColor = False
        '
        'FW2
        '
        Me.FW2.AutoSize = True
        Me.FW2.BackColor = System.Drawing.SystemColors.Control
        Me.FW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW2.Location = New System.Drawing.Point(127, 15)
        Me.FW2.Margin = New System.Windows.Forms.Padding(2)
        Me.FW2.Name = "FW2"
        Me.FW2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW2.Size = New System.Drawing.Size(203, 16)
        Me.FW2.TabIndex = 17
        Me.FW2.TabStop = True
        Me.FW2.Text = "九宫格布局水印"
        Me.FW2.UseVisualStyleBackColor = False
        '
        'tYS
        '
        Me.tYS.BackColor = System.Drawing.Color.Blue
        Me.tYS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tYS.Cursor = System.Windows.Forms.Cursors.Default
        Me.tYS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tYS.Location = New System.Drawing.Point(158, 14)
        Me.tYS.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.tYS.Name = "tYS"
        Me.tYS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tYS.Size = New System.Drawing.Size(166, 31)
        Me.tYS.TabIndex = 19
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.Command3)
        Me.Frame5.Controls.Add(Me.tYS)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(5, 94)
        Me.Frame5.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(482, 50)
        Me.Frame5.TabIndex = 25
        Me.Frame5.TabStop = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(7, 14)
        Me.Command3.Margin = New System.Windows.Forms.Padding(2)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(133, 31)
        Me.Command3.TabIndex = 22
        Me.Command3.Text = "显示副水印"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.FS3)
        Me.Frame3.Controls.Add(Me.FS2)
        Me.Frame3.Controls.Add(Me.FS1)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(5, 4)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(482, 42)
        Me.Frame3.TabIndex = 23
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "显示副水印"
        '
        'FS3
        '
        Me.FS3.AutoSize = True
        Me.FS3.BackColor = System.Drawing.SystemColors.Control
        Me.FS3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FS3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FS3.Location = New System.Drawing.Point(238, 17)
        Me.FS3.Margin = New System.Windows.Forms.Padding(2)
        Me.FS3.Name = "FS3"
        Me.FS3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FS3.Size = New System.Drawing.Size(95, 16)
        Me.FS3.TabIndex = 15
        Me.FS3.TabStop = True
        Me.FS3.Text = "艺术字水印"
        Me.FS3.UseVisualStyleBackColor = False
        '
        'FS2
        '
        Me.FS2.AutoSize = True
        Me.FS2.BackColor = System.Drawing.SystemColors.Control
        Me.FS2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FS2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FS2.Location = New System.Drawing.Point(130, 17)
        Me.FS2.Margin = New System.Windows.Forms.Padding(2)
        Me.FS2.Name = "FS2"
        Me.FS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FS2.Size = New System.Drawing.Size(71, 16)
        Me.FS2.TabIndex = 14
        Me.FS2.TabStop = True
        Me.FS2.Text = "文字水印"
        Me.FS2.UseVisualStyleBackColor = False
        '
        'FS1
        '
        Me.FS1.AutoSize = True
        Me.FS1.BackColor = System.Drawing.SystemColors.Control
        Me.FS1.Checked = True
        Me.FS1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FS1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FS1.Location = New System.Drawing.Point(35, 17)
        Me.FS1.Margin = New System.Windows.Forms.Padding(2)
        Me.FS1.Name = "FS1"
        Me.FS1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FS1.Size = New System.Drawing.Size(71, 16)
        Me.FS1.TabIndex = 13
        Me.FS1.TabStop = True
        Me.FS1.Text = "图片水印"
        Me.FS1.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(273, 338)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(92, 32)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "取消"
        Me.ToolTip1.SetToolTip(Me.Button1, "")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'grpBK
        '
        Me.grpBK.Controls.Add(Me.checkDHBJS)
        Me.grpBK.Controls.Add(Me.tBKS)
        Me.grpBK.Controls.Add(Me.Button2)
        Me.grpBK.Controls.Add(Me.Label4)
        Me.grpBK.Controls.Add(Me.comBKstyle)
        Me.grpBK.Controls.Add(Me.CheckHLBJS)
        Me.grpBK.Enabled = False
        Me.grpBK.Location = New System.Drawing.Point(5, 150)
        Me.grpBK.Name = "grpBK"
        Me.grpBK.Size = New System.Drawing.Size(480, 84)
        Me.grpBK.TabIndex = 28
        Me.grpBK.TabStop = False
        Me.grpBK.Text = "水印文字布局"
        '
        'tBKS
        '
        Me.tBKS.BackColor = System.Drawing.Color.ForestGreen
        Me.tBKS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tBKS.Cursor = System.Windows.Forms.Cursors.Default
        Me.tBKS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tBKS.Location = New System.Drawing.Point(298, 45)
        Me.tBKS.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.tBKS.Name = "tBKS"
        Me.tBKS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tBKS.Size = New System.Drawing.Size(167, 31)
        Me.tBKS.TabIndex = 24
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(174, 45)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(120, 31)
        Me.Button2.TabIndex = 23
        Me.Button2.Text = "设置感叹号红色背景"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "水印分布："
        '
        'comBKstyle
        '
        Me.comBKstyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comBKstyle.FormattingEnabled = True
        Me.comBKstyle.Items.AddRange(New Object() {"单行单列", "单行三列", "单行六列"})
        Me.comBKstyle.Location = New System.Drawing.Point(73, 51)
        Me.comBKstyle.Name = "comBKstyle"
        Me.comBKstyle.Size = New System.Drawing.Size(85, 20)
        Me.comBKstyle.TabIndex = 1
        '
        'CheckHLBJS
        '
        Me.CheckHLBJS.AutoSize = True
        Me.CheckHLBJS.Location = New System.Drawing.Point(13, 22)
        Me.CheckHLBJS.Name = "CheckHLBJS"
        Me.CheckHLBJS.Size = New System.Drawing.Size(156, 16)
        Me.CheckHLBJS.TabIndex = 0
        Me.CheckHLBJS.Text = "自动平铺全文应用背景水印"
        Me.CheckHLBJS.UseVisualStyleBackColor = True
        '
        'checkDHBJS
        '
        Me.checkDHBJS.AutoSize = True
        Me.checkDHBJS.Checked = True
        Me.checkDHBJS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkDHBJS.Location = New System.Drawing.Point(177, 22)
        Me.checkDHBJS.Name = "checkDHBJS"
        Me.checkDHBJS.Size = New System.Drawing.Size(168, 16)
        Me.checkDHBJS.TabIndex = 25
        Me.checkDHBJS.Text = ""
        Me.checkDHBJS.UseVisualStyleBackColor = True
        '
        'KCH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(488, 376)
        Me.Controls.Add(Me.grpBK)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame3)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KCH"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加水印"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.grpBK.ResumeLayout(False)
        Me.grpBK.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents tYS As System.Windows.Forms.Label
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents FW1 As System.Windows.Forms.RadioButton
    Public WithEvents FW2 As System.Windows.Forms.RadioButton
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents FS3 As System.Windows.Forms.RadioButton
    Public WithEvents FS2 As System.Windows.Forms.RadioButton
    Public WithEvents FS1 As System.Windows.Forms.RadioButton
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents grpBK As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comBKstyle As System.Windows.Forms.ComboBox
    Friend WithEvents CheckHLBJS As System.Windows.Forms.CheckBox
    Public WithEvents tBKS As System.Windows.Forms.Label
    Public WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents checkDHBJS As System.Windows.Forms.CheckBox
#End Region

End Class
