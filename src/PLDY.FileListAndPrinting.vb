' Lists files that match typed folder-and-mask patterns in the grid DG and prints the listed Excel
' workbooks sheet by sheet. Each edit of FileMask_Box rebuilds the grid through the shared
' ListFiles. Printing reads each row's name and folder columns. The option buttons, page numbers
' and TextBox1 drive one another through their change handlers, so setting one control can check,
' show or enable others.
Partial Public Class PLDY
    Inherits System.Windows.Forms.Form

    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents PrintAllPage As System.Windows.Forms.RadioButton
    Friend WithEvents PrintSomePage As System.Windows.Forms.RadioButton
    Friend WithEvents EndPage As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents StartPage As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label

    ''' <summary>
    ''' When True, the handlers that check another control skip that step, so code can set values
    ''' without setting off the chain of follow-on changes.
    ''' </summary>
    Dim suppressEvents As Boolean

    Private Sub 关闭_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click

        Me.Close()
    End Sub


    ''' <summary>
    ''' Tests each row's full display rectangle, converted to screen coordinates, so tx and ty must
    ''' be screen coordinates. A row not currently shown has an empty rectangle and never matches,
    ''' and -1 means no row was hit.
    ''' </summary>
    Private Function GetRowIndexInXY(ByVal tx As Integer, ByVal ty As Integer) As Integer
        For i = 0 To Me.DG.Rows.Count - 1
            If Me.DG.RectangleToScreen(Me.DG.GetRowDisplayRectangle(i, False)).Contains(tx, ty) Then
                Return i
            End If
        Next
        Return -1
    End Function


    Public Function ExistFileName(ByVal Row As DataGridViewRow(), ByVal S1 As String, ByVal S2 As String) As Boolean
        Try
            ' A row matches only when its first cell equals S1 and its second equals S2, the same
            ' name-and-folder pair that ListFiles writes.
            If Row.Where(Function(x) x.Cells(0).Value = S1 And x.Cells(1).Value = S2).Select(Function(x) x).Any Then
                Return True
            End If
            Return False
        Catch ex As Exception

        End Try
    End Function

    Private Sub Text2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Text2.Leave
        Text2.Visible = False
    End Sub

    Private Sub Page3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Option2.Checked Then EndPage.Visible = False : PrintSomePage.Checked = True : TextBox1.Enabled = False
    End Sub

    Private Sub Page1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Option2.CheckedChanged
        If Option2.Checked Then EndPage.Visible = False : TextBox1.Enabled = False
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If sender.Checked Then PrintAllPage.Checked = True : TextBox1.Enabled = False
    End Sub

    Private Sub Option3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Option3.CheckedChanged
        ' Showing EndPage makes printing use the StartPage-to-EndPage range instead of the single
        ' StartPage sheet.
        If Option3.Checked Then EndPage.Visible = True : EndPage.Enabled = True : TextBox1.Enabled = True
    End Sub

    Private Sub Option1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Option1.CheckedChanged
        ' There is no Checked test, so both checking and unchecking Option1 check Option2, which
        ' hides EndPage.
        If Not suppressEvents Then Option2.Checked = True
    End Sub

    Private Sub PrintSomePage_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PrintSomePage.CheckedChanged
        If Not suppressEvents AndAlso PrintSomePage.Checked Then Option3.Checked = True
    End Sub

    Private Sub Option4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Option4.CheckedChanged
        If Option4.Checked = True Then TextBox1.Enabled = True

    End Sub

    Private Sub StartPage_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles StartPage.ValueChanged
        ' Editing StartPage checks PrintSomePage, whose handler checks Option3, which shows
        ' EndPage and enables TextBox1.
        If Not suppressEvents Then PrintSomePage.Checked = True
    End Sub

    Private Sub EndPage_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EndPage.ValueChanged
        If Not suppressEvents Then PrintSomePage.Checked = True
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.TextChanged
        If Not suppressEvents Then Option4.Checked = True
    End Sub

    ''' <summary>
    ''' Lists the files that the typed patterns name (a folder and a mask such as D:\报表\*.xls, several split by ";"),
    ''' with those of the subfolders when Search_Subdir is ticked: name in the first column, folder in the second.
    ''' </summary>
    Private Sub FileMask_Box_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FileMask_Box.TextChanged
        ListFiles(DG, FileMask_Box.Text, Search_Subdir.Checked)
    End Sub

    Friend Shared Sub ListFiles(ByVal grid As DataGridView, ByVal patterns As String, ByVal subFolders As Boolean)
        ' Clearing first means each keystroke rebuilds the whole list rather than adding to it.
        grid.Rows.Clear()
        ' Each piece is trimmed and blank pieces are dropped, so a trailing or doubled ";" adds
        ' nothing.
        For Each pattern In Split(patterns, ";").Select(Function(p) Trim(p)).Where(Function(p) p <> "")
            ' For D:\报表\*.xls this gives folder D:\报表, and the mask *.xls is taken below.
            Dim folder = IO.Path.GetDirectoryName(pattern)
            If Not IO.Directory.Exists(folder) Then Continue For
            ' A pattern still being typed (a folder with no mask yet, or one whose subfolders cannot all be read) lists nothing.
            Dim files As String()
            Try
                files = IO.Directory.GetFiles(folder, IO.Path.GetFileName(pattern), If(subFolders, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly))
            Catch ex As Exception
                Continue For
            End Try
            For Each file In files
                ' A file already listed by an earlier pattern is skipped, so overlapping patterns
                ' such as *.xls and a*.xls list each file once.
                If Not grid.Rows.Cast(Of DataGridViewRow).Any(Function(x) x.Cells(0).Value = IO.Path.GetFileName(file) And x.Cells(1).Value = IO.Path.GetDirectoryName(file)) Then grid.Rows.Add(IO.Path.GetFileName(file), IO.Path.GetDirectoryName(file))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Prints the listed workbooks in NumericUpDown2 copies: all their sheets, or the sheets numbered StartPage to
    ''' EndPage (only StartPage while the end is not shown).
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Dim openBooks = GetOpenWorkbookNames()
        ' With EndPage hidden, last equals StartPage and only that sheet prints. With StartPage 2
        ' and EndPage 4 shown, sheets 2, 3 and 4 print.
        Dim last = If(EndPage.Visible, EndPage.Value, StartPage.Value)
        For Each r As DataGridViewRow In DG.Rows
            ' Rows without a file name are skipped, so no open is attempted for them.
            If IsEmptyValue(r.Cells(0).Value) Then Continue For
            Dim wb As Excel.Workbook = ExcelApp.Workbooks.Open(IO.Path.Combine(CStr(r.Cells(1).Value), CStr(r.Cells(0).Value)))
            For Each ws As Excel.Worksheet In wb.Worksheets
                ' When PrintAllPage is checked, every sheet prints and the range is ignored.
                If PrintAllPage.Checked OrElse (ws.Index >= StartPage.Value AndAlso ws.Index <= last) Then ws.PrintOut(Copies:=CInt(NumericUpDown2.Value))
            Next
            ' Only workbooks that were not open before printing are closed, without saving, so
            ' books the user already had open stay open.
            If Not openBooks.Contains(wb.Name) Then wb.Close(False)
        Next
        MsgBox("打印完成！", MsgBoxStyle.Information, "提示")
    End Sub

End Class
