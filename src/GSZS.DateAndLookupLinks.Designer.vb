Partial Class GSZS
    Inherits System.Windows.Forms.Form

    Friend WithEvents 转换不规范的日期字符串 As System.Windows.Forms.LinkLabel
    Friend WithEvents 计算某日期到月底的天数 As System.Windows.Forms.LinkLabel
    Friend WithEvents 计算两个日期相差天数 As System.Windows.Forms.LinkLabel
    Friend WithEvents 日期所属季度 As System.Windows.Forms.LinkLabel
    Friend WithEvents 查找 As System.Windows.Forms.TabPage
    Friend WithEvents 多列转单列 As System.Windows.Forms.LinkLabel
    Friend WithEvents 单列转多列 As System.Windows.Forms.LinkLabel
    Friend WithEvents 双条件查找 As System.Windows.Forms.LinkLabel
    Friend WithEvents 根据简称查全称 As System.Windows.Forms.LinkLabel
    Friend WithEvents 提取唯一值 As System.Windows.Forms.LinkLabel
    Friend WithEvents 一对多查询 As System.Windows.Forms.LinkLabel
    Friend WithEvents 获取唯一值的个数 As System.Windows.Forms.LinkLabel
    Friend WithEvents 财税 As System.Windows.Forms.TabPage
    Friend WithEvents 只对可见值求和 As System.Windows.Forms.LinkLabel
    Friend WithEvents 小写金额转大写 As System.Windows.Forms.LinkLabel
End Class
