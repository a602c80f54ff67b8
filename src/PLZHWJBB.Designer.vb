<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PLZHWJBB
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
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.NewML = New System.Windows.Forms.CheckBox()
        Me.HL = New System.Windows.Forms.CheckBox()
        Me.SubFolder = New System.Windows.Forms.CheckBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CB = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = ""
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(26, 196)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(102, 30)
        Me.Command2.TabIndex = 8
        Me.Command2.Text = "开始批量移动"
        Me.ToolTip1.SetToolTip(Me.Command2, "运行批量移动")
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(262, 195)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(83, 31)
        Me.Command1.TabIndex = 5
        Me.Command1.Text = "选择目录"
        Me.ToolTip1.SetToolTip(Me.Command1, "浏览要批量移动的根目录")
        Me.Command1.UseVisualStyleBackColor = False
        '
        'NewML
        '
        Me.NewML.AutoSize = True
        Me.NewML.Checked = True
        Me.NewML.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NewML.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NewML.Location = New System.Drawing.Point(157, 22)
        Me.NewML.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.NewML.Name = "NewML"
        Me.NewML.Size = New System.Drawing.Size(180, 16)
        Me.NewML.TabIndex = 10
        Me.NewML.Text = "创建新文件夹:"
        Me.ToolTip1.SetToolTip(Me.NewML, "新建一个自带名称的文件夹")
        Me.NewML.UseVisualStyleBackColor = True
        '
        'HL
        '
        Me.HL.AutoSize = True
        Me.HL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HL.Location = New System.Drawing.Point(18, 170)
        Me.HL.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.HL.Name = "HL"
        Me.HL.Size = New System.Drawing.Size(192, 16)
        Me.HL.TabIndex = 11
        Me.HL.Text = "包含特定字符的文件夹移动到下一级:"
        Me.ToolTip1.SetToolTip(Me.HL, "将含有特定文字的文件夹移动到下一级")
        Me.HL.UseVisualStyleBackColor = True
        '
        'SubFolder
        '
        Me.SubFolder.AutoSize = True
        Me.SubFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SubFolder.Location = New System.Drawing.Point(157, 50)
        Me.SubFolder.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.SubFolder.Name = "SubFolder"
        Me.SubFolder.Size = New System.Drawing.Size(96, 16)
        Me.SubFolder.TabIndex = 12
        Me.SubFolder.Text = "按文件夹深度"
        Me.ToolTip1.SetToolTip(Me.SubFolder, "将包含有三级目录的文件移动到一级目录")
        Me.SubFolder.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton2.Location = New System.Drawing.Point(10, 50)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton2.TabIndex = 13
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "全都放到同一个文件夹中"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "自动将符合条件的文件汇总到当前目录中")
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton1.Location = New System.Drawing.Point(8, 23)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "全都放到下级"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "自动将符合条件的文件汇总到当前目录下的上一级目录中")
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(145, 196)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(83, 31)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button1, "选择目录")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'CB
        '
        Me.CB.BackColor = System.Drawing.SystemColors.Window
        Me.CB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CB.Location = New System.Drawing.Point(9, 26)
        Me.CB.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CB.Name = "CB"
        Me.CB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB.Size = New System.Drawing.Size(348, 20)
        Me.CB.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 58)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(311, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(1, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(143, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "选择目录"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.SubFolder)
        Me.GroupBox1.Controls.Add(Me.NewML)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 85)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(349, 76)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "将深层次的文件全部汇总到上级:"
        '
        'PLZHWJBB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command1
        Me.ClientSize = New System.Drawing.Size(364, 239)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.HL)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.CB)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PLZHWJBB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "按要求批量新建文件夹（非递归）"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents CB As System.Windows.Forms.ComboBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NewML As System.Windows.Forms.CheckBox
    Friend WithEvents HL As System.Windows.Forms.CheckBox
    Friend WithEvents SubFolder As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Public WithEvents Button1 As System.Windows.Forms.Button
End Class
