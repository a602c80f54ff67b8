' Two button handlers on the PL form move text between Excel cell comments and nearby cells
' through the shared ExcelApp instance. The first handler builds comments on the first selected
' column from the values one column to the right. The second reads each cell's comment text
' through GetCommentText and writes it into an offset cell, working over the selection, the used
' range or every worksheet depending on FW1, FW2 and FW3. Both handlers check CheckRight(17) and
' RegCode first, hide the form while working and call a backup routine before writing. Afterwards
' they reshow or close the form according to chk_PLnotClosing.
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Core
Imports EXCEL必备工具箱.Module2

Partial Public Class PL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts a comment on each cell of the chosen column whose right-hand neighbour holds text,
    ''' using that text as the comment body.
    ''' </summary>
    Private Sub btn_PLnote1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command109.Click
        Dim PL2 As Excel.Range
        Dim PLnote2 As String
        '--------------------
        If CheckRight(17) < 0 Then
            ' When CheckRight(17) returns a negative value, a BZ form opens carrying the clicked
            ' control's Tag, and the command does not run.
            Dim frmBZ As New BZ With {.Tag = sender.Tag}
            frmBZ.Show()
            Exit Sub
        End If
        '--------------------
        If RegCode = "" Then
            ' With no RegCode, the ZCTIP dialog is shown modally, and the handler stops once it
            ' closes, whatever happens inside it.
            Dim Zuid2 As New ZCTIP
            Zuid2.ShowDialog()
            Exit Sub
        End If
        If RegCode = "" Then
            Exit Sub
        End If
        '--------------------
        Try
            Dim PLr2 As Excel.Range
            Dim PLsht2 As Excel.Worksheet
            Dim xlapp2 As Excel.Application = ExcelApp
            '-------------------------------
            If TypeName(xlapp2.Selection) <> "Range" Then
                ' Shapes, charts and other non-Range selections leave the sheet untouched.
                Exit Sub
            End If
            '-------------------------------
            PLr2 = xlapp2.Selection
            PLsht2 = xlapp2.ActiveSheet
            '--------------------------------
            If PLr2.Columns.Count > 1 Then
                ' For a multi-column selection, Yes narrows the work to the first column, and No
                ' cancels before anything changes.
                If MsgBox("您选择了不止一列，是否仅对第一列应用？", vbYesNo + vbQuestion, "提示") = vbYes Then
                    PLr2 = PLr2.Columns(1)
                Else
                    Exit Sub
                End If
            End If
            '--------------------------------
            PLr2 = xlapp2.Intersect(PLr2, PLsht2.UsedRange)
            '--------------------------------
            If PLr2 Is Nothing Then
                ' The Intersect call trims whole-column selections to the filled rows. It returns
                ' Nothing when the selection lies outside the used area.
                Exit Sub
            End If
            '--------------------------------
            Me.Hide()
            MsgBox("新建批注(第一个条件)：" & vbCrLf & vbCrLf _
                   & "★ 仅对第一列操作。", vbInformation, "提示")
            '--------------
            Call BackupRange(PLr2, 0)
            '--------------
            For Each PL2 In PLr2
                ' CStr turns an empty neighbour into an empty string, so such rows are skipped.
                ' Text that starts with the five-character prefix tested below is skipped as well.
                PLnote2 = CStr(PL2.Offset(0, 1).Value)
                If PLnote2 <> "" And Strings.Left(PLnote2, 5) <> "口98B#" Then
                    ' An existing comment is deleted first because AddComment fails on a cell that
                    ' already has one.
                    If PL2.Comment IsNot Nothing Then
                        PL2.Comment.Delete()
                    End If
                    PL2.AddComment(PLnote2)
                    ' The new comment box is scaled from its default size to 2.7 times the width
                    ' and half the height, keeping its top-left corner fixed.
                    PL2.Comment.Shape.ScaleWidth(2.7, MsoTriState.msoFalse, MsoScaleFrom.msoScaleFromTopLeft)
                    PL2.Comment.Shape.ScaleHeight(0.5, MsoTriState.msoFalse, MsoScaleFrom.msoScaleFromTopLeft)
                End If
            Next
            '--------------------------------
            xlapp2 = Nothing
            Call SetStatusBar("Code by 98B#")
            MsgBox("操作完成！", vbInformation, "提示")
            '--------
            If chk_PLnotClosing.Checked Then
                ' When chk_PLnotClosing is checked, the form comes back for another run instead of
                ' closing.
                Me.Show()
            Else
                Me.Close()
            End If
        Catch ex As Exception
            ' Errors are passed to HandleError, and cells changed before the failure stay changed.
            HandleError()
        End Try
    End Sub

    ''' <summary>
    ''' Copies non-empty comment texts into nearby cells and leaves the comments themselves in
    ''' place.
    ''' </summary>
    Private Sub btn_ExitLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command102.Click
        Dim PL3 As Excel.Range
        Dim PLnote3 As String
        Dim PLback As Boolean
        '---------------------------
        If CheckRight(17) < 0 Then
            Dim frmBZ As New BZ
            frmBZ.Tag = sender.Tag
            frmBZ.Show()
            Exit Sub
        End If
        '---------------------------
        Try
            Dim PLr5 As Excel.Range
            Dim PLsht4 As Excel.Worksheet = ExcelApp.ActiveSheet

            If RegCode = "" Then
                Dim Zuid3 As New ZCTIP
                Zuid3.ShowDialog()
                Exit Sub
            End If

            If RegCode = "" Then
                Exit Sub
            End If

            Dim xlapp3 As Excel.Application = ExcelApp
            Dim PLrow As Integer = 0
            Dim PLcol As Integer = 0

            Me.Hide()
            ' The answer chooses the destination offset. Yes writes one column to the right (0,1),
            ' No writes one row up (-1,0), and Cancel reopens the form without changes.
            Dim PLanswer As Integer = MsgBox("粘贴批注：" & vbCrLf & vbCrLf _
                               & "○选择 【 中断 】，仅复制Excel的批注、不粘贴内容；" & vbCrLf _
                               & "○选择 【 重试 】，将字体向下粘贴、不复制批注；" & vbCrLf _
                               & "○选择 【 忽略 】，将字体向右粘贴、不复制批注。" & vbCrLf & vbCrLf _
                               & "⊙【 取消 】压根没有用别去选它」", vbYesNoCancel + vbQuestion, "提示")
            If PLanswer = vbCancel Then
                Me.Show()
                Exit Sub
            End If
            Me.Hide()

            If PLanswer = vbYes Then
                PLrow = 0
                PLcol = 1
            End If

            If PLanswer = vbNo Then
                PLrow = -1
                PLcol = 0
            End If

            '-----
            If FW1.Checked Then
                '★选区
                If TypeName(xlapp3.Selection) <> "Range" Then
                    If chk_PLnotClosing.Checked Then
                        Me.Show()
                    Else
                        Me.Close()
                    End If
                    Exit Sub
                End If

                ' FW1, FW2 and FW3 are tested independently, so each checked scope runs its own
                ' pass with the same offset.
                PLr5 = xlapp3.Selection
                PLr5 = xlapp3.Intersect(PLr5, PLsht4.UsedRange)
                '-----

                If PLr5 Is Nothing Then
                    If chk_PLnotClosing.Checked Then
                        Me.Show()
                    Else
                        Me.Close()
                    End If
                    Exit Sub
                End If

                Call BackupRange(PLr5, 0)
                '------

                '粘贴批注
                For Each PL3 In PLr5
                    PLnote3 = GetCommentText(PL3)
                    If PLnote3 <> "" Then
                        ' A row-1 cell has no row above it, so under the upward offset its text
                        ' goes to the right neighbour instead. For example, a comment on B1 lands
                        ' in C1, while a comment on B5 lands in B4.
                        If PL3.Row = 1 And PLrow = -1 Then
                            PL3.Offset(0, 1).Value = PLnote3
                        Else
                            PL3.Offset(PLrow, PLcol).Value = PLnote3
                        End If
                        ' PLback records that at least one text was written, so the completion
                        ' message appears only when something changed.
                        PLback = True
                    End If
                Next
            End If
            '-----------------------
            If FW2.Checked Then
                '★工作表
                PLr5 = PLsht4.UsedRange

                If PLr5 Is Nothing Then
                    If chk_PLnotClosing.Checked Then
                        Me.Show()
                    Else
                        Me.Close()
                    End If
                    Exit Sub
                End If

                ' The full used range of the active sheet is backed up here, whereas the selection
                ' pass backs up only its intersected part.
                Call BackupRange(PLr5, 0)
                '---------------------------
                '粘贴批注
                For Each PL3 In PLr5
                    PLnote3 = GetCommentText(PL3)
                    If PLnote3 <> "" Then
                        If PL3.Row = 1 And PLrow = -1 Then
                            PL3.Offset(0, 1).Value = PLnote3
                        Else
                            PL3.Offset(PLrow, PLcol).Value = PLnote3
                        End If
                        PLback = True
                    End If
                Next
            End If
            '-----------------------
            If FW3.Checked Then
                '★工作簿所有表格
                Call BackupWorkbook(xlapp3.ActiveWorkbook, 1)

                ' Every worksheet of the active workbook is scanned with the same offset rules.
                ' PLsht4 is reused as the loop variable and replaces the earlier active-sheet
                ' reference.
                For Each PLsht4 In xlapp3.ActiveWorkbook.Worksheets
                    PLr5 = PLsht4.UsedRange
                    '-----
                    If PLr5 IsNot Nothing Then
                        For Each PL3 In PLr5
                            PLnote3 = GetCommentText(PL3)
                            If PLnote3 <> "" Then
                                '粘贴批注
                                If PL3.Row = 1 And PLrow = -1 Then
                                    PL3.Offset(0, 1).Value = PLnote3
                                Else
                                    PL3.Offset(PLrow, PLcol).Value = PLnote3
                                End If
                                PLback = True
                            End If
                        Next
                    End If
                    '-------------
                Next
                '------------------------------
            End If

            xlapp3 = Nothing
            Call SetStatusBar("Code By 98B#")

            If PLback Then
                MsgBox("操作完成！", vbInformation, "提示")
            End If
            '--------
            If chk_PLnotClosing.Checked Then
                Me.Show()
            Else
                Me.Close()
            End If
        Catch ex As Exception
            ' Errors are passed to HandleError, and text already written to other cells or sheets
            ' is not rolled back here.
            HandleError()
        End Try
    End Sub

End Class
