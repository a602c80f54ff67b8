' Each text cell in the chosen scopes is rewritten through FT (Command42) or JT (Command43). The
' FW1–FW3 boxes choose the scopes: the selection clipped to the used range, the active sheet's
' used range, and every sheet of the active workbook. Each handler first checks CheckRight(17) and
' backs up each scope before writing to it. It then saves an undo entry, shows a completion
' message, and ends or closes the form depending on chk_PLnotClosing. Any exception goes to
' RestoreExcelState.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Tools.Ribbon
Imports Microsoft.Office.Interop.Excel

Partial Public Class PL
    Inherits System.Windows.Forms.Form

    Private Sub PL_FH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command42.Click
        ' A negative CheckRight(17) result opens a BZ form tagged with the clicked button's
        ' caption, and no cell is touched.
        If CheckRight(17) < 0 Then
            Dim frm As New BZ With {.Tag = sender.Text}
            frm.Show()
            Exit Sub
        End If

        Try
            Dim ot As Excel.Range
            Dim sht As Excel.Worksheet = Globals.ThisAddIn.Application.ActiveSheet
            Dim app As Excel.Application = Globals.ThisAddIn.Application
            ' The three scope boxes are tested independently, in the order selection, sheet,
            ' workbook, so with several checked the same cells can pass through FT more than once.
            If FW1.Checked Then
                ' Intersect returns Nothing when the selection lies wholly outside the used range;
                ' the early exit then also skips the later scopes, the undo entry and the message.
                ot = app.Intersect(app.Selection, sht.UsedRange)
                If ot Is Nothing Then Exit Sub
                BackupRange(ot, 0)
                For Each i As Excel.Range In ot
                    ' TypeName gives "String" only for text, so numbers, dates, booleans and empty
                    ' cells ("Nothing") are left as they are.
                    If TypeName(i.Value) = "String" Then
                        '仅对文本型（选区内)
                        i.Value = FT(i.Value)
                    End If
                Next
                ot = Nothing
            End If
            If FW2.Checked Then
                ' The backup is taken before the loop, so it holds the values from before any FT
                ' write.
                BackupRange(sht.UsedRange, 0)
                For Each i As Excel.Range In sht.UsedRange
                    If TypeName(i.Value) = "String" Then
                        '仅对文本型
                        i.Value = FT(i.Value)
                    End If
                Next
            End If
            If FW3.Checked Then
                BackupWorkbook(app.ActiveWorkbook, 1)
                For Each sh As Excel.Worksheet In app.ActiveWorkbook.Worksheets
                    For Each i As Excel.Range In sh.UsedRange
                        If TypeName(i.Value) = "String" Then
                            '仅对文本型
                            i.Value = FT(i.Value)
                        End If
                    Next
                Next
            End If
            app = Nothing
            ' The undo entry is saved only once every checked scope has finished without an
            ' exception.
            SaveUndo("P_BJ:" & "半角化")
            MsgBox("已完成功能代码： P_BJ:" & "半角化" & "。", vbInformation, "提示信息")
            If chk_PLnotClosing.Checked Then
                EndThis(Me)
            Else
                CloseForm(Me)
            End If
        Catch ex As Exception
            ' The exception is neither rethrown nor shown; RestoreExcelState is the only response.
            RestoreExcelState()
        End Try
    End Sub

    ''' <summary>
    ''' This follows the Command42 handler step for step, with JT in place of FT for each text cell.
    ''' </summary>
    Private Sub PL_QJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command43.Click
        If CheckRight(17) < 0 Then
            Dim frm As New BZ
            frm.Tag = sender.Text
            frm.Show()
            Exit Sub
        End If

        Try
            Dim ot As Excel.Range
            Dim sht As Excel.Worksheet = Globals.ThisAddIn.Application.ActiveSheet
            Dim app As Excel.Application = Globals.ThisAddIn.Application
            If FW1.Checked Then
                ot = app.Intersect(app.Selection, sht.UsedRange)
                If ot Is Nothing Then Exit Sub
                BackupRange(ot, 0)
                For Each i As Excel.Range In ot
                    If TypeName(i.Value) = "String" Then
                        i.Value = JT(i.Value)
                    End If
                Next
                ot = Nothing
            End If
            If FW2.Checked Then
                BackupRange(sht.UsedRange, 0)
                For Each i As Excel.Range In sht.UsedRange
                    If TypeName(i.Value) = "String" Then
                        i.Value = JT(i.Value)
                    End If
                Next
            End If
            If FW3.Checked Then
                BackupWorkbook(app.ActiveWorkbook, 1)
                For Each sh As Excel.Worksheet In app.ActiveWorkbook.Worksheets
                    For Each i As Excel.Range In sh.UsedRange
                        If TypeName(i.Value) = "String" Then
                            i.Value = JT(i.Value)
                        End If
                    Next
                Next
            End If
            app = Nothing
            SaveUndo("P_BJ:" & "半角化")
            MsgBox("已完成功能代码： P_BJ:" & "半角化" & "。", vbInformation, "提示信息")
            If chk_PLnotClosing.Checked Then
                EndThis(Me)
            Else
                CloseForm(Me)
            End If
        Catch ex As Exception
            RestoreExcelState()
        End Try
    End Sub

    Private Sub 全角_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
