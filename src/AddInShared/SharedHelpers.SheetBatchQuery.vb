' Looks up the selected cells of the active sheet in a source workbook file and collects the
' results. The source comes from the active workbook's custom document properties: each one whose
' name starts with ".工作表" and whose value equals the workbook's own full path is opened through
' OLE DB, and each selected cell is read from it with a one-cell query through QueryScalar. The
' results go either to a new summary workbook or to a text report. The summary workbook has one
' row per source file, one column per selected cell and a SUM row. The text report is used for a
' single cell when the flag setting is blank; it is written to the temp folder and opened in
' Notepad. Screen updating and alerts are switched off for the run and switched back on at the
' end, or when the source cannot be opened.
Imports EXCEL必备工具箱
Imports System.Data.OleDb

Namespace Global.AddInShared
Partial Module SharedHelpers
    ''' <summary>The title of the query's messages and summary sheet; like the other captions, it is kept blank.</summary>
    Private mc As String = ""

    ''' <summary>The first value that a query gives (Nothing when it gives no row).</summary>
    Private Function QueryScalar(ByVal conn As OleDbConnection, ByVal sql As String) As Object
        ' The connection must already be open; only the command is disposed here, so the same open
        ' connection serves each cell's query in turn.
        Using cmd As New OleDbCommand(sql, conn)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Sub 单个工作表批量查询_forselection()
        Try
            Dim i As Integer = 0
            ' byz only matters at the very end: when it is blank, the summary's result block gets
            ' the "0.00" number format.
            Dim byz As String = ReadSettingText("标题1")
            Dim summaryMode As String = ReadSettingText("不显示查询表标志列")
            Dim xlsApp As Microsoft.Office.Interop.Excel.Application = ExcelApplication
            ' With no workbook open, or with a selection that is not a range, the sub returns
            ' without a message.
            If xlsApp.Workbooks.Count = 0 Then Exit Sub
            Dim 源工作簿 As Microsoft.Office.Interop.Excel.Workbook = xlsApp.ActiveWorkbook
            Dim 源工作表 As Microsoft.Office.Interop.Excel.Worksheet = xlsApp.ActiveSheet
            Dim objConnection As New OleDbConnection
            ' No custom properties at all means no source has been marked, so there is nothing to
            ' look up in.
            If 源工作簿.CustomDocumentProperties.Count = 0 Then MsgBox("请先标记数据源首行！", vbInformation, mc) : Exit Sub
            Dim sourceSheetName As String = 源工作表.Name
            ' This check keeps the CType on the next line from failing when a shape or chart is
            ' selected.
            If TypeName(xlsApp.Selection) <> "Range" Then Exit Sub
            Dim 查询区域 As Microsoft.Office.Interop.Excel.Range = CType(xlsApp.Selection, Microsoft.Office.Interop.Excel.Range)
            Dim queryValue As Object = Nothing, Filename As String = "", cellAddress As String
            Dim sheetInSource As Boolean = False, sql As String = ""
            For i = 1 To 查询区域.Areas.Count
                ' An area as tall as the sheet (a whole column) or as wide as it (a whole row) is
                ' refused, so the cell loops below never walk a full column or row.
                If 查询区域.Areas(i).Rows.Count = 源工作表.Rows.Count Then
                    MsgBox("选定区域不能是整列，请重新选择！", vbInformation, mc) : Exit Sub
                ElseIf 查询区域.Areas(i).Columns.Count = 源工作表.Columns.Count Then
                    MsgBox("选定区域不能是整列，请重新选择！", vbInformation, mc) : Exit Sub
                End If
            Next
            ' Each selected cell costs one query per source file and one summary column, so more
            ' than 1000 cells are refused outright.
            If 查询区域.Cells.Count > 1000 Then MsgBox("超过1000个单元格，请重新选定！", vbInformation, mc) : Exit Sub
            ' The mode is chosen here. A single cell with the flag unset gives a text report, and
            ' anything else gives a summary workbook. From here on, an empty summaryMode always means text
            ' mode.
            If summaryMode = "" And 查询区域.Cells.Count = 1 Then
                summaryMode = ""
            Else
                summaryMode = "显示查询表标志列"
            End If
            xlsApp.ScreenUpdating = False : xlsApp.DisplayAlerts = False
            ' The report always goes to the same temp file, and WriteAllText replaces whatever an
            ' earlier run left there.
            Dim ls As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\查询结果.txt"
            Dim reportText As String = "Select * from [$查询区域$] where 1=1"
            ' numericTotal starts at 0 and is only added to in text mode.
            Dim numericTotal As Decimal
            Dim summarySheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing, cellNumber As Integer = 0
            ' fileNumber starts at 1, so row fileNumber + 3 = 4 holds the active workbook's own
            ' current values, rows 2 and 3 hold row and column titles, and each source file goes
            ' one row lower.
            Dim fileNumber As Integer = 1, rowTitleColumn As String = "", columnTitleRow As Integer = 0
            ' The summary goes into the first sheet of a new workbook, which also becomes the
            ' active window used for freezing panes later.
            If summaryMode <> "" Then summarySheet = CType(xlsApp.Workbooks.Add.Sheets(1), Microsoft.Office.Interop.Excel.Worksheet)
            If summaryMode <> "" Then
                summarySheet.Range("A1").Value = "筛选结果表"
                summarySheet.Range("A2").Value = mc
                ' The row-title column is a letter taken from the setting, upper-cased, or "A"
                ' when the setting is blank.
                If ReadSettingText("行标题") = "True" Then
                    summarySheet.Range("A17").Value = "事实表行标题位置"
                    If ReadSettingText("事实表行标题位置") <> "" Then
                        rowTitleColumn = UCase(ReadSettingText("事实表行标题位置"))
                    Else
                        rowTitleColumn = "A"
                    End If
                End If
                If ReadSettingText("列标题") = "True" Then
                    summarySheet.Range("A4").Value = "事实表列标题位置"
                    ' A non-numeric setting here makes CInt throw, and the outer Catch reports it.
                    If ReadSetting("事实表列标题位置") <> "" Then columnTitleRow = CInt(ReadSettingText("事实表列标题位置")) Else columnTitleRow = 1
                End If
                summarySheet.Cells(fileNumber + 3, 1).Value = 源工作簿.Name
                summarySheet.Cells(fileNumber + 3, 2).Value = sourceSheetName
                ' The cells are walked area by area in selection order. Cell n goes to column n +
                ' 2, so the first selected cell lands in column C.
                For Each selectedCell As Microsoft.Office.Interop.Excel.Range In 查询区域
                    cellNumber = cellNumber + 1
                    cellAddress = selectedCell.Address(False, False, Microsoft.Office.Interop.Excel.XlReferenceStyle.xlA1)
                    queryValue = selectedCell.Value
                    ' An empty cell reads as Nothing and is shown as 空值.
                    If IsNothing(queryValue) Then queryValue = "空值"
                    summarySheet.Cells(1, cellNumber + 2).Value = cellAddress
                    ' The row title comes from the same row of the title column; with column "A"
                    ' and cell D7, it is A7's value.
                    If rowTitleColumn <> "" Then summarySheet.Cells(fileNumber + 1, cellNumber + 2).Value = 源工作表.Range(rowTitleColumn & selectedCell.Row).Value
                    ' columnTitleRow is the row that holds the column titles. When it is 0, row 3 is
                    ' hidden later.
                    If columnTitleRow <> 0 Then summarySheet.Cells(fileNumber + 2, cellNumber + 2).Value = 源工作表.Cells(columnTitleRow, selectedCell.Column).Value
                    summarySheet.Cells(fileNumber + 3, cellNumber + 2).Value = queryValue
                Next
                ' The label goes one column past the last cell column; for B2:C3 (four cells) the
                ' cells fill C to F and the label goes in G.
                summarySheet.Cells(fileNumber + 3, 查询区域.Cells.Count + 2 + 1).Value = "查询结果"
            End If
            ' The properties are late-bound, so rg.Name and rg.Value are resolved at run time.
            For Each rg As Object In 源工作簿.CustomDocumentProperties
                ' ".工作表" is four characters long, so Left(…, 4) tests the whole prefix.
                If Left(CStr(rg.Name), 4) = ".工作表" AndAlso rg.Value = 源工作簿.FullName Then
                    ' Dir gives "" for a path that does not exist, and such a file still gets its
                    ' own row in the Else branch.
                    If Dir(CStr(rg.Value)) <> "" Then
                        Filename = IO.Path.GetFileName(CStr(rg.Value))
                        If ExcelMajorVersion < 12 Then objConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Mode=Read|Write;Data Source=" & rg.Value & ";Extended Properties=""Excel 8.0;HDR=Yes;"""
                        ' With ACE, IMEX=1 makes the driver read mixed-type columns as text.
                        If ExcelMajorVersion >= 12 Then objConnection.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Persist Security Info=False;Data Source=" & rg.Value & ";Extended Properties=""Excel 12.0;HDR=Yes;IMEX=1"""
                        Dim schemaTable As DataTable
                        Try
                            ' If the file cannot be opened, the settings are restored first so
                            ' that the message boxes show. Then the Catch returns whatever the
                            ' answer is, and any summary workbook stays as far as it was filled.
                            objConnection.Open()
                        Catch ex As Exception
                            ExcelApplication.DisplayAlerts = True : ExcelApplication.ScreenUpdating = True
                            If Err.Number = 5 AndAlso Err.Description.Contains("文件已经打开") Then
                                Dim xleiqrs As String = Replace(rRbTezmxtyI, "查询结果", "")
                                If MsgBox("查询结果中，以下文件已被打开:" & Err.Description & "；" & xleiqrs & "将关闭已打开的文件并继续查询吗？", vbYesNo) = vbYes Then StartFileProcess("为避免数据丢失，建议先另存或保存文件，再进行本操作！")
                            Else
                                ShowCurrentError()
                            End If
                            Exit Sub
                        End Try
                        sheetInSource = False

                        ' The fourth restriction, TABLE_TYPE = "TABLE", limits the list to sheets
                        ' and named tables.
                        schemaTable = objConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
                        For Each row As DataRow In schemaTable.Rows
                            ' The driver quotes names that hold spaces or other special
                            ' characters, so "Data 1" is listed as 'Data 1$'; both forms are
                            ' tested.
                            If row("TABLE_NAME") = sourceSheetName & "$" Or row("TABLE_NAME") = "'" & sourceSheetName & "$'" Then
                                sheetInSource = True
                                Exit For
                            End If
                        Next
                        schemaTable.Dispose() : schemaTable = Nothing
                        ' Each source file gets its own row under row 4, so fileNumber goes up before
                        ' anything is written for that file, even when the file is missing.
                        fileNumber = fileNumber + 1
                        If summaryMode <> "" Then summarySheet.Cells(fileNumber + 3, 1).Value = Filename
                        If sheetInSource = True Then
                            cellNumber = 0
                            If summaryMode <> "" Then summarySheet.Cells(fileNumber + 3, 2).Value = sourceSheetName
                            For Each queriedCell As Microsoft.Office.Interop.Excel.Range In 查询区域
                                cellNumber = cellNumber + 1
                                cellAddress = queriedCell.Address(False, False, Microsoft.Office.Interop.Excel.XlReferenceStyle.xlA1)
                                ' For sheet Sheet1 and cell B3 this builds "Select * from
                                ' [Sheet1$B3:B3]".
                                sql = "Select * from [" & sourceSheetName & "$" & cellAddress & ":" & cellAddress & "]"
                                queryValue = QueryScalar(objConnection, sql)
                                ' Empty results become 空值 first; a value whose TypeName is plain
                                ' Object becomes 空不可比.
                                If IsEmptyValue(queryValue) Then queryValue = "空值"
                                If queryValue Is Nothing OrElse TypeName(queryValue) = "Object" Then
                                    queryValue = "空不可比"
                                End If
                                If summaryMode <> "" Then
                                    summarySheet.Cells(fileNumber + 3, cellNumber + 2).Value = queryValue
                                Else
                                    reportText = reportText & Filename & "：" & CStr(queryValue) & vbCrLf
                                    ' Text markers such as 空值 fail IsNumeric, so only numbers
                                    ' reach the total.
                                    If IsNumeric(queryValue) Then numericTotal = numericTotal + CDec(queryValue)
                                End If
                            Next
                        Else
                            If summaryMode <> "" Then
                                summarySheet.Cells(fileNumber + 3, 2).Value = "不存在事实表结果!"
                            End If
                            If summaryMode = "" Then
                                ' In text mode, a missing sheet adds one line to the report for
                                ' that file.
                                reportText = reportText & Filename & "，" & sourceSheetName & "工作表是空表；"
                            End If
                        End If
                        ' The connection is closed for each file, so the same object can take the
                        ' next property's connection string.
                        objConnection.Close()
                    Else
                        ' A missing file still takes the next row, so later files do not shift up
                        ' into its place.
                        fileNumber = fileNumber + 1
                        If summaryMode <> "" Then
                            summarySheet.Cells(fileNumber + 3, 1).Value = StripSheetPrefix(CStr(rg.Value))
                            summarySheet.Cells(fileNumber + 3, 2).Value = "文件不存在!"
                        Else
                            reportText = reportText & IO.Path.GetFileName(CStr(rg.Value)) & "文件不存在；"
                        End If
                    End If
                End If
            Next
            If summaryMode <> "" Then
                With summarySheet
                    .Cells.Font.Size = 11
                    .Rows(1).HorizontalAlignment = Microsoft.Office.Core.XlConstants.xlCenter
                    .Columns(1).HorizontalAlignment = Microsoft.Office.Core.XlConstants.xlLeft
                    .Columns(2).HorizontalAlignment = Microsoft.Office.Core.XlConstants.xlLeft
                    .Cells(fileNumber + 3 + 1, 2).Value = "数值合计："
                    ' The total row sits just under the last file row. With two source files
                    ' (fileNumber = 3) this writes "=SUM(C4:C6)" into row 7.
                    .Cells(fileNumber + 3 + 1, 3).Formula = "=SUM(C4:C" & (fileNumber + 3) & ")"
                    If 查询区域.Cells.Count > 1 Then
                        ' AutoFill copies the SUM across with relative references; for three
                        ' cells, C gets SUM(C4:C…), D gets SUM(D4:D…) and E gets SUM(E4:E…).
                        .Cells(fileNumber + 3 + 1, 3).AutoFill(Destination:=.Range(.Cells(fileNumber + 3 + 1, 3), .Cells(fileNumber + 3 + 1, 2 + 查询区域.Cells.Count)))
                    End If
                    .Columns.ColumnWidth = 15
                    ' Borders cover the whole block, from row 1 down to the total row and from
                    ' column A to the last cell column.
                    .Range(.Cells(1, 1), .Cells(fileNumber + 3 + 1, 2 + 查询区域.Cells.Count)).Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .Range(.Cells(1, 1), .Cells(1, 2 + 查询区域.Cells.Count)).Interior.ColorIndex = 19
                    ExcelApplication.ActiveWindow.DisplayGridlines = False
                    ' The split at column 2 and row 1 keeps the file names and the cell addresses
                    ' in view while scrolling.
                    ExcelApplication.ActiveWindow.SplitColumn = 2
                    ExcelApplication.ActiveWindow.SplitRow = 1
                    ExcelApplication.ActiveWindow.FreezePanes = True
                    .Range("C2").HorizontalAlignment = Microsoft.Office.Core.XlConstants.xlRight
                    .Range(.Cells(2, 3), .Cells(3, 2 + 查询区域.Cells.Count)).HorizontalAlignment = Microsoft.Office.Core.XlConstants.xlCenter
                    ' Title rows that were never filled are hidden rather than left blank.
                    If rowTitleColumn = "" Then .Rows(2).Hidden = True
                    If columnTitleRow = 0 Then .Rows(3).Hidden = True
                    If byz = "" Then
                        .Range(.Cells(4, 3), .Cells(fileNumber + 3 + 1, 2 + 查询区域.Cells.Count)).NumberFormatLocal = "0.00"
                    End If
                End With
            End If
            If summaryMode = "" Then
                reportText = reportText & "数值合计为：" & CStr(numericTotal) & "；"
                ' Text mode always has a single cell, so Value gives one scalar: the active
                ' workbook's current value, which is added after the files' lines.
                queryValue = 查询区域.Value
                If IsNothing(queryValue) Then queryValue = "空值"
                reportText = vbCrLf & reportText & "；" & CStr(queryValue) & vbCrLf
                ' The second total adds that current value to the files' total; if the files give
                ' 10 and 5 and the cell now holds 2, the report shows 15 and then 17.
                If IsNumeric(queryValue) Then numericTotal = numericTotal + ValueAsDecimal(queryValue)
                reportText = reportText & "的值之和为：" & CStr(numericTotal) & "；"
                IO.File.WriteAllText(ls, reportText)
                ' Notepad is started without waiting, so the sub goes on and restores Excel at
                ' once.
                Shell("notepad.exe """ & ls & """", AppWinStyle.NormalFocus, False, -1)
            End If
            xlsApp.ScreenUpdating = True : xlsApp.DisplayAlerts = True : xlsApp = Nothing
        Catch ex As Exception
            ' Any other failure ends the run here with a message, whatever step it came from.
            ShowCurrentError()
        End Try

    End Sub
End Module
End Namespace
