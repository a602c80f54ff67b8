' Merges cells of the active Excel selection in one of three ways. Command2_Click, also reached
' through ExecuteMerge, picks the way from the open tab: 常规合并, 按步长合并 or 带条件合并. Each one first
' clips the selection to the sheet's used range and uses only its first area. Each turns
' DisplayAlerts off and calls BackupRange before changing any cell. When it finishes it calls
' SaveUndo and turns alerts back on. 超级合并 is the shared helper: it gathers a block's non-empty
' texts into the block's first cell before merging, so merged text is not lost.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class HBDYG
    Inherits Form

    Private Sub 常规合并()
        Try
            Dim m_Excel As Excel.Application, i_RowCount As Integer, i_ColumnCount As Integer, r_Area As Excel.Range
            Dim m_Sheet As Excel.Worksheet
            m_Excel = Globals.ThisAddIn.Application

            ' Leaves silently when the selection is not cells, for example a shape or chart.
            If TypeName(m_Excel.Selection) <> "Range" Then Exit Sub
            m_Sheet = m_Excel.ActiveSheet

            If m_Sheet.ProtectContents = True Then
                MsgBox("当前工作表有保护，请先撤消保护再使用本功能！", MsgBoxStyle.Information, "EXCEL必备工具箱")
                Exit Sub
            End If
            ' Turns off Excel's warning about losing values on each merge. Every exit after this
            ' point passes through Finally, which turns alerts back on.
            m_Excel.DisplayAlerts = False
            r_Area = m_Excel.Selection
            ' Trims whole-row or whole-column selections to the used cells. The result is Nothing
            ' when the selection lies wholly outside the used range.
            r_Area = m_Excel.Intersect(m_Excel.Selection, m_Sheet.UsedRange)
            If r_Area Is Nothing Then Exit Sub
            ' This check runs before BackupRange, so refusing here leaves the sheet untouched.
            For Each r_Cell As Excel.Range In r_Area
                If r_Cell.MergeCells = True Then
                    MsgBox("为免误操作，本功能不能对已合并的单元格操作！", MsgBoxStyle.Critical, "EXCEL必备工具箱")
                    Exit Sub
                End If
            Next
            ' Taken before any change so that 撤销上一步操作 in Catch can restore the cells.
            BackupRange(r_Area, 0)
            If Check1.Checked = True Then
                超级合并(r_Area)
            End If
            If Option2.Checked = True Then
                ' Only the first area of a multi-area selection is processed from here on.
                r_Area = r_Area.Areas(1)
                i_ColumnCount = r_Area.Columns.Count
                i_RowCount = r_Area.Rows.Count
                Dim t_Step As Integer : t_Step = Convert.ToInt32(NumericUpDown1.Value)
                Dim r As Integer, c As Integer, c_Old As Object, c_New As Object

                If Option3.Checked = True Then
                    If i_RowCount < 2 Then Exit Sub

                    If Option8.Checked = True Then
                        ' c_Old holds the column-1 text where the current run starts, and r is
                        ' that run's first row. With texts A, A, B, the step at c=3 merges rows
                        ' 1-2 and the step at c=4 merges row 3 alone.
                        c_Old = r_Area.Cells(1).Text
                        r = 1
                        ' Running to i_RowCount + 1 reaches the row just below the area, where the
                        ' last run is closed.
                        For c = 2 To i_RowCount + 1
                            c_New = r_Area.Cells(c, 1).Text
                            If c > i_RowCount OrElse Not (TypeName(c_New) = TypeName(c_Old) AndAlso c_New = c_Old) Then

                                ' The merge spans every column of the area, so only the top-left
                                ' value of the run remains.
                                m_Excel.Range(r_Area.Cells(r, 1), r_Area.Cells(c - 1, i_ColumnCount)).Merge()
                                m_Excel.Range(r_Area.Cells(r, 1), r_Area.Cells(c - 1, i_ColumnCount)).WrapText = True
                                c_Old = c_New
                                r = c
                            End If

                        Next
                    End If

                    ' Merges fixed blocks of t_Step rows through 超级合并, which keeps every block's
                    ' text.
                    If Radio1.Checked = True Then
                        For r = 1 To i_RowCount Step t_Step
                            Dim r_Rng3 As Excel.Range
                            ' Each block spans t_Step rows; step 3 gives rows 1-3, 4-6, 7-9, and the last block ends with the area.
                            r_Rng3 = m_Excel.Range(r_Area.Cells(r, 1), r_Area.Cells(Math.Min(r - 1 + t_Step, i_RowCount), i_ColumnCount))
                            超级合并(r_Rng3)
                        Next
                    End If

                End If
                ' Column counterpart of the row case: it compares texts along the area's first row
                ' and merges full-height column spans.
                If Option4.Checked = True Then
                    If i_ColumnCount < 2 Then Exit Sub
                    If CheckBox4.Checked = True Then
                        c_Old = r_Area.Cells(1).Text
                        r = 1
                        For c = 2 To i_ColumnCount + 1
                            c_New = r_Area.Cells(1, c).Text
                            If c > i_ColumnCount OrElse Not (TypeName(c_New) = TypeName(c_Old) AndAlso c_New = c_Old) Then

                                m_Excel.Range(r_Area.Cells(1, r), r_Area.Cells(i_RowCount, c - 1)).Merge()
                                m_Excel.Range(r_Area.Cells(1, r), r_Area.Cells(i_RowCount, c - 1)).WrapText = True
                                c_Old = c_New
                                r = c
                            End If
                        Next
                    End If
                    If Radio1.Checked = True Then
                        For r = 1 To i_ColumnCount Step t_Step
                            Dim r_Rng3 As Excel.Range
                            ' With 7 columns and step 3, the blocks are columns 1-3, 4-6 and 7.
                            r_Rng3 = m_Excel.Range(r_Area.Cells(1, r), r_Area.Cells(i_RowCount, Math.Min(r - 1 + t_Step, i_ColumnCount)))
                            超级合并(r_Rng3)
                        Next
                    End If
                End If
            End If
            m_Excel.DisplayAlerts = True
            m_Excel = Nothing
            SaveUndo("常规合并")
            MsgBox("区域已合并！", MsgBoxStyle.Information, "EXCEL必备工具箱")
        Catch ex As Exception
            ' After reporting the error, the backup taken above is restored.
            MsgBox(ex.Message, MsgBoxStyle.Information, "EXCEL必备工具箱")
            撤销上一步操作()
        Finally
            Globals.ThisAddIn.Application.DisplayAlerts = True
        End Try
    End Sub

    ''' <summary>
    ''' While True, activating the form does not store the selected tab.
    ''' </summary>
    Dim 暂停刷新 As Boolean

    Private Sub HBDYG_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If 暂停刷新 = False Then
            WriteSetting("HBDYG_SelectedTab", CStr(TabControl1.SelectedIndex))
        End If
    End Sub

    ''' <summary>
    ''' The three tests check different indexes, so at most one merge runs. Any other index does
    ''' nothing.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If TabControl1.SelectedIndex = 0 Then
            常规合并()
        End If
        If TabControl1.SelectedIndex = 1 Then
            按步长合并()
        End If
        If TabControl1.SelectedIndex = 2 Then
            带条件合并()
        End If
    End Sub

    ''' <summary>The merge of the open tab.</summary>
    Private Sub ExecuteMerge()
        Command2_Click(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Merges a range keeping every cell's text, joined by line breaks (HHF) or by ComboBox1's text.</summary>
    Private Sub 超级合并(ByVal rng As Excel.Range)
        Dim parts As New List(Of String)
        For Each cell As Excel.Range In rng.Cells
            ' Empty texts are skipped, so no blank lines or double separators appear. The
            ' displayed Text is used, not the raw Value.
            If CStr(cell.Text) <> "" Then parts.Add(CStr(cell.Text))
        Next
        ' With texts "a", "" and "b" and HHF checked, the first cell becomes "a", a line feed,
        ' then "b". The merge then keeps that first cell's value.
        rng.Cells(1).Value = String.Join(If(HHF.Checked, vbLf, ComboBox1.Text), parts)
        rng.Merge()
    End Sub

    ''' <summary>Merges the selection in blocks of nBCH rows by nBCL columns, keeping their texts.</summary>
    Private Sub 按步长合并()
        ' This path has no Try, no protection check and no already-merged check, unlike 常规合并.
        Dim r_Area As Excel.Range = ExcelApp.Intersect(ExcelApp.Selection, ExcelApp.ActiveSheet.UsedRange)
        If r_Area Is Nothing Then Exit Sub
        r_Area = r_Area.Areas(1)
        ExcelApp.DisplayAlerts = False
        BackupRange(r_Area, 0)
        ' With 5 rows and h=2, the row blocks are 1-2, 3-4 and 5. Columns are split by l the same
        ' way.
        Dim h = CInt(nBCH.Value), l = CInt(nBCL.Value), rows = r_Area.Rows.Count, cols = r_Area.Columns.Count
        For r = 1 To rows Step h
            For c = 1 To cols Step l
                超级合并(ExcelApp.Range(r_Area.Cells(r, c), r_Area.Cells(Math.Min(r + h - 1, rows), Math.Min(c + l - 1, cols))))
            Next
        Next
        ExcelApp.DisplayAlerts = True
        SaveUndo("按步长合并")
        MsgBox("区域已合并！", MsgBoxStyle.Information, "EXCEL必备工具箱")
    End Sub

    ''' <summary>The selection's first column is the condition: each run of equal text in it merges those rows, column by column.</summary>
    Private Sub 带条件合并()
        Dim r_Area As Excel.Range = ExcelApp.Intersect(ExcelApp.Selection, ExcelApp.ActiveSheet.UsedRange)
        If r_Area Is Nothing Then Exit Sub
        r_Area = r_Area.Areas(1)
        ExcelApp.DisplayAlerts = False
        BackupRange(r_Area, 0)
        Dim r = 1
        For c = 2 To r_Area.Rows.Count + 1
            ' Each row's text is compared with the run's first row. The pass with c one past the
            ' last row closes the final run.
            If c > r_Area.Rows.Count OrElse CStr(r_Area.Cells(c, 1).Text) <> CStr(r_Area.Cells(r, 1).Text) Then
                For k = 1 To r_Area.Columns.Count
                    ' Each column is merged on its own within the run using a plain Merge, so only
                    ' the top cell's value of each column remains.
                    ExcelApp.Range(r_Area.Cells(r, k), r_Area.Cells(c - 1, k)).Merge()
                Next
                r = c
            End If
        Next
        ExcelApp.DisplayAlerts = True
        SaveUndo("带条件合并")
        MsgBox("区域已合并！", MsgBoxStyle.Information, "EXCEL必备工具箱")
    End Sub

End Class
