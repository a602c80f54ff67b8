<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CJTH
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.对照表 = New System.Windows.Forms.TabPage()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.DZBdyg = New System.Windows.Forms.CheckBox()
        Me.DZBxsz = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.增加行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除当前行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.普通 = New System.Windows.Forms.TabPage()
        Me.cDYG = New System.Windows.Forms.CheckBox()
        Me.ZenZi = New System.Windows.Forms.CheckBox()
        Me.CZ = New System.Windows.Forms.TextBox()
        Me.TH = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.XSZ = New System.Windows.Forms.CheckBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.FW = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.对照表.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.普通.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(214, 262)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 29)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = ""
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(397, 262)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(69, 29)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = ""
        Me.Button2.UseVisualStyleBackColor = True
        '
        '对照表
        '
        Me.对照表.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.对照表.Controls.Add(Me.ProgressBar1)
        Me.对照表.Controls.Add(Me.DZBdyg)
        Me.对照表.Controls.Add(Me.DZBxsz)
        Me.对照表.Controls.Add(Me.Label4)
        Me.对照表.Controls.Add(Me.Button3)
        Me.对照表.Controls.Add(Me.DataGridView1)
        Me.对照表.Location = New System.Drawing.Point(4, 22)
        Me.对照表.Name = "对照表"
        Me.对照表.Padding = New System.Windows.Forms.Padding(3)
        Me.对照表.Size = New System.Drawing.Size(465, 232)
        Me.对照表.TabIndex = 1
        Me.对照表.Text = "对照表"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 222)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(462, 8)
        Me.ProgressBar1.TabIndex = 17
        '
        'DZBdyg
        '
        Me.DZBdyg.AutoSize = True
        Me.DZBdyg.Location = New System.Drawing.Point(13, 203)
        Me.DZBdyg.Name = "DZBdyg"
        Me.DZBdyg.Size = New System.Drawing.Size(84, 16)
        Me.DZBdyg.TabIndex = 16
        Me.DZBdyg.Text = ""
        Me.DZBdyg.UseVisualStyleBackColor = True
        '
        'DZBxsz
        '
        Me.DZBxsz.AutoSize = True
        Me.DZBxsz.Location = New System.Drawing.Point(13, 184)
        Me.DZBxsz.Name = "DZBxsz"
        Me.DZBxsz.Size = New System.Drawing.Size(396, 16)
        Me.DZBxsz.TabIndex = 15
        Me.DZBxsz.Text = ""
        Me.DZBxsz.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = ""
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Location = New System.Drawing.Point(328, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(124, 25)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = ""
        Me.Button3.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(3, 31)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(459, 146)
        Me.DataGridView1.TabIndex = 3
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 200
        '
        'Column2
        '
        Me.Column2.HeaderText = ""
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.Width = 220
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.增加行ToolStripMenuItem, Me.删除当前行ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(137, 48)
        '
        '增加行ToolStripMenuItem
        '
        Me.增加行ToolStripMenuItem.Name = "增加行ToolStripMenuItem"
        Me.增加行ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.增加行ToolStripMenuItem.Text = ""
        '
        '删除当前行ToolStripMenuItem
        '
        Me.删除当前行ToolStripMenuItem.Name = "删除当前行ToolStripMenuItem"
        Me.删除当前行ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.删除当前行ToolStripMenuItem.Text = ""
        '
        '普通
        '
        Me.普通.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.普通.Controls.Add(Me.cDYG)
        Me.普通.Controls.Add(Me.ZenZi)
        Me.普通.Controls.Add(Me.CZ)
        Me.普通.Controls.Add(Me.TH)
        Me.普通.Controls.Add(Me.Label1)
        Me.普通.Controls.Add(Me.GroupBox1)
        Me.普通.Controls.Add(Me.Label2)
        Me.普通.ForeColor = System.Drawing.SystemColors.ControlText
        Me.普通.Location = New System.Drawing.Point(4, 22)
        Me.普通.Name = "普通"
        Me.普通.Padding = New System.Windows.Forms.Padding(3)
        Me.普通.Size = New System.Drawing.Size(465, 232)
        Me.普通.TabIndex = 0
        Me.普通.Text = "普通"
        '
        'cDYG
        '
        Me.cDYG.AutoSize = True
        Me.cDYG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cDYG.Location = New System.Drawing.Point(18, 45)
        Me.cDYG.Name = "cDYG"
        Me.cDYG.Size = New System.Drawing.Size(84, 16)
        Me.cDYG.TabIndex = 15
        Me.cDYG.Text = ""
        Me.cDYG.UseVisualStyleBackColor = True
        '
        'ZenZi
        '
        Me.ZenZi.AutoSize = True
        Me.ZenZi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZenZi.Location = New System.Drawing.Point(123, 44)
        Me.ZenZi.Name = "ZenZi"
        Me.ZenZi.Size = New System.Drawing.Size(336, 16)
        Me.ZenZi.TabIndex = 14
        Me.ZenZi.Text = ""
        Me.ZenZi.UseVisualStyleBackColor = True
        '
        'CZ
        '
        Me.CZ.Location = New System.Drawing.Point(71, 17)
        Me.CZ.Name = "CZ"
        Me.CZ.Size = New System.Drawing.Size(388, 21)
        Me.CZ.TabIndex = 8
        '
        'TH
        '
        Me.TH.Location = New System.Drawing.Point(71, 75)
        Me.TH.Name = "TH"
        Me.TH.Size = New System.Drawing.Size(388, 21)
        Me.TH.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.XSZ)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 112)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(454, 97)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'XSZ
        '
        Me.XSZ.AutoSize = True
        Me.XSZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XSZ.Location = New System.Drawing.Point(30, 46)
        Me.XSZ.Name = "XSZ"
        Me.XSZ.Size = New System.Drawing.Size(396, 16)
        Me.XSZ.TabIndex = 2
        Me.XSZ.Text = ""
        Me.XSZ.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton2.Location = New System.Drawing.Point(8, 71)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = ""
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton1.Location = New System.Drawing.Point(6, 24)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(311, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = ""
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = ""
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.普通)
        Me.TabControl1.Controls.Add(Me.对照表)
        Me.TabControl1.Location = New System.Drawing.Point(3, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(473, 258)
        Me.TabControl1.TabIndex = 7
        '
        'FW
        '
        Me.FW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FW.FormattingEnabled = True
        Me.FW.Items.AddRange(New Object() {"", "", ""})
        Me.FW.Location = New System.Drawing.Point(85, 266)
        Me.FW.Name = "FW"
        Me.FW.Size = New System.Drawing.Size(98, 20)
        Me.FW.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 269)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = ""
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button4.Location = New System.Drawing.Point(322, 262)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(69, 29)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = ""
        Me.Button4.UseVisualStyleBackColor = True
        '
        'CJTH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(479, 296)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.FW)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CJTH"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.对照表.ResumeLayout(False)
        Me.对照表.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.普通.ResumeLayout(False)
        Me.普通.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Windows.Forms.Button
    Friend WithEvents Button2 As Windows.Forms.Button
    Friend WithEvents 对照表 As Windows.Forms.TabPage
    Friend WithEvents Button3 As Windows.Forms.Button
    Friend WithEvents DataGridView1 As Windows.Forms.DataGridView
    Friend WithEvents 普通 As Windows.Forms.TabPage
    Friend WithEvents CZ As Windows.Forms.TextBox
    Friend WithEvents TH As Windows.Forms.TextBox
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As Windows.Forms.RadioButton
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents TabControl1 As Windows.Forms.TabControl
    Friend WithEvents FW As Windows.Forms.ComboBox
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents XSZ As Windows.Forms.CheckBox
    Friend WithEvents Column1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As Windows.Forms.ContextMenuStrip
    Friend WithEvents 增加行ToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除当前行ToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents DZBxsz As Windows.Forms.CheckBox
    Friend WithEvents ZenZi As Windows.Forms.CheckBox
    Friend WithEvents DZBdyg As Windows.Forms.CheckBox
    Friend WithEvents cDYG As Windows.Forms.CheckBox
    Friend WithEvents Button4 As Windows.Forms.Button
    Friend WithEvents ProgressBar1 As Windows.Forms.ProgressBar
End Class
