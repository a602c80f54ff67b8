' Inserts SUM subtotals into the selected block of the active Excel worksheet, and the form's
' other handlers show help, close the form, mirror scroll values into text boxes and select a row.
' The subtotal handler finds marker rows in the first column of the selection, writes a SUM
' formula into each marker row's second column and copies it across, then optionally sums those
' subtotals on a total row. Marker rows head their blocks when the first marker is row 1 and
' otherwise close them. The range is backed up before any formula is written.
Imports Microsoft.Office.Interop

Partial Public Class FJQH
    Inherits System.Windows.Forms.Form

    Private Sub InsertTotals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim rng As Excel.Range
        Dim foundCell, colCount, i, rowCount, endRow As Integer
        ' Marker row numbers, 1-based within the range; element 0 stays unused, so UBound equals
        ' the marker count.
        Dim subRows() As Integer
        Dim cellText As String
        Dim totalRow As Integer
        Dim totalList As String
        Dim fillColor As Boolean
        Try
            Dim answer As Int32
            Dim userApp As Excel.Application = ExcelApp
            Dim mysheet As Excel.Worksheet = userApp.ActiveSheet
            If TypeName(userApp.Selection) <> "Range" Then Exit Sub
            ' Limiting the selection to the used range keeps whole-column selections from scanning
            ' empty rows.
            rng = userApp.Intersect(userApp.Selection, mysheet.UsedRange)
            If rng Is Nothing Then Exit Sub
            totalRow = 0
            totalList = ""
            ReDim subRows(0)
            rowCount = rng.Rows.Count
            colCount = rng.Columns.Count
            For i = 1 To rowCount
                cellText = CStr(rng.Cells(i, 1).Value)
                cellText = Replace(cellText, "", "", 1, -1, CompareMethod.Binary)
                If cellText = "" Or Strings.Left(cellText, 2) = "" Or Strings.Right(cellText, 2) = "" Then
                    ReDim Preserve subRows(UBound(subRows) + 1)
                    subRows(UBound(subRows)) = i
                End If
                ' The last row that passes this test becomes the total row; it stays 0 when no row
                ' does.
                If Strings.Left(cellText, 2) = "" OrElse Strings.Right(cellText, 2) = "" OrElse Strings.Left(cellText, 2) = "" OrElse Strings.Right(cellText, 2) = "" Then
                    totalRow = i
                End If
            Next

            foundCell = 0
            ' With no marker in the first column, the first matching cell anywhere in the range is
            ' found so the range can be shifted to start at that cell's column.
            If UBound(subRows) = 0 Then
                For i = 1 To rng.Cells.Count
                    cellText = CStr(rng.Cells(i).Value)
                    cellText = Replace(cellText, "", "", 1, -1, CompareMethod.Binary)
                    If cellText = "" Or Strings.Left(cellText, 2) = "" Or Strings.Right(cellText, 2) = "" Then
                        foundCell = i
                        Exit For
                    End If
                Next
                If foundCell = 0 Then
                    MsgBox("", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                answer = MsgBox("" & ("" + rng.Cells(foundCell).Address(False, False) + "" + "" + ""), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "")
                If answer <> vbYes Then Exit Sub
                ' The right-hand corner is still taken from the old range, so only the left edge
                ' moves and the rows are kept.
                rng = userApp.Range(rng.Cells(1, rng.Cells(foundCell).Column - rng.Cells(1).Column + 1), rng.Cells(rowCount, colCount))
                If rng Is Nothing Then Exit Sub
                ReDim subRows(0)
                rowCount = rng.Rows.Count
                colCount = rng.Columns.Count
                For i = 1 To rowCount
                    cellText = CStr(rng.Cells(i, 1).Value)
                    cellText = Replace(cellText, "", "", 1, -1, CompareMethod.Binary)
                    If cellText = "" Or Strings.Left(cellText, 2) = "" Or Strings.Right(cellText, 2) = "" Then
                        ReDim Preserve subRows(UBound(subRows) + 1)
                        subRows(UBound(subRows)) = i
                    End If
                    If Strings.Left(cellText, 2) = "" OrElse Strings.Right(cellText, 2) = "" OrElse Strings.Left(cellText, 2) = "" OrElse Strings.Right(cellText, 2) = "" Then
                        totalRow = i
                    End If
                Next
            End If

            ' Aborts when the markers start at row 1 and every row is a marker, which leaves no
            ' data rows to sum.
            If subRows(1) = 1 And UBound(subRows) = rowCount Then
                MsgBox("", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
            fillColor = CheckBox1.Checked
            ' Backs up the range before any formula is written.
            BackupRange(rng, 0)
            For i = 1 To UBound(subRows)
                ' Markers start at row 1, so each subtotal sums the rows below it. With markers at
                ' 1, 5 and 9 in 12 rows, row 1 sums 2–4, row 5 sums 6–8 and row 9 sums 10–12.
                If subRows(1) = 1 Then
                    If i >= UBound(subRows) Then
                        endRow = rowCount
                    Else
                        endRow = subRows(i + 1) - 1
                    End If
                    If totalRow > 0 Then
                        ' Keeps the last block's sum above the total row so the total row is not
                        ' summed into a subtotal.
                        If endRow >= totalRow Then endRow = totalRow - 1
                    End If
                    rng.Cells(subRows(i), 2).Formula = "=SUM(" & userApp.Range(rng.Cells(subRows(i) + 1, 2), rng.Cells(endRow, 2)).Address(False, False, Excel.XlReferenceStyle.xlA1) & ")"
                    If colCount > 2 Then
                        ' The copy uses relative references, so each column to the right sums its
                        ' own column over the same rows.
                        rng.Cells(subRows(i), 2).Copy(userApp.Range(rng.Cells(subRows(i), 2), rng.Cells(subRows(i), colCount)))
                    End If
                    If fillColor Then
                        userApp.Range(rng.Cells(subRows(i), 2), rng.Cells(subRows(i), colCount)).Interior.ColorIndex = 19
                    End If
                Else
                    ' Otherwise each subtotal sums the rows above it back to the previous marker.
                    ' With markers at 4 and 8, row 4 sums 1–3 and row 8 sums 5–7.
                    If i = 1 Then
                        endRow = 1
                    Else
                        endRow = subRows(i - 1) + 1
                    End If
                    rng.Cells(subRows(i), 2).Formula = "=SUM(" & userApp.Range(rng.Cells(endRow, 2), rng.Cells(subRows(i) - 1, 2)).Address(False, False, Excel.XlReferenceStyle.xlA1) & ")"
                    If colCount > 2 Then
                        rng.Cells(subRows(i), 2).Copy(userApp.Range(rng.Cells(subRows(i), 2), rng.Cells(subRows(i), colCount)))
                    End If
                    If fillColor Then
                        userApp.Range(rng.Cells(subRows(i), 2), rng.Cells(subRows(i), colCount)).Interior.ColorIndex = 19
                    End If
                End If
                If totalRow > 0 Then
                    ' Collects each subtotal cell's relative address so the total row can add the
                    ' subtotals rather than the raw data.
                    totalList = totalList & rng.Cells(subRows(i), 2).Address(False, False) & ","
                End If
            Next

            If totalList <> "" Then
                ' Drops the trailing comma before the list goes into the SUM formula.
                totalList = Strings.Left(totalList, Len(totalList) - 1)
                rng.Cells(totalRow, 2).Formula = "=SUM(" & totalList & ")"
                If colCount > 2 Then
                    rng.Cells(totalRow, 2).Copy(userApp.Range(rng.Cells(totalRow, 2), rng.Cells(totalRow, colCount)))
                End If
                If fillColor Then
                    userApp.Range(rng.Cells(totalRow, 2), rng.Cells(totalRow, colCount)).Interior.ColorIndex = 19
                End If
            End If
            userApp = Nothing
            ShowTip("")
            CloseForm(Me)
        Catch ex As Exception
            ' Any Excel or range error is reported in a message box and the handler leaves the
            ' sheet as it stands.
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try
    End Sub

    Private Sub ShowTabData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The selected tab's caption becomes the message box title.
        Call ListBoxData("", TabControl1.SelectedTab.Text)
    End Sub

    Private Sub FrmShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FY_Help.Click
        ShowHelp(Me)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FY_EXIT.Click
        CloseForm(Me)
    End Sub

    Private Sub Ts1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Ts1.Scroll
        ' Copies the scroll bar's current position into the paired text box.
        Me.T1.Text = sender.Value
    End Sub

    Private Sub Ts2_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Ts2.Scroll
        T2.Text = sender.Value
    End Sub

    ''' <summary>Shows a piece of text about the dialog under the given title.</summary>
    Private Sub ListBoxData(ByVal 内容 As String, ByVal 标题 As String)
        MsgBox(内容, MsgBoxStyle.Information, 标题)
    End Sub

    ''' <summary>Selects the row that the base-row number names, so the user sees where it falls.</summary>
    Private Sub FY_JZH_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FY_JZH.ValueChanged
        If ExcelApp.Workbooks.Count = 0 Then Exit Sub
        ' Skipped when no workbook is open, because then there is no active sheet to select on.
        CType(ExcelApp.ActiveSheet, Excel.Worksheet).Rows(CInt(FY_JZH.Value)).Select()
    End Sub
End Class
