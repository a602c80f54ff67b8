<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HBDYG
    Inherits System.Windows.Forms.Form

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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.HHF = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Option8 = New System.Windows.Forms.RadioButton()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Radio1 = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Option7 = New System.Windows.Forms.RadioButton()
        Me.Option5 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.nBCH = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nBCL = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Location = New System.Drawing.Point(5, 5)
        Me.TabControl1.Size = New System.Drawing.Size(410, 270)
        Me.TabControl1.Name = "TabControl1"
        Me.Controls.Add(Me.TabControl1)
        '
        'TabPage1
        '
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "常规合并"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        '
        'TabPage2
        '
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "按步长合并"
        Me.TabControl1.Controls.Add(Me.TabPage2)
        '
        'TabPage3
        '
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "带条件合并"
        Me.TabControl1.Controls.Add(Me.TabPage3)
        '
        'Frame1
        '
        Me.Frame1.Location = New System.Drawing.Point(5, 5)
        Me.Frame1.Size = New System.Drawing.Size(195, 110)
        Me.Frame1.Name = "Frame1"
        Me.TabPage1.Controls.Add(Me.Frame1)
        '
        'Check1
        '
        Me.Check1.Location = New System.Drawing.Point(10, 20)
        Me.Check1.Size = New System.Drawing.Size(85, 16)
        Me.Check1.Name = "Check1"
        Me.Check1.Text = "超级合并"
        Me.Frame1.Controls.Add(Me.Check1)
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(100, 18)
        Me.ComboBox1.Size = New System.Drawing.Size(85, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.Frame1.Controls.Add(Me.ComboBox1)
        '
        'Check2
        '
        Me.Check2.Location = New System.Drawing.Point(10, 42)
        Me.Check2.Size = New System.Drawing.Size(85, 16)
        Me.Check2.Name = "Check2"
        Me.Frame1.Controls.Add(Me.Check2)
        '
        'HHF
        '
        Me.HHF.Location = New System.Drawing.Point(100, 42)
        Me.HHF.Size = New System.Drawing.Size(85, 16)
        Me.HHF.Name = "HHF"
        Me.Frame1.Controls.Add(Me.HHF)
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(10, 64)
        Me.CheckBox6.Size = New System.Drawing.Size(85, 16)
        Me.CheckBox6.Name = "CheckBox6"
        Me.Frame1.Controls.Add(Me.CheckBox6)
        '
        'Frame2
        '
        Me.Frame2.Location = New System.Drawing.Point(205, 5)
        Me.Frame2.Size = New System.Drawing.Size(190, 50)
        Me.Frame2.Name = "Frame2"
        Me.TabPage1.Controls.Add(Me.Frame2)
        '
        'Option1
        '
        Me.Option1.Location = New System.Drawing.Point(10, 20)
        Me.Option1.Size = New System.Drawing.Size(75, 16)
        Me.Option1.Name = "Option1"
        Me.Frame2.Controls.Add(Me.Option1)
        '
        'Option2
        '
        Me.Option2.Location = New System.Drawing.Point(95, 20)
        Me.Option2.Size = New System.Drawing.Size(75, 16)
        Me.Option2.Name = "Option2"
        Me.Option2.Checked = True
        Me.Frame2.Controls.Add(Me.Option2)
        '
        'Frame4
        '
        Me.Frame4.Location = New System.Drawing.Point(205, 60)
        Me.Frame4.Size = New System.Drawing.Size(190, 50)
        Me.Frame4.Name = "Frame4"
        Me.TabPage1.Controls.Add(Me.Frame4)
        '
        'Option3
        '
        Me.Option3.Location = New System.Drawing.Point(10, 20)
        Me.Option3.Size = New System.Drawing.Size(75, 16)
        Me.Option3.Name = "Option3"
        Me.Option3.Text = "按行"
        Me.Option3.Checked = True
        Me.Frame4.Controls.Add(Me.Option3)
        '
        'Option4
        '
        Me.Option4.Location = New System.Drawing.Point(95, 20)
        Me.Option4.Size = New System.Drawing.Size(75, 16)
        Me.Option4.Name = "Option4"
        Me.Option4.Text = "按列"
        Me.Frame4.Controls.Add(Me.Option4)
        '
        'Frame5
        '
        Me.Frame5.Location = New System.Drawing.Point(5, 120)
        Me.Frame5.Size = New System.Drawing.Size(390, 50)
        Me.Frame5.Name = "Frame5"
        Me.TabPage1.Controls.Add(Me.Frame5)
        '
        'Option8
        '
        Me.Option8.Location = New System.Drawing.Point(10, 20)
        Me.Option8.Size = New System.Drawing.Size(85, 16)
        Me.Option8.Name = "Option8"
        Me.Frame5.Controls.Add(Me.Option8)
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(100, 20)
        Me.CheckBox4.Size = New System.Drawing.Size(85, 16)
        Me.CheckBox4.Name = "CheckBox4"
        Me.Frame5.Controls.Add(Me.CheckBox4)
        '
        'Radio1
        '
        Me.Radio1.Location = New System.Drawing.Point(200, 20)
        Me.Radio1.Size = New System.Drawing.Size(70, 16)
        Me.Radio1.Name = "Radio1"
        Me.Frame5.Controls.Add(Me.Radio1)
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(280, 18)
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 21)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Frame5.Controls.Add(Me.NumericUpDown1)
        '
        'Frame3
        '
        Me.Frame3.Location = New System.Drawing.Point(5, 175)
        Me.Frame3.Size = New System.Drawing.Size(390, 50)
        Me.Frame3.Name = "Frame3"
        Me.TabPage1.Controls.Add(Me.Frame3)
        '
        'Option7
        '
        Me.Option7.Location = New System.Drawing.Point(10, 20)
        Me.Option7.Size = New System.Drawing.Size(85, 16)
        Me.Option7.Name = "Option7"
        Me.Frame3.Controls.Add(Me.Option7)
        '
        'Option5
        '
        Me.Option5.Location = New System.Drawing.Point(100, 20)
        Me.Option5.Size = New System.Drawing.Size(85, 16)
        Me.Option5.Name = "Option5"
        Me.Frame3.Controls.Add(Me.Option5)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 10)
        Me.Label4.Size = New System.Drawing.Size(380, 12)
        Me.Label4.Name = "Label4"
        Me.TabPage2.Controls.Add(Me.Label4)
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(10, 30)
        Me.GroupBox4.Size = New System.Drawing.Size(380, 55)
        Me.GroupBox4.Name = "GroupBox4"
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        '
        'nBCH
        '
        Me.nBCH.Location = New System.Drawing.Point(10, 20)
        Me.nBCH.Size = New System.Drawing.Size(60, 21)
        Me.nBCH.Name = "nBCH"
        Me.nBCH.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GroupBox4.Controls.Add(Me.nBCH)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(75, 24)
        Me.Label5.Size = New System.Drawing.Size(30, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "行"
        Me.GroupBox4.Controls.Add(Me.Label5)
        '
        'nBCL
        '
        Me.nBCL.Location = New System.Drawing.Point(150, 20)
        Me.nBCL.Size = New System.Drawing.Size(60, 21)
        Me.nBCL.Name = "nBCL"
        Me.nBCL.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GroupBox4.Controls.Add(Me.nBCL)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(215, 24)
        Me.Label6.Size = New System.Drawing.Size(30, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "列"
        Me.GroupBox4.Controls.Add(Me.Label6)
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox3.Size = New System.Drawing.Size(190, 110)
        Me.GroupBox3.Name = "GroupBox3"
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(10, 20)
        Me.CheckBox1.Size = New System.Drawing.Size(170, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(10, 45)
        Me.CheckBox2.Size = New System.Drawing.Size(170, 16)
        Me.CheckBox2.Name = "CheckBox2"
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(200, 5)
        Me.GroupBox5.Size = New System.Drawing.Size(195, 160)
        Me.GroupBox5.Name = "GroupBox5"
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(10, 18)
        Me.ComboBox2.Size = New System.Drawing.Size(170, 20)
        Me.ComboBox2.Name = "ComboBox2"
        Me.GroupBox5.Controls.Add(Me.ComboBox2)
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(10, 45)
        Me.CheckBox3.Size = New System.Drawing.Size(170, 16)
        Me.CheckBox3.Name = "CheckBox3"
        Me.GroupBox5.Controls.Add(Me.CheckBox3)
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(10, 67)
        Me.CheckBox5.Size = New System.Drawing.Size(170, 16)
        Me.CheckBox5.Name = "CheckBox5"
        Me.GroupBox5.Controls.Add(Me.CheckBox5)
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(10, 89)
        Me.CheckBox7.Size = New System.Drawing.Size(170, 16)
        Me.CheckBox7.Name = "CheckBox7"
        Me.GroupBox5.Controls.Add(Me.CheckBox7)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 113)
        Me.Label7.Size = New System.Drawing.Size(170, 12)
        Me.Label7.Name = "Label7"
        Me.GroupBox5.Controls.Add(Me.Label7)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 133)
        Me.Label8.Size = New System.Drawing.Size(170, 12)
        Me.Label8.Name = "Label8"
        Me.GroupBox5.Controls.Add(Me.Label8)
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(230, 285)
        Me.Button3.Size = New System.Drawing.Size(85, 29)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "合并"
        Me.Controls.Add(Me.Button3)
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(325, 285)
        Me.CloseButton.Size = New System.Drawing.Size(85, 29)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Text = "关闭"
        Me.Controls.Add(Me.CloseButton)
        '
        'HBDYG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(420, 320)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HBDYG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "合并单元格"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents Option8 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents HHF As System.Windows.Forms.CheckBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
End Class
