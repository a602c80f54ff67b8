''' <summary>
''' Builds a list of workbook files in the grid DG, one row per file, with the name in the first
''' column and the folder in the second. It then adds the numbers from those workbooks into the
''' active Excel sheet. The folder button fills the list from a folder and the file masks, skipping
''' name-and-folder pairs that are already listed. The other list button removes later rows that
''' repeat a file name. Button1 runs the summing over the current rows through ExcelApp, and Button4
''' closes the form.
''' </summary>
Public Class PLQCBHST
    Public Shared ProtectedViewWindowOpen As Boolean = False

    Private Dir() As String
    Private bd As Boolean
    Private btnIndex As Integer

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Takes screen coordinates and returns the first row whose displayed rectangle, converted to
    ''' screen space, contains the point, or -1 when no row does.
    ''' </summary>
    Private Function GetRowAtCursorPosition(ByVal x As Integer, ByVal y As Integer) As Integer
        Dim index As Integer = -1
        For i As Integer = 0 To DG.RowCount - 1
            Dim rowRect As Rectangle = DG.RectangleToScreen(DG.GetRowDisplayRectangle(i, False))
            If rowRect.Contains(x, y) Then
                index = i
                Exit For
            End If
        Next
        Return index
    End Function

    Public Function ExistFileName(ByVal Row() As DataGridViewRow, ByVal S1 As String, ByVal S2 As String) As Boolean
        ExistFileName = False
        ' Any exception raised while comparing cell values is swallowed, so the function then
        ' returns False.
        Try
            ' A row matches only when its first cell equals S1 and its second cell equals S2.
            Dim query = From WJM In Row Where WJM.Cells(0).Value = S1 And WJM.Cells(1).Value = S2 Select WJM
            If query.Any() Then
                ExistFileName = True
            End If


        Catch ex As Exception

        End Try
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        RunFormCommand(Me)
    End Sub

    Private Sub OpenReferenceBook(ByVal sender As Object, ByVal e As EventArgs)
        ExcelApp.Workbooks.Open("http://share.example/link?uk=1000000001&shareid=1000000002").Sheets(1).Range(1).Copy = 1000
    End Sub

    ''' <summary>
    ''' Adds up, cell by cell, the numbers of the sheet named like the active sheet in every workbook of the list
    ''' (name in the first column, folder in the second) and writes the totals into the active sheet.
    ''' </summary>
    Private Sub RunFormCommand(ByVal f As PLQCBHST)
        Dim target As Excel.Worksheet = ExcelApp.ActiveSheet
        Dim sums As New Dictionary(Of String, Double)
        ' Remembers which workbooks were already open, so that only the workbooks this run opens
        ' are closed afterwards.
        Dim openBooks = GetOpenWorkbookNames()
        For Each r As DataGridViewRow In f.DG.Rows
            If IsEmptyValue(r.Cells(0).Value) Then Continue For
            ' The folder C:\Data and the name a.xlsx give the path C:\Data\a.xlsx.
            Dim wb As Excel.Workbook = ExcelApp.Workbooks.Open(IO.Path.Combine(CStr(r.Cells(1).Value), CStr(r.Cells(0).Value)))
            For Each ws As Excel.Worksheet In wb.Worksheets
                If ws.Name <> target.Name Then Continue For
                For Each cell As Excel.Range In ws.UsedRange.Cells
                    Dim v = cell.Value
                    ' Text such as "12" and the value True pass IsNumeric but are left out, so
                    ' only numeric cell values are added.
                    If IsNumeric(v) AndAlso Not TypeOf v Is String AndAlso Not TypeOf v Is Boolean Then
                        ' Totals are keyed by cell address, so if two listed books hold 5 and 7 in
                        ' B2, the target's B2 receives 12.
                        sums(cell.Address) = If(sums.ContainsKey(cell.Address), sums(cell.Address), 0) + CDbl(v)
                    End If
                Next
            Next
            If Not openBooks.Contains(wb.Name) Then wb.Close(False)
        Next
        ' Only addresses that held a number in some matching sheet are written; all other target
        ' cells keep their contents.
        For Each s In sums
            target.Range(s.Key).Value = s.Value
        Next
        target.Activate()
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        FileMask_Box.Text = LinkLabel3.Text
    End Sub

    ''' <summary>Lists the workbooks of a folder (and of its subfolders with Search_Subdir) that match the masks.</summary>
    Private Sub btnDLJ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDLJ.Click
        Dim folder = GetFolder(Me.Text)
        If folder = "" Then Exit Sub
        ' An empty mask box means "*.*". Several masks are separated by semicolons, and blank
        ' masks are ignored.
        For Each mask In Split(If(Trim(FileMask_Box.Text) = "", "*.*", FileMask_Box.Text), ";")
            If Trim(mask) = "" Then Continue For
            For Each file In IO.Directory.GetFiles(folder, Trim(mask), If(Search_Subdir.Checked, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly))
                Dim name = IO.Path.GetFileName(file), inFolder = IO.Path.GetDirectoryName(file)
                ' The grid is checked again for every file, so a file matched by two masks is
                ' added only once.
                If Not ExistFileName(DG.Rows.Cast(Of DataGridViewRow).ToArray(), name, inFolder) Then DG.Rows.Add(name, inFolder)
            Next
        Next
    End Sub

    ''' <summary>Keeps the first row of each file name (first column) and drops the repeats.</summary>
    Private Sub btnQBH_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnQBH.Click
        Dim seen As New HashSet(Of String)
        ' ToList takes a snapshot so that rows can be removed during the loop; the grid's new-row
        ' placeholder is excluded.
        For Each r In DG.Rows.Cast(Of DataGridViewRow).Where(Function(x) Not x.IsNewRow).ToList()
            ' Rows are compared by name only, so the same name in another folder is also dropped;
            ' HashSet.Add returns False for a repeat.
            If Not seen.Add(CStr(r.Cells(0).Value)) Then DG.Rows.Remove(r)
        Next
    End Sub

End Class
