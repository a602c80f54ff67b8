Partial Class Crjgh
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl() : Me.插入间隔空行 = New System.Windows.Forms.TabPage() : Me.分类补充空行 = New System.Windows.Forms.TabPage() : Me.插入间隔空列 = New System.Windows.Forms.TabPage()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown() : Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown() : Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown() : Me.FLchk = New System.Windows.Forms.CheckBox() : Me.cHLYCH = New System.Windows.Forms.CheckBox()
        Me.Button13 = New System.Windows.Forms.Button() : Me.Button14 = New System.Windows.Forms.Button() : Me.Label6 = New System.Windows.Forms.Label() : Me.Button11 = New System.Windows.Forms.Button() : Me.Label13 = New System.Windows.Forms.Label()
        Me.Command2 = New System.Windows.Forms.Button() : Me.Command1 = New System.Windows.Forms.Button() : Me.Button8 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout() : Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.插入间隔空行, Me.分类补充空行, Me.插入间隔空列})
        Me.TabControl1.Location = New System.Drawing.Point(8, 8) : Me.TabControl1.Name = "TabControl1" : Me.TabControl1.Size = New System.Drawing.Size(360, 180)
        Me.插入间隔空行.Controls.AddRange(New System.Windows.Forms.Control() {Me.NumericUpDown1, Me.cHLYCH, Me.Button13, Me.Button14, Me.Label6})
        Me.插入间隔空行.Name = "插入间隔空行" : Me.插入间隔空行.Text = "插入间隔空行"
        Me.分类补充空行.Controls.AddRange(New System.Windows.Forms.Control() {Me.FLchk, Me.NumericUpDown2, Me.Button11, Me.Label13})
        Me.分类补充空行.Name = "分类补充空行" : Me.分类补充空行.Text = "分类补充空行"
        Me.插入间隔空列.Controls.AddRange(New System.Windows.Forms.Control() {Me.NumericUpDown3, Me.Command2, Me.Command1})
        Me.插入间隔空列.Name = "插入间隔空列" : Me.插入间隔空列.Text = "插入间隔空列"
        '
        'the tabs' controls
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(20, 20) : Me.NumericUpDown1.Minimum = 1 : Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.cHLYCH.Location = New System.Drawing.Point(20, 50) : Me.cHLYCH.Name = "cHLYCH" : Me.cHLYCH.Size = New System.Drawing.Size(200, 20) : Me.cHLYCH.Text = "cHLYCH"
        Me.Button13.Location = New System.Drawing.Point(20, 110) : Me.Button13.Name = "Button13" : Me.Button13.Text = "默认值"
        Me.Button14.Location = New System.Drawing.Point(110, 110) : Me.Button14.Name = "Button14" : Me.Button14.Text = "帮助"
        Me.Label6.Location = New System.Drawing.Point(200, 115) : Me.Label6.Name = "Label6" : Me.Label6.Size = New System.Drawing.Size(20, 16) : Me.Label6.Text = "?"
        Me.FLchk.Location = New System.Drawing.Point(20, 20) : Me.FLchk.Name = "FLchk" : Me.FLchk.Size = New System.Drawing.Size(200, 20) : Me.FLchk.Text = "FLchk"
        Me.NumericUpDown2.Location = New System.Drawing.Point(20, 50) : Me.NumericUpDown2.Minimum = 1 : Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.Button11.Location = New System.Drawing.Point(20, 110) : Me.Button11.Name = "Button11" : Me.Button11.Text = "默认值"
        Me.Label13.Location = New System.Drawing.Point(110, 115) : Me.Label13.Name = "Label13" : Me.Label13.Size = New System.Drawing.Size(20, 16) : Me.Label13.Text = "?"
        Me.NumericUpDown3.Location = New System.Drawing.Point(20, 20) : Me.NumericUpDown3.Minimum = 1 : Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.Command2.Location = New System.Drawing.Point(20, 110) : Me.Command2.Name = "Command2" : Me.Command2.Text = "默认值"
        Me.Command1.Location = New System.Drawing.Point(110, 110) : Me.Command1.Name = "Command1" : Me.Command1.Text = "帮助"
        Me.Button8.Location = New System.Drawing.Point(290, 195) : Me.Button8.Name = "Button8" : Me.Button8.Text = "退出"
        '
        'Crjgh
        '
        Me.ClientSize = New System.Drawing.Size(376, 228)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1, Me.Button8})
        Me.Name = "Crjgh" : Me.Text = "插入间隔空行"
        Me.TabControl1.ResumeLayout(False) : Me.ResumeLayout(False)
    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents 插入间隔空行 As System.Windows.Forms.TabPage
    Friend WithEvents 分类补充空行 As System.Windows.Forms.TabPage
    Friend WithEvents 插入间隔空列 As System.Windows.Forms.TabPage
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
End Class
