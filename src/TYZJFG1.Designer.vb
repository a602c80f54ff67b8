<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TYZJFG1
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
        Me.components = New System.ComponentModel.Container
        Me.YYK = New System.Windows.Forms.CheckBox
        Me.QJS = New System.Windows.Forms.CheckBox
        Me.BJS = New System.Windows.Forms.CheckBox
        Me.WGX = New System.Windows.Forms.CheckBox
        Me.LZ = New System.Windows.Forms.CheckBox
        Me.DS = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ZT = New System.Windows.Forms.ComboBox
        Me.YWZT = New System.Windows.Forms.ComboBox
        Me.ZH = New System.Windows.Forms.TextBox
        Me.SHZT = New System.Windows.Forms.ComboBox
        Me.SHZH = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Command2 = New System.Windows.Forms.Button
        Me.YYG = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.SZZT = New System.Windows.Forms.CheckBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Command1 = New System.Windows.Forms.Button
        Me.WKJC = New System.Windows.Forms.CheckBox
        Me.XXNK = New System.Windows.Forms.CheckBox
        Me.BK = New System.Windows.Forms.CheckBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'YYK
        '
        Me.YYK.AutoSize = True
        Me.YYK.BackColor = System.Drawing.SystemColors.Control
        Me.YYK.Checked = True
        Me.YYK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.YYK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YYK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.YYK.Location = New System.Drawing.Point(14, 276)
        Me.YYK.Margin = New System.Windows.Forms.Padding(2)
        Me.YYK.Name = "YYK"
        Me.YYK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YYK.Size = New System.Drawing.Size(96, 16)
        Me.YYK.TabIndex = 32
        Me.YYK.Text = "页眉开关"
        Me.YYK.UseVisualStyleBackColor = False
        '
        'QJS
        '
        Me.QJS.AutoSize = True
        Me.QJS.BackColor = System.Drawing.SystemColors.Control
        Me.QJS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.QJS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QJS.Location = New System.Drawing.Point(314, 222)
        Me.QJS.Margin = New System.Windows.Forms.Padding(2)
        Me.QJS.Name = "QJS"
        Me.QJS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QJS.Size = New System.Drawing.Size(84, 16)
        Me.QJS.TabIndex = 31
        Me.QJS.Text = "去空页选项"
        Me.QJS.UseVisualStyleBackColor = False
        '
        'BJS
        '
        Me.BJS.AutoSize = True
        Me.BJS.BackColor = System.Drawing.SystemColors.Control
        Me.BJS.Checked = True
        Me.BJS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BJS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BJS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BJS.Location = New System.Drawing.Point(161, 222)
        Me.BJS.Margin = New System.Windows.Forms.Padding(2)
        Me.BJS.Name = "BJS"
        Me.BJS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BJS.Size = New System.Drawing.Size(84, 16)
        Me.BJS.TabIndex = 30
        Me.BJS.Text = "补空页选项"
        Me.BJS.UseVisualStyleBackColor = False
        '
        'WGX
        '
        Me.WGX.AutoSize = True
        Me.WGX.BackColor = System.Drawing.SystemColors.Control
        Me.WGX.Checked = True
        Me.WGX.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WGX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WGX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WGX.Location = New System.Drawing.Point(161, 247)
        Me.WGX.Margin = New System.Windows.Forms.Padding(2)
        Me.WGX.Name = "WGX"
        Me.WGX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WGX.Size = New System.Drawing.Size(96, 16)
        Me.WGX.TabIndex = 29
        Me.WGX.Text = "内容或发文号"
        Me.WGX.UseVisualStyleBackColor = False
        '
        'LZ
        '
        Me.LZ.AutoSize = True
        Me.LZ.BackColor = System.Drawing.SystemColors.Control
        Me.LZ.Checked = True
        Me.LZ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LZ.Location = New System.Drawing.Point(14, 249)
        Me.LZ.Margin = New System.Windows.Forms.Padding(2)
        Me.LZ.Name = "LZ"
        Me.LZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LZ.Size = New System.Drawing.Size(84, 16)
        Me.LZ.TabIndex = 28
        Me.LZ.Text = "底纹开关"
        Me.LZ.UseVisualStyleBackColor = False
        '
        'DS
        '
        Me.DS.AutoSize = True
        Me.DS.BackColor = System.Drawing.SystemColors.Control
        Me.DS.Checked = True
        Me.DS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DS.Location = New System.Drawing.Point(14, 220)
        Me.DS.Margin = New System.Windows.Forms.Padding(2)
        Me.DS.Name = "DS"
        Me.DS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DS.Size = New System.Drawing.Size(72, 16)
        Me.DS.TabIndex = 27
        Me.DS.Text = "复选"
        Me.DS.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(16, 304)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(437, 12)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "补空页打印方向设置选项,方向选项必须选中，复选框的作用是决定““补空页””选项是否有效。"
        '
        'ZT
        '
        Me.ZT.BackColor = System.Drawing.SystemColors.Window
        Me.ZT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ZT.Location = New System.Drawing.Point(92, 18)
        Me.ZT.Margin = New System.Windows.Forms.Padding(2)
        Me.ZT.Name = "ZT"
        Me.ZT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZT.Size = New System.Drawing.Size(188, 20)
        Me.ZT.TabIndex = 15
        '
        'YWZT
        '
        Me.YWZT.BackColor = System.Drawing.SystemColors.Window
        Me.YWZT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YWZT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.YWZT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.YWZT.Location = New System.Drawing.Point(104, 45)
        Me.YWZT.Margin = New System.Windows.Forms.Padding(2)
        Me.YWZT.Name = "YWZT"
        Me.YWZT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YWZT.Size = New System.Drawing.Size(174, 20)
        Me.YWZT.TabIndex = 14
        '
        'ZH
        '
        Me.ZH.AcceptsReturn = True
        Me.ZH.BackColor = System.Drawing.SystemColors.Window
        Me.ZH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ZH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ZH.Location = New System.Drawing.Point(344, 33)
        Me.ZH.Margin = New System.Windows.Forms.Padding(2)
        Me.ZH.MaxLength = 0
        Me.ZH.Name = "ZH"
        Me.ZH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZH.Size = New System.Drawing.Size(48, 21)
        Me.ZH.TabIndex = 13
        Me.ZH.Text = "全部"
        Me.ZH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SHZT
        '
        Me.SHZT.BackColor = System.Drawing.SystemColors.Window
        Me.SHZT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SHZT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SHZT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SHZT.Location = New System.Drawing.Point(92, 73)
        Me.SHZT.Margin = New System.Windows.Forms.Padding(2)
        Me.SHZT.Name = "SHZT"
        Me.SHZT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SHZT.Size = New System.Drawing.Size(186, 20)
        Me.SHZT.TabIndex = 12
        '
        'SHZH
        '
        Me.SHZH.AcceptsReturn = True
        Me.SHZH.BackColor = System.Drawing.SystemColors.Window
        Me.SHZH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SHZH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SHZH.Location = New System.Drawing.Point(344, 72)
        Me.SHZH.Margin = New System.Windows.Forms.Padding(2)
        Me.SHZH.MaxLength = 0
        Me.SHZH.Name = "SHZH"
        Me.SHZH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SHZH.Size = New System.Drawing.Size(48, 21)
        Me.SHZH.TabIndex = 11
        Me.SHZH.Text = "全部"
        Me.SHZH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(15, 104)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(209, 12)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "密码控制"
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(98, 329)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(87, 34)
        Me.Command2.TabIndex = 34
        Me.Command2.Text = "隐藏页处理"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'YYG
        '
        Me.YYG.AutoSize = True
        Me.YYG.BackColor = System.Drawing.SystemColors.Control
        Me.YYG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YYG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.YYG.Location = New System.Drawing.Point(161, 276)
        Me.YYG.Margin = New System.Windows.Forms.Padding(2)
        Me.YYG.Name = "YYG"
        Me.YYG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.YYG.Size = New System.Drawing.Size(96, 16)
        Me.YYG.TabIndex = 33
        Me.YYG.Text = "页眉线"
        Me.YYG.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(4, 19)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "增加别名"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(4, 47)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(101, 12)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "页眉附加单元："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(4, 76)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(77, 12)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "审核："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(299, 76)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "增行"
        '
        'SZZT
        '
        Me.SZZT.AutoSize = True
        Me.SZZT.BackColor = System.Drawing.SystemColors.Control
        Me.SZZT.Checked = True
        Me.SZZT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SZZT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SZZT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SZZT.Location = New System.Drawing.Point(12, 4)
        Me.SZZT.Margin = New System.Windows.Forms.Padding(2)
        Me.SZZT.Name = "SZZT"
        Me.SZZT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SZZT.Size = New System.Drawing.Size(84, 16)
        Me.SZZT.TabIndex = 38
        Me.SZZT.Text = "设置标题"
        Me.SZZT.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.AutoSize = True
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.ZT)
        Me.Frame1.Controls.Add(Me.YWZT)
        Me.Frame1.Controls.Add(Me.ZH)
        Me.Frame1.Controls.Add(Me.SHZT)
        Me.Frame1.Controls.Add(Me.SHZH)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(6, 5)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(440, 130)
        Me.Frame1.TabIndex = 36
        Me.Frame1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(299, 36)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "增行"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(284, 331)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(87, 34)
        Me.Command1.TabIndex = 26
        Me.Command1.Text = "退出"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'WKJC
        '
        Me.WKJC.AutoSize = True
        Me.WKJC.BackColor = System.Drawing.SystemColors.Control
        Me.WKJC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WKJC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WKJC.Location = New System.Drawing.Point(180, 43)
        Me.WKJC.Margin = New System.Windows.Forms.Padding(2)
        Me.WKJC.Name = "WKJC"
        Me.WKJC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WKJC.Size = New System.Drawing.Size(72, 16)
        Me.WKJC.TabIndex = 26
        Me.WKJC.Text = "5分钟空闲"
        Me.WKJC.UseVisualStyleBackColor = False
        '
        'XXNK
        '
        Me.XXNK.AutoSize = True
        Me.XXNK.BackColor = System.Drawing.SystemColors.Control
        Me.XXNK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XXNK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XXNK.Location = New System.Drawing.Point(46, 43)
        Me.XXNK.Margin = New System.Windows.Forms.Padding(2)
        Me.XXNK.Name = "XXNK"
        Me.XXNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XXNK.Size = New System.Drawing.Size(96, 16)
        Me.XXNK.TabIndex = 24
        Me.XXNK.Text = "行新内块"
        Me.XXNK.UseVisualStyleBackColor = False
        '
        'BK
        '
        Me.BK.AutoSize = True
        Me.BK.BackColor = System.Drawing.SystemColors.Control
        Me.BK.Checked = True
        Me.BK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BK.Location = New System.Drawing.Point(10, 23)
        Me.BK.Margin = New System.Windows.Forms.Padding(2)
        Me.BK.Name = "BK"
        Me.BK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BK.Size = New System.Drawing.Size(276, 16)
        Me.BK.TabIndex = 23
        Me.BK.Text = "保存后打印"
        Me.BK.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.WKJC)
        Me.Frame2.Controls.Add(Me.XXNK)
        Me.Frame2.Controls.Add(Me.BK)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 143)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(438, 66)
        Me.Frame2.TabIndex = 37
        Me.Frame2.TabStop = False
        Me.Frame2.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(123, -1)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(203, 12)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "此项设置充分应用到电子表单打印工作中。"
        '
        'TYZJFG1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command1
        Me.ClientSize = New System.Drawing.Size(457, 374)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.YYG)
        Me.Controls.Add(Me.YYK)
        Me.Controls.Add(Me.QJS)
        Me.Controls.Add(Me.BJS)
        Me.Controls.Add(Me.WGX)
        Me.Controls.Add(Me.LZ)
        Me.Controls.Add(Me.DS)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.SZZT)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TYZJFG1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "页面设置"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents YYK As System.Windows.Forms.CheckBox
    Public WithEvents QJS As System.Windows.Forms.CheckBox
    Public WithEvents BJS As System.Windows.Forms.CheckBox
    Public WithEvents WGX As System.Windows.Forms.CheckBox
    Public WithEvents LZ As System.Windows.Forms.CheckBox
    Public WithEvents DS As System.Windows.Forms.CheckBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents ZT As System.Windows.Forms.ComboBox
    Public WithEvents YWZT As System.Windows.Forms.ComboBox
    Public WithEvents ZH As System.Windows.Forms.TextBox
    Public WithEvents SHZT As System.Windows.Forms.ComboBox
    Public WithEvents SHZH As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents YYG As System.Windows.Forms.CheckBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents SZZT As System.Windows.Forms.CheckBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents WKJC As System.Windows.Forms.CheckBox
    Public WithEvents XXNK As System.Windows.Forms.CheckBox
    Public WithEvents BK As System.Windows.Forms.CheckBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
