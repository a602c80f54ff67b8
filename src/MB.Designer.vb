<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MB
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.批量生成Word文档 = New System.Windows.Forms.RadioButton()
        Me.自动批量填表 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.电量构成分析 = New System.Windows.Forms.RadioButton()
        Me.自动批量生成标签 = New System.Windows.Forms.RadioButton()
        Me.自动生成分析文档 = New System.Windows.Forms.RadioButton()
        Me.贷款利息计算 = New System.Windows.Forms.RadioButton()
        Me.财务比例计算 = New System.Windows.Forms.RadioButton()
        Me.因素分析 = New System.Windows.Forms.RadioButton()
        Me.电费回收期及完成率 = New System.Windows.Forms.RadioButton()
        Me.固定资产累计折旧核对 = New System.Windows.Forms.RadioButton()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(235, 320)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(79, 35)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button1, "")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(85, 320)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(100, 35)
        Me.Command2.TabIndex = 5
        Me.Command2.Text = ""
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.CheckBox1)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.批量生成Word文档)
        Me.Frame1.Controls.Add(Me.自动批量填表)
        Me.Frame1.Controls.Add(Me.GroupBox1)
        Me.Frame1.Controls.Add(Me.电量构成分析)
        Me.Frame1.Controls.Add(Me.自动批量生成标签)
        Me.Frame1.Controls.Add(Me.自动生成分析文档)
        Me.Frame1.Controls.Add(Me.贷款利息计算)
        Me.Frame1.Controls.Add(Me.财务比例计算)
        Me.Frame1.Controls.Add(Me.因素分析)
        Me.Frame1.Controls.Add(Me.电费回收期及完成率)
        Me.Frame1.Controls.Add(Me.固定资产累计折旧核对)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(2, 7)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(489, 304)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        Me.Frame1.Text = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(233, 223)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox1.TabIndex = 25
        Me.CheckBox1.Text = ""
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(134, 223)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = ""
        '
        '批量生成Word文档
        '
        Me.批量生成Word文档.AutoSize = True
        Me.批量生成Word文档.BackColor = System.Drawing.SystemColors.Control
        Me.批量生成Word文档.Checked = True
        Me.批量生成Word文档.Cursor = System.Windows.Forms.Cursors.Hand
        Me.批量生成Word文档.ForeColor = System.Drawing.SystemColors.ControlText
        Me.批量生成Word文档.Location = New System.Drawing.Point(11, 221)
        Me.批量生成Word文档.Margin = New System.Windows.Forms.Padding(2)
        Me.批量生成Word文档.Name = "批量生成Word文档"
        Me.批量生成Word文档.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.批量生成Word文档.Size = New System.Drawing.Size(119, 16)
        Me.批量生成Word文档.TabIndex = 23
        Me.批量生成Word文档.TabStop = True
        Me.批量生成Word文档.Text = "批量生成Word文档"
        Me.批量生成Word文档.UseVisualStyleBackColor = False
        '
        '自动批量填表
        '
        Me.自动批量填表.AutoSize = True
        Me.自动批量填表.BackColor = System.Drawing.SystemColors.Control
        Me.自动批量填表.Checked = True
        Me.自动批量填表.Cursor = System.Windows.Forms.Cursors.Hand
        Me.自动批量填表.ForeColor = System.Drawing.SystemColors.ControlText
        Me.自动批量填表.Location = New System.Drawing.Point(11, 244)
        Me.自动批量填表.Margin = New System.Windows.Forms.Padding(2)
        Me.自动批量填表.Name = "自动批量填表"
        Me.自动批量填表.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.自动批量填表.Size = New System.Drawing.Size(95, 16)
        Me.自动批量填表.TabIndex = 21
        Me.自动批量填表.TabStop = True
        Me.自动批量填表.Text = "自动批量填表"
        Me.自动批量填表.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 258)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(472, 40)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton2.Location = New System.Drawing.Point(134, 16)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(251, 16)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = ""
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton1.Location = New System.Drawing.Point(19, 16)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = ""
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        '电量构成分析
        '
        Me.电量构成分析.AutoSize = True
        Me.电量构成分析.BackColor = System.Drawing.SystemColors.Control
        Me.电量构成分析.Cursor = System.Windows.Forms.Cursors.Hand
        Me.电量构成分析.ForeColor = System.Drawing.SystemColors.ControlText
        Me.电量构成分析.Location = New System.Drawing.Point(11, 45)
        Me.电量构成分析.Margin = New System.Windows.Forms.Padding(2)
        Me.电量构成分析.Name = "电量构成分析"
        Me.电量构成分析.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.电量构成分析.Size = New System.Drawing.Size(95, 16)
        Me.电量构成分析.TabIndex = 17
        Me.电量构成分析.Text = "电量构成分析"
        Me.电量构成分析.UseVisualStyleBackColor = False
        '
        '自动批量生成标签
        '
        Me.自动批量生成标签.AutoSize = True
        Me.自动批量生成标签.BackColor = System.Drawing.SystemColors.Control
        Me.自动批量生成标签.Cursor = System.Windows.Forms.Cursors.Hand
        Me.自动批量生成标签.ForeColor = System.Drawing.SystemColors.ControlText
        Me.自动批量生成标签.Location = New System.Drawing.Point(11, 192)
        Me.自动批量生成标签.Margin = New System.Windows.Forms.Padding(2)
        Me.自动批量生成标签.Name = "自动批量生成标签"
        Me.自动批量生成标签.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.自动批量生成标签.Size = New System.Drawing.Size(119, 16)
        Me.自动批量生成标签.TabIndex = 20
        Me.自动批量生成标签.Text = "自动批量生成标签"
        Me.自动批量生成标签.UseVisualStyleBackColor = False
        '
        '自动生成分析文档
        '
        Me.自动生成分析文档.AutoSize = True
        Me.自动生成分析文档.BackColor = System.Drawing.SystemColors.Control
        Me.自动生成分析文档.Cursor = System.Windows.Forms.Cursors.Hand
        Me.自动生成分析文档.ForeColor = System.Drawing.SystemColors.ControlText
        Me.自动生成分析文档.Location = New System.Drawing.Point(11, 140)
        Me.自动生成分析文档.Margin = New System.Windows.Forms.Padding(2)
        Me.自动生成分析文档.Name = "自动生成分析文档"
        Me.自动生成分析文档.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.自动生成分析文档.Size = New System.Drawing.Size(119, 16)
        Me.自动生成分析文档.TabIndex = 19
        Me.自动生成分析文档.Text = "自动生成分析文档"
        Me.自动生成分析文档.UseVisualStyleBackColor = False
        '
        '贷款利息计算
        '
        Me.贷款利息计算.AutoSize = True
        Me.贷款利息计算.BackColor = System.Drawing.SystemColors.Control
        Me.贷款利息计算.Cursor = System.Windows.Forms.Cursors.Hand
        Me.贷款利息计算.ForeColor = System.Drawing.SystemColors.ControlText
        Me.贷款利息计算.Location = New System.Drawing.Point(11, 112)
        Me.贷款利息计算.Margin = New System.Windows.Forms.Padding(2)
        Me.贷款利息计算.Name = "贷款利息计算"
        Me.贷款利息计算.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.贷款利息计算.Size = New System.Drawing.Size(95, 16)
        Me.贷款利息计算.TabIndex = 18
        Me.贷款利息计算.Text = "贷款利息计算"
        Me.贷款利息计算.UseVisualStyleBackColor = False
        '
        '财务比例计算
        '
        Me.财务比例计算.AutoSize = True
        Me.财务比例计算.BackColor = System.Drawing.SystemColors.Control
        Me.财务比例计算.Cursor = System.Windows.Forms.Cursors.Hand
        Me.财务比例计算.ForeColor = System.Drawing.SystemColors.ControlText
        Me.财务比例计算.Location = New System.Drawing.Point(11, 89)
        Me.财务比例计算.Margin = New System.Windows.Forms.Padding(2)
        Me.财务比例计算.Name = "财务比例计算"
        Me.财务比例计算.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.财务比例计算.Size = New System.Drawing.Size(95, 16)
        Me.财务比例计算.TabIndex = 16
        Me.财务比例计算.Text = "财务比例计算"
        Me.财务比例计算.UseVisualStyleBackColor = False
        '
        '因素分析
        '
        Me.因素分析.AutoSize = True
        Me.因素分析.BackColor = System.Drawing.SystemColors.Control
        Me.因素分析.Cursor = System.Windows.Forms.Cursors.Hand
        Me.因素分析.ForeColor = System.Drawing.SystemColors.ControlText
        Me.因素分析.Location = New System.Drawing.Point(11, 21)
        Me.因素分析.Margin = New System.Windows.Forms.Padding(2)
        Me.因素分析.Name = "因素分析"
        Me.因素分析.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.因素分析.Size = New System.Drawing.Size(275, 16)
        Me.因素分析.TabIndex = 15
        Me.因素分析.Text = ""
        Me.因素分析.UseVisualStyleBackColor = False
        '
        '电费回收期及完成率
        '
        Me.电费回收期及完成率.AutoSize = True
        Me.电费回收期及完成率.BackColor = System.Drawing.SystemColors.Control
        Me.电费回收期及完成率.Cursor = System.Windows.Forms.Cursors.Hand
        Me.电费回收期及完成率.ForeColor = System.Drawing.SystemColors.ControlText
        Me.电费回收期及完成率.Location = New System.Drawing.Point(11, 67)
        Me.电费回收期及完成率.Margin = New System.Windows.Forms.Padding(2)
        Me.电费回收期及完成率.Name = "电费回收期及完成率"
        Me.电费回收期及完成率.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.电费回收期及完成率.Size = New System.Drawing.Size(233, 16)
        Me.电费回收期及完成率.TabIndex = 14
        Me.电费回收期及完成率.Text = ""
        Me.电费回收期及完成率.UseVisualStyleBackColor = False
        '
        '固定资产累计折旧核对
        '
        Me.固定资产累计折旧核对.AutoSize = True
        Me.固定资产累计折旧核对.BackColor = System.Drawing.SystemColors.Control
        Me.固定资产累计折旧核对.Cursor = System.Windows.Forms.Cursors.Hand
        Me.固定资产累计折旧核对.ForeColor = System.Drawing.SystemColors.ControlText
        Me.固定资产累计折旧核对.Location = New System.Drawing.Point(11, 167)
        Me.固定资产累计折旧核对.Margin = New System.Windows.Forms.Padding(2)
        Me.固定资产累计折旧核对.Name = "固定资产累计折旧核对"
        Me.固定资产累计折旧核对.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.固定资产累计折旧核对.Size = New System.Drawing.Size(143, 16)
        Me.固定资产累计折旧核对.TabIndex = 13
        Me.固定资产累计折旧核对.Text = "固定资产累计折旧核对"
        Me.固定资产累计折旧核对.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(375, 320)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(79, 35)
        Me.Command1.TabIndex = 3
        Me.Command1.Text = ""
        Me.Command1.UseVisualStyleBackColor = False
        '
        'MB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command1
        Me.ClientSize = New System.Drawing.Size(493, 363)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents 自动批量填表 As System.Windows.Forms.RadioButton
    Public WithEvents 自动批量生成标签 As System.Windows.Forms.RadioButton
    Public WithEvents 自动生成分析文档 As System.Windows.Forms.RadioButton
    Public WithEvents 贷款利息计算 As System.Windows.Forms.RadioButton
    Public WithEvents 电量构成分析 As System.Windows.Forms.RadioButton
    Public WithEvents 财务比例计算 As System.Windows.Forms.RadioButton
    Public WithEvents 因素分析 As System.Windows.Forms.RadioButton
    Public WithEvents 电费回收期及完成率 As System.Windows.Forms.RadioButton
    Public WithEvents 固定资产累计折旧核对 As System.Windows.Forms.RadioButton
    Public WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents 批量生成Word文档 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
