Partial Class RegExTest
  Inherits System.Windows.Forms.Form

  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.statusBar = New System.Windows.Forms.StatusBar()
    Me.sbpStatus = New System.Windows.Forms.StatusBarPanel()
    Me.sbpMatches = New System.Windows.Forms.StatusBarPanel()
    Me.sbpExecutionTime = New System.Windows.Forms.StatusBarPanel()
    Me.sbpContext = New System.Windows.Forms.StatusBarPanel()
    Me.columnHeader1 = New System.Windows.Forms.ColumnHeader()
    Me.columnHeader2 = New System.Windows.Forms.ColumnHeader()
    Me.resultsLabel = New System.Windows.Forms.Label()
    Me.exportResultsButton = New System.Windows.Forms.Button()
    Me.resultListView = New System.Windows.Forms.ListView()
    Me.columnHeader3 = New System.Windows.Forms.ColumnHeader()
    Me.resultsListLabel = New System.Windows.Forms.Label()
    Me.copyGeneric2MenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.copyContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.copyGeneric1MenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.textLabel = New System.Windows.Forms.Label()
    Me.copyButton = New System.Windows.Forms.Button()
    Me.textRichTextBox = New System.Windows.Forms.RichTextBox()
    Me.resultsRichTextBox = New System.Windows.Forms.RichTextBox()
    Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
    Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.Button1 = New System.Windows.Forms.Button()
    Me.regExLibraryButton = New System.Windows.Forms.Button()
    Me.Button2 = New System.Windows.Forms.Button()
    Me.testButton = New System.Windows.Forms.Button()
    Me.replaceButton = New System.Windows.Forms.Button()
    Me.usagesButton = New System.Windows.Forms.Button()
    Me.UsagesContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.replaceModeCheckBox = New System.Windows.Forms.CheckBox()
    Me.indentedInputCheckBox = New System.Windows.Forms.CheckBox()
    Me.singleLineCheckBox = New System.Windows.Forms.CheckBox()
    Me.multiLineCheckBox = New System.Windows.Forms.CheckBox()
    Me.ignoreCaseCheckBox = New System.Windows.Forms.CheckBox()
    Me.cultureInvariantCheckBox = New System.Windows.Forms.CheckBox()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.regExTextBox = New System.Windows.Forms.TextBox()
    Me.repExTextBox = New System.Windows.Forms.TextBox()
    Me.repExLabel = New System.Windows.Forms.Label()
    Me.regExLabel = New System.Windows.Forms.Label()
    CType(Me.sbpStatus, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.sbpMatches, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.sbpExecutionTime, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.sbpContext, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.copyContextMenu.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.SuspendLayout()
    '
    'statusBar
    '
    Me.statusBar.Location = New System.Drawing.Point(0, 470)
    Me.statusBar.Name = "statusBar"
    Me.statusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpStatus, Me.sbpMatches, Me.sbpExecutionTime, Me.sbpContext})
    Me.statusBar.ShowPanels = True
    Me.statusBar.Size = New System.Drawing.Size(668, 22)
    Me.statusBar.TabIndex = 3
    Me.statusBar.Text = "statusBar"
    '
    'sbpStatus
    '
    Me.sbpStatus.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
    Me.sbpStatus.Name = "sbpStatus"
    Me.sbpStatus.Text = "準備完了"
    Me.sbpStatus.Width = 621
    '
    'sbpMatches
    '
    Me.sbpMatches.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
    Me.sbpMatches.MinWidth = 0
    Me.sbpMatches.Name = "sbpMatches"
    Me.sbpMatches.Width = 10
    '
    'sbpExecutionTime
    '
    Me.sbpExecutionTime.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
    Me.sbpExecutionTime.MinWidth = 0
    Me.sbpExecutionTime.Name = "sbpExecutionTime"
    Me.sbpExecutionTime.Width = 10
    '
    'sbpContext
    '
    Me.sbpContext.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
    Me.sbpContext.MinWidth = 0
    Me.sbpContext.Name = "sbpContext"
    Me.sbpContext.Width = 10
    '
    'columnHeader1
    '
    Me.columnHeader1.Text = "ID"
    Me.columnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'columnHeader2
    '
    Me.columnHeader2.Text = "長さ"
    Me.columnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'resultsLabel
    '
    Me.resultsLabel.AutoSize = True
    Me.resultsLabel.Location = New System.Drawing.Point(317, 115)
    Me.resultsLabel.Name = "resultsLabel"
    Me.resultsLabel.Size = New System.Drawing.Size(65, 12)
    Me.resultsLabel.TabIndex = 2
    Me.resultsLabel.Text = "番号の設定"
    '
    'exportResultsButton
    '
    Me.exportResultsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.exportResultsButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
    Me.exportResultsButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.exportResultsButton.Font = New System.Drawing.Font("ＭＳ UI ゴシック", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.exportResultsButton.ForeColor = System.Drawing.Color.Blue
    Me.exportResultsButton.Location = New System.Drawing.Point(500, 304)
    Me.exportResultsButton.Name = "exportResultsButton"
    Me.exportResultsButton.Size = New System.Drawing.Size(120, 25)
    Me.exportResultsButton.TabIndex = 32
    Me.exportResultsButton.Text = "名前を付けて保存"
    Me.exportResultsButton.UseVisualStyleBackColor = True
    '
    'resultListView
    '
    Me.resultListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.resultListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader3, Me.columnHeader1, Me.columnHeader2})
    Me.resultListView.FullRowSelect = True
    Me.resultListView.GridLines = True
    Me.resultListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
    Me.resultListView.HideSelection = False
    Me.resultListView.Location = New System.Drawing.Point(4, 329)
    Me.resultListView.MultiSelect = False
    Me.resultListView.Name = "resultListView"
    Me.resultListView.Size = New System.Drawing.Size(658, 135)
    Me.resultListView.TabIndex = 1
    Me.resultListView.UseCompatibleStateImageBehavior = False
    Me.resultListView.View = System.Windows.Forms.View.Details
    '
    'columnHeader3
    '
    Me.columnHeader3.Text = "一致した値"
    Me.columnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.columnHeader3.Width = 350
    '
    'resultsListLabel
    '
    Me.resultsListLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.resultsListLabel.AutoSize = True
    Me.resultsListLabel.Location = New System.Drawing.Point(9, 311)
    Me.resultsListLabel.Name = "resultsListLabel"
    Me.resultsListLabel.Size = New System.Drawing.Size(65, 12)
    Me.resultsListLabel.TabIndex = 0
    Me.resultsListLabel.Text = "結果リスト"
    '
    'copyGeneric2MenuItem
    '
    Me.copyGeneric2MenuItem.Name = "copyGeneric2MenuItem"
    Me.copyGeneric2MenuItem.Size = New System.Drawing.Size(151, 22)
    Me.copyGeneric2MenuItem.Tag = "2"
    Me.copyGeneric2MenuItem.Text = "コピー2"
    '
    'copyContextMenu
    '
    Me.copyContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
    Me.copyContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.copyGeneric1MenuItem, Me.copyGeneric2MenuItem})
    Me.copyContextMenu.Name = "copyContextMenu1"
    Me.copyContextMenu.Size = New System.Drawing.Size(152, 48)
    '
    'copyGeneric1MenuItem
    '
    Me.copyGeneric1MenuItem.Name = "copyGeneric1MenuItem"
    Me.copyGeneric1MenuItem.Size = New System.Drawing.Size(151, 22)
    Me.copyGeneric1MenuItem.Tag = "1"
    Me.copyGeneric1MenuItem.Text = "コピー1"
    '
    'textLabel
    '
    Me.textLabel.AutoSize = True
    Me.textLabel.Location = New System.Drawing.Point(20, 115)
    Me.textLabel.Name = "textLabel"
    Me.textLabel.Size = New System.Drawing.Size(65, 12)
    Me.textLabel.TabIndex = 1
    Me.textLabel.Text = "文字列(&T)："
    '
    'copyButton
    '
    Me.copyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.copyButton.Location = New System.Drawing.Point(707, 185)
    Me.copyButton.Name = "copyButton"
    Me.copyButton.Size = New System.Drawing.Size(75, 34)
    Me.copyButton.TabIndex = 17
    Me.copyButton.Text = "結果のコピー"
    Me.copyButton.UseVisualStyleBackColor = True
    Me.copyButton.Visible = False
    '
    'textRichTextBox
    '
    Me.textRichTextBox.HideSelection = False
    Me.textRichTextBox.Location = New System.Drawing.Point(4, 133)
    Me.textRichTextBox.Name = "textRichTextBox"
    Me.textRichTextBox.Size = New System.Drawing.Size(297, 170)
    Me.textRichTextBox.TabIndex = 1
    Me.textRichTextBox.Text = ""
    '
    'resultsRichTextBox
    '
    Me.resultsRichTextBox.HideSelection = False
    Me.resultsRichTextBox.Location = New System.Drawing.Point(307, 133)
    Me.resultsRichTextBox.Name = "resultsRichTextBox"
    Me.resultsRichTextBox.ReadOnly = True
    Me.resultsRichTextBox.Size = New System.Drawing.Size(355, 170)
    Me.resultsRichTextBox.TabIndex = 3
    Me.resultsRichTextBox.Text = ""
    '
    'SaveFileDialog1
    '
    Me.SaveFileDialog1.DefaultExt = "csv"
    Me.SaveFileDialog1.Filter = "CSV ファイル(*.csv)|*.csv|すべてのファイル(*.*)|*.*"
    '
    'toolTip1
    '
    Me.toolTip1.IsBalloon = True
    Me.toolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
    Me.toolTip1.ToolTipTitle = "ヒント"
    '
    'Button1
    '
    Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Button1.Location = New System.Drawing.Point(567, 66)
    Me.Button1.Name = "button1"
    Me.Button1.Size = New System.Drawing.Size(84, 34)
    Me.Button1.TabIndex = 43
    Me.Button1.Text = "ヘルプ(&H)"
    Me.toolTip1.SetToolTip(Me.Button1, "操作を実行します")
    '
    'regExLibraryButton
    '
    Me.regExLibraryButton.AutoSize = True
    Me.regExLibraryButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
    Me.regExLibraryButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.regExLibraryButton.Font = New System.Drawing.Font("ＭＳ UI ゴシック", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.regExLibraryButton.ForeColor = System.Drawing.Color.Blue
    Me.regExLibraryButton.Location = New System.Drawing.Point(496, 9)
    Me.regExLibraryButton.Name = "regExLibraryButton"
    Me.regExLibraryButton.Size = New System.Drawing.Size(103, 25)
    Me.regExLibraryButton.TabIndex = 45
    Me.regExLibraryButton.Text = "パターンコレクション"
    Me.toolTip1.SetToolTip(Me.regExLibraryButton, "パターン集を開きます")
    Me.regExLibraryButton.UseVisualStyleBackColor = True
    '
    'Button2
    '
    Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Button2.Location = New System.Drawing.Point(446, 66)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(85, 34)
    Me.Button2.TabIndex = 44
    Me.Button2.Text = "閉じる"
    Me.toolTip1.SetToolTip(Me.Button2, "操作を実行します")
    '
    'testButton
    '
    Me.testButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.testButton.Location = New System.Drawing.Point(315, 66)
    Me.testButton.Name = "testButton"
    Me.testButton.Size = New System.Drawing.Size(92, 34)
    Me.testButton.TabIndex = 42
    Me.testButton.Text = "开始查找"
    Me.toolTip1.SetToolTip(Me.testButton, "正規表現を実行します")
    '
    'replaceButton
    '
    Me.replaceButton.Location = New System.Drawing.Point(315, 10)
    Me.replaceButton.Name = "replaceButton"
    Me.replaceButton.Size = New System.Drawing.Size(75, 20)
    Me.replaceButton.TabIndex = 46
    '
    'usagesButton
    '
    Me.usagesButton.Location = New System.Drawing.Point(400, 10)
    Me.usagesButton.Name = "usagesButton"
    Me.usagesButton.Size = New System.Drawing.Size(75, 20)
    Me.usagesButton.TabIndex = 47
    '
    'UsagesContextMenuStrip
    '
    Me.UsagesContextMenuStrip.Name = "UsagesContextMenuStrip"
    '
    'replaceModeCheckBox
    '
    Me.replaceModeCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.replaceModeCheckBox.AutoSize = True
    Me.replaceModeCheckBox.Enabled = False
    Me.replaceModeCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.replaceModeCheckBox.Location = New System.Drawing.Point(202, 83)
    Me.replaceModeCheckBox.Name = "replaceModeCheckBox"
    Me.replaceModeCheckBox.Size = New System.Drawing.Size(78, 17)
    Me.replaceModeCheckBox.TabIndex = 41
    Me.replaceModeCheckBox.Text = "置換モード"
    Me.toolTip1.SetToolTip(Me.replaceModeCheckBox, "置換パターンで置換を行います")
    '
    'indentedInputCheckBox
    '
    Me.indentedInputCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.indentedInputCheckBox.AutoSize = True
    Me.indentedInputCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.indentedInputCheckBox.Location = New System.Drawing.Point(202, 60)
    Me.indentedInputCheckBox.Name = "indentedInputCheckBox"
    Me.indentedInputCheckBox.Size = New System.Drawing.Size(78, 17)
    Me.indentedInputCheckBox.TabIndex = 40
    Me.indentedInputCheckBox.Text = "空白要素"
    Me.toolTip1.SetToolTip(Me.indentedInputCheckBox, "パターン内のエスケープされていない空白を無視し、# 以降をコメントとして扱います")
    '
    'singleLineCheckBox
    '
    Me.singleLineCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.singleLineCheckBox.AutoSize = True
    Me.singleLineCheckBox.Checked = True
    Me.singleLineCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
    Me.singleLineCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.singleLineCheckBox.Location = New System.Drawing.Point(125, 81)
    Me.singleLineCheckBox.Name = "singleLineCheckBox"
    Me.singleLineCheckBox.Size = New System.Drawing.Size(78, 17)
    Me.singleLineCheckBox.TabIndex = 39
    Me.singleLineCheckBox.Text = "単一行"
    Me.toolTip1.SetToolTip(Me.singleLineCheckBox, ". が改行を含むすべての文字に一致します")
    '
    'multiLineCheckBox
    '
    Me.multiLineCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.multiLineCheckBox.AutoSize = True
    Me.multiLineCheckBox.Checked = True
    Me.multiLineCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
    Me.multiLineCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.multiLineCheckBox.Location = New System.Drawing.Point(125, 60)
    Me.multiLineCheckBox.Name = "multiLineCheckBox"
    Me.multiLineCheckBox.Size = New System.Drawing.Size(78, 17)
    Me.multiLineCheckBox.TabIndex = 38
    Me.multiLineCheckBox.Text = "複数行"
    Me.toolTip1.SetToolTip(Me.multiLineCheckBox, "^ と $ が各行の先頭と末尾に一致します")
    '
    'ignoreCaseCheckBox
    '
    Me.ignoreCaseCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.ignoreCaseCheckBox.AutoSize = True
    Me.ignoreCaseCheckBox.Checked = True
    Me.ignoreCaseCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
    Me.ignoreCaseCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.ignoreCaseCheckBox.Location = New System.Drawing.Point(15, 59)
    Me.ignoreCaseCheckBox.Name = "ignoreCaseCheckBox"
    Me.ignoreCaseCheckBox.Size = New System.Drawing.Size(90, 17)
    Me.ignoreCaseCheckBox.TabIndex = 36
    Me.ignoreCaseCheckBox.Text = "大文字小文字を無視"
    Me.toolTip1.SetToolTip(Me.ignoreCaseCheckBox, "大文字と小文字を区別しません")
    '
    'cultureInvariantCheckBox
    '
    Me.cultureInvariantCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.cultureInvariantCheckBox.AutoSize = True
    Me.cultureInvariantCheckBox.Checked = True
    Me.cultureInvariantCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
    Me.cultureInvariantCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.cultureInvariantCheckBox.Location = New System.Drawing.Point(15, 81)
    Me.cultureInvariantCheckBox.Name = "cultureInvariantCheckBox"
    Me.cultureInvariantCheckBox.Size = New System.Drawing.Size(102, 17)
    Me.cultureInvariantCheckBox.TabIndex = 37
    Me.cultureInvariantCheckBox.Text = "固定言語"
    Me.toolTip1.SetToolTip(Me.cultureInvariantCheckBox, "言語による文化的な違いを無視して比較します")
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.regExTextBox)
    Me.GroupBox1.Controls.Add(Me.repExTextBox)
    Me.GroupBox1.Controls.Add(Me.Button1)
    Me.GroupBox1.Controls.Add(Me.regExLibraryButton)
    Me.GroupBox1.Controls.Add(Me.repExLabel)
    Me.GroupBox1.Controls.Add(Me.Button2)
    Me.GroupBox1.Controls.Add(Me.testButton)
    Me.GroupBox1.Controls.Add(Me.replaceModeCheckBox)
    Me.GroupBox1.Controls.Add(Me.indentedInputCheckBox)
    Me.GroupBox1.Controls.Add(Me.singleLineCheckBox)
    Me.GroupBox1.Controls.Add(Me.multiLineCheckBox)
    Me.GroupBox1.Controls.Add(Me.ignoreCaseCheckBox)
    Me.GroupBox1.Controls.Add(Me.cultureInvariantCheckBox)
    Me.GroupBox1.Controls.Add(Me.regExLabel)
    Me.GroupBox1.Controls.Add(Me.replaceButton)
    Me.GroupBox1.Controls.Add(Me.usagesButton)
    Me.GroupBox1.Location = New System.Drawing.Point(4, 0)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(658, 107)
    Me.GroupBox1.TabIndex = 4
    Me.GroupBox1.TabStop = False
    '
    'regExTextBox
    '
    Me.regExTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.regExTextBox.HideSelection = False
    Me.regExTextBox.Location = New System.Drawing.Point(6, 33)
    Me.regExTextBox.Name = "regExTextBox"
    Me.regExTextBox.Size = New System.Drawing.Size(291, 21)
    Me.regExTextBox.TabIndex = 35
    '
    'repExTextBox
    '
    Me.repExTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.repExTextBox.HideSelection = False
    Me.repExTextBox.Location = New System.Drawing.Point(303, 33)
    Me.repExTextBox.Name = "repExTextBox"
    Me.repExTextBox.Size = New System.Drawing.Size(348, 21)
    Me.repExTextBox.TabIndex = 32
    '
    'repExLabel
    '
    Me.repExLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.repExLabel.AutoSize = True
    Me.repExLabel.Cursor = System.Windows.Forms.Cursors.Default
    Me.repExLabel.Location = New System.Drawing.Point(329, 16)
    Me.repExLabel.Name = "repExLabel"
    Me.repExLabel.Size = New System.Drawing.Size(65, 12)
    Me.repExLabel.TabIndex = 34
    Me.repExLabel.Text = "置換パターン"
    '
    'regExLabel
    '
    Me.regExLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.regExLabel.AutoSize = True
    Me.regExLabel.Cursor = System.Windows.Forms.Cursors.Default
    Me.regExLabel.Location = New System.Drawing.Point(6, 14)
    Me.regExLabel.Name = "regExLabel"
    Me.regExLabel.Size = New System.Drawing.Size(77, 12)
    Me.regExLabel.TabIndex = 33
    Me.regExLabel.Text = "正規表現(&R)："
    '
    'RegExTest
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(668, 492)
    Me.Controls.Add(Me.textRichTextBox)
    Me.Controls.Add(Me.exportResultsButton)
    Me.Controls.Add(Me.copyButton)
    Me.Controls.Add(Me.resultListView)
    Me.Controls.Add(Me.resultsListLabel)
    Me.Controls.Add(Me.resultsRichTextBox)
    Me.Controls.Add(Me.resultsLabel)
    Me.Controls.Add(Me.textLabel)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.statusBar)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.KeyPreview = True
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.MinimumSize = New System.Drawing.Size(600, 388)
    Me.Name = "RegExTest"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "正規表現テスト"
    CType(Me.sbpStatus, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.sbpMatches, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.sbpExecutionTime, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.sbpContext, System.ComponentModel.ISupportInitialize).EndInit()
    Me.copyContextMenu.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
End Class
