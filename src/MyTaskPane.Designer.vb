Partial Class MyTaskPane
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.关闭ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.复制表格ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.无缝隙合并单表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.关闭所有工作簿ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.新建工作簿ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.关闭其他工作簿ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除表格ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.导入表格ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.导出表格ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.表格目录ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.隐藏表格ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.打开文档所在文件夹ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.取消表格隐藏ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.新建或复制多个表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.表格排序定位ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.改名ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.调整表格列次序ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 2000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(67, 351)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(138, 21)
        Me.TextBox1.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.TextBox1, "")
        '
        'TreeView1
        '
        Me.TreeView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TreeView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.ShowNodeToolTips = True
        Me.TreeView1.Size = New System.Drawing.Size(205, 350)
        Me.TreeView1.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TreeView1, "")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.复制表格ToolStripMenuItem, Me.无缝隙合并单表ToolStripMenuItem, Me.ToolStripSeparator4, Me.关闭ToolStripMenuItem, Me.改名ToolStripMenuItem, Me.新建工作簿ToolStripMenuItem, Me.关闭其他工作簿ToolStripMenuItem, Me.关闭所有工作簿ToolStripMenuItem, Me.ToolStripSeparator3, Me.导出表格ToolStripMenuItem, Me.删除表格ToolStripMenuItem, Me.表格目录ToolStripMenuItem, Me.导入表格ToolStripMenuItem, Me.ToolStripSeparator2, Me.隐藏表格ToolStripMenuItem, Me.取消表格隐藏ToolStripMenuItem, Me.打开文档所在文件夹ToolStripMenuItem, Me.新建或复制多个表ToolStripMenuItem, Me.ToolStripSeparator1, Me.表格排序定位ToolStripMenuItem, Me.调整表格列次序ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(185, 402)
        '
        '复制表格ToolStripMenuItem
        '
        Me.复制表格ToolStripMenuItem.Image = My.Resources.复制表格
        Me.复制表格ToolStripMenuItem.Name = "复制表格ToolStripMenuItem"
        Me.复制表格ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.复制表格ToolStripMenuItem.Text = "复制表格"
        '
        '无缝隙合并单表ToolStripMenuItem
        '
        Me.无缝隙合并单表ToolStripMenuItem.Name = "无缝隙合并单表ToolStripMenuItem"
        Me.无缝隙合并单表ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.无缝隙合并单表ToolStripMenuItem.Text = "无缝隙合并单表"
        Me.无缝隙合并单表ToolStripMenuItem.ToolTipText = ""
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(181, 6)
        '
        '关闭ToolStripMenuItem
        '
        Me.关闭ToolStripMenuItem.Name = "关闭ToolStripMenuItem"
        Me.关闭ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.关闭ToolStripMenuItem.Text = "关闭"
        Me.关闭ToolStripMenuItem.ToolTipText = ""
        '
        '改名ToolStripMenuItem
        '
        Me.改名ToolStripMenuItem.Name = "改名ToolStripMenuItem"
        Me.改名ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.改名ToolStripMenuItem.Text = "改名"
        Me.改名ToolStripMenuItem.ToolTipText = ""
        '
        '新建工作簿ToolStripMenuItem
        '
        Me.新建工作簿ToolStripMenuItem.Name = "新建工作簿ToolStripMenuItem"
        Me.新建工作簿ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.新建工作簿ToolStripMenuItem.Text = "新建工作簿"
        Me.新建工作簿ToolStripMenuItem.ToolTipText = "新建工作簿"
        '
        '关闭其他工作簿ToolStripMenuItem
        '
        Me.关闭其他工作簿ToolStripMenuItem.Name = "关闭其他工作簿ToolStripMenuItem"
        Me.关闭其他工作簿ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.关闭其他工作簿ToolStripMenuItem.Text = "关闭其他工作簿"
        Me.关闭其他工作簿ToolStripMenuItem.ToolTipText = ""
        '
        '关闭所有工作簿ToolStripMenuItem
        '
        Me.关闭所有工作簿ToolStripMenuItem.Name = "关闭所有工作簿ToolStripMenuItem"
        Me.关闭所有工作簿ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.关闭所有工作簿ToolStripMenuItem.Text = "关闭所有工作簿"
        Me.关闭所有工作簿ToolStripMenuItem.ToolTipText = "关闭所有工作簿"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(181, 6)
        '
        '导出表格ToolStripMenuItem
        '
        Me.导出表格ToolStripMenuItem.Name = "导出表格ToolStripMenuItem"
        Me.导出表格ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.导出表格ToolStripMenuItem.Text = "导出表格"
        Me.导出表格ToolStripMenuItem.ToolTipText = ""
        '
        '删除表格ToolStripMenuItem
        '
        Me.删除表格ToolStripMenuItem.Name = "删除表格ToolStripMenuItem"
        Me.删除表格ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.删除表格ToolStripMenuItem.Text = "删除表格"
        Me.删除表格ToolStripMenuItem.ToolTipText = ""
        '
        '表格目录ToolStripMenuItem
        '
        Me.表格目录ToolStripMenuItem.Name = "表格目录ToolStripMenuItem"
        Me.表格目录ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.表格目录ToolStripMenuItem.Text = "表格目录"
        Me.表格目录ToolStripMenuItem.ToolTipText = ""
        '
        '导入表格ToolStripMenuItem
        '
        Me.导入表格ToolStripMenuItem.Name = "导入表格ToolStripMenuItem"
        Me.导入表格ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.导入表格ToolStripMenuItem.Text = "导入表格"
        Me.导入表格ToolStripMenuItem.ToolTipText = ""
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(181, 6)
        '
        '隐藏表格ToolStripMenuItem
        '
        Me.隐藏表格ToolStripMenuItem.Name = "隐藏表格ToolStripMenuItem"
        Me.隐藏表格ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.隐藏表格ToolStripMenuItem.Text = "隐藏表格"
        Me.隐藏表格ToolStripMenuItem.ToolTipText = ""
        '
        '取消表格隐藏ToolStripMenuItem
        '
        Me.取消表格隐藏ToolStripMenuItem.Name = "取消表格隐藏ToolStripMenuItem"
        Me.取消表格隐藏ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.取消表格隐藏ToolStripMenuItem.Text = "取消表格隐藏"
        Me.取消表格隐藏ToolStripMenuItem.ToolTipText = ""
        '
        '打开文档所在文件夹ToolStripMenuItem
        '
        Me.打开文档所在文件夹ToolStripMenuItem.Name = "打开文档所在文件夹ToolStripMenuItem"
        Me.打开文档所在文件夹ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.打开文档所在文件夹ToolStripMenuItem.Text = "打开文档所在文件夹"
        '
        '新建或复制多个表ToolStripMenuItem
        '
        Me.新建或复制多个表ToolStripMenuItem.Name = "新建或复制多个表ToolStripMenuItem"
        Me.新建或复制多个表ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.新建或复制多个表ToolStripMenuItem.Text = "新建或复制多个表"
        Me.新建或复制多个表ToolStripMenuItem.ToolTipText = ""
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(181, 6)
        '
        '表格排序定位ToolStripMenuItem
        '
        Me.表格排序定位ToolStripMenuItem.Name = "表格排序定位ToolStripMenuItem"
        Me.表格排序定位ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.表格排序定位ToolStripMenuItem.Text = "表格排序定位"
        Me.表格排序定位ToolStripMenuItem.ToolTipText = ""
        '
        '调整表格列次序ToolStripMenuItem
        '
        Me.调整表格列次序ToolStripMenuItem.Name = "调整表格列次序ToolStripMenuItem"
        Me.调整表格列次序ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.调整表格列次序ToolStripMenuItem.Text = "调整表格列次序"
        Me.调整表格列次序ToolStripMenuItem.ToolTipText = ""
        '
        'ListView1
        '
        Me.ListView1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HotTracking = True
        Me.ListView1.HoverSelection = True
        Me.ListView1.Location = New System.Drawing.Point(0, 374)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(205, 191)
        Me.ListView1.TabIndex = 10
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = ""
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = ""
        Me.ColumnHeader3.Width = 50
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = ""
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 50
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 350)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(205, 24)
        Me.Splitter1.TabIndex = 8
        Me.Splitter1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(29, 356)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 14)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "关闭"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Location = New System.Drawing.Point(0, 356)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "  |  "
        '
        'MyTaskPane
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.TreeView1)
        Me.Name = "MyTaskPane"
        Me.Size = New System.Drawing.Size(205, 565)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
