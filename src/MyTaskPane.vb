' Holds the designer-generated half of the MyTaskPane user control: the toolstrip menu items and
' separators, a System.Timers.Timer, fields for click counting and the current Excel workbook and
' sheet, and the disposal override that releases the component container before the base control.
Imports System.Resources
Imports System.ComponentModel
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Tools.Excel
Imports Excel = Microsoft.Office.Interop.Excel
Imports ZXing
Imports System.Threading
Imports System.Timers
Imports System.Math
Imports System.Security.Cryptography
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MyTaskPane
    Inherits System.Windows.Forms.UserControl

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that methods of the class can subscribe to these items' events
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 表格排序定位ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 调整表格列次序ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除表格ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 分割表格ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表格目录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 改名ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打开文档所在文件夹ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关闭其他工作簿ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关闭所有工作簿ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新建工作簿ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关闭ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator

    Private ClickCount As Integer
    Private judgeDbClick As Boolean
    ''' <summary>
    ''' A System.Timers.Timer raises Elapsed on a thread-pool thread unless its SynchronizingObject
    ''' is set, so a handler that touches controls needs to marshal back to the UI thread.
    ''' </summary>
    Friend WithEvents Timer1 As System.Timers.Timer
    Private CurBook As Excel.Workbook  '代码所在的工作簿
    Private CurSheet As Excel.Worksheet  '代码所在的工作表
    Private SystemClosing As Boolean
    Private CurBookName As String

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), never
            ' from a finalizer, and is skipped when it is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
