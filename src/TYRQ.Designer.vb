<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TYRQ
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cSJ = New System.Windows.Forms.CheckBox()
        Me.chkXS = New System.Windows.Forms.CheckBox()
        Me.cLWZF = New System.Windows.Forms.CheckBox()
        Me.WB = New System.Windows.Forms.RadioButton()
        Me.RQ = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboYS = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.YS3 = New System.Windows.Forms.RadioButton()
        Me.YS1 = New System.Windows.Forms.RadioButton()
        Me.chkYS = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton8)
        Me.GroupBox1.Controls.Add(Me.RadioButton7)
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 111)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(390, 125)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "转换后的格式"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(183, 94)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton8.TabIndex = 7
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "yyyymm"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(13, 94)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton7.TabIndex = 6
        Me.RadioButton7.Text = "yyyymmdd"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(183, 67)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton6.TabIndex = 5
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "yyyy-m"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(12, 70)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "yyyy年m月"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(183, 43)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.Text = "yyyy-m-d"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(11, 45)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "yyyy年m月d日"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(183, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "yyyy.m.d"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(11, 21)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "yyyy/m/d"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(13, 318)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(102, 32)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "开始转换"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(280, 318)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 32)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "取消"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cSJ)
        Me.GroupBox2.Controls.Add(Me.chkXS)
        Me.GroupBox2.Controls.Add(Me.cLWZF)
        Me.GroupBox2.Controls.Add(Me.WB)
        Me.GroupBox2.Controls.Add(Me.RQ)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 243)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(390, 69)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "转换结果"
        '
        'cSJ
        '
        Me.cSJ.AutoSize = True
        Me.cSJ.Enabled = False
        Me.cSJ.Location = New System.Drawing.Point(299, 43)
        Me.cSJ.Name = "cSJ"
        Me.cSJ.Size = New System.Drawing.Size(72, 16)
        Me.cSJ.TabIndex = 0
        Me.cSJ.Text = "保留时间"
        Me.cSJ.UseVisualStyleBackColor = True
        '
        'chkXS
        '
        Me.chkXS.AutoSize = True
        Me.chkXS.Location = New System.Drawing.Point(83, 20)
        Me.chkXS.Name = "chkXS"
        Me.chkXS.Size = New System.Drawing.Size(222, 16)
        Me.chkXS.TabIndex = 3
        Me.chkXS.Text = "识别数字形式的日期"
        Me.chkXS.UseVisualStyleBackColor = True
        '
        'cLWZF
        '
        Me.cLWZF.AutoSize = True
        Me.cLWZF.Checked = True
        Me.cLWZF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cLWZF.Enabled = False
        Me.cLWZF.Location = New System.Drawing.Point(83, 43)
        Me.cLWZF.Name = "cLWZF"
        Me.cLWZF.Size = New System.Drawing.Size(210, 16)
        Me.cLWZF.TabIndex = 2
        Me.cLWZF.Text = "月份和日期不足两位时补0"
        Me.cLWZF.UseVisualStyleBackColor = True
        '
        'WB
        '
        Me.WB.AutoSize = True
        Me.WB.Location = New System.Drawing.Point(30, 42)
        Me.WB.Name = "WB"
        Me.WB.Size = New System.Drawing.Size(47, 16)
        Me.WB.TabIndex = 1
        Me.WB.TabStop = True
        Me.WB.Text = "文本"
        Me.WB.UseVisualStyleBackColor = True
        '
        'RQ
        '
        Me.RQ.AutoSize = True
        Me.RQ.Checked = True
        Me.RQ.Location = New System.Drawing.Point(30, 20)
        Me.RQ.Name = "RQ"
        Me.RQ.Size = New System.Drawing.Size(47, 16)
        Me.RQ.TabIndex = 0
        Me.RQ.TabStop = True
        Me.RQ.Text = "日期"
        Me.RQ.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Location = New System.Drawing.Point(163, 318)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 32)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "帮助"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.ComboYS)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.YS3)
        Me.GroupBox3.Controls.Add(Me.YS1)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(7, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(389, 91)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(233, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "年份在最后的日期请选择日月的顺序"
        '
        'ComboYS
        '
        Me.ComboYS.FormattingEnabled = True
        Me.ComboYS.Items.AddRange(New Object() {"/", ".", "-", "无"})
        Me.ComboYS.Location = New System.Drawing.Point(318, 18)
        Me.ComboYS.Name = "ComboYS"
        Me.ComboYS.Size = New System.Drawing.Size(32, 20)
        Me.ComboYS.TabIndex = 5
        Me.ComboYS.Text = "/"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(256, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "分隔符："
        '
        'YS3
        '
        Me.YS3.AutoSize = True
        Me.YS3.Location = New System.Drawing.Point(133, 22)
        Me.YS3.Name = "YS3"
        Me.YS3.Size = New System.Drawing.Size(95, 16)
        Me.YS3.TabIndex = 2
        Me.YS3.Text = "月/日/年"
        Me.YS3.UseVisualStyleBackColor = True
        '
        'YS1
        '
        Me.YS1.AutoSize = True
        Me.YS1.Checked = True
        Me.YS1.Location = New System.Drawing.Point(10, 22)
        Me.YS1.Name = "YS1"
        Me.YS1.Size = New System.Drawing.Size(95, 16)
        Me.YS1.TabIndex = 1
        Me.YS1.TabStop = True
        Me.YS1.Text = "日/月/年"
        Me.YS1.UseVisualStyleBackColor = True
        '
        'chkYS
        '
        Me.chkYS.AutoSize = True
        Me.chkYS.Location = New System.Drawing.Point(19, 3)
        Me.chkYS.Name = "chkYS"
        Me.chkYS.Size = New System.Drawing.Size(312, 16)
        Me.chkYS.TabIndex = 3
        Me.chkYS.Text = "指定原日期的分隔符和顺序"
        Me.chkYS.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(359, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "分隔符选““无””时，按数字的位置识别月、日、年"
        '
        'TYRQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(401, 355)
        Me.Controls.Add(Me.chkYS)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TYRQ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "统一日期格式"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents WB As System.Windows.Forms.RadioButton
    Friend WithEvents RQ As System.Windows.Forms.RadioButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents cLWZF As System.Windows.Forms.CheckBox
    Friend WithEvents chkXS As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents cSJ As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboYS As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkYS As System.Windows.Forms.CheckBox
    Friend WithEvents YS3 As System.Windows.Forms.RadioButton
    Friend WithEvents YS1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
