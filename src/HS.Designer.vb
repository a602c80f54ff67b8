Partial Class HS
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New Label With {.Name = "Label1", .Location = New Point(8, 6), .AutoSize = True}
        Me.TabControl1 = New TabControl With {.Name = "TabControl1", .Location = New Point(6, 26), .Size = New Size(560, 300)}
        Me.个税 = New TabPage With {.Name = "个税", .Text = "个税"}
        Me.Label2 = New Label With {.Name = "Label2", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label3 = New Label With {.Name = "Label3", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label4 = New Label With {.Name = "Label4", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label5 = New Label With {.Name = "Label5", .Location = New Point(10, 94), .AutoSize = True}
        Me.个税.Controls.AddRange(New Control() {Me.Label2, Me.Label3, Me.Label4, Me.Label5})
        Me.已知税后工资求含税工资 = New TabPage With {.Name = "已知税后工资求含税工资", .Text = "已知税后工资求含税工资"}
        Me.Label6 = New Label With {.Name = "Label6", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label7 = New Label With {.Name = "Label7", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label8 = New Label With {.Name = "Label8", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label9 = New Label With {.Name = "Label9", .Location = New Point(10, 94), .AutoSize = True}
        Me.已知税后工资求含税工资.Controls.AddRange(New Control() {Me.Label6, Me.Label7, Me.Label8, Me.Label9})
        Me.身份证校验函数 = New TabPage With {.Name = "身份证校验函数", .Text = "身份证校验函数"}
        Me.Label10 = New Label With {.Name = "Label10", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label11 = New Label With {.Name = "Label11", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label12 = New Label With {.Name = "Label12", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label13 = New Label With {.Name = "Label13", .Location = New Point(10, 94), .AutoSize = True}
        Me.身份证校验函数.Controls.AddRange(New Control() {Me.Label10, Me.Label11, Me.Label12, Me.Label13})
        Me.中文大写金额 = New TabPage With {.Name = "中文大写金额", .Text = "中文大写金额"}
        Me.Label14 = New Label With {.Name = "Label14", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label15 = New Label With {.Name = "Label15", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label16 = New Label With {.Name = "Label16", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label17 = New Label With {.Name = "Label17", .Location = New Point(10, 94), .AutoSize = True}
        Me.中文大写金额.Controls.AddRange(New Control() {Me.Label14, Me.Label15, Me.Label16, Me.Label17})
        Me.计算表达式的值 = New TabPage With {.Name = "计算表达式的值", .Text = "计算表达式的值"}
        Me.Label18 = New Label With {.Name = "Label18", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label19 = New Label With {.Name = "Label19", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label20 = New Label With {.Name = "Label20", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label21 = New Label With {.Name = "Label21", .Location = New Point(10, 94), .AutoSize = True}
        Me.计算表达式的值.Controls.AddRange(New Control() {Me.Label18, Me.Label19, Me.Label20, Me.Label21})
        Me.多功能个税计算函数 = New TabPage With {.Name = "多功能个税计算函数", .Text = "多功能个税计算函数"}
        Me.Label22 = New Label With {.Name = "Label22", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label23 = New Label With {.Name = "Label23", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label24 = New Label With {.Name = "Label24", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label25 = New Label With {.Name = "Label25", .Location = New Point(10, 94), .AutoSize = True}
        Me.多功能个税计算函数.Controls.AddRange(New Control() {Me.Label22, Me.Label23, Me.Label24, Me.Label25})
        Me.功能超强的查找函数 = New TabPage With {.Name = "功能超强的查找函数", .Text = "功能超强的查找函数"}
        Me.Label26 = New Label With {.Name = "Label26", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label27 = New Label With {.Name = "Label27", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label28 = New Label With {.Name = "Label28", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label29 = New Label With {.Name = "Label29", .Location = New Point(10, 94), .AutoSize = True}
        Me.功能超强的查找函数.Controls.AddRange(New Control() {Me.Label26, Me.Label27, Me.Label28, Me.Label29})
        Me.获取批注内容 = New TabPage With {.Name = "获取批注内容", .Text = "获取批注内容"}
        Me.Label30 = New Label With {.Name = "Label30", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label31 = New Label With {.Name = "Label31", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label32 = New Label With {.Name = "Label32", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label33 = New Label With {.Name = "Label33", .Location = New Point(10, 94), .AutoSize = True}
        Me.获取批注内容.Controls.AddRange(New Control() {Me.Label30, Me.Label31, Me.Label32, Me.Label33})
        Me.小写金额 = New TabPage With {.Name = "小写金额", .Text = "小写金额"}
        Me.Label34 = New Label With {.Name = "Label34", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label35 = New Label With {.Name = "Label35", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label36 = New Label With {.Name = "Label36", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label37 = New Label With {.Name = "Label37", .Location = New Point(10, 94), .AutoSize = True}
        Me.LinkLabel5 = New LinkLabel With {.Name = "LinkLabel5", .Location = New Point(10, 122), .AutoSize = True}
        Me.小写金额.Controls.AddRange(New Control() {Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.LinkLabel5})
        Me.翻译 = New TabPage With {.Name = "翻译", .Text = "翻译"}
        Me.Label38 = New Label With {.Name = "Label38", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label39 = New Label With {.Name = "Label39", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label41 = New Label With {.Name = "Label41", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label42 = New Label With {.Name = "Label42", .Location = New Point(10, 94), .AutoSize = True}
        Me.翻译.Controls.AddRange(New Control() {Me.Label38, Me.Label39, Me.Label41, Me.Label42})
        Me.社会信用代码校验 = New TabPage With {.Name = "社会信用代码校验", .Text = "社会信用代码校验"}
        Me.Label43 = New Label With {.Name = "Label43", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label46 = New Label With {.Name = "Label46", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label48 = New Label With {.Name = "Label48", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label50 = New Label With {.Name = "Label50", .Location = New Point(10, 94), .AutoSize = True}
        Me.社会信用代码校验.Controls.AddRange(New Control() {Me.Label43, Me.Label46, Me.Label48, Me.Label50})
        Me.正则表达式 = New TabPage With {.Name = "正则表达式", .Text = "正则表达式"}
        Me.Label51 = New Label With {.Name = "Label51", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label52 = New Label With {.Name = "Label52", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label53 = New Label With {.Name = "Label53", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label54 = New Label With {.Name = "Label54", .Location = New Point(10, 94), .AutoSize = True}
        Me.LinkLabel6 = New LinkLabel With {.Name = "LinkLabel6", .Location = New Point(10, 122), .AutoSize = True}
        Me.LinkLabel3 = New LinkLabel With {.Name = "LinkLabel3", .Location = New Point(10, 150), .AutoSize = True}
        Me.正则表达式.Controls.AddRange(New Control() {Me.Label51, Me.Label52, Me.Label53, Me.Label54, Me.LinkLabel6, Me.LinkLabel3})
        Me.连接字符串 = New TabPage With {.Name = "连接字符串", .Text = "连接字符串"}
        Me.Label55 = New Label With {.Name = "Label55", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label56 = New Label With {.Name = "Label56", .Location = New Point(10, 38), .AutoSize = True}
        Me.Label57 = New Label With {.Name = "Label57", .Location = New Point(10, 66), .AutoSize = True}
        Me.Label58 = New Label With {.Name = "Label58", .Location = New Point(10, 94), .AutoSize = True}
        Me.LinkLabel1 = New LinkLabel With {.Name = "LinkLabel1", .Location = New Point(10, 122), .AutoSize = True}
        Me.Button1 = New Button With {.Name = "Button1", .Location = New Point(10, 150), .Size = New Size(75, 25)}
        Me.连接字符串.Controls.AddRange(New Control() {Me.Label55, Me.Label56, Me.Label57, Me.Label58, Me.LinkLabel1, Me.Button1})
        Me.IFS = New TabPage With {.Name = "IFS", .Text = "IFS"}
        Me.Label59 = New Label With {.Name = "Label59", .Location = New Point(10, 10), .AutoSize = True}
        Me.Label60 = New Label With {.Name = "Label60", .Location = New Point(10, 38), .AutoSize = True}
        Me.IFS.Controls.AddRange(New Control() {Me.Label59, Me.Label60})
        Me.根据信用代码返回公司名称 = New TabPage With {.Name = "根据信用代码返回公司名称", .Text = "根据信用代码返回公司名称"}
        Me.根据信用代码返回公司名称.Controls.AddRange(New Control() {})
        Me.颜色求和计数 = New TabPage With {.Name = "颜色求和计数", .Text = "颜色求和计数"}
        Me.颜色求和计数.Controls.AddRange(New Control() {})
        Me.TabControl1.TabPages.AddRange(New TabPage() {Me.个税, Me.已知税后工资求含税工资, Me.身份证校验函数, Me.中文大写金额, Me.计算表达式的值, Me.多功能个税计算函数, Me.功能超强的查找函数, Me.获取批注内容, Me.小写金额, Me.翻译, Me.社会信用代码校验, Me.正则表达式, Me.连接字符串, Me.IFS, Me.根据信用代码返回公司名称, Me.颜色求和计数})
        Me.Command2 = New Button With {.Name = "Command2", .Location = New Point(410, 334), .Size = New Size(75, 25)}
        Me.Command1 = New Button With {.Name = "Command1", .Location = New Point(491, 334), .Size = New Size(75, 25)}
        Me.Controls.AddRange(New Control() {Me.Label1, Me.TabControl1, Me.Command2, Me.Command1})
        Me.ClientSize = New Size(572, 366)
        Me.Name = "HS"
        Me.StartPosition = FormStartPosition.Manual
    End Sub

    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents 个税 As System.Windows.Forms.TabPage
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 已知税后工资求含税工资 As System.Windows.Forms.TabPage
    Friend WithEvents 身份证校验函数 As System.Windows.Forms.TabPage
    Friend WithEvents 中文大写金额 As System.Windows.Forms.TabPage
    Friend WithEvents 计算表达式的值 As System.Windows.Forms.TabPage
    Friend WithEvents 多功能个税计算函数 As System.Windows.Forms.TabPage
    Friend WithEvents 功能超强的查找函数 As System.Windows.Forms.TabPage
    Friend WithEvents 获取批注内容 As System.Windows.Forms.TabPage
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
End Class
