' Removes cell comments or hyperlinks from the running Excel instance over a scope chosen on the
' form: the selection clipped to the active sheet's used range (FW1), the active sheet's used
' range (FW2), or every worksheet in the active workbook (FW3). Both handlers follow the same
' order: check rights, check sheet protection, back up, clear cell by cell, call SaveUndo, then
' keep or close the form. Each scope is tested with its own If, so every checked scope runs in
' turn.
Imports Microsoft.Office.Interop

Partial Public Class PL
    Inherits System.Windows.Forms.Form

#Region "删除批注"

    Private Sub Command45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command45.Click
        ' A negative result from CheckRight(17) opens a BZ form carrying the button's Tag, and
        ' nothing in the workbook is changed.
        If CheckRight(17) < 0 Then

            Dim n As New BZ
            n.Tag = sender.Tag
            n.Show()

            Return
        End If

        Try
            Dim rng As Excel.Range
            Dim ws As Excel.Worksheet
            Dim x1 As Excel.Application = ExcelApp
            If Me.FW1.Checked Then

                ' Clipping to UsedRange keeps the loop off empty cells; for example, selecting
                ' A1:Z100 when the used range is B2:C5 visits only B2:C5. A selection wholly
                ' outside the used range gives Nothing and the handler exits quietly.
                rng = x1.Intersect(x1.Selection, x1.ActiveSheet.UsedRange)

                If rng Is Nothing Then
                    Return
                End If

                ws = x1.ActiveSheet
                ' Protection is checked before the backup, so a locked sheet is neither backed up
                ' nor altered.
                If ws.ProtectContents Then
                    MsgBox("工作表已锁定，请解锁后操作", vbInformation, "提示")
                    Return
                End If

                ' The backup is taken before any cell changes, so SaveUndo has the prior state to
                ' record.
                BackupRange(rng, 0)

                ' Comments are cleared one cell at a time across the range.
                For Each rn As Excel.Range In rng
                    rn.ClearComments()
                Next
            End If


            If Me.FW2.Checked Then
                ws = x1.ActiveSheet
                If ws.ProtectContents Then
                    MsgBox("工作表已锁定，请解锁后操作", vbInformation, "提示")
                    Return
                End If
                BackupRange(x1.ActiveSheet.UsedRange, 0)
                For Each rn As Excel.Range In x1.ActiveSheet.UsedRange
                    rn.ClearComments()
                Next
            End If

            If Me.FW3.Checked Then

                ' The workbook backup is taken before any sheet is checked. A protected sheet
                ' ends the loop with earlier sheets already cleared, and SaveUndo records them.
                BackupWorkbook(x1.ActiveWorkbook, 1)
                For Each ws In x1.ActiveWorkbook.Worksheets

                    If ws.ProtectContents Then
                        MsgBox(ws.Name & "工作表已锁定，请解锁后操作", vbInformation, "提示")
                        SaveUndo("开始显示批注：")
                        Return
                    End If

                    For Each rn As Excel.Range In ws.UsedRange
                        rn.ClearComments()
                    Next
                Next

            End If


            x1 = Nothing


            ' This point is reached only when no scope returned early, so one SaveUndo call covers
            ' every checked scope.
            SaveUndo("开始显示批注：")

            ' The form stays open and regains focus when chk_PLnotClosing is checked; otherwise it
            ' closes.
            If Me.chk_PLnotClosing.Checked Then

                Me.Activate()

            Else

                Me.Close()

            End If
        Catch ex As Exception
            ' Any interop exception thrown partway leaves earlier cells already cleared and skips
            ' SaveUndo.
            HandleError()
        End Try
    End Sub

#End Region

#Region "删除超链接"

    Private Sub Command46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command46.Click

        ' The rights check and the BZ hand-off match the comment handler.
        If CheckRight(17) < 0 Then
            Dim nX As New BZ
            nX.Tag = sender.Tag
            nX.Show()
            Return
        End If

        Try
            Dim r As Excel.Range
            Dim ws As Excel.Worksheet
            Dim xlApp As Excel.Application = ExcelApp
            If Me.FW1.Checked Then
                r = xlApp.Intersect(xlApp.Selection, xlApp.ActiveSheet.UsedRange)

                If r Is Nothing Then
                    Return
                End If

                ws = xlApp.ActiveSheet

                If ws.ProtectContents Then
                    MsgBox("工作表已锁定，请解锁后操作", vbInformation, "提示")
                    Return
                End If

                BackupRange(r, 0)

                For Each rn As Excel.Range In r
                    ' Hyperlinks.Delete removes the links on each cell in turn.
                    rn.Hyperlinks.Delete()
                Next
            End If

            If Me.FW2.Checked Then

                ws = xlApp.ActiveSheet

                If ws.ProtectContents Then
                    MsgBox("工作表已锁定，请解锁后操作", vbInformation, "提示")
                    Return
                End If

                ' Backing up ws.UsedRange covers exactly the cells the next loop visits on the
                ' same active sheet.
                BackupRange(ws.UsedRange, 0)
                For Each rt As Excel.Range In xlApp.ActiveSheet.UsedRange
                    rt.Hyperlinks.Delete()
                Next
            End If

            If Me.FW3.Checked Then
                ' As with comments, the backup comes first. A protected sheet returns with
                ' earlier sheets already stripped of hyperlinks, which SaveUndo records.
                BackupWorkbook(xlApp.ActiveWorkbook, 1)
                For Each ws In xlApp.ActiveWorkbook.Worksheets

                    If ws.ProtectContents Then
                        MsgBox(ws.Name & "工作表已锁定，请解锁后操作", vbInformation, Title:="提示")
                        SaveUndo("所有操作已成功完成！")
                        Return
                    End If

                    For Each rt As Excel.Range In ws.UsedRange
                        rt.Hyperlinks.Delete()
                    Next
                Next
            End If
            xlApp = Nothing
            SaveUndo("所有操作已成功完成！")
            ' The completion message appears only on this path; the early returns skip it.
            MsgBox("完成！", vbInformation, Title:="提示")

            If Me.chk_PLnotClosing.Checked Then

                Me.Activate()
            Else

                Me.Close()

            End If
        Catch ex As Exception
            ' As in the comment handler, a failure partway keeps changes already made and skips
            ' SaveUndo and the completion message.
            HandleError()
        End Try

    End Sub

#End Region

End Class
