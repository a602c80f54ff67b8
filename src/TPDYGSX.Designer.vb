<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TPDYGSX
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.FS1 = New System.Windows.Forms.RadioButton()
        Me.FS2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FW2 = New System.Windows.Forms.RadioButton()
        Me.FW1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(24, 123)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 32)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = ""
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(122, 123)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(83, 32)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = ""
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(271, 123)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(83, 32)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = ""
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.FS2)
        Me.GroupBox1.Controls.Add(Me.FS1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(371, 50)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'FS1
        '
        Me.FS1.AutoSize = True
        Me.FS1.Checked = True
        Me.FS1.Location = New System.Drawing.Point(8, 20)
        Me.FS1.Name = "FS1"
        Me.FS1.Size = New System.Drawing.Size(107, 16)
        Me.FS1.TabIndex = 0
        Me.FS1.TabStop = True
        Me.FS1.Text = ""
        Me.FS1.UseVisualStyleBackColor = True
        '
        'FS2
        '
        Me.FS2.AutoSize = True
        Me.FS2.Location = New System.Drawing.Point(186, 20)
        Me.FS2.Name = "FS2"
        Me.FS2.Size = New System.Drawing.Size(119, 16)
        Me.FS2.TabIndex = 1
        Me.FS2.Text = ""
        Me.FS2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.FW2)
        Me.GroupBox2.Controls.Add(Me.FW1)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 65)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(371, 50)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'FW2
        '
        Me.FW2.AutoSize = True
        Me.FW2.Checked = True
        Me.FW2.Location = New System.Drawing.Point(186, 20)
        Me.FW2.Name = "FW2"
        Me.FW2.Size = New System.Drawing.Size(83, 16)
        Me.FW2.TabIndex = 1
        Me.FW2.TabStop = True
        Me.FW2.Text = ""
        Me.FW2.UseVisualStyleBackColor = True
        '
        'FW1
        '
        Me.FW1.AutoSize = True
        Me.FW1.Location = New System.Drawing.Point(8, 20)
        Me.FW1.Name = "FW1"
        Me.FW1.Size = New System.Drawing.Size(95, 16)
        Me.FW1.TabIndex = 0
        Me.FW1.Text = ""
        Me.FW1.UseVisualStyleBackColor = True
        '
        'TPDYGSX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 163)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TPDYGSX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "图片大小设置"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FS2 As System.Windows.Forms.RadioButton
    Friend WithEvents FS1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents FW2 As System.Windows.Forms.RadioButton
    Friend WithEvents FW1 As System.Windows.Forms.RadioButton
End Class
