Partial Class RegExTest
    Inherits System.Windows.Forms.Form

    Private WithEvents statusBar As System.Windows.Forms.StatusBar
    Private WithEvents sbpStatus As System.Windows.Forms.StatusBarPanel
    Private WithEvents sbpMatches As System.Windows.Forms.StatusBarPanel
    Private WithEvents sbpExecutionTime As System.Windows.Forms.StatusBarPanel
    Private WithEvents sbpContext As System.Windows.Forms.StatusBarPanel
    Private WithEvents columnHeader1 As System.Windows.Forms.ColumnHeader
    Private WithEvents columnHeader2 As System.Windows.Forms.ColumnHeader
    Private WithEvents resultsLabel As System.Windows.Forms.Label
    Private WithEvents exportResultsButton As System.Windows.Forms.Button
    Private WithEvents resultListView As System.Windows.Forms.ListView
    Private WithEvents resultsListLabel As System.Windows.Forms.Label
    Private WithEvents copyGeneric2MenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents copyContextMenu As System.Windows.Forms.ContextMenuStrip
    Private WithEvents copyGeneric1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents textLabel As System.Windows.Forms.Label
    Private WithEvents copyButton As System.Windows.Forms.Button
    Private WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Private WithEvents textRichTextBox As System.Windows.Forms.RichTextBox
    Private WithEvents resultsRichTextBox As System.Windows.Forms.RichTextBox
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents columnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents Button1 As System.Windows.Forms.Button
    Private WithEvents regExLibraryButton As System.Windows.Forms.Button
    Private WithEvents repExLabel As System.Windows.Forms.Label
    Private WithEvents regExTextBox As System.Windows.Forms.TextBox
    Private WithEvents repExTextBox As System.Windows.Forms.TextBox
    Private WithEvents Button2 As System.Windows.Forms.Button
    Private WithEvents replaceButton As System.Windows.Forms.Button
    Private WithEvents usagesButton As System.Windows.Forms.Button
    Private WithEvents UsagesContextMenuStrip As System.Windows.Forms.ContextMenuStrip

End Class
