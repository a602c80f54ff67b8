#Region "Imports 表达式"
Imports System.Net
Imports System.IO
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LXBZ
    Inherits System.Windows.Forms.Form

#Region "全局变量"

    Public TPDZ() As String
    Dim closeFlag As Boolean = False
    ''' <summary>
    ''' One WebClient is created per form instance, and it is shared by every use of wc in this
    ''' class.
    ''' </summary>
    Dim wc As New WebClient
    ''' <summary>
    ''' responseStream and mysr start as Nothing and hold no stream until something assigns them.
    ''' </summary>
    Dim responseStream As Stream
    Dim mysr As StreamReader
    Dim x64 As Boolean = True

#End Region

#Region "窗体执行"

    ''' <summary>
    ''' InitializeComponent must run first, since every control field stays Nothing until it does.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub

#End Region

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the components throws;
        ' components are only released when disposing is True, never from a finalizer call.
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.下载 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.JD = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ChkUseBT = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.需要读取tags = New System.Windows.Forms.CheckBox()
        Me.是否覆盖已存在文档 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        '下载
        '
        Me.下载.Cursor = System.Windows.Forms.Cursors.Hand
        Me.下载.Location = New System.Drawing.Point(43, 120)
        Me.下载.Name = "下载"
        Me.下载.Size = New System.Drawing.Size(73, 23)
        Me.下载.TabIndex = 0
        Me.下载.Text = "终极下载"
        Me.ToolTip1.SetToolTip(Me.下载, "连接QQ群今日分享获得密码")
        Me.下载.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "请选择保存路径/终极密码"
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(12, 25)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(315, 21)
        Me.Text1.TabIndex = 16
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Command3.Location = New System.Drawing.Point(333, 22)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(65, 25)
        Me.Command3.TabIndex = 15
        Me.Command3.Text = "文件夹"
        Me.ToolTip1.SetToolTip(Me.Command3, "")
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Location = New System.Drawing.Point(311, 120)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(81, 23)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "取消"
        Me.ToolTip1.SetToolTip(Me.Button3, "")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 82)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(395, 10)
        Me.ProgressBar1.TabIndex = 18
        Me.ProgressBar1.Visible = False
        '
        'JD
        '
        Me.JD.Location = New System.Drawing.Point(1, 50)
        Me.JD.Name = "JD"
        Me.JD.Size = New System.Drawing.Size(397, 29)
        Me.JD.TabIndex = 19
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox1.Location = New System.Drawing.Point(12, 98)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1.TabIndex = 20
        Me.CheckBox1.Text = "获取密码"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "提示"
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(175, 120)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 23)
        Me.Button1.TabIndex = 21
        Me.Button1.Text = "获取密码"
        Me.ToolTip1.SetToolTip(Me.Button1, "连接QQ群今日分享获得密码")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ChkUseBT
        '
        Me.ChkUseBT.AutoSize = True
        Me.ChkUseBT.Checked = True
        Me.ChkUseBT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkUseBT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChkUseBT.Location = New System.Drawing.Point(138, 98)
        Me.ChkUseBT.Name = "ChkUseBT"
        Me.ChkUseBT.Size = New System.Drawing.Size(252, 16)
        Me.ChkUseBT.TabIndex = 22
        Me.ChkUseBT.Text = "使用下载器下载,点此获得下载器(需要非网页下载)"
        Me.ChkUseBT.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(14, 52)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(166, 23)
        Me.Button2.TabIndex = 23
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        '需要读取tags
        '
        Me.需要读取tags.AutoSize = True
        Me.需要读取tags.Location = New System.Drawing.Point(12, 152)
        Me.需要读取tags.Name = "需要读取tags"
        Me.需要读取tags.Size = New System.Drawing.Size(96, 16)
        Me.需要读取tags.Text = "需要读取tags"
        '
        '是否覆盖已存在文档
        '
        Me.是否覆盖已存在文档.AutoSize = True
        Me.是否覆盖已存在文档.Location = New System.Drawing.Point(175, 152)
        Me.是否覆盖已存在文档.Name = "是否覆盖已存在文档"
        Me.是否覆盖已存在文档.Size = New System.Drawing.Size(132, 16)
        Me.是否覆盖已存在文档.Text = "是否覆盖已存在文档"
        '
        'LXBZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button3
        Me.ClientSize = New System.Drawing.Size(408, 176)
        Me.Controls.Add(Me.需要读取tags)
        Me.Controls.Add(Me.是否覆盖已存在文档)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ChkUseBT)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.JD)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.下载)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyPreview = True
        Me.Name = "LXBZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "光盘与软件下载/获取密码"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 下载 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' MaxLength 0 removes the TextBox's usual 32767-character limit on typed input.
    ''' </summary>
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its DialogResult is Cancel, so when the form is shown with ShowDialog, clicking it also
    ''' closes the dialog with Cancel.
    ''' </summary>
    Public WithEvents Command3 As System.Windows.Forms.Button
    ''' <summary>
    ''' The form's CancelButton, so pressing Esc clicks it.
    ''' </summary>
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' It is hidden at start (Visible = False) and must be shown before any progress is visible.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' It has no text at start and overlaps the hidden Button2 at nearly the same position.
    ''' </summary>
    Friend WithEvents JD As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' It starts checked.
    ''' </summary>
    Friend WithEvents ChkUseBT As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents 需要读取tags As System.Windows.Forms.CheckBox
    Friend WithEvents 是否覆盖已存在文档 As System.Windows.Forms.CheckBox
End Class
