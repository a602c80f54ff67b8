Partial Public Class ZFCDX
    Dim PL As PL
    Public Function Instance(ByRef Frm As PL)
        PL = Frm
    End Function

    Private Sub ZFCDX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
    End Sub

    ''' <summary>
    ''' Also fires on Escape, as this is the CancelButton. PL must already be set through Instance.
    ''' The parent's own checkbox decides whether the parent is shown again or closed.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
        If PL.chk_PLnotClosing.Checked Then
            PL.Show()
        Else
            PL.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowHelp(Me)
    End Sub

    ''' <summary>
    ''' Changing any field of a rule checks that rule's radio button, so the selected rule follows
    ''' the field last edited.
    ''' </summary>
    Private Sub R2_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles R2N1.ValueChanged, R2N2.ValueChanged
        R2.Checked = True
    End Sub
    Private Sub R4_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles R4N1.ValueChanged, R4N2.ValueChanged
        R4.Checked = True
    End Sub
    Private Sub R5_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles R5S1.TextChanged, R5N1.ValueChanged
        R5.Checked = True
    End Sub
    Private Sub R6_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles R6S1.TextChanged, R6N1.ValueChanged
        R6.Checked = True
    End Sub
    Private Sub R7_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles R7S1.TextChanged, R7S2.TextChanged
        R7.Checked = True
    End Sub
    Private Sub R8_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles R8S1.TextChanged
        R8.Checked = True
    End Sub

    ''' <summary>
    ''' Gathers the same rows from every sheet of the scope (FW1 the active sheet, FW2 the active workbook, FW3 workbooks
    ''' picked) into a new sheet of the active workbook (RadioButton6) or of a workbook picked (RadioButton7). Unless
    ''' cHLGS, each row is headed by its workbook's name (its full path with cBL) and sheet name.
    ''' </summary>
    Private Sub Command1_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim sel As Excel.Range = GetSelection(Nothing)
        Dim first = sel.Row, last = sel.Row + sel.Rows.Count - 1
        Dim book As Excel.Workbook = ExcelApp.ActiveWorkbook
        Dim opened As New List(Of Excel.Workbook)
        Dim sheets As New List(Of Excel.Worksheet)
        If FW1.Checked Then
            sheets.Add(ExcelApp.ActiveSheet)
        ElseIf FW2.Checked Then
            sheets.AddRange(book.Worksheets.Cast(Of Excel.Worksheet))
        Else
            SelectFiles(False, False, True, "", "")
            If TypeOf FileNames Is Boolean Then Exit Sub
            For i = 1 To UBound(FileNames)
                opened.Add(ExcelApp.Workbooks.Open(FileNames(i)))
                sheets.AddRange(opened.Last.Worksheets.Cast(Of Excel.Worksheet))
            Next
        End If
        If RadioButton7.Checked Then
            SelectFiles(False, False, True, "", "")
            If TypeOf FileNames Is Boolean Then Exit Sub
            book = ExcelApp.Workbooks.Open(FileNames(1))
        End If
        Dim target As Excel.Worksheet = book.Worksheets.Add(After:=book.Worksheets(book.Worksheets.Count))
        Dim outRow = 1
        For Each ws In sheets
            For Each part In 取行(ws, first, last)
                If Not cHLGS.Checked Then target.Cells(outRow, 1).Value = If(cBL.Checked, ws.Parent.FullName, ws.Parent.Name) & "!" & ws.Name
                part.Copy(target.Cells(outRow, If(cHLGS.Checked, 1, 2)))
                outRow += part.Rows.Count
            Next
        Next
        For Each wb In opened
            wb.Close(False)
        Next
        target.Activate()
    End Sub

    ''' <summary>
    ''' The rows of a sheet that the rule picks: R1 the selection's rows (first to last); R2 rows R2N1 to R2N2; R4 every
    ''' R4N1-th row from row R4N2; R5 the rows whose column R5N1 holds R5S1; R6 those whose column R6N1 contains R6S1;
    ''' R7 the cells R7S1 to R7S2; R8 the first row with a cell holding R8S1.
    ''' </summary>
    Private Function 取行(ByVal ws As Excel.Worksheet, ByVal first As Integer, ByVal last As Integer) As List(Of Excel.Range)
        Dim result As New List(Of Excel.Range)
        If R7.Checked Then result.Add(ws.Range(R7S1.Text, R7S2.Text)) : Return result
        Dim lastRow = GetLastRow(ws, 0), lastCol = GetLastColumn(ws)
        For r = 1 To lastRow
            Dim keep As Boolean
            If R1.Checked Then keep = r >= first AndAlso r <= last
            If R2.Checked Then keep = r >= R2N1.Value AndAlso r <= R2N2.Value
            If R4.Checked Then keep = r >= R4N2.Value AndAlso (r - R4N2.Value) Mod R4N1.Value = 0
            If R5.Checked Then keep = CStr(ws.Cells(r, R5N1.Value).Value) = R5S1.Text
            If R6.Checked Then keep = CStr(ws.Cells(r, R6N1.Value).Value).Contains(R6S1.Text)
            If R8.Checked Then keep = Enumerable.Range(1, lastCol).Any(Function(c) CStr(ws.Cells(r, c).Value) = R8S1.Text)
            If keep Then result.Add(ws.Range(ws.Cells(r, 1), ws.Cells(r, lastCol)))
            If keep AndAlso R8.Checked Then Exit For
        Next
        Return result
    End Function
End Class
