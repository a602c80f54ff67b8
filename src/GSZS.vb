' Declares part of a Windows Forms dialog: a constructor that only calls InitializeComponent, a
' Dispose override that releases the component container, the controls as Friend WithEvents
' fields, and private Excel interop fields. The Excel fields start empty or Nothing, so any code
' using them must assign a workbook and ranges first.
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GSZS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any setup added to this constructor must come after InitializeComponent so that it runs
    ''' after the designer's initialization.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only when disposing is True, meaning Dispose was called
            ' explicitly rather than from the finalizer, and only if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes the base Form run its own cleanup even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses, and assigning a new
    ''' control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents QD As System.Windows.Forms.Button
    Friend WithEvents TC As System.Windows.Forms.Button
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BZ As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents 字符 As System.Windows.Forms.TabPage
    Friend WithEvents 从文本中逐个挑出数 As System.Windows.Forms.LinkLabel
    Friend WithEvents 根据固定间隔符取字符串 As System.Windows.Forms.LinkLabel
    Friend WithEvents 日期 As System.Windows.Forms.TabPage
    Friend WithEvents 不足15分钟按15分钟计费 As System.Windows.Forms.LinkLabel
    Friend WithEvents Vloop逆向查找 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 合并单元格查询 As System.Windows.Forms.LinkLabel
    Friend WithEvents 合并单元格求和 As System.Windows.Forms.LinkLabel
    Friend WithEvents 根据名称匹配图片 As System.Windows.Forms.LinkLabel
    Friend WithEvents 单行转多行 As System.Windows.Forms.LinkLabel
    Friend WithEvents 个人所得税_2018年10至12月版 As System.Windows.Forms.LinkLabel
    Friend WithEvents 个人所得税_2019年新版 As System.Windows.Forms.LinkLabel
    Friend WithEvents 根据固定间隔符统计数量 As System.Windows.Forms.LinkLabel
    Friend WithEvents 银行卡号校验 As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' lj starts as an empty string rather than Nothing, so string operations on it do not fail
    ''' before it is set.
    ''' </summary>
    Dim lj As String = ""
    ''' <summary>
    ''' skb has no initializer and stays Nothing until assigned, so members reached through it fail
    ''' with a NullReferenceException before then.
    ''' </summary>
    Dim skb As Excel.Workbook
    ''' <summary>
    ''' yd, fw, fw2 and fw3 hold Excel ranges and start as Nothing, so each must be assigned or
    ''' checked before use.
    ''' </summary>
    Dim yd As Excel.Range = Nothing
    Dim fw As Excel.Range = Nothing
    Dim fw2 As Excel.Range = Nothing
    Dim fw3 As Excel.Range = Nothing
End Class
