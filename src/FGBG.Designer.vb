<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FGBG
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        DISABLED()
    End Sub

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
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.DDbth1 = New System.Windows.Forms.NumericUpDown()
        Me.DDbth2 = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.nSJQSH = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.ND21 = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ChkYXX = New System.Windows.Forms.CheckBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.ZDBZ = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.Location = New System.Drawing.Point(10, 10)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(195, 85)
        Me.Controls.Add(Me.Frame2)
        '
        'DDbth1
        '
        Me.DDbth1.Location = New System.Drawing.Point(10, 20)
        Me.DDbth1.Name = "DDbth1"
        Me.DDbth1.Size = New System.Drawing.Size(60, 21)
        Me.Frame2.Controls.Add(Me.DDbth1)
        '
        'DDbth2
        '
        Me.DDbth2.Location = New System.Drawing.Point(10, 50)
        Me.DDbth2.Name = "DDbth2"
        Me.DDbth2.Size = New System.Drawing.Size(60, 21)
        Me.Frame2.Controls.Add(Me.DDbth2)
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(80, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 12)
        Me.Frame2.Controls.Add(Me.Label21)
        '
        'Frame3
        '
        Me.Frame3.Location = New System.Drawing.Point(215, 10)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(195, 85)
        Me.Controls.Add(Me.Frame3)
        '
        'nSJQSH
        '
        Me.nSJQSH.Location = New System.Drawing.Point(10, 20)
        Me.nSJQSH.Name = "nSJQSH"
        Me.nSJQSH.Size = New System.Drawing.Size(60, 21)
        Me.nSJQSH.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Frame3.Controls.Add(Me.nSJQSH)
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(10, 50)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 21)
        Me.Frame3.Controls.Add(Me.NumericUpDown1)
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(100, 50)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(60, 21)
        Me.Frame3.Controls.Add(Me.NumericUpDown2)
        '
        'Check1
        '
        Me.Check1.Location = New System.Drawing.Point(10, 105)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(130, 16)
        Me.Controls.Add(Me.Check1)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(150, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 12)
        Me.Controls.Add(Me.Label2)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(280, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 12)
        Me.Controls.Add(Me.Label3)
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(10, 130)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(130, 16)
        Me.Controls.Add(Me.CheckBox1)
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(150, 130)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(130, 16)
        Me.Controls.Add(Me.CheckBox2)
        '
        'Frame6
        '
        Me.Frame6.Location = New System.Drawing.Point(10, 155)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(400, 50)
        Me.Controls.Add(Me.Frame6)
        '
        'ND21
        '
        Me.ND21.Location = New System.Drawing.Point(10, 20)
        Me.ND21.Name = "ND21"
        Me.ND21.Size = New System.Drawing.Size(60, 21)
        Me.Frame6.Controls.Add(Me.ND21)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(80, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(200, 12)
        Me.Frame6.Controls.Add(Me.Label22)
        '
        'ChkYXX
        '
        Me.ChkYXX.Location = New System.Drawing.Point(10, 212)
        Me.ChkYXX.Name = "ChkYXX"
        Me.ChkYXX.Size = New System.Drawing.Size(130, 16)
        Me.Controls.Add(Me.ChkYXX)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(10, 235)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(400, 15)
        Me.Controls.Add(Me.ProgressBar1)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 260)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 29)
        Me.Controls.Add(Me.Button1)
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(100, 260)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(80, 29)
        Me.Command1.Text = "帮助"
        Me.Controls.Add(Me.Command1)
        '
        'ZDBZ
        '
        Me.ZDBZ.Location = New System.Drawing.Point(190, 260)
        Me.ZDBZ.Name = "ZDBZ"
        Me.ZDBZ.Size = New System.Drawing.Size(80, 29)
        Me.ZDBZ.Text = "取消"
        Me.Controls.Add(Me.ZDBZ)
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(290, 268)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(100, 12)
        Me.Controls.Add(Me.LinkLabel1)
        '
        'FGBG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ZDBZ
        Me.ClientSize = New System.Drawing.Size(420, 300)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FGBG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "拆分表格"
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
