Partial Class MyTaskPane
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 复制表格ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 无缝隙合并单表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 导入表格ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
End Class
