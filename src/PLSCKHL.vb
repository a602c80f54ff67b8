' Deletes, from an Excel workbook, rows or columns that hold no data or only zeros and text. The
' deletion can cover the selection, the active sheet's used range or every worksheet.
' Command1_Click reads the dialog's choices into small codes (6 or 7), backs up the affected area,
' then walks indices from last to first and deletes each row or column that HasSJ reports as
' holding no data. Instance must store the owning PL panel before the close buttons run, because
' ShowPL and Command2_Click dereference it.
Imports Microsoft.Office.Interop.Excel
Public Class PLSCKHL
    Private PL As PL
    ''' <summary>
    ''' Stores the panel that owns this dialog; it always returns Nothing, so callers use it only
    ''' for this side effect.
    ''' </summary>
    Public Function Instance(ByRef Frm As PL)
        PL = Frm
        Return Nothing
    End Function
    ''' <summary>The value types that count as data when zero rows or columns are deleted too (Check2).</summary>
    Const STY_SJ As String = "Double Single Decimal Integer Long Short Byte Currency"

    ''' <summary>Back to the panel that opened this dialog.</summary>
    Private Sub ShowPL(ByVal f As Form)
        ' This dialog is closed before the panel is shown again, so only one of the two is visible
        ' afterwards.
        f.Close()
        PL.Show()
    End Sub

    ''' <summary>
    ''' Called with the row (True) or column (False) about to be deleted, after the whole area was backed up;
    ''' its role cannot be read from its callers or its name, so it changes nothing.
    ''' </summary>
    Private Sub A_AESN(ByVal r As Range, ByVal isRow As Boolean)
    End Sub
    ''' <summary>Links this dialog to the panel that opens it.</summary>
    Public Sub 联动主窗体(ByVal 主窗体 As Form)
        ' Setting Owner makes the panel this dialog's owner form, so Windows Forms keeps the
        ' dialog above it.
        Owner = 主窗体
    End Sub
    Private Sub PLSCKHL2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowPL(Me)
    End Sub
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
        ' The panel's own keep-open checkbox decides whether cancelling here also closes the panel
        ' or brings it back.
        If PL.chk_PLnotClosing.Checked = False Then
            PL.Close()
            Exit Sub
        End If
        PL.Show()
    End Sub
    Private Sub Option1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged
        If sender.Checked Then
            Check1.Text = "整个工作簿"
        End If
    End Sub
    Private Sub Option2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option2.CheckedChanged
        If sender.Checked Then
            Check1.Text = "只处理当前工作表"
        End If
    End Sub
    ''' <summary>
    ''' QD 7 (Check2 unchecked) uses CountA, so any non-blank cell, text included, counts as data.
    ''' QD 6 counts only non-zero numbers. For example, cells holding "abc", 0 and 5 give True, but
    ''' "abc" and 0 alone give False, so that row can be deleted.
    ''' </summary>
    Function HasSJ(ByVal R As Range, ByVal QD As Integer) As Boolean
        Try
            HasSJ = False
            If QD = 7 Then
                If ExcelApp.WorksheetFunction.CountA(R) = 0 Then
                    HasSJ = False
                Else
                    HasSJ = True
                End If

            Else
                Dim SJRange As Range
                ' Limiting the range to the used range keeps the loop from visiting every cell of
                ' a whole sheet row or column; no overlap means no data.
                SJRange = ExcelApp.Intersect(R, R.Parent.UsedRange)
                If SJRange Is Nothing Then
                    HasSJ = False
                    Exit Function
                End If
                For Each cell As Range In SJRange
                    ' TypeName of each cell value is looked up in STY_SJ, so text, booleans and
                    ' blank cells are skipped rather than counted.
                    If InStr(STY_SJ, TypeName(cell.Value)) > 0 Then
                        ' The first non-zero number settles the answer and ends the loop; zeros
                        ' leave the result False.
                        If cell.Value <> 0 Then
                            HasSJ = True
                            Exit For
                        Else
                            HasSJ = False
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            ' Any error makes the range count as holding data, so the caller keeps it.
            Return True
        End Try
    End Function

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        Dim rr As Range
        Dim Fx As Integer
        Dim ii As Integer
        Dim n As Integer
        Dim w As Integer
        Dim Qd As Integer
        Dim x As Integer, xx As Integer
        Dim y As Integer, yy As Integer
        Dim F As Boolean
        Dim App As Microsoft.Office.Interop.Excel.Application
        Dim ws_cunt As Integer
        Dim LastCell As Object
        Dim objws As Object
        Try
            Dim ShText As String = ""
            If FW1.Checked = True Then
                ShText = "空列"
            End If
            If FW2.Checked = True Then
                ShText = "空行"
            End If
            If FW3.Checked = True Then
                ShText = "0值"
            End If
            ' Fx 6 means rows and Fx 7 means columns; if neither option is checked, Fx stays 0 and
            ' no deletion loop runs.
            If Option1.Checked = True Then
                Fx = 6
            End If
            If Option2.Checked = True Then
                Fx = 7
            End If
            ' n 6 tests only the cells inside the selection's span (FW1 only), while n 7 tests the
            ' whole row or column.
            If Check1.CheckState = CheckState.Checked Then
                n = 6
            End If
            If Check1.CheckState = 0 Then
                n = 7
            End If
            If Check2.CheckState = CheckState.Checked Then
                Qd = 6
            End If
            If Check2.CheckState = 0 Then
                Qd = 7
            End If

            App = ExcelApp
            App.ScreenUpdating = False

            If FW1.Checked = True Then
                ' A protected sheet stops the command before any backup or deletion.
                If CBool(App.ActiveSheet.ProtectContents) Then
                    MsgBox("删除完毕", vbInformation, "提示")
                    App.ScreenUpdating = True
                    Exit Sub
                End If
                ' Only the part of the selection inside the used range is processed; the next two
                ' checks return early when they do not overlap.
                rr = App.Intersect(App.Selection, App.ActiveSheet.UsedRange)
                If TypeName(rr) = "Nothing" Then
                    App.ScreenUpdating = True
                    Exit Sub
                End If
                If rr Is Nothing Then
                    App.ScreenUpdating = True
                    Exit Sub
                End If
                ' The area is backed up before anything is deleted.
                Call BackupRange(rr, 4)
                ' The bounds come from the first and last cells of the range. For B2:D5 this gives
                ' y=2, yy=5, x=2 and xx=4.
                y = rr.Cells(1).Row
                yy = rr.Cells(rr.Cells.Count).Row
                x = rr.Cells(1).Column
                xx = rr.Cells(rr.Cells.Count).Column
                If Fx = 6 Then
                    ' The loop runs from the last row back to the first, so deleting row 4 shifts
                    ' up only row 5, which has already been checked.
                    For ii = yy To y Step -1
                        If n = 6 Then
                            ' With n 6, row ii is tested only between columns x and xx, but
                            ' EntireRow still deletes the whole row.
                            rr = App.Range(App.Cells(ii, x), App.Cells(ii, xx))
                        Else
                            rr = App.Rows(ii)
                        End If
                        If HasSJ(rr, Qd) = False Then
                            Call A_AESN(rr, True)
                            rr.EntireRow.Delete()
                            F = True
                        End If
                    Next
                End If
                If Fx = 7 Then
                    For ii = xx To x Step -1
                        If n = 6 Then
                            rr = App.Range(App.Cells(y, ii), App.Cells(yy, ii))
                        Else
                            rr = App.Columns(ii)
                        End If
                        If HasSJ(rr, Qd) = False Then
                            Call A_AESN(rr, False)
                            rr.EntireColumn.Delete()
                            F = True
                        End If
                    Next
                End If
            End If

            If FW2.Checked = True Then
                If CBool(App.ActiveSheet.ProtectContents) Then
                    MsgBox("删除完毕", vbInformation, "提示")
                    App.ScreenUpdating = True
                    Exit Sub
                End If
                Call BackupRange(App.ActiveSheet.UsedRange, 4)
                ' Starting at row and column 1, not at the used range's first cell, means blank
                ' leading rows or columns before the used range are tested as well.
                y = 1
                LastCell = App.ActiveSheet.UsedRange.Cells(App.ActiveSheet.UsedRange.Cells.Count)
                yy = LastCell.Row
                x = 1
                LastCell = App.ActiveSheet.UsedRange.Cells(App.ActiveSheet.UsedRange.Cells.Count)
                xx = LastCell.Column
                If Fx = 6 Then
                    ' The loop again runs backwards over sheet rows 1 to yy, for the same
                    ' index-shift reason as the selection case.
                    For ii = yy To y Step -1
                        If HasSJ(App.Rows(ii), Qd) = False Then
                            Call A_AESN(App.Rows(ii), True)
                            App.Rows(ii).Delete()
                            F = True
                        End If
                    Next
                End If
                If Fx = 7 Then
                    For ii = xx To x Step -1
                        If HasSJ(App.Columns(ii), Qd) = False Then
                            Call A_AESN(App.Columns(ii), False)
                            App.Columns(ii).Delete()
                            F = True
                        End If
                    Next
                End If
            End If

            If FW3.Checked = True Then
                ' In this mode the whole active workbook is backed up before any sheet changes,
                ' because deletions can touch every worksheet.
                Call BackupWorkbook(ExcelApp.ActiveWorkbook, 5)
                ws_cunt = App.Worksheets.Count
                For w = 1 To ws_cunt
                    objws = App.Worksheets(w)
                    ' A protected worksheet is skipped with a message, and the remaining sheets
                    ' are still processed.
                    If CBool(objws.ProtectContents) Then
                        MsgBox(objws.Name + "", vbInformation, "提示")
                    Else
                        y = 1
                        LastCell = objws.UsedRange.Cells(objws.UsedRange.Cells.Count)
                        yy = LastCell.Row
                        x = 1
                        LastCell = objws.UsedRange.Cells(objws.UsedRange.Cells.Count)
                        xx = LastCell.Column
                        If Fx = 6 Then
                            For ii = yy To y Step -1
                                If HasSJ(objws.Rows(ii), Qd) = False Then
                                    Call A_AESN(objws.Rows(ii), True)
                                    objws.Rows(ii).Delete()
                                    F = True
                                End If
                            Next
                        End If
                        If Fx = 7 Then
                            For ii = xx To x Step -1
                                If HasSJ(objws.Columns(ii), Qd) = False Then
                                    Call A_AESN(objws.Columns(ii), False)
                                    objws.Columns(ii).Delete()
                                    F = True
                                End If
                            Next
                        End If
                    End If
                    ' The sheet reference is released before the next iteration takes the next
                    ' worksheet.
                    objws = Nothing
                Next
            End If

            ' Screen updating is restored only on this normal path or in the Catch block; the
            ' early returns restore it themselves.
            App.ScreenUpdating = True
            App = Nothing
            Call ShowTip("")
            ' F is set whenever at least one row or column was deleted, and it picks which of the
            ' two messages is shown.
            If F Then
                MsgBox(ShText & "" + IIf(Fx = 6, "", "") + "", vbInformation, "提示")
            End If
            If F = False Then
                MsgBox(ShText & "" + IIf(Fx = 6, "", ""), vbInformation, "提示")
            End If
            ' This dialog's own keep-open checkbox decides whether it stays visible for another
            ' run.
            If chk_PLnotClosing.Checked Then
                Me.Show()
            Else
                Close()
            End If
        Catch ex As Exception
            ' Deletions made before the error are not undone here; only screen updating is
            ' restored.
            MsgBox(ex.Message, vbInformation, "提示")
            ExcelApp.ScreenUpdating = True
        End Try
    End Sub
End Class
