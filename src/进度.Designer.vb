<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 进度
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
        Me.JD2 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.JD1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'JD2
        '
        Me.JD2.BackColor = System.Drawing.SystemColors.Control
        Me.JD2.Cursor = System.Windows.Forms.Cursors.Default
        Me.JD2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.JD2.Location = New System.Drawing.Point(9, 28)
        Me.JD2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.JD2.Name = "JD2"
        Me.JD2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.JD2.Size = New System.Drawing.Size(384, 34)
        Me.JD2.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = ""
        '
        'JD1
        '
        Me.JD1.AutoSize = True
        Me.JD1.BackColor = System.Drawing.SystemColors.Control
        Me.JD1.Cursor = System.Windows.Forms.Cursors.Default
        Me.JD1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.JD1.Location = New System.Drawing.Point(77, 6)
        Me.JD1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.JD1.Name = "JD1"
        Me.JD1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.JD1.Size = New System.Drawing.Size(0, 12)
        Me.JD1.TabIndex = 3
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 28)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(396, 22)
        Me.ProgressBar1.TabIndex = 6
        Me.ProgressBar1.Visible = False
        '
        '进度
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(407, 72)
        Me.ControlBox = False
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.JD2)
        Me.Controls.Add(Me.JD1)
        Me.Controls.Add(Me.Label2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "进度"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "进度"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents JD2 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents JD1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
