Partial Class HS
    Inherits System.Windows.Forms.Form

    Friend WithEvents 小写金额 As TabPage
    Friend WithEvents LinkLabel5 As LinkLabel
    Friend WithEvents 翻译 As TabPage
    Friend WithEvents 社会信用代码校验 As TabPage
    Private WithEvents 正则表达式 As TabPage
    Friend WithEvents LinkLabel3 As LinkLabel
    Friend WithEvents LinkLabel6 As LinkLabel
    Friend WithEvents Label51 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label28 As Label
    Private WithEvents 连接字符串 As TabPage
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Label48 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents IFS As TabPage
    Friend WithEvents 根据信用代码返回公司名称 As TabPage
    Friend WithEvents 颜色求和计数 As TabPage
End Class
