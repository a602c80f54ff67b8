Partial Public Class BGHB

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Check3 = New System.Windows.Forms.CheckBox()
        Me.Check4 = New System.Windows.Forms.CheckBox()
        Me.Check5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.cQCGS = New System.Windows.Forms.CheckBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cWJJ = New System.Windows.Forms.CheckBox()
        Me.Czml = New System.Windows.Forms.CheckBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'Frame3
        '
        Me.Controls.Add(Me.Frame3)
        Me.Frame3.Location = New System.Drawing.Point(8, 8)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(444, 70)
        '
        'Option1
        '
        Me.Frame3.Controls.Add(Me.Option1)
        Me.Option1.Location = New System.Drawing.Point(10, 18)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(100, 20)
        Me.Option1.Checked = True
        '
        'Option2
        '
        Me.Frame3.Controls.Add(Me.Option2)
        Me.Option2.Location = New System.Drawing.Point(116, 18)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(100, 20)
        '
        'Option3
        '
        Me.Frame3.Controls.Add(Me.Option3)
        Me.Option3.Location = New System.Drawing.Point(222, 18)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(100, 20)
        '
        'Option4
        '
        Me.Frame3.Controls.Add(Me.Option4)
        Me.Option4.Location = New System.Drawing.Point(328, 18)
        Me.Option4.Name = "Option4"
        Me.Option4.Size = New System.Drawing.Size(100, 20)
        '
        'Label2
        '
        Me.Frame3.Controls.Add(Me.Label2)
        Me.Label2.Location = New System.Drawing.Point(10, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 18)
        '
        'Label3
        '
        Me.Frame3.Controls.Add(Me.Label3)
        Me.Label3.Location = New System.Drawing.Point(116, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(318, 18)
        '
        'Frame1
        '
        Me.Controls.Add(Me.Frame1)
        Me.Frame1.Location = New System.Drawing.Point(8, 82)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(444, 70)
        '
        'Combo1
        '
        Me.Frame1.Controls.Add(Me.Combo1)
        Me.Combo1.Location = New System.Drawing.Point(10, 18)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(140, 20)
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.Items.AddRange(New Object() {"从第1行开始", "从标题行之后开始"})
        '
        'Label4
        '
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Label4.Location = New System.Drawing.Point(160, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 18)
        '
        'NumericUpDown1
        '
        Me.Frame1.Controls.Add(Me.NumericUpDown1)
        Me.NumericUpDown1.Location = New System.Drawing.Point(226, 18)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown2
        '
        Me.Frame1.Controls.Add(Me.NumericUpDown2)
        Me.NumericUpDown2.Location = New System.Drawing.Point(306, 18)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Label5.Location = New System.Drawing.Point(10, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(424, 18)
        '
        'Frame2
        '
        Me.Controls.Add(Me.Frame2)
        Me.Frame2.Location = New System.Drawing.Point(8, 156)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(444, 70)
        '
        'Check1
        '
        Me.Frame2.Controls.Add(Me.Check1)
        Me.Check1.Location = New System.Drawing.Point(10, 18)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(100, 20)
        '
        'Check2
        '
        Me.Frame2.Controls.Add(Me.Check2)
        Me.Check2.Location = New System.Drawing.Point(116, 18)
        Me.Check2.Name = "Check2"
        Me.Check2.Size = New System.Drawing.Size(100, 20)
        '
        'Check3
        '
        Me.Frame2.Controls.Add(Me.Check3)
        Me.Check3.Location = New System.Drawing.Point(222, 18)
        Me.Check3.Name = "Check3"
        Me.Check3.Size = New System.Drawing.Size(100, 20)
        '
        'Check4
        '
        Me.Frame2.Controls.Add(Me.Check4)
        Me.Check4.Location = New System.Drawing.Point(328, 18)
        Me.Check4.Name = "Check4"
        Me.Check4.Size = New System.Drawing.Size(100, 20)
        '
        'Check5
        '
        Me.Frame2.Controls.Add(Me.Check5)
        Me.Check5.Location = New System.Drawing.Point(10, 42)
        Me.Check5.Name = "Check5"
        Me.Check5.Size = New System.Drawing.Size(100, 20)
        '
        'CheckBox1
        '
        Me.Frame2.Controls.Add(Me.CheckBox1)
        Me.CheckBox1.Location = New System.Drawing.Point(116, 42)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(100, 20)
        '
        'cQCGS
        '
        Me.Frame2.Controls.Add(Me.cQCGS)
        Me.cQCGS.Location = New System.Drawing.Point(222, 42)
        Me.cQCGS.Name = "cQCGS"
        Me.cQCGS.Size = New System.Drawing.Size(100, 20)
        '
        'Frame4
        '
        Me.Controls.Add(Me.Frame4)
        Me.Frame4.Location = New System.Drawing.Point(8, 230)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(444, 70)
        '
        'GroupBox6
        '
        Me.Frame4.Controls.Add(Me.GroupBox6)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(432, 52)
        '
        'cWJJ
        '
        Me.GroupBox6.Controls.Add(Me.cWJJ)
        Me.cWJJ.Location = New System.Drawing.Point(8, 20)
        Me.cWJJ.Name = "cWJJ"
        Me.cWJJ.Size = New System.Drawing.Size(130, 20)
        '
        'Czml
        '
        Me.GroupBox6.Controls.Add(Me.Czml)
        Me.Czml.Location = New System.Drawing.Point(144, 20)
        Me.Czml.Name = "Czml"
        Me.Czml.Size = New System.Drawing.Size(130, 20)
        Me.Czml.Enabled = False
        '
        'LinkLabel3
        '
        Me.GroupBox6.Controls.Add(Me.LinkLabel3)
        Me.LinkLabel3.Location = New System.Drawing.Point(280, 22)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(100, 18)
        '
        'Panel1
        '
        Me.Controls.Add(Me.Panel1)
        Me.Panel1.Location = New System.Drawing.Point(8, 304)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(444, 34)
        '
        'Command1
        '
        Me.Panel1.Controls.Add(Me.Command1)
        Me.Command1.Location = New System.Drawing.Point(0, 4)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(60, 26)
        '
        'Command2
        '
        Me.Panel1.Controls.Add(Me.Command2)
        Me.Command2.Location = New System.Drawing.Point(64, 4)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(60, 26)
        '
        'Command3
        '
        Me.Panel1.Controls.Add(Me.Command3)
        Me.Command3.Location = New System.Drawing.Point(128, 4)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(60, 26)
        '
        'Button1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Button1.Location = New System.Drawing.Point(192, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 26)
        '
        'CloseButton
        '
        Me.Panel1.Controls.Add(Me.CloseButton)
        Me.CloseButton.Location = New System.Drawing.Point(256, 4)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(60, 26)
        Me.CloseButton.Text = "关闭"
        '
        'LinkLabel1
        '
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.LinkLabel1.Location = New System.Drawing.Point(322, 8)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(56, 18)
        '
        'LinkLabel2
        '
        Me.Panel1.Controls.Add(Me.LinkLabel2)
        Me.LinkLabel2.Location = New System.Drawing.Point(384, 8)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(56, 18)
        '
        'ProgressBar1
        '
        Me.Controls.Add(Me.ProgressBar1)
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 342)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(444, 16)
        Me.ProgressBar1.Visible = False
        '
        'BGHB
        '
        Me.ClientSize = New System.Drawing.Size(460, 364)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BGHB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "表格合并"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents CloseButton As System.Windows.Forms.Button
End Class
