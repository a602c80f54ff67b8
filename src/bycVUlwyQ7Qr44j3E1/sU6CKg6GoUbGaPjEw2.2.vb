Imports EXCEL必备工具箱
Imports System.Data.OleDb

Namespace Global.bycVUlwyQ7Qr44j3E1
Partial Module sU6CKg6GoUbGaPjEw2
    ''' <summary>The title of the query's messages and summary sheet; like the other captions, it is kept blank.</summary>
    Private mc As String = ""

    ''' <summary>The first value that a query gives (Nothing when it gives no row).</summary>
    Private Function zE7T30poxaT(ByVal conn As OleDbConnection, ByVal sql As String) As Object
        Using cmd As New OleDbCommand(sql, conn)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Sub 单个工作表批量查询_forselection()
        Try
            Dim i As Integer = 0
            Dim byz As String = n70hwfkWFFQcJMJBI0bi("标题1")
            Dim pd As String = n70hwfkWFFQcJMJBI0bi("不显示查询表标志列")
            Dim xlsArr As Microsoft.Office.Interop.Excel.Application = IFSTe0gn5vi
            If xlsArr.Workbooks.Count = 0 Then Exit Sub
            Dim 源工作簿 As Microsoft.Office.Interop.Excel.Workbook = xlsArr.ActiveWorkbook
            Dim 源工作表 As Microsoft.Office.Interop.Excel.Worksheet = xlsArr.ActiveSheet
            Dim objConnection As New OleDbConnection
            If 源工作簿.CustomDocumentProperties.Count = 0 Then MsgBox("请先标记数据源首行！", vbInformation, mc) : Exit Sub
            Dim sbiaoti As String = 源工作表.Name
            If TypeName(xlsArr.Selection) <> "Range" Then Exit Sub
            Dim 查询区域 As Microsoft.Office.Interop.Excel.Range = CType(xlsArr.Selection, Microsoft.Office.Interop.Excel.Range)
            Dim keyvalue As Object = Nothing, Filename As String = "", singleq As String
            Dim iskongvalue As Boolean = False, sql As String = ""
            For i = 1 To 查询区域.Areas.Count
                If 查询区域.Areas(i).Rows.Count = 源工作表.Rows.Count Then
                    MsgBox("选定区域不能是整列，请重新选择！", vbInformation, mc) : Exit Sub
                ElseIf 查询区域.Areas(i).Columns.Count = 源工作表.Columns.Count Then
                    MsgBox("选定区域不能是整列，请重新选择！", vbInformation, mc) : Exit Sub
                End If
            Next
            ' Each selected cell becomes one OLE DB query per source file and one summary column,
            ' hence the cap.
            If 查询区域.Cells.Count > 1000 Then MsgBox("超过1000个单元格，请重新选定！", vbInformation, mc) : Exit Sub
            ' The mode is chosen here. A single cell with the flag unset gives a text report, and
            ' anything else gives a summary workbook. From here on, an empty pd always means text
            ' mode.
            If pd = "" And 查询区域.Cells.Count = 1 Then
                pd = ""
            Else
                pd = "显示查询表标志列"
            End If
            xlsArr.ScreenUpdating = False : xlsArr.DisplayAlerts = False
            Dim ls As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\查询结果.txt"
            Dim sqlwhere As String = "Select * from [$查询区域$] where 1=1"
            Dim sqliswhere As Decimal
            Dim xistsheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing, firstwhere As Integer = 0
            Dim fieid As Integer = 1, FCbiaoti As String = "", intzongshu As Integer = 0
            If pd <> "" Then xistsheet = CType(xlsArr.Workbooks.Add.Sheets(1), Microsoft.Office.Interop.Excel.Worksheet)
            If pd <> "" Then
                xistsheet.Range("A1").Value = "筛选结果表"
                xistsheet.Range("A2").Value = mc
                If n70hwfkWFFQcJMJBI0bi("行标题") = "True" Then
                    xistsheet.Range("A17").Value = "事实表行标题位置"
                    If n70hwfkWFFQcJMJBI0bi("事实表行标题位置") <> "" Then
                        FCbiaoti = UCase(n70hwfkWFFQcJMJBI0bi("事实表行标题位置"))
                    Else
                        FCbiaoti = "A"
                    End If
                End If
                If n70hwfkWFFQcJMJBI0bi("列标题") = "True" Then
                    xistsheet.Range("A4").Value = "事实表列标题位置"
                    If ReadSetting("事实表列标题位置") <> "" Then intzongshu = CInt(n70hwfkWFFQcJMJBI0bi("事实表列标题位置")) Else intzongshu = 1
                End If
                ' Layout of the summary sheet: row 1 holds cell addresses, row 2 row titles, row 3
                ' column titles, and row 4 this workbook's values. Columns from C on follow the
                ' selection in For Each order. With three cells that is C to E, and the label goes
                ' to F.
                xistsheet.Cells(fieid + 3, 1).Value = 源工作簿.Name
                xistsheet.Cells(fieid + 3, 2).Value = sbiaoti
                For Each ddd As Microsoft.Office.Interop.Excel.Range In 查询区域
                    firstwhere = firstwhere + 1
                    singleq = ddd.Address(False, False, Microsoft.Office.Interop.Excel.XlReferenceStyle.xlA1)
                    keyvalue = ddd.Value
                    If IsNothing(keyvalue) Then keyvalue = "空值"
                    xistsheet.Cells(1, firstwhere + 2).Value = singleq
                    ' The configured column letter is joined to the cell's row, so "A" and row 5
                    ' read the title from A5.
                    If FCbiaoti <> "" Then xistsheet.Cells(fieid + 1, firstwhere + 2).Value = 源工作表.Range(FCbiaoti & ddd.Row).Value
                    ' intzongshu is the row that holds the column titles. When it is 0, row 3 is
                    ' hidden later.
                    If intzongshu <> 0 Then xistsheet.Cells(fieid + 2, firstwhere + 2).Value = 源工作表.Cells(intzongshu, ddd.Column).Value
                    xistsheet.Cells(fieid + 3, firstwhere + 2).Value = keyvalue
                Next
                xistsheet.Cells(fieid + 3, 查询区域.Cells.Count + 2 + 1).Value = "查询结果"
            End If
            For Each rg As Object In 源工作簿.CustomDocumentProperties
                If Left(CStr(rg.Name), 4) = ".工作表" AndAlso rg.Value = 源工作簿.FullName Then
                    If Dir(CStr(rg.Value)) <> "" Then
                        Filename = IO.Path.GetFileName(CStr(rg.Value))
                        If qIyTeuO5USO < 12 Then objConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Mode=Read|Write;Data Source=" & rg.Value & ";Extended Properties=""Excel 8.0;HDR=Yes;"""
                        If qIyTeuO5USO >= 12 Then objConnection.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Persist Security Info=False;Data Source=" & rg.Value & ";Extended Properties=""Excel 12.0;HDR=Yes;IMEX=1"""
                        Dim schemaTable As DataTable
                        Try
                            objConnection.Open()
                        Catch ex As Exception
                            ' Alerts and screen updating are turned back on before any prompt,
                            ' because this path exits without reaching the reset at the end.
                            IFSTe0gn5vi.DisplayAlerts = True : IFSTe0gn5vi.ScreenUpdating = True
                            If Err.Number = 5 AndAlso Err.Description.Contains("文件已经打开") Then
                                Dim xleiqrs As String = Replace(rRbTezmxtyI, "查询结果", "")
                                If MsgBox("查询结果中，以下文件已被打开:" & Err.Description & "；" & xleiqrs & "将关闭已打开的文件并继续查询吗？", vbYesNo) = vbYes Then HCnC1akUHFg91KT0IwcE("为避免数据丢失，建议先另存或保存文件，再进行本操作！")
                            Else
                                pZV8h3kU0c6AlhKdh0dQ()
                            End If
                            Exit Sub
                        End Try
                        iskongvalue = False

                        ' Sheets come back from OLE DB as "Name$", or quoted as "'Name$'" when the
                        ' name needs quoting, so both forms are matched below.
                        schemaTable = objConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
                        For Each row As DataRow In schemaTable.Rows
                            If row("TABLE_NAME") = sbiaoti & "$" Or row("TABLE_NAME") = "'" & sbiaoti & "$'" Then
                                iskongvalue = True
                                Exit For
                            End If
                        Next
                        schemaTable.Dispose() : schemaTable = Nothing
                        ' Each source file gets its own row under row 4, so fieid goes up before
                        ' anything is written for that file, even when the file is missing.
                        fieid = fieid + 1
                        If pd <> "" Then xistsheet.Cells(fieid + 3, 1).Value = Filename
                        If iskongvalue = True Then
                            firstwhere = 0
                            If pd <> "" Then xistsheet.Cells(fieid + 3, 2).Value = sbiaoti
                            For Each rang As Microsoft.Office.Interop.Excel.Range In 查询区域
                                firstwhere = firstwhere + 1
                                singleq = rang.Address(False, False, Microsoft.Office.Interop.Excel.XlReferenceStyle.xlA1)
                                ' The range suffix limits the query to one cell. For example,
                                ' sheet "Sales" and cell B3 give "Select * from [Sales$B3:B3]".
                                sql = "Select * from [" & sbiaoti & "$" & singleq & ":" & singleq & "]"
                                keyvalue = zE7T30poxaT(objConnection, sql)
                                ' An empty source cell is shown as "空值". A result still unset or
                                ' typed as plain Object is shown as "空不可比" instead.
                                If IsEmptyValue(keyvalue) Then keyvalue = "空值"
                                If keyvalue Is Nothing OrElse TypeName(keyvalue) = "Object" Then
                                    keyvalue = "空不可比"
                                End If
                                If pd <> "" Then
                                    xistsheet.Cells(fieid + 3, firstwhere + 2).Value = keyvalue
                                Else
                                    sqlwhere = sqlwhere & Filename & "：" & CStr(keyvalue) & vbCrLf
                                    ' Only numeric values are added to the Decimal total. Text
                                    ' results are listed but left out of the sum.
                                    If IsNumeric(keyvalue) Then sqliswhere = sqliswhere + CDec(keyvalue)
                                End If
                            Next
                        Else
                            If pd <> "" Then
                                xistsheet.Cells(fieid + 3, 2).Value = "不存在事实表结果!"
                            End If
                            If pd = "" Then
                                sqlwhere = sqlwhere & Filename & "，" & sbiaoti & "工作表是空表；"
                            End If
                        End If
                        ' The connection is closed before the next property, so it can be reused
                        ' with a new connection string.
                        objConnection.Close()
                    Else
                        fieid = fieid + 1
                        If pd <> "" Then
                            xistsheet.Cells(fieid + 3, 1).Value = oNRT3QYlgor(CStr(rg.Value))
                            xistsheet.Cells(fieid + 3, 2).Value = "文件不存在!"
                        Else
                            sqlwhere = sqlwhere & IO.Path.GetFileName(CStr(rg.Value)) & "文件不存在；"
                        End If
                    End If
                End If
            Next
            If pd <> "" Then
                With xistsheet
                    .Cells.Font.Size = 11
                    .Rows(1).HorizontalAlignment = Microsoft.Office.Core.XlConstants.xlCenter
                    .Columns(1).HorizontalAlignment = Microsoft.Office.Core.XlConstants.xlLeft
                    .Columns(2).HorizontalAlignment = Microsoft.Office.Core.XlConstants.xlLeft
                    .Cells(fieid + 3 + 1, 2).Value = "数值合计："
                    ' The total row sits just under the last file row. With two source files
                    ' (fieid = 3) this writes "=SUM(C4:C6)" into row 7.
                    .Cells(fieid + 3 + 1, 3).Formula = "=SUM(C4:C" & (fieid + 3) & ")"
                    If 查询区域.Cells.Count > 1 Then
                        ' AutoFill shifts the relative column in the formula, so each selected
                        ' cell's column gets its own SUM, such as "=SUM(D4:D6)" in D7.
                        .Cells(fieid + 3 + 1, 3).AutoFill(Destination:=.Range(.Cells(fieid + 3 + 1, 3), .Cells(fieid + 3 + 1, 2 + 查询区域.Cells.Count)))
                    End If
                    .Columns.ColumnWidth = 15
                    .Range(.Cells(1, 1), .Cells(fieid + 3 + 1, 2 + 查询区域.Cells.Count)).Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .Range(.Cells(1, 1), .Cells(1, 2 + 查询区域.Cells.Count)).Interior.ColorIndex = 19
                    IFSTe0gn5vi.ActiveWindow.DisplayGridlines = False
                    IFSTe0gn5vi.ActiveWindow.SplitColumn = 2
                    IFSTe0gn5vi.ActiveWindow.SplitRow = 1
                    IFSTe0gn5vi.ActiveWindow.FreezePanes = True
                    .Range("C2").HorizontalAlignment = Microsoft.Office.Core.XlConstants.xlRight
                    .Range(.Cells(2, 3), .Cells(3, 2 + 查询区域.Cells.Count)).HorizontalAlignment = Microsoft.Office.Core.XlConstants.xlCenter
                    ' Title rows that were not configured are hidden rather than removed, so the
                    ' row numbers used above stay valid.
                    If FCbiaoti = "" Then .Rows(2).Hidden = True
                    If intzongshu = 0 Then .Rows(3).Hidden = True
                    If byz = "" Then
                        .Range(.Cells(4, 3), .Cells(fieid + 3 + 1, 2 + 查询区域.Cells.Count)).NumberFormatLocal = "0.00"
                    End If
                End With
            End If
            If pd = "" Then
                sqlwhere = sqlwhere & "数值合计为：" & CStr(sqliswhere) & "；"
                ' In text mode the selection is a single cell, so Value is one scalar rather than
                ' an array.
                keyvalue = 查询区域.Value
                If IsNothing(keyvalue) Then keyvalue = "空值"
                sqlwhere = vbCrLf & sqlwhere & "；" & CStr(keyvalue) & vbCrLf
                If IsNumeric(keyvalue) Then sqliswhere = sqliswhere + xY6lC5k1V3kQAEniFNIh(keyvalue)
                sqlwhere = sqlwhere & "的值之和为：" & CStr(sqliswhere) & "；"
                ' The temp file is overwritten on every run.
                IO.File.WriteAllText(ls, sqlwhere)
                ' Notepad is started without waiting, so the method finishes while the report is
                ' open.
                Shell("notepad.exe """ & ls & """", AppWinStyle.NormalFocus, False, -1)
            End If
            xlsArr.ScreenUpdating = True : xlsArr.DisplayAlerts = True : xlsArr = Nothing
        Catch ex As Exception
            pZV8h3kU0c6AlhKdh0dQ()
        End Try

    End Sub
End Module
End Namespace
