Partial Class RibbonIco
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ListView2 = New System.Windows.Forms.ListView() : Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components) : Me.添加文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem() : Me.添加文件夹ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除选中单元格ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem() : Me.全部删除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem() : Me.导出所选图标ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListView1 = New System.Windows.Forms.ListView() : Me.ComboBox1 = New System.Windows.Forms.ComboBox() : Me.TAB = New System.Windows.Forms.TextBox() : Me.WZ = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label() : Me.Label2 = New System.Windows.Forms.Label() : Me.Label3 = New System.Windows.Forms.Label() : Me.Label4 = New System.Windows.Forms.Label() : Me.Label5 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button() : Me.Button6 = New System.Windows.Forms.Button() : Me.Button7 = New System.Windows.Forms.Button() : Me.Button8 = New System.Windows.Forms.Button() : Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button() : Me.Button11 = New System.Windows.Forms.Button() : Me.Button12 = New System.Windows.Forms.Button() : Me.Button13 = New System.Windows.Forms.Button()
        Me.WPStip = New System.Windows.Forms.Label() : Me.LinkLabel1 = New System.Windows.Forms.LinkLabel() : Me.Label7 = New System.Windows.Forms.LinkLabel() : Me.关闭 = New System.Windows.Forms.Button() : Me.缩小 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip() : Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel() : Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog() : Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ContextMenuStrip1.SuspendLayout() : Me.StatusStrip1.SuspendLayout() : Me.SuspendLayout()
        '
        'ListView2 and its menu
        '
        Me.ListView2.AllowDrop = True : Me.ListView2.ContextMenuStrip = Me.ContextMenuStrip1 : Me.ListView2.Location = New System.Drawing.Point(8, 8) : Me.ListView2.Name = "ListView2" : Me.ListView2.ShowItemToolTips = True : Me.ListView2.Size = New System.Drawing.Size(360, 300)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加文件ToolStripMenuItem, Me.添加文件夹ToolStripMenuItem, Me.删除选中单元格ToolStripMenuItem, Me.全部删除ToolStripMenuItem, Me.导出所选图标ToolStripMenuItem1}) : Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.添加文件ToolStripMenuItem.Name = "添加文件ToolStripMenuItem" : Me.添加文件ToolStripMenuItem.Text = "添加文件"
        Me.添加文件夹ToolStripMenuItem.Name = "添加文件夹ToolStripMenuItem" : Me.添加文件夹ToolStripMenuItem.Text = "添加文件夹"
        Me.删除选中单元格ToolStripMenuItem.Name = "删除选中单元格ToolStripMenuItem" : Me.删除选中单元格ToolStripMenuItem.Text = "删除选中项目"
        Me.全部删除ToolStripMenuItem.Name = "全部删除ToolStripMenuItem" : Me.全部删除ToolStripMenuItem.Text = "全部删除"
        Me.导出所选图标ToolStripMenuItem1.Name = "导出所选图标ToolStripMenuItem1" : Me.导出所选图标ToolStripMenuItem1.Text = "导出所选图标"
        '
        'the right-hand side
        '
        Me.Label1.Location = New System.Drawing.Point(376, 8) : Me.Label1.Name = "Label1" : Me.Label1.Size = New System.Drawing.Size(60, 16) : Me.Label1.Text = "Label1"
        Me.Label2.Location = New System.Drawing.Point(376, 30) : Me.Label2.Name = "Label2" : Me.Label2.Size = New System.Drawing.Size(60, 16) : Me.Label2.Text = "Label2"
        Me.Label3.Location = New System.Drawing.Point(376, 52) : Me.Label3.Name = "Label3" : Me.Label3.Size = New System.Drawing.Size(60, 16) : Me.Label3.Text = "Label3"
        Me.Label4.Location = New System.Drawing.Point(376, 74) : Me.Label4.Name = "Label4" : Me.Label4.Size = New System.Drawing.Size(60, 16) : Me.Label4.Text = "Label4"
        Me.Label5.Location = New System.Drawing.Point(376, 96) : Me.Label5.Name = "Label5" : Me.Label5.Size = New System.Drawing.Size(60, 16) : Me.Label5.Text = "Label5"
        Me.TAB.Location = New System.Drawing.Point(440, 8) : Me.TAB.Name = "TAB" : Me.TAB.Size = New System.Drawing.Size(136, 21)
        Me.WZ.Location = New System.Drawing.Point(440, 30) : Me.WZ.Name = "WZ" : Me.WZ.Size = New System.Drawing.Size(136, 20)
        Me.ComboBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed : Me.ComboBox1.Location = New System.Drawing.Point(440, 52) : Me.ComboBox1.Name = "ComboBox1" : Me.ComboBox1.Size = New System.Drawing.Size(136, 20)
        Me.ListView1.Location = New System.Drawing.Point(440, 76) : Me.ListView1.Name = "ListView1" : Me.ListView1.Size = New System.Drawing.Size(136, 118)
        Me.Button5.Location = New System.Drawing.Point(376, 200) : Me.Button5.Name = "Button5" : Me.Button5.Size = New System.Drawing.Size(66, 23) : Me.Button5.Text = "Button5"
        Me.Button6.Location = New System.Drawing.Point(444, 200) : Me.Button6.Name = "Button6" : Me.Button6.Size = New System.Drawing.Size(66, 23) : Me.Button6.Text = "Button6"
        Me.Button7.Location = New System.Drawing.Point(512, 200) : Me.Button7.Name = "Button7" : Me.Button7.Size = New System.Drawing.Size(66, 23) : Me.Button7.Text = "Button7"
        Me.Button8.Location = New System.Drawing.Point(376, 227) : Me.Button8.Name = "Button8" : Me.Button8.Size = New System.Drawing.Size(66, 23) : Me.Button8.Text = "Button8"
        Me.Button9.Location = New System.Drawing.Point(444, 227) : Me.Button9.Name = "Button9" : Me.Button9.Size = New System.Drawing.Size(66, 23) : Me.Button9.Text = "Button9"
        Me.Button10.Location = New System.Drawing.Point(512, 227) : Me.Button10.Name = "Button10" : Me.Button10.Size = New System.Drawing.Size(66, 23) : Me.Button10.Text = "Button10"
        Me.Button11.Location = New System.Drawing.Point(376, 254) : Me.Button11.Name = "Button11" : Me.Button11.Size = New System.Drawing.Size(66, 23) : Me.Button11.Text = "Button11"
        Me.Button12.Location = New System.Drawing.Point(444, 254) : Me.Button12.Name = "Button12" : Me.Button12.Size = New System.Drawing.Size(66, 23) : Me.Button12.Text = "Button12"
        Me.Button13.Location = New System.Drawing.Point(512, 254) : Me.Button13.Name = "Button13" : Me.Button13.Size = New System.Drawing.Size(66, 23) : Me.Button13.Text = "Button13"
        Me.WPStip.Location = New System.Drawing.Point(376, 284) : Me.WPStip.Name = "WPStip" : Me.WPStip.Size = New System.Drawing.Size(200, 16) : Me.WPStip.Text = "WPStip"
        Me.LinkLabel1.Location = New System.Drawing.Point(8, 316) : Me.LinkLabel1.Name = "LinkLabel1" : Me.LinkLabel1.Size = New System.Drawing.Size(60, 16) : Me.LinkLabel1.Text = "帮助"
        Me.Label7.Location = New System.Drawing.Point(80, 316) : Me.Label7.Name = "Label7" : Me.Label7.Size = New System.Drawing.Size(100, 16) : Me.Label7.Text = "作者主页"
        Me.缩小.Location = New System.Drawing.Point(420, 312) : Me.缩小.Name = "缩小" : Me.缩小.Size = New System.Drawing.Size(75, 23) : Me.缩小.Text = "缩小"
        Me.关闭.Location = New System.Drawing.Point(501, 312) : Me.关闭.Name = "关闭" : Me.关闭.Size = New System.Drawing.Size(75, 23) : Me.关闭.Text = "关闭"
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3}) : Me.StatusStrip1.Name = "StatusStrip1"
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        '
        'RibbonIco
        '
        Me.AllowDrop = True : Me.ClientSize = New System.Drawing.Size(584, 362)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListView2, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.TAB, Me.WZ, Me.ComboBox1, Me.ListView1, Me.Button5, Me.Button6, Me.Button7, Me.Button8, Me.Button9, Me.Button10, Me.Button11, Me.Button12, Me.Button13, Me.WPStip, Me.LinkLabel1, Me.Label7, Me.缩小, Me.关闭, Me.StatusStrip1})
        Me.Name = "RibbonIco" : Me.Text = "文件合集"
        Me.ContextMenuStrip1.ResumeLayout(False) : Me.StatusStrip1.ResumeLayout(False) : Me.ResumeLayout(False) : Me.PerformLayout()
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 添加文件夹ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除选中单元格ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全部删除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.LinkLabel
    Friend WithEvents 关闭 As System.Windows.Forms.Button
    Friend WithEvents 缩小 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
