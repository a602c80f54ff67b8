' Runs the batch fill button: after a permission check, a Yes/No prompt chooses between copying
' values from the row above into blank cells and an upward fill. The chosen mode is applied to
' each checked scope (the selection for FW1, the active sheet's used range for FW2, every
' worksheet's used range for FW3), and each scope is backed up before it changes.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class PL
    Inherits System.Windows.Forms.Form

    Private Sub 填充按钮_Click(sender As Object, e As EventArgs) Handles Command100.Click
        ' A negative CheckRight(17) result blocks the operation and opens BZ instead, passing the
        ' clicked control's name in Tag.
        If CheckRight(17) < 0 Then
            Dim 窗体 As New BZ With {.Tag = sender.Name}
            窗体.ShowDialog()
            Exit Sub
        End If
        Dim itemstr As String = "复制上一行"
        Me.Hide()
        ' Yes keeps the default copy-from-above mode; any other answer switches to upward fill.
        If MsgBox("确定要填充吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "注意") = MsgBoxResult.Yes Then
        Else
            itemstr = "向上填充"
        End If
        Try
            Dim SH As Excel.Worksheet = Globals.ThisAddIn.Application.ActiveSheet
            Dim WB As Excel.Application = Globals.ThisAddIn.Application
            If itemstr = "复制上一行" Then
                ' The scope checkboxes are tested independently, so several checked scopes run in
                ' turn, each with its own backup.
                If Me.FW1.Checked Then
                    Dim 区域 As Excel.Range = GetSelection(Nothing)
                    BackupRange(区域, 0)
                    For Each MR As Excel.Range In 区域
                        ' Row 1 is skipped because Offset(-1, 0) has no row above it there.
                        If MR.Row > 1 Then
                            ' Only empty cells below a non-empty cell are filled; For Each walks
                            ' rows downward, so a just-filled cell can feed the one beneath it.
                            If MR.Formula = "" And MR.Offset(-1, 0).Formula <> "" Then
                                ' The copy also requires the text of the cell above to occur
                                ' within the literal string given to InStr.
                                If InStr("...", CStr(MR.Offset(-1, 0).Value)) > 0 Then
                                    MR.Value = MR.Offset(-1, 0).Value
                                End If
                            End If
                        End If
                    Next
                End If
                If Me.FW2.Checked Then
                    BackupRange(SH.UsedRange, 0)
                    For Each MR As Excel.Range In SH.UsedRange
                        If MR.Row > 1 Then
                            If MR.Formula = "" And MR.Offset(-1, 0).Formula <> "" Then
                                If InStr("...", CStr(MR.Offset(-1, 0).Value)) > 0 Then
                                    MR.Value = MR.Offset(-1, 0).Value
                                End If
                            End If
                        End If
                    Next
                End If
                If Me.FW3.Checked Then
                    BackupWorkbook(WB.ActiveWorkbook, 1)
                    ' SH is reused as the loop variable, so afterwards it no longer holds the
                    ' active sheet.
                    For Each SH In WB.ActiveWorkbook.Worksheets
                        For Each MR As Excel.Range In SH.UsedRange
                            If MR.Row > 1 Then
                                If MR.Formula = "" And MR.Offset(-1, 0).Formula <> "" Then
                                    If InStr("...", CStr(MR.Offset(-1, 0).Value)) > 0 Then
                                        MR.Value = MR.Offset(-1, 0).Value
                                    End If
                                End If
                            End If
                        Next
                    Next
                End If
            End If
            If itemstr = "向上填充" Then
                If Me.FW1.Checked Then
                    Dim 区域 As Excel.Range = GetSelection(Nothing)
                    BackupRange(区域, 0)
                    向上填充(区域)
                End If
                If Me.FW2.Checked Then
                    BackupRange(SH.UsedRange, 0)
                    向上填充(SH.UsedRange)
                End If
                If Me.FW3.Checked Then
                    BackupWorkbook(WB.ActiveWorkbook, 1)
                    For Each SH In WB.ActiveWorkbook.Worksheets
                        向上填充(SH.UsedRange)
                    Next
                End If
            End If
            WB = Nothing
            ShowTip("操作完成")
            If Me.chk_PLnotClosing.Checked Then
                EndThis(Me)
            Else
                Me.Close()
            End If
            MsgBox("..." & itemstr & "填充完成", MsgBoxStyle.Information, "注意")
        Catch ex As Exception
            ' A failure in any scope skips the completion tip and message.
            HandleError()
        End Try
    End Sub
End Class
