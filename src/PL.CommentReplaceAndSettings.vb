' Batch-replaces text inside the cell comments of the active Excel workbook and saves a few form
' settings. The replace button checks a right and needs a registration code. It then gets the
' search and replacement strings from a modal THPZ dialog through the shared THpzSource and
' THpzObject values. The FW1, FW2 and FW3 options pick the selection, the active sheet's used
' range or every worksheet; each checked option runs in that order, backs up its cells first and
' finishes with SaveUndo. While a dialog is open the form is hidden, and afterwards
' chk_PLnotClosing decides whether it is shown again or closed.
Partial Public Class PL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While True, the checkbox and tab handlers skip writing their settings.
    ''' </summary>
    Private isLoading As Boolean

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim rng As Microsoft.Office.Interop.Excel.Range
        Dim strcomment As String
        ' A negative result from CheckRight(17) opens the BZ form instead and passes the button's
        ' Tag along.
        If CheckRight(17) >= 0 Then
            Try
                If ExcelApp.Workbooks.Count = 0 Then Exit Sub
                Dim CC As Microsoft.Office.Interop.Excel.Range
                Dim mysheet As Microsoft.Office.Interop.Excel.Worksheet = ExcelApp.ActiveSheet
                ' Without a registration code, the ZCTIP dialog is shown and nothing is replaced.
                If RegCode = "" Then
                    Dim tip As New ZCTIP
                    tip.ShowDialog()
                    Exit Sub
                End If
                If RegCode = "" Then Exit Sub
                ' Both are cleared first, so if THPZ leaves them empty when it closes, the run
                ' counts as cancelled.
                THpzSource = "" : THpzObject = ""
                Me.Hide()
                Dim aa As New THPZ
                aa.Instance(Me)
                aa.Tag = sender.Tag
                ' THPZ gets this form through Instance and opens modally, so the code continues
                ' only after it closes.
                aa.ShowDialog()
                If THpzSource = "" And THpzObject = "" Then Me.Show() : Exit Sub
                With ExcelApp
                    If FW1.Checked = True Then
                        ' Nothing is replaced when the selection is not a cell range, for example
                        ' a selected shape.
                        If TypeName(.Selection) <> "Range" Then
                            If chk_PLnotClosing.Checked Then
                                Me.Show()
                            Else
                                Close()
                            End If
                            Exit Sub

                        End If
                        If mysheet.ProtectContents = True Then
                            MsgBox("表" & vbLf & "已保护", MsgBoxStyle.Information, "提示")
                            If Me.chk_PLnotClosing.Checked Then
                                Me.Show()
                            Else
                                Close()
                            End If
                            Exit Sub
                        End If
                        CC = .Selection
                        ' HasComment narrows the cells, and Nothing ends the run before any backup
                        ' or SaveUndo.
                        CC = HasComment(CC)
                        If CC Is Nothing Then
                            If chk_PLnotClosing.Checked Then
                                Me.Show()
                            Else
                                Close()
                            End If
                            Exit Sub
                        End If
                        ' The backup is taken before any comment changes.
                        BackupRange(CC, 0)
                        For Each rng In CC
                            strcomment = GetCommentText(rng)
                            If strcomment = "" Then GoTo 111
                            ' Replace starts at character 1, replaces every occurrence (count -1)
                            ' and is case-sensitive: with source "ab" and target "X", the comment
                            ' "ab Ab ab" becomes "X Ab X". Cells whose comment text is empty are
                            ' skipped by the jump above.
                            rng.Comment.Text(Replace(strcomment, THpzSource, THpzObject, 1, -1, CompareMethod.Binary))
111:
                        Next
                    End If
                    ' This does not depend on FW1: if both are checked, the used range is
                    ' processed after the selection and backed up again.
                    If FW2.Checked = True Then
                        If mysheet.ProtectContents Then
                            MsgBox("表" & vbLf & "已保护", MsgBoxStyle.Information, "提示")
                            If chk_PLnotClosing.Checked Then
                                Me.Show()
                            Else
                                Close()
                            End If
                            Exit Sub
                        End If
                        CC = HasComment(mysheet.UsedRange)
                        If CC Is Nothing Then
                            If chk_PLnotClosing.Checked Then
                                Me.Show()
                            Else
                                Close()
                            End If
                            Exit Sub
                        End If
                        BackupRange(CC, 0)
                        For Each rng In CC
                            strcomment = GetCommentText(rng)
                            If strcomment = "" Then GoTo 222
                            rng.Comment.Text(Replace(strcomment, THpzSource, THpzObject, 1, -1, CompareMethod.Binary))
222:
                        Next
                    End If
                    If FW3.Checked = True Then
                        ' The whole workbook is backed up once, passing 1 instead of the 0 used
                        ' for range backups.
                        BackupWorkbook(.ActiveWorkbook, 1)
                        ' The first protected sheet ends the whole run. Sheets handled before it
                        ' keep their replacements, which SaveUndo records.
                        For Each mysheet In .ActiveWorkbook.Worksheets
                            If mysheet.ProtectContents Then
                                MsgBox("表" & mysheet.Name & vbLf & "为空白表格,未执行任何操作", MsgBoxStyle.Information, "提示")
                                SaveUndo("")
                                If chk_PLnotClosing.Checked Then
                                    Me.Show()
                                Else
                                    Close()
                                End If
                                Exit Sub
                            End If
                            ' A sheet with no qualifying comment is passed over, and the loop
                            ' moves to the next sheet.
                            CC = HasComment(mysheet.UsedRange)
                            If CC IsNot Nothing Then
                                For Each rng In CC
                                    strcomment = GetCommentText(rng)
                                    If strcomment = "" Then GoTo 333
                                    rng.Comment.Text(Replace(strcomment, THpzSource, THpzObject, 1, -1, CompareMethod.Binary))
333:
                                Next
                            End If
                        Next
                    End If
                End With
                ' Undo is recorded once, after every checked scope has run, and then completion is
                ' reported.
                SaveUndo("")
                MsgBox("替换完成", MsgBoxStyle.Information, "提示")
                If chk_PLnotClosing.Checked = True Then
                    Me.Show()
                Else
                    Close()
                End If
            Catch ex As Exception
                ' Any failure, including one from Excel interop, restores Excel state before
                ' HandleError runs.
                RestoreExcelState()
                HandleError()
            End Try
        Else
            Dim bzForm As New BZ
            bzForm.Tag = sender.Tag
            bzForm.Show()
        End If
    End Sub

    Private Sub Label5_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Stores a setting, closes this form and then opens TJDW non-modally.
        WriteSetting("", "帮助_批量超链接")
        Close()
        Dim helpForm As New TJDW
        helpForm.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Copies this form's scope and keep-open choices into HFPZWZ, hides this form and shows
        ' HFPZWZ non-modally, so this handler returns immediately.
        If CheckRight(17) >= 0 Then
            Dim bb As New HFPZWZ
            bb.Tag = sender.Tag
            bb.FW1.Checked = FW1.Checked
            bb.FW2.Checked = FW2.Checked
            bb.FW3.Checked = FW3.Checked
            bb.chk_PLnotClosing.Checked = chk_PLnotClosing.Checked
            Me.Hide()
            bb.Instance(Me)
            bb.Show()
        Else
            Dim bzForm As New BZ
            bzForm.Tag = sender.Tag
            bzForm.Show()
        End If
    End Sub

    Private Sub 替换单元格(ByRef rng As Microsoft.Office.Interop.Excel.Range)
        Try
            ' Errors from Range.Replace are caught after RestoreExcelState and are neither
            ' rethrown nor reported.
            rng.Replace(Microsoft.VisualBasic.Left("", 1), "", Microsoft.Office.Interop.Excel.XlLookAt.xlPart)
        Catch ex As Exception
            RestoreExcelState()
        End Try
    End Sub

    Private Sub chk_PLnotClosing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_PLnotClosing.CheckedChanged
        If isLoading = False Then
            ' The setting is written on every change of the checkbox, but only while isLoading is
            ' False.
            WriteSetting("默认不关闭窗体批量超链接", CStr(IIf(Me.chk_PLnotClosing.Checked, "", "")))
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If isLoading = False Then
            ' The selected tab index is stored as text; for example, the third tab stores "2".
            WriteSetting("", CStr(TabControl1.SelectedIndex))
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    ''' <summary>
    ''' The only step on load is passing the form to 微软雅黑.
    ''' </summary>
    Private Sub PL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        微软雅黑(Me)
    End Sub
End Class
