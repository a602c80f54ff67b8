Imports Microsoft.Office.Interop
Imports System
Imports System.Threading.Thread
Imports System.Drawing.Bitmap
Partial Public Class PLDYword
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cPrint As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cXD As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents FSR1 As System.Windows.Forms.RadioButton
    Friend WithEvents FSR2 As System.Windows.Forms.RadioButton
    Friend WithEvents cPDFpath As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' 查找当前鼠标选择行的索引
    ''' </summary>
    ''' <param name="x"></param>
    ''' <param name="y"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCurrentCell(ByVal x As Integer, ByVal y As Integer) As Integer


        ' Returns -1 when the point lies in no row, so callers must check for -1 before using it
        ' as an index.
        GetCurrentCell = -1 '初始值为负，不选中任何行 
        '循环判断鼠标所在行号 
       
        For i As Integer = 0 To Me.DataGridView.Rows.Count - 1

            ' x and y must be in the grid's client coordinates. With False the full row rectangle
            ' is used, so a row only partly scrolled into view still matches. Rows not displayed
            ' give an empty rectangle and never match.
            Dim dvColumns As Rectangle = Me.DataGridView.GetRowDisplayRectangle(i, False) '获取当前行所在位置和高度 
            If dvColumns.Contains(x, y) Then '如果在y范围内，则判断为选中 
                GetCurrentCell = i
                Exit For '跳出循环 
            End If
        Next

    End Function


    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
       Public Function ExistFileName(ByVal Row() As DataGridViewRow, ByVal S1 As String, ByVal S2 As String) As Boolean
        Dim b As Boolean = False
        ' Any exception is swallowed and reported as no duplicate. An empty row array also returns
        ' False.
        Try
            ' Column 1 is matched against S1 and column 0 against S2.
            If (From r In Row Where (S1 = r.Cells(1).Value AndAlso S2 = r.Cells(0).Value) Select r).Any Then
                b = True
            End If
        Catch ex As Exception
        End Try
        Return b
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Dim SendKeyError As Boolean
    ''' <summary>
    ''' Typing in TextBox1 selects RadioButton2. Setting SendKeyError first lets code change the
    ''' text without switching that option.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If SendKeyError = False Then RadioButton2.Checked = True
    End Sub
End Class
