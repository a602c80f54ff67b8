' Filters, sorts or deletes rows of the active worksheet by group: rows that hold the same values
' in the chosen key columns form one group, and a group is selected when any of its rows has a
' field-column cell that matches the condition text. The key columns, match type, start row and
' case option are saved per sheet as workbook custom document properties through AddWB, and the
' Load handler reads them back. Button6 picks the key columns. The three action buttons share one
' handler, which passes the button's name to CX. CX builds every group before it changes the
' sheet, then colours and filters, moves or deletes the selected rows.
Imports Excel = Microsoft.Office.Interop.Excel
Imports Office = Microsoft.Office.Core
Partial Public Class APZSX
    ''' <summary>
    ''' Set to False at the end of a successful load; nothing else in this class reads or changes
    ''' it.
    ''' </summary>
    Dim IsSaveData As Boolean
    Private Sub APZSX_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Icon = GetFormIcon(Me)

            ' Ensures a workbook exists before ActiveSheet and ActiveWorkbook are used below.
            If ExcelApp.Workbooks.Count = 0 Then ExcelApp.Workbooks.Add()
            Dim mysheet As Excel.Worksheet = ExcelApp.ActiveSheet
            ' The combo lists every column letter from A up to the last used column, so its items
            ' match what GetColumnNumber can turn back into a number.
            Dim List = GET_SHEET_TITLE_LIST(True).Split(",")
            cCOL.Items.AddRange(List)
            cCOL.SelectedIndex = 0
            cCOL.IntegralHeight = False
            cCOL.MaxDropDownItems = 12

            '读取保存在活动工作表中的用户信息
            For Each a As Office.DocumentProperty In ExcelApp.ActiveWorkbook.CustomDocumentProperties
                ' Property names carry the sheet name as a suffix, so each worksheet keeps its own
                ' saved settings in the shared workbook.
                If a.Name = "筛选颜色" & mysheet.Name Then
                    tPZ.Text = a.Value
                    Exit For
                End If
            Next

            '字段
            Dim c = ExcelApp.ActiveCell
            ' Preselects the column of the active cell as the field column, but only if that
            ' letter is already in the list.
            Dim ZD As String = GetColumnName(c.Column)
            If cCOL.Items.Contains(ZD) = True Then
                cCOL.Text = ZD
            End If

            '条件
            tNR.Text = c.Value()

            '读取比较类型
            For Each a As Office.DocumentProperty In ExcelApp.ActiveWorkbook.CustomDocumentProperties
                If a.Name = "筛选类型" & mysheet.Name Then
                    For Each b As Control In GroupBox2.Controls
                        ' The saved match type (1 to 5, written in CX) picks the radio button
                        ' whose name ends in that digit.
                        If b.Name = "RadioButton" & a.Value Then
                            DirectCast(b, RadioButton).Checked = True
                            Exit For
                        End If
                    Next
                End If
            Next

            '排序顺序
            For Each a As Office.DocumentProperty In ExcelApp.ActiveWorkbook.CustomDocumentProperties
                If a.Name = "筛选顺序" & mysheet.Name Then
                    ' Restores the start row; a value outside the control's Minimum/Maximum makes
                    ' the Value setter throw, and the Catch below handles it.
                    NumericUpDown1.Value() = Val(a.Value)
                    Exit For
                End If
            Next

            '忽略大小写
            For Each a As Office.DocumentProperty In ExcelApp.ActiveWorkbook.CustomDocumentProperties
                If a.Name = "忽略大小写" & mysheet.Name Then
                    ' Pairs with CX, which writes an empty string when case is ignored and a
                    ' non-empty text otherwise, so an empty value means checked.
                    If a.Value = "" Then
                        CheckBox1.Checked = True
                    Else
                        CheckBox1.Checked = False
                    End If
                    Exit For
                End If
            Next

            IsSaveData = False
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    ''' <summary>
    ''' Finds the string custom property named name plus the active sheet's name, or creates it
    ''' empty if none exists, then stores value. Non-string arguments such as the match type are
    ''' converted to text when passed.
    ''' </summary>
    Private Sub AddWB(name As String, value As String)
        Dim myWB As Excel.Worksheet = ExcelApp.ActiveSheet
        Dim A As Office.DocumentProperty = Nothing
        For Each p As Office.DocumentProperty In ExcelApp.ActiveWorkbook.CustomDocumentProperties
            If (p.Name = name & myWB.Name) Then
                A = p : Exit For
            End If
        Next
        If A Is Nothing Then
            A = ExcelApp.ActiveWorkbook.CustomDocumentProperties.add _
                    (Name:=name & myWB.Name, LinkToContent:=False, Type:=Office.MsoDocProperties.msoPropertyTypeString, Value:="")
        End If
        A.Value = (value)
    End Sub

    Private Sub Button6_Click(a As Object, e As EventArgs) Handles Button6.Click
        Try
            Me.Hide()
            ' InputBox Type 8 returns a Range, or False on cancel; that makes TypeName "Boolean"
            ' and the form reappears unchanged.
            Dim obj As Object = ExcelApp.InputBox("请选择一个单元格：", "提示", , , , , , 8)
            If TypeName(obj) <> "Range" Then
                Show()
                Exit Sub
            End If
            Dim rng As Excel.Range = obj
            ' Whole columns are kept, so any cell in a column selects that column as a key.
            rng = rng.EntireColumn
            If rng.Parent.Name <> ExcelApp.ActiveSheet.Name Then
                MsgBox("请在活动工作表中选择！", vbInformation, "提示")
                Show()
                Exit Sub
            End If
            Dim copycount = 0
            For i = 1 To rng.Areas.Count
                ' Columns are counted across every area of a multi-area selection; for example,
                ' A:B plus D:F gives 2 + 3 = 5, which is still allowed.
                copycount = copycount + rng.Areas(i).Columns.Count
            Next
            If copycount > 5 Then
                MsgBox("限制5列以内的复制，请重新选择！", vbInformation, "提示")
                Show()
                Exit Sub
            End If
            ' Stored without $ signs, e.g. "A:B,D:F", and saved at once so the choice survives
            ' reopening the form.
            tPZ.Text = rng.EntireColumn.Address(False, False)
            AddWB("筛选颜色", tPZ.Text)
            Show()
        Catch ex As Exception
            HandleError()
        End Try

    End Sub

    Private Sub Button3_Click(a As Object, e As EventArgs) Handles Button3.Click
        ShowHelp(Me)
    End Sub

    Private Sub Button4_Click(a As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub C筛选_Click(a As Object, e As EventArgs) Handles 筛选.Click, 排序.Click, 删除.Click
        Try
            Dim Style As String
            ' The clicked control's Name (筛选, 排序 or 删除) is the Style that selects the branch in
            ' CX, so renaming these buttons changes behaviour.
            Style = a.Name
            CX(Style)
        Catch ex As Exception
            HandleError()
        End Try

    End Sub

    ''' <summary>
    ''' Runs one action on the active sheet. A worked grouping: with key columns 1 and 3, row 5
    ''' holding "A" and "x" gets the key "A,x,". If row 9 has the same values, myCount("A,x,")
    ''' becomes "5,9,". If either row's field cell matches, the key enters Hline and both rows are
    ''' acted on.
    ''' </summary>
    Private Sub CX(Style As String)
        Try
            If tPZ.Text = "" Then MsgBox("请指定箱条件列...", vbInformation, "提示") : Exit Sub
            If tNR.Text = "" Then MsgBox("请指定箱条件...", vbInformation, "提示") : tNR.Focus() : Exit Sub

            Dim TJ As Integer = 0
            If RadioButton1.Checked = True Then TJ = 1
            If RadioButton2.Checked = True Then TJ = 2
            If RadioButton3.Checked = True Then TJ = 3
            If RadioButton4.Checked = True Then TJ = 4
            If RadioButton5.Checked = True Then TJ = 5

            ' All three settings are saved before any validation below, so they persist even when
            ' the action stops early.
            AddWB("筛选类型", TJ)
            AddWB("筛选顺序", NumericUpDown1.Value())
            AddWB("忽略大小写", IIf(CheckBox1.Checked, "", "没有了"))
            Dim ZD As Integer = GetColumnNumber(cCOL.Text) '获取字段列

            Dim tm As String = tNR.Text

            Dim arrtm = CXHBDYG.ExpandIntCol(tPZ.Text, 0).Split(",")

            Dim arrnumtmp As New List(Of Integer)()

            For Each num In arrtm
                ' Only entries whose Val is positive are kept as key column numbers; empty or
                ' non-numeric pieces are dropped.
                If Val(num) > 0 Then arrnumtmp.Add(Val(num))
            Next

            If ExcelApp.Workbooks.Count = 0 Then Exit Sub
            Dim mysheet As Excel.Worksheet = ExcelApp.ActiveSheet
            If mysheet.ProtectContents Then

                MsgBox("请取消工作表保护再类增筛选...", vbInformation, "提示")
                Exit Sub

            End If

            Dim lineStart As Integer = NumericUpDown1.Value '起始行数
            Dim icf = Me.CheckBox1.Checked '大小写
            Dim lastrow = GetLastRow(mysheet, 0)
            ' At least four rows from the start row to the last row are needed; for example, start
            ' 2 and last row 4 gives 4 - 2 = 2, which is rejected before anything changes.
            If lastrow - lineStart < 3 Then MsgBox("无有效数据内容", vbInformation, "提示") : Exit Sub

            Dim myCount As New Dictionary(Of String, String)
            Dim nowkey As String = ""
            Dim rowsline As String = ""
            Dim Hline As New Dictionary(Of String, String)
            With mysheet
                For i As Integer = lineStart To lastrow
                    rowsline = ""
                    For Each II As Integer In arrnumtmp
                        ' Every key value, including an empty one, is followed by a comma, so
                        ' empty cells still keep the key positions apart.
                        rowsline &= CStr(.Cells(i, II).Value) & ","
                    Next
                    If Not myCount.ContainsKey(rowsline) Then
                        myCount(rowsline) = i & ","
                    Else
                        myCount(rowsline) &= i & ","
                    End If
                    nowkey = .Cells(i, ZD).Value
                    ' A cell with no value gives a Nothing string, which VB treats as equal to "",
                    ' so that row is never tested against the condition.
                    If nowkey <> "" Then
                        If icf Then
                            nowkey = nowkey.ToUpper
                            tm = tm.ToUpper
                        End If
                        Select Case TJ
                            ' Type 3 applies the same substring test as type 1; only the colour
                            ' branch reverses it, colouring the rows outside the matched groups.
                            Case 1, 3
                                If nowkey.Contains(tm) Then
                                    ' Hline is used only as a set of matched group keys; its
                                    ' values are never read.
                                    Hline(rowsline) = ""
                                End If
                            Case 2
                                If nowkey = tm Then
                                    Hline(rowsline) = ""
                                End If
                            Case 4
                                If nowkey.StartsWith(tm) Then
                                    Hline(rowsline) = ""
                                End If
                            Case 5
                                If nowkey.EndsWith(tm) Then
                                    Hline(rowsline) = ""
                                End If
                        End Select
                    End If
                Next
                If Hline.Count = 0 Then
                    MsgBox("无符合条件的内容" & IIf(ZD = 1, "，请选择目标内容所在列。", ""), vbInformation, "提示") : Exit Sub
                End If
                ExcelApp.ScreenUpdating = False

                '开始筛选
                mysheet.AutoFilterMode = False '取消已有筛选
                ' The backup is taken before the first change to the sheet.
                BackupRange(mysheet.Cells(1), 0)
                If Style = "删除" Then
                    Dim rng As Excel.Range = .Range(.Cells(lineStart, 1), .Cells(lastrow, 1))
                    Dim deleteRng As Excel.Range = Nothing
                    For Each nowkey In Hline.Keys
                        If myCount.ContainsKey(nowkey) Then
                            rowsline = myCount(nowkey)
                            Dim arr = rowsline.Split(",")
                            For Each num In arr
                                ' Splitting "5,9," leaves a trailing empty piece whose Val is 0,
                                ' and this check skips it.
                                If Val(num) > 0 Then
                                    If deleteRng Is Nothing Then
                                        deleteRng = .Cells(Val(num), 1)
                                    Else
                                        deleteRng = ExcelApp.Union(deleteRng, .Cells(Val(num), 1))
                                    End If
                                End If
                            Next
                        End If
                    Next
                    If Not deleteRng Is Nothing Then
                        ' Restricting to the start-to-last-row span keeps deletions inside the
                        ' data rows.
                        deleteRng = ExcelApp.Intersect(rng, deleteRng)
                    End If
                    If Not deleteRng Is Nothing Then '删除点
                        If Style = "删除" Then
                            deleteRng.EntireRow.Delete()
                        End If
                    End If
                End If
                If Style = "筛选" Then
                    ' Old fills in the field column are cleared first, so the colour filter only
                    ' shows rows marked by this run.
                    .Range(.Cells(lineStart, ZD), .Cells(lastrow, ZD)).Interior.ColorIndex = Excel.XlConstants.xlNone
                    ' Palette slot 13 is set to the same RGB that the AutoFilter at the end of
                    ' this branch filters on, so cells given ColorIndex 13 are the ones the filter
                    ' shows.
                    ExcelApp.ActiveWorkbook.Colors(13) = RGB(222, 250, 254)
                    Dim II As Integer = 0
                    If TJ <> 3 Then
                        For Each nowkey In Hline.Keys
                            If myCount.ContainsKey(nowkey) Then
                                rowsline = myCount(nowkey)
                                Dim arr = rowsline.Split(",")
                                For Each num In arr
                                    II = Val(num)
                                    If II > 0 Then
                                        .Cells(II, ZD).Interior.ColorIndex = 13
                                    End If
                                Next
                            End If
                        Next
                    Else
                        Dim myrwo As New List(Of Integer)()
                        For Each nowkey In Hline.Keys
                            If myCount.ContainsKey(nowkey) Then
                                rowsline = myCount(nowkey)
                                Dim arr = rowsline.Split(",")
                                For Each num In arr
                                    II = Math.Round(Val(num))
                                    If II > 0 Then
                                        myrwo.Add(II)
                                    End If
                                Next
                            End If
                        Next
                        For i As Integer = lineStart To lastrow
                            If Not myrwo.Contains(i) Then
                                .Cells(i, ZD).Interior.ColorIndex = 13
                            End If
                        Next
                    End If
                    ' The filter range runs from A1 to the last used column; for example,
                    ' UsedRange B1:F10 gives 5 + 2 - 1 = 6, which is column F.
                    .Range(.Cells(1, 1), .Cells(lastrow, mysheet.UsedRange.Columns.Count + mysheet.UsedRange.Columns(1).Column - 1)).AutoFilter(ZD, RGB(222, 250, 254), Excel.XlAutoFilterOperator.xlFilterCellColor)
                End If
                If Style = "排序" Then
                    ' A temporary helper column is inserted at A, shifting the data right, and
                    ' rows in matched groups get 1 in it.
                    .Columns(1).Insert()
                    For Each nowkey In Hline.Keys
                        If myCount.ContainsKey(nowkey) Then
                            rowsline = myCount(nowkey)
                            Dim arr = rowsline.Split(",")
                            For Each num In arr
                                If Val(num) > 0 Then
                                    .Cells(Val(num), 1).Value = 1
                                End If
                            Next
                        End If
                    Next
                    Dim SC = 1
                    Dim OSR As Excel.Range = .Range(.Cells(lineStart, 1), .Cells(lastrow, 1))
                    mysheet.AutoFilterMode = False
                    .Sort.SortFields.Clear()
                    .Sort.SortFields.Add(OSR, Order:=SC)
                    With .Sort
                        ' Only rows from the start row to the last row are sorted, with no header.
                        ' An ascending sort puts the rows marked 1 first, and Excel places the
                        ' blank helper cells last. The helper column is then removed.
                        .SetRange(mysheet.Rows(lineStart & ":" & lastrow)) : .Header = Excel.XlYesNoGuess.xlNo : .Apply()
                    End With
                    .Columns(1).Delete()
                End If
                ExcelApp.ScreenUpdating = True
                SaveUndo("完成排序")
                Me.Close()
                MsgBox("已完成" + Style + "，点击图标可用...", vbInformation, "提示")
            End With
        Catch ex As Exception
            HandleError()
        End Try

    End Sub

    ''' <summary>The letters of the active sheet's columns up to its last used one, joined by commas.</summary>
    Private Function GET_SHEET_TITLE_LIST(ByVal usedOnly As Boolean) As String
        Dim ur As Excel.Range = ExcelApp.ActiveSheet.UsedRange
        ' For example, UsedRange C2:E9 gives 3 + 3 - 1 = 5 columns, which produces "A,B,C,D,E";
        ' columns before the used range are included.
        Return String.Join(",", Enumerable.Range(1, ur.Column + ur.Columns.Count - 1).Select(Function(c) GetColumnName(c)))
    End Function

    Private Function GetColumnName(ByVal col As Integer) As String
        ' Address(True, False) on row 1 returns text like "C$1", and the part before "$" is the
        ' column letter.
        Return Split(ExcelApp.ActiveSheet.Cells(1, col).Address(True, False), "$")(0)
    End Function

    Private Function GetColumnNumber(ByVal name As String) As Integer
        ' Appending row 1 turns a letter into a cell address, so "C" becomes C1 and gives column
        ' 3.
        Return ExcelApp.ActiveSheet.Range(name & "1").Column
    End Function

End Class
