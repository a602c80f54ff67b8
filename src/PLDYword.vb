' Lists Word documents that match typed file patterns in the grid DG, lets the user take rows off
' the list, and splits each listed document into smaller documents of a chosen page count through
' Word automation. Column 0 of each row holds the file name and column 1 its folder, and both
' ExistFileName and the split routine read rows in that layout. Typing a pattern refills the grid,
' and Button3 then walks the rows in order, opening each file, copying page ranges into new
' documents and saving them, all in one Word instance that it quits at the end.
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
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 查找当前鼠标选择行的索引
    ''' </summary>
    ''' <param name="x"></param>
    ''' <param name="y"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCurrentCell(ByVal x As Integer, ByVal y As Integer) As Integer


        GetCurrentCell = -1 '初始值为负，不选中任何行 
        '循环判断鼠标所在行号 
       
        For i As Integer = 0 To Me.DG.Rows.Count - 1

            ' A row that is not on screen gets an empty rectangle, so only rows visible in the
            ' grid can match; x and y must be in the grid's own client coordinates.
            Dim dvColumns As Rectangle = Me.DG.GetRowDisplayRectangle(i, False) '获取当前行所在位置和高度 
            If dvColumns.Contains(x, y) Then '如果在y范围内，则判断为选中 
                GetCurrentCell = i
                Exit For '跳出循环 
            End If
        Next

    End Function


    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
       ''' <summary>
       ''' Returns True when some row has folder S1 in column 1 and name S2 in column 0; any error
       ''' while reading the cells is swallowed and gives False.
       ''' </summary>
       Public Function ExistFileName(ByVal Row() As DataGridViewRow, ByVal S1 As String, ByVal S2 As String) As Boolean
        Dim b As Boolean = False
        Try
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

    ''' <summary>
    ''' While this is False, every edit of TextBox1 selects RadioButton2, so a typed folder becomes
    ''' the output target; when True, edits leave the choice as it is.
    ''' </summary>
    Dim SendKeyError As Boolean
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If SendKeyError = False Then RadioButton2.Checked = True
    End Sub

    ''' <summary>Lists the Word documents that the typed patterns name, as PLDY lists its workbooks.</summary>
    Private Sub FileMask_Box_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileMask_Box.TextChanged
        PLDY.ListFiles(DG, FileMask_Box.Text, Search_Subdir.Checked)
    End Sub

    ''' <summary>
    ''' Splits each listed Word document into documents of NumericUpDown2 pages (single pages by default), saved as
    ''' name_1.docx, name_2.docx … beside it, or in the folder that TextBox1 names when RadioButton2 is chosen.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim wordApp As New Word.Application
        ' n is the number of pages per part: with 7 pages and n = 3, p runs 1, 4, 7 and gives
        ' parts _1 (pages 1–3), _2 (4–6) and _3 (page 7), the suffix being (p - 1) \ n + 1, e.g. 3
        ' \ 3 + 1 = 2 for p = 4.
        Dim n As Integer = CInt(NumericUpDown2.Value)
        For Each r As DataGridViewRow In DG.Rows
            ' The placeholder row at the end of the grid has no values and is skipped.
            If r.IsNewRow Then Continue For
            Dim file = IO.Path.Combine(CStr(r.Cells(1).Value), CStr(r.Cells(0).Value))
            Dim folder = If(RadioButton2.Checked, TextBox1.Text, CStr(r.Cells(1).Value))
            Dim doc As Word.Document = wordApp.Documents.Open(file)
            ' Word's own layout decides the page count, so it can differ from what another program
            ' shows.
            Dim pages = doc.ComputeStatistics(Word.WdStatistic.wdStatisticPages)
            For p = 1 To pages Step n
                Dim a = doc.GoTo(Word.WdGoToItem.wdGoToPage, Word.WdGoToDirection.wdGoToAbsolute, p).Start
                ' A part ends where page p + n starts, or at the end of the document for the last
                ' part.
                Dim b = If(p + n > pages, doc.Content.End, doc.GoTo(Word.WdGoToItem.wdGoToPage, Word.WdGoToDirection.wdGoToAbsolute, p + n).Start)
                ' A trailing page-break character (ChrW(12)) is left out so the part does not end
                ' with an empty page.
                If b > a AndAlso doc.Range(b - 1, b).Text = ChrW(12) Then b -= 1
                Dim part As Word.Document = wordApp.Documents.Add()
                ' Copying FormattedText keeps the text's formatting without using the clipboard.
                part.Content.FormattedText = doc.Range(a, b).FormattedText
                part.SaveAs2(IO.Path.Combine(folder, IO.Path.GetFileNameWithoutExtension(file) & "_" & ((p - 1) \ n + 1) & ".docx"))
                part.Close(False)
            Next
            ' The source is closed without saving, so it stays unchanged.
            doc.Close(False)
        Next
        wordApp.Quit()
        MsgBox("完成！", MsgBoxStyle.Information, "提示")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ShowHelp(Me)
    End Sub

    ''' <summary>Takes the rows of the selected cells off the list.</summary>
    Private Sub 清除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 清除.Click
        ' The rows are collected into a list before any are removed, Distinct removes a row with
        ' several selected cells only once, and the new row is left out because the grid does not
        ' allow removing it.
        For Each row In DG.SelectedCells.Cast(Of DataGridViewCell).Select(Function(c) c.OwningRow).Distinct().Where(Function(x) Not x.IsNewRow).ToList()
            DG.Rows.Remove(row)
        Next
    End Sub
End Class
