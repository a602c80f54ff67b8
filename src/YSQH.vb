Imports VBA = Microsoft.Office.Interop
Public Class YSQH
    Dim selected_range As VBA.Excel.Range
    Dim UF3 As PL

    ''' <summary>
    ''' Always returns Nothing; it only stores the batch form, which must be set before activation
    ''' reads UF3.
    ''' </summary>
    Public Function Instance(ByRef Frm As PL) As Object
        Instance = Nothing
        UF3 = Frm
    End Function
    Private Sub UserForm1_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Icon = GetFormIcon(Me)
        ' The batch form stays shown only when its own keep-open box is checked.
        If UF3.chk_PLnotClosing.Checked Then
            UF3.Show()
        Else
            UF3.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        RunNumbering(Me)
    End Sub

    ''' <summary>
    ''' Numbers the selected cells 1, 2, 3 …, shown zero-padded to the length in TextBox1 (a number format): every cell
    ''' row by row (FW1), starting again after each page break (FW2), or once per row in its first column (FW3). The
    ''' count starts again where the value in the header column of TextBox2 changes; CheckBox1 passes over hidden rows;
    ''' cTJGS numbers the same cells of every sheet, the count going on; CheckBox3 lifts a sheet's protection meanwhile.
    ''' </summary>
    Private Sub RunNumbering(ByVal frm As YSQH)
        selected_range = GetSelection(Nothing)
        If selected_range Is Nothing Then Exit Sub
        Dim digits = CInt(Val(frm.TextBox1.Text))
        Dim sheets As New List(Of Excel.Worksheet)
        If frm.cTJGS.Checked Then sheets.AddRange(ExcelApp.ActiveWorkbook.Worksheets.Cast(Of Excel.Worksheet)) Else sheets.Add(selected_range.Worksheet)
        Dim n As Integer
        For Each ws In sheets
            Dim locked = frm.CheckBox3.Checked AndAlso ws.ProtectContents
            If locked Then ws.Unprotect()
            Dim area As Excel.Range = ws.Range(selected_range.Address)
            If frm.FW3.Checked Then area = area.Columns(1)
            Dim lastKey As String = Nothing
            For r = 1 To area.Rows.Count
                Dim row As Excel.Range = area.Rows(r)
                If frm.CheckBox1.Checked AndAlso row.EntireRow.Hidden Then Continue For
                If frm.FW2.Checked AndAlso ws.HPageBreaks.Cast(Of Object).Any(Function(b) b.Location.Row = row.Row) Then n = 0
                If frm.TextBox2.Text <> "" Then
                    Dim key = CStr(ws.Range(frm.TextBox2.Text & row.Row).Value)
                    If lastKey IsNot Nothing AndAlso key <> lastKey Then n = 0
                    lastKey = key
                End If
                For Each cell As Excel.Range In row.Cells
                    n += 1
                    If digits > 0 Then cell.NumberFormat = New String("0"c, digits)
                    cell.Value = n
                Next
            Next
            If locked Then ws.Protect()
        Next
    End Sub
End Class
