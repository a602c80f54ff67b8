Imports System.Windows.Forms.DragDropEffects '表格对比代码  
Imports System.Reflection.Assembly
Imports System.Drawing.Color '表格对比代码  
Imports Microsoft.Office.Interop
Partial Public Class BGBJ

    Private 比较方式 As Integer
    Private 工作簿1 As Excel.Workbook
    Private 工作簿2 As Excel.Workbook
    Private 文件路径 As String
    Private 区域1 As Excel.Range
    Private 区域2 As Excel.Range

    ''' <summary>
    ''' Command3 is also the form's CancelButton, so pressing Esc closes the dialog too.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command3.Click
        Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        公共模块.窗体操作(Me)
    End Sub

    ''' <summary>
    ''' Choosing the browse option clears 文件路径, so a file picked earlier is not reused.
    ''' </summary>
    Private Sub Option3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option3.Click
        文件路径 = ""
    End Sub

End Class
