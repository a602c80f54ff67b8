Partial Class MyTaskPane
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Public WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents GZB As System.Windows.Forms.ColumnHeader
    Friend WithEvents GZsheet As System.Windows.Forms.ColumnHeader
    Friend WithEvents DYG As System.Windows.Forms.ColumnHeader
    Friend WithEvents Value As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents YJmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 导出表格ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 隐藏表格ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 取消表格隐藏ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新建或复制多个表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
End Class
