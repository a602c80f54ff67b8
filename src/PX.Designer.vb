Partial Class PX
    Inherits System.Windows.Forms.Form

    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Button3 As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox() : Me.Option1 = New System.Windows.Forms.RadioButton() : Me.QYDZ = New System.Windows.Forms.TextBox() : Me.option4 = New System.Windows.Forms.RadioButton() : Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.XL = New System.Windows.Forms.ComboBox() : Me.Option2 = New System.Windows.Forms.RadioButton() : Me.Button2 = New System.Windows.Forms.Button() : Me.Button3 = New System.Windows.Forms.Button() : Me.Label3 = New System.Windows.Forms.Label()
        Me.List1 = New System.Windows.Forms.ListBox() : Me.Frame1 = New System.Windows.Forms.GroupBox() : Me.Label1 = New System.Windows.Forms.Label() : Me.Text1 = New System.Windows.Forms.TextBox() : Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label() : Me.Text2 = New System.Windows.Forms.TextBox() : Me.CheckBox1 = New System.Windows.Forms.CheckBox() : Me.Command1 = New System.Windows.Forms.Button() : Me.Command2 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button() : Me.Command4 = New System.Windows.Forms.Button() : Me.Command5 = New System.Windows.Forms.Button() : Me.Button1 = New System.Windows.Forms.Button() : Me.ToolTip1 = New System.Windows.Forms.ToolTip()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Option1, Me.QYDZ, Me.option4, Me.Option3, Me.XL, Me.Option2, Me.Button2, Me.Button3, Me.Label3})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8) : Me.GroupBox1.Name = "GroupBox1" : Me.GroupBox1.Size = New System.Drawing.Size(300, 140) : Me.GroupBox1.Text = "排序依据"
        Me.Option1.Location = New System.Drawing.Point(10, 20) : Me.Option1.Name = "Option1" : Me.Option1.Size = New System.Drawing.Size(130, 20) : Me.Option1.Text = "各表单元格的值"
        Me.QYDZ.Location = New System.Drawing.Point(150, 18) : Me.QYDZ.Name = "QYDZ" : Me.QYDZ.Size = New System.Drawing.Size(60, 21) : Me.QYDZ.Text = "A1"
        Me.option4.Checked = True : Me.option4.Location = New System.Drawing.Point(10, 45) : Me.option4.Name = "option4" : Me.option4.Size = New System.Drawing.Size(130, 20) : Me.option4.Text = "表名"
        Me.Option3.Location = New System.Drawing.Point(10, 70) : Me.Option3.Name = "Option3" : Me.Option3.Size = New System.Drawing.Size(130, 20) : Me.Option3.Text = "自定义序列(|分隔)"
        Me.XL.Location = New System.Drawing.Point(150, 68) : Me.XL.Name = "XL" : Me.XL.Size = New System.Drawing.Size(140, 20)
        Me.Option2.Location = New System.Drawing.Point(10, 95) : Me.Option2.Name = "Option2" : Me.Option2.Size = New System.Drawing.Size(130, 20) : Me.Option2.Text = "区域中的表名"
        Me.Button2.Location = New System.Drawing.Point(150, 93) : Me.Button2.Name = "Button2" : Me.Button2.Size = New System.Drawing.Size(80, 23) : Me.Button2.Text = "选择区域"
        Me.Button3.Location = New System.Drawing.Point(235, 93) : Me.Button3.Name = "Button3" : Me.Button3.Size = New System.Drawing.Size(30, 23) : Me.Button3.Text = "?"
        Me.Label3.Location = New System.Drawing.Point(10, 118) : Me.Label3.Name = "Label3" : Me.Label3.Size = New System.Drawing.Size(280, 16) : Me.Label3.Text = "Label3"
        '
        'List1, Frame1, Frame2 and the other buttons
        '
        Me.List1.Location = New System.Drawing.Point(316, 14) : Me.List1.Name = "List1" : Me.List1.Size = New System.Drawing.Size(150, 134)
        Me.Frame1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Text1})
        Me.Frame1.Location = New System.Drawing.Point(8, 150) : Me.Frame1.Name = "Frame1" : Me.Frame1.Size = New System.Drawing.Size(225, 50) : Me.Frame1.Text = "Frame1"
        Me.Label1.Location = New System.Drawing.Point(8, 22) : Me.Label1.Name = "Label1" : Me.Label1.Size = New System.Drawing.Size(60, 16) : Me.Label1.Text = "Label1"
        Me.Text1.Location = New System.Drawing.Point(80, 18) : Me.Text1.Name = "Text1" : Me.Text1.Size = New System.Drawing.Size(130, 21)
        Me.Frame2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.Text2})
        Me.Frame2.Location = New System.Drawing.Point(241, 150) : Me.Frame2.Name = "Frame2" : Me.Frame2.Size = New System.Drawing.Size(225, 50) : Me.Frame2.Text = "Frame2"
        Me.Label2.Location = New System.Drawing.Point(8, 22) : Me.Label2.Name = "Label2" : Me.Label2.Size = New System.Drawing.Size(60, 16) : Me.Label2.Text = "Label2"
        Me.Text2.Location = New System.Drawing.Point(80, 18) : Me.Text2.Name = "Text2" : Me.Text2.Size = New System.Drawing.Size(130, 21)
        Me.CheckBox1.Location = New System.Drawing.Point(8, 206) : Me.CheckBox1.Name = "CheckBox1" : Me.CheckBox1.Size = New System.Drawing.Size(200, 20) : Me.CheckBox1.Text = "CheckBox1"
        Me.Command1.Location = New System.Drawing.Point(8, 232) : Me.Command1.Name = "Command1" : Me.Command1.Size = New System.Drawing.Size(75, 25) : Me.Command1.Text = "Command1"
        Me.Command2.Location = New System.Drawing.Point(88, 232) : Me.Command2.Name = "Command2" : Me.Command2.Size = New System.Drawing.Size(75, 25) : Me.Command2.Text = "Command2"
        Me.Command3.Location = New System.Drawing.Point(168, 232) : Me.Command3.Name = "Command3" : Me.Command3.Size = New System.Drawing.Size(75, 25) : Me.Command3.Text = "Command3"
        Me.Command4.Location = New System.Drawing.Point(230, 270) : Me.Command4.Name = "Command4" : Me.Command4.Size = New System.Drawing.Size(75, 25) : Me.Command4.Text = "升序"
        Me.Command5.Location = New System.Drawing.Point(310, 270) : Me.Command5.Name = "Command5" : Me.Command5.Size = New System.Drawing.Size(75, 25) : Me.Command5.Text = "降序"
        Me.Button1.Location = New System.Drawing.Point(390, 270) : Me.Button1.Name = "Button1" : Me.Button1.Size = New System.Drawing.Size(75, 25) : Me.Button1.Text = "退出"
        '
        'PX
        '
        Me.ClientSize = New System.Drawing.Size(474, 304)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.List1, Me.Frame1, Me.Frame2, Me.CheckBox1, Me.Command1, Me.Command2, Me.Command3, Me.Command4, Me.Command5, Me.Button1})
        Me.Name = "PX" : Me.Text = "表格排序定位"
        Me.ResumeLayout(False)
    End Sub
End Class
