<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SSWR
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.N1 = New System.Windows.Forms.NumericUpDown
        Me.FW1 = New System.Windows.Forms.RadioButton
        Me.FW2 = New System.Windows.Forms.RadioButton
        Me.N2 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.FS3 = New System.Windows.Forms.RadioButton
        Me.FS2 = New System.Windows.Forms.RadioButton
        Me.FS1 = New System.Windows.Forms.RadioButton
        Me.FW3 = New System.Windows.Forms.RadioButton
        Me.N3 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.JG1 = New System.Windows.Forms.Label
        Me.JG2 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        CType(Me.N1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.N3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(35, 366)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "粘贴"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(161, 366)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "选择"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(286, 366)
        Me.Button3.Name = "button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "转置粘贴"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'N1
        '
        Me.N1.Location = New System.Drawing.Point(124, 17)
        Me.N1.Name = "N1"
        Me.N1.Size = New System.Drawing.Size(46, 21)
        Me.N1.TabIndex = 4
        Me.N1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'FW1
        '
        Me.FW1.AutoSize = True
        Me.FW1.Checked = True
        Me.FW1.Location = New System.Drawing.Point(21, 20)
        Me.FW1.Name = "FW1"
        Me.FW1.Size = New System.Drawing.Size(107, 16)
        Me.FW1.TabIndex = 5
        Me.FW1.TabStop = True
        Me.FW1.Text = ""
        Me.FW1.UseVisualStyleBackColor = True
        '
        'FW2
        '
        Me.FW2.AutoSize = True
        Me.FW2.Location = New System.Drawing.Point(21, 44)
        Me.FW2.Name = "FW2"
        Me.FW2.Size = New System.Drawing.Size(269, 16)
        Me.FW2.TabIndex = 6
        Me.FW2.Text = ""
        Me.FW2.UseVisualStyleBackColor = True
        '
        'N2
        '
        Me.N2.Location = New System.Drawing.Point(123, 43)
        Me.N2.Name = "numericUpDown2"
        Me.N2.Size = New System.Drawing.Size(46, 21)
        Me.N2.TabIndex = 7
        Me.N2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N2.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.FS3)
        Me.GroupBox1.Controls.Add(Me.FS2)
        Me.GroupBox1.Controls.Add(Me.FS1)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 108)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 43)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'FS3
        '
        Me.FS3.AutoSize = True
        Me.FS3.Location = New System.Drawing.Point(237, 20)
        Me.FS3.Name = "FS3"
        Me.FS3.Size = New System.Drawing.Size(107, 16)
        Me.FS3.TabIndex = 11
        Me.FS3.Text = ""
        Me.FS3.UseVisualStyleBackColor = True
        '
        'FS2
        '
        Me.FS2.AutoSize = True
        Me.FS2.Location = New System.Drawing.Point(128, 20)
        Me.FS2.Name = "FS2"
        Me.FS2.Size = New System.Drawing.Size(71, 16)
        Me.FS2.TabIndex = 1
        Me.FS2.Text = ""
        Me.FS2.UseVisualStyleBackColor = True
        '
        'FS1
        '
        Me.FS1.AutoSize = True
        Me.FS1.Checked = True
        Me.FS1.Location = New System.Drawing.Point(22, 20)
        Me.FS1.Name = "FS1"
        Me.FS1.Size = New System.Drawing.Size(71, 16)
        Me.FS1.TabIndex = 0
        Me.FS1.TabStop = True
        Me.FS1.Text = ""
        Me.FS1.UseVisualStyleBackColor = True
        '
        'FW3
        '
        Me.FW3.AutoSize = True
        Me.FW3.Location = New System.Drawing.Point(21, 70)
        Me.FW3.Name = "FW3"
        Me.FW3.Size = New System.Drawing.Size(269, 16)
        Me.FW3.TabIndex = 9
        Me.FW3.Text = ""
        Me.FW3.UseVisualStyleBackColor = True
        '
        'N3
        '
        Me.N3.Location = New System.Drawing.Point(123, 70)
        Me.N3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N3.Name = "N3"
        Me.N3.Size = New System.Drawing.Size(46, 21)
        Me.N3.TabIndex = 10
        Me.N3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.N3.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.N1)
        Me.GroupBox2.Controls.Add(Me.N2)
        Me.GroupBox2.Controls.Add(Me.FW2)
        Me.GroupBox2.Controls.Add(Me.N3)
        Me.GroupBox2.Controls.Add(Me.FW1)
        Me.GroupBox2.Controls.Add(Me.FW3)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox2.Name = "groupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(399, 96)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.JG1)
        Me.GroupBox3.Controls.Add(Me.JG2)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 208)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(400, 96)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = ""
        '
        'JG1
        '
        Me.JG1.AutoSize = True
        Me.JG1.Location = New System.Drawing.Point(257, 22)
        Me.JG1.Name = "JG1"
        Me.JG1.Size = New System.Drawing.Size(77, 12)
        Me.JG1.TabIndex = 3
        Me.JG1.Text = ""
        '
        'JG2
        '
        Me.JG2.AutoSize = True
        Me.JG2.Location = New System.Drawing.Point(255, 51)
        Me.JG2.Name = "JG2"
        Me.JG2.Size = New System.Drawing.Size(83, 12)
        Me.JG2.TabIndex = 4
        Me.JG2.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TextBox2.Location = New System.Drawing.Point(50, 47)
        Me.TextBox2.Name = "textBox2"
        Me.TextBox2.Size = New System.Drawing.Size(149, 21)
        Me.TextBox2.TabIndex = 8
        Me.TextBox2.Text = ""
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TextBox1.Location = New System.Drawing.Point(50, 17)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(149, 21)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Text = ""
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(210, 50)
        Me.Label7.Name = "label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "运算后："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(210, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(81, 76)
        Me.Label3.Name = "label3"
        Me.Label3.Size = New System.Drawing.Size(209, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "运算前："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 50)
        Me.Label2.Name = "label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(12, 307)
        Me.Label4.Name = "label4"
        Me.Label4.Size = New System.Drawing.Size(269, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(5, 330)
        Me.Label5.Name = "label5"
        Me.Label5.Size = New System.Drawing.Size(400, 33)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "结果："
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton7)
        Me.GroupBox4.Controls.Add(Me.RadioButton6)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 158)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "Groupbox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(398, 42)
        Me.GroupBox4.TabIndex = 24
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "数据源"
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton7.Location = New System.Drawing.Point(235, 18)
        Me.RadioButton7.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.Text = "全部替换空白为0"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton6.Location = New System.Drawing.Point(20, 18)
        Me.RadioButton6.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = ""
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'SSWR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 398)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SSWR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "数组转置"
        CType(Me.N1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.N3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents N1 As NumericUpDown
    Friend WithEvents FW1 As RadioButton
    Friend WithEvents FW2 As RadioButton
    Friend WithEvents N2 As NumericUpDown
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents FS2 As RadioButton
    Friend WithEvents FS1 As RadioButton
    Friend WithEvents FW3 As RadioButton
    Friend WithEvents N3 As NumericUpDown
    Friend WithEvents FS3 As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents JG1 As Label
    Friend WithEvents JG2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
End Class
