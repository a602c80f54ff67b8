<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FJQH
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.TabControl1 = New TabControl With {.Name = "TabControl1", .Location = New Point(6, 6), .Size = New Size(408, 236)}
        Me.TabPage1 = New TabPage With {.Name = "TabPage1", .Text = "分级求和"}
        Me.CheckBox1 = New CheckBox With {.Name = "CheckBox1", .Text = "求和行填充颜色", .Location = New Point(14, 20), .AutoSize = True}
        Me.Button11 = New Button With {.Name = "Button11", .Text = "插入求和公式", .Location = New Point(14, 56), .Size = New Size(120, 25)}
        Me.Button1 = New Button With {.Name = "Button1", .Text = "说明", .Location = New Point(144, 56), .Size = New Size(75, 25)}
        Me.TabPage1.Controls.AddRange(New Control() {Me.CheckBox1, Me.Button11, Me.Button1})
        Me.TabPage2 = New TabPage With {.Name = "TabPage2", .Text = "分页求和"}
        Me.Frame1 = New GroupBox With {.Name = "Frame1", .Location = New Point(8, 6), .Size = New Size(384, 44)}
        Me.R11 = New RadioButton With {.Name = "R11", .Text = "求和", .Location = New Point(10, 16), .AutoSize = True, .Checked = True}
        Me.R12 = New RadioButton With {.Name = "R12", .Text = "拆分", .Location = New Point(110, 16), .AutoSize = True}
        Me.R13 = New RadioButton With {.Name = "R13", .Text = "合并", .Location = New Point(210, 16), .AutoSize = True}
        Me.Frame1.Controls.AddRange(New Control() {Me.R11, Me.R12, Me.R13})
        Me.GroupBox2 = New GroupBox With {.Name = "GroupBox2", .Location = New Point(8, 54), .Size = New Size(384, 76)}
        Me.Label1 = New Label With {.Name = "Label1", .Text = "求和列", .Location = New Point(10, 21), .AutoSize = True}
        Me.FY_QHL = New TextBox With {.Name = "FY_QHL", .Location = New Point(70, 18), .Width = 120}
        Me.Label2 = New Label With {.Name = "Label2", .Text = "基准行", .Location = New Point(210, 21), .AutoSize = True}
        Me.FY_JZH = New NumericUpDown With {.Name = "FY_JZH", .Location = New Point(270, 18), .Width = 70, .Minimum = 1, .Maximum = 1048576, .Value = 1}
        Me.FY_copy = New CheckBox With {.Name = "FY_copy", .Text = "复制表头", .Location = New Point(10, 48), .AutoSize = True}
        Me.GroupBox2.Controls.AddRange(New Control() {Me.Label1, Me.FY_QHL, Me.Label2, Me.FY_JZH, Me.FY_copy})
        Me.Label15 = New Label With {.Name = "Label15", .Text = "每页行数", .Location = New Point(10, 142), .AutoSize = True}
        Me.T1 = New TextBox With {.Name = "T1", .Location = New Point(80, 139), .Width = 60}
        Me.Ts1 = New VScrollBar With {.Name = "Ts1", .Location = New Point(140, 139), .Size = New Size(16, 21), .Maximum = 1000}
        Me.Label16 = New Label With {.Name = "Label16", .Text = "标题行数", .Location = New Point(200, 142), .AutoSize = True}
        Me.T2 = New TextBox With {.Name = "T2", .Location = New Point(270, 139), .Width = 60}
        Me.Ts2 = New VScrollBar With {.Name = "Ts2", .Location = New Point(330, 139), .Size = New Size(16, 21), .Maximum = 100}
        Me.FY_Help = New Button With {.Name = "FY_Help", .Text = "帮助", .Location = New Point(8, 174), .Size = New Size(75, 25)}
        Me.TabPage2.Controls.AddRange(New Control() {Me.Frame1, Me.GroupBox2, Me.Label15, Me.T1, Me.Ts1, Me.Label16, Me.T2, Me.Ts2, Me.FY_Help})
        Me.TabControl1.TabPages.AddRange(New TabPage() {Me.TabPage1, Me.TabPage2})
        Me.FY_EXIT = New Button With {.Name = "FY_EXIT", .Text = "关闭", .Location = New Point(339, 248), .Size = New Size(75, 25)}
        Me.Controls.AddRange(New Control() {Me.TabControl1, Me.FY_EXIT})
        Me.CancelButton = Me.FY_EXIT
        Me.ClientSize = New Size(420, 280)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FJQH"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "分级求和"
    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents R12 As System.Windows.Forms.RadioButton

    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Ts2 As System.Windows.Forms.VScrollBar
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents Ts1 As System.Windows.Forms.VScrollBar
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents FY_Help As System.Windows.Forms.Button
    Public WithEvents FY_DY As System.Windows.Forms.Button
    Public WithEvents FY_YMSZ As System.Windows.Forms.Button
    Public WithEvents FY_EXIT As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
