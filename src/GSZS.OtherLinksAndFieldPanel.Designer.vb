Partial Class GSZS
    Inherits System.Windows.Forms.Form

    Friend WithEvents 个人所得税_2018年10月以前版 As LinkLabel
    Friend WithEvents 其他 As TabPage
    Friend WithEvents 获取当前工作表名称 As LinkLabel
    Friend WithEvents 获取当前工作簿名称 As LinkLabel
    Friend WithEvents 身份证号15位升18位 As LinkLabel
    Friend WithEvents 从身份证提取信息 As LinkLabel
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents DQGN As Label
    Friend WithEvents Label4x As Label
    Friend WithEvents SL As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents 中国式排名 As LinkLabel
    Friend WithEvents 查找最后一个非空单元格的值 As LinkLabel
    Friend WithEvents 跨多个工作表查找和条件求和 As LinkLabel
    Friend WithEvents 多列数据条件求和 As LinkLabel
    Friend WithEvents 生成下拉菜单 As LinkLabel
    Friend WithEvents 有错误值的数据求和 As LinkLabel
End Class
