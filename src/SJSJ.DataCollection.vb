' Fills the active worksheet with values gathered from other workbooks when QD is clicked. The
' title row (TitleRow), from StartCol to the last used column, holds cell references, each
' optionally prefixed with a sheet name and "!", which are parsed into per-column sheetNames and
' addresses arrays. The first pass lists every sheet of each chosen file, one row per sheet, with
' the book in column 1, the sheet in column 2 and the folder in column 3 when StartCol > 3. The
' second pass matches existing rows back to FileNames and refills their values. Both passes read
' through V and reuse workbooks that are already open. The ExcelApp flags that are switched off
' are restored on normal exit, on cancel and in the Catch.
Imports System.IO
Imports Microsoft.Office.Interop

Partial Public Class SJSJ
    Inherits Form

    Private Sub QD_Click(sender As Object, e As EventArgs) Handles QD.Click
        ' Declared outside the Try so these stay in scope for the whole handler.
        Dim sht As Excel.Worksheet
        Dim colNo As Integer
        Dim hasAddress As Boolean
        Try
            Dim ws As Excel.Worksheet
            Dim wb, wbk As Excel.Workbook
            Dim cellText, addrPart As String
            Dim fileIndex, x, lastCol As Integer
            Dim rng, dataRange As Excel.Range
            Dim sheetNames(), addresses() As String
            Dim currentOnly As Boolean
            Dim rowNo As Integer
            Dim deleteBlank As Boolean
            Dim mode As String = ""
            Dim bookText As String
            Dim pathText As String = ""
            Dim lastRow As Integer
            Dim progress As New 进度
            Dim firstCell As Excel.Range
            Dim openBooks As List(Of String)
            Dim bookName, extraText As String

            If Option1.Checked Then
                currentOnly = True
            Else
                currentOnly = False
            End If
            If DeleteBlankCheck.Checked Then
                deleteBlank = True
            Else
                deleteBlank = False
            End If

            Dim app As Excel.Application = ExcelApp
            If app.Workbooks.Count = 0 Then
                MsgBox("", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ws = app.ActiveSheet
            wb = app.ActiveWorkbook
            ' This gives the absolute number of the last used column. For example, a UsedRange of
            ' B:F has Columns.Count 5 and first column 2, so lastCol is 5 + 2 - 1 = 6.
            lastCol = CInt(ws.UsedRange.Columns.Count + ws.UsedRange.Cells(1).Column - 1)
            ' Both arrays run from 0 to lastCol, so a sheet column number indexes them directly.
            ReDim sheetNames(lastCol)
            ReDim addresses(lastCol)

            For x = lastCol To StartCol Step -1
                rng = ws.Cells(TitleRow, x)
                ' Only title cells holding text are parsed; numeric and empty title cells leave
                ' that column without an address.
                If TypeName(rng.Value) = "String" Then
                    cellText = CStr(rng.Value)
                    If cellText <> "" Then
                        If Strings.Left(cellText, 1) = "" Or Strings.Right(cellText, 1) = "" Then
                            If InStr(cellText, "") = 0 Then
                                ' Mid drops the first and last character. A 10-character text
                                ' keeps characters 2 to 9.
                                cellText = Mid(cellText, 2, Len(cellText) - 2)
                                If InStr(cellText, "!") > 0 Then
                                    ' Takes the text after the first "!". For "Data!B3", Len is 7
                                    ' and InStr is 5, so Right returns 2 characters, "B3", and the
                                    ' sheet name becomes "Data".
                                    addrPart = Strings.Right(cellText, Len(cellText) - InStr(cellText, "!"))
                                    ' Only a part that DzTEST accepts is stored; anything else
                                    ' goes to ErrSZ with the title cell, and that column stays
                                    ' empty.
                                    If DzTEST(addrPart) Then
                                        sheetNames(x) = Strings.Left(cellText, InStr(cellText, "!") - 1)
                                        addresses(x) = addrPart
                                    Else
                                        ErrSZ(rng, addrPart & "")
                                    End If
                                ElseIf DzTEST(cellText) Then
                                    addresses(x) = cellText
                                Else
                                    ErrSZ(rng, cellText & "")
                                End If
                            Else
                                ErrSZ(rng, "")
                            End If
                        Else
                            ErrSZ(rng, "")
                        End If
                    End If
                End If
            Next

            ' Stops at the first column with a parsed address; if there is none, the handler exits
            ' before it writes anything to the sheet.
            For x = StartCol To lastCol
                If addresses(x) <> "" Then
                    hasAddress = True
                    Exit For
                End If
            Next
            If Not hasAddress Then
                MsgBox("" & TitleRow & "" & UCase(Mid("", StartCol, 1)) & "" & UCase(Mid("", StartCol, 1)) & TitleRow & "", MsgBoxStyle.Critical, "")
                Exit Sub
            End If

            firstCell = app.Cells(1)
            ' The comment on the first cell is created and resized only once. Its text is
            ' rewritten on every run so that it holds the current TitleRow and StartCol.
            If GetCommentText(firstCell) = "" Then
                firstCell.AddComment()
                firstCell.Comment.Shape.ScaleHeight(0.5, Microsoft.Office.Core.MsoTriState.msoFalse, Microsoft.Office.Core.MsoScaleFrom.msoScaleFromTopLeft)
                firstCell.Comment.Shape.ScaleWidth(3, Microsoft.Office.Core.MsoTriState.msoFalse, Microsoft.Office.Core.MsoScaleFrom.msoScaleFromTopLeft)
            End If
            firstCell.Comment.Text("" & TitleRow.ToString() & "" & StartCol.ToString() & "")
            ws.Cells(TitleRow, 1) = ""
            ws.Cells(TitleRow, 2) = ""
            If StartCol > 3 Then
                ws.Cells(TitleRow, 3) = ""
            End If
            If FormatCheck.Checked Then
                ws.Cells.Font.Size = 9
                ws.Columns(1).ColumnWidth = 25
                ws.Columns(2).ColumnWidth = 10
                app.ActiveWindow.SplitRow = TitleRow
                app.ActiveWindow.SplitColumn = 2
                app.ActiveWindow.FreezePanes = True
            End If
            ' Clears everything below the title row from StartCol to the sheet's last column,
            ' while columns left of StartCol keep their contents. Stale values therefore never
            ' survive a run.
            app.Range(ws.Cells(TitleRow + 1, StartCol), app.Cells(ws.Rows.Count, ws.Columns.Count)).ClearContents()

            ' Intersect returns Nothing when the used range has nothing under the title row in
            ' columns 1 and 2, hence the check before the loop.
            dataRange = app.Intersect(ws.UsedRange, ws.Range(ws.Cells(TitleRow + 1, 1), ws.Cells(ws.Rows.Count, 2)))
            If dataRange IsNot Nothing Then
                For x = 1 To dataRange.Cells.Count
                    If Trim(CStr(dataRange.Cells(x).Value)) <> "" Then
                        mode = ""
                        Exit For
                    End If
                Next
            End If
            If mode <> "" Then
                mode = ""
            End If

            Me.Hide()
            rowNo = TitleRow
            If Not currentOnly Then
                SelectFiles(cWJJ.Checked, Czml.Checked, True, "", "")
                ' SelectFiles leaves FileNames as Boolean False when the user cancels, and the
                ' form closes without collecting.
                If TypeName(FileNames) = "Boolean" AndAlso FileNames = False Then
                    Me.Close()
                    Exit Sub
                End If
                ' Both passes loop from index 1, so an upper bound of 0 means no file was chosen.
                If FileNames Is Nothing OrElse UBound(FileNames, 1) = 0 Then
                    MsgBox("", MsgBoxStyle.Information, "")
                    Me.Close()
                    Exit Sub
                End If
            Else
                ' Index 0 is never read by the loops, so the active workbook at index 1 is the
                ' only file processed.
                FileNames = (New List(Of String) From {"", wb.FullName}).ToArray()
            End If

            openBooks = GetOpenWorkbookNames()
            bookName = ""
            app.ScreenUpdating = False
            app.AskToUpdateLinks = False
            TglzEnable(True)

            If mode = "" Then
                For fileIndex = 1 To UBound(FileNames, 1)
                    bookName = Path.GetFileName(CStr(FileNames(fileIndex)))
                    If openBooks.Contains(bookName) Then
                        wbk = app.Workbooks(bookName)
                    Else
                        ' The second argument of Workbooks.Open is UpdateLinks, so external links
                        ' are not refreshed when the file opens.
                        wbk = app.Workbooks.Open(CStr(FileNames(fileIndex)), False)
                    End If
                    ' TopMost is switched on and then off so the progress window comes to the
                    ' front once without staying above other windows.
                    progress.TopMost = True
                    progress.Show()
                    progress.TopMost = False
                    For x = 1 To wbk.Sheets.Count
                        ' rowNo advances for every sheet, including the destination sheet. That
                        ' row gets column 1 but no sheet name or values, so the blank-row deletion
                        ' can remove it.
                        rowNo = rowNo + 1
                        If wbk.FullName = wb.FullName Then
                            ws.Cells(rowNo, 1).Value = ""
                        Else
                            ws.Cells(rowNo, 1).Value = wbk.Name
                        End If
                        sht = wbk.Sheets(x)
                        If StartCol > 3 Then
                            ws.Cells(rowNo, 3).Value = wbk.Path
                        End If
                        progress.Show()
                        progress.JD2.Text = wbk.Name
                        progress.JD1.Text = sht.Name
                        ' DoEvents lets the progress window process input. If that sets boolClose,
                        ' the three application flags are restored and the handler returns at
                        ' once.
                        Application.DoEvents()
                        If boolClose Then
                            ExcelApp.ScreenUpdating = True
                            ExcelApp.DisplayAlerts = True
                            ExcelApp.AskToUpdateLinks = True
                            Exit Sub
                        End If
                        If Not (sht.Name = ws.Name And wbk.FullName = wb.FullName) Then
                            ws.Cells(rowNo, 2).Value = sht.Name
                            For colNo = StartCol To lastCol
                                If addresses(colNo) <> "" Then
                                    ' Unqualified addresses are read from every sheet;
                                    ' sheet-qualified ones are read only from the sheet with that
                                    ' name, so other rows stay blank in that column.
                                    If sheetNames(colNo) = "" Then
                                        ws.Cells(rowNo, colNo).Value = V(sht.Range(addresses(colNo)))
                                    ElseIf sht.Name = sheetNames(colNo) Then
                                        ws.Cells(rowNo, colNo).Value = V(sht.Range(addresses(colNo)))
                                    End If
                                End If
                            Next
                        End If
                    Next
                    If Not openBooks.Contains(wbk.Name) Then
                        wbk.Close(False)
                    End If
                Next

                rng = Nothing
                If deleteBlank Then
                    ' Rows with nothing from StartCol to lastCol are merged into one Union and
                    ' deleted with a single call. Row numbers therefore never shift while the loop
                    ' is still scanning.
                    For x = rowNo To TitleRow + 1 Step -1
                        If app.WorksheetFunction.CountA(ws.Range(ws.Cells(x, StartCol), ws.Cells(x, lastCol))) = 0 Then
                            If rng Is Nothing Then
                                rng = ws.Rows(x)
                            Else
                                rng = app.Union(rng, ws.Rows(x))
                            End If
                        End If
                    Next
                    If rng IsNot Nothing Then
                        rng.Delete()
                    End If
                End If
            End If

            If mode = "" Then
                lastRow = GetLastRow(ws, 0)
                Dim rowList As New List(Of Integer)
                ' For each file, collects the rows whose column 1 (and column 3 when present)
                ' identify that file, so each workbook is opened at most once.
                For fileIndex = 1 To UBound(FileNames, 1)
                    rowList.Clear()
                    For rowNo = TitleRow + 1 To lastRow
                        bookText = CStr(ws.Cells(rowNo, 1).Value)
                        If Trim(bookText) <> "" Then
                            If bookText = "" Then
                                If FileNames(fileIndex) = wb.FullName Then
                                    rowList.Add(rowNo)
                                End If
                            ElseIf bookText.Contains("") Then
                                If FileNames(fileIndex) = bookText Then
                                    rowList.Add(rowNo)
                                End If
                            ElseIf Path.GetFileName(CStr(FileNames(fileIndex))) = bookText Then
                                ' With StartCol <= 3 there is no folder column, so a matching file
                                ' name is enough.
                                If StartCol <= 3 Then
                                    rowList.Add(rowNo)
                                Else
                                    pathText = CStr(ws.Cells(rowNo, 3).Value)
                                    pathText = Trim(pathText)
                                    If pathText = "" Then
                                        rowList.Add(rowNo)
                                    Else
                                        ' When the trimmed folder text lacks the ending, it is
                                        ' appended so that folder plus book name can be compared
                                        ' with the full path in FileNames.
                                        If Not pathText.EndsWith("") Then
                                            pathText &= ""
                                        End If
                                        If pathText & bookText = FileNames(fileIndex) Then
                                            rowList.Add(rowNo)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next

                    ' A file that no row refers to is never opened.
                    If rowList.Count > 0 Then
                        bookName = Path.GetFileName(CStr(FileNames(fileIndex)))
                        If openBooks.Contains(bookName) Then
                            wbk = app.Workbooks(bookName)
                        Else
                            wbk = app.Workbooks.Open(CStr(FileNames(fileIndex)), False)
                        End If
                        progress.TopMost = True
                        progress.Show()
                        progress.TopMost = False
                        progress.JD2.Text = wbk.Name
                        Application.DoEvents()
                        If boolClose Then
                            ExcelApp.ScreenUpdating = True
                            ExcelApp.DisplayAlerts = True
                            ExcelApp.AskToUpdateLinks = True
                            Exit Sub
                        End If
                        For Each rowNo In rowList
                            For x = 1 To wbk.Sheets.Count
                                If CStr(ws.Cells(rowNo, 2).Value) = wbk.Sheets(x).Name Then
                                    sht = wbk.Sheets(x)
                                    progress.Show()
                                    progress.JD2.Text = wbk.Name
                                    progress.JD1.Text = sht.Name
                                    Application.DoEvents()
                                    For colNo = StartCol To lastCol
                                        If addresses(colNo) <> "" Then
                                            If sheetNames(colNo) = "" Then
                                                ws.Cells(rowNo, colNo).Value = V(sht.Range(addresses(colNo)))
                                            ElseIf sht.Name = sheetNames(colNo) Then
                                                ws.Cells(rowNo, colNo).Value = V(sht.Range(addresses(colNo)))
                                            End If
                                        End If
                                    Next
                                    Exit For
                                End If
                            Next
                        Next
                        If Not openBooks.Contains(wbk.Name) Then
                            wbk.Close(False)
                        End If
                    End If
                Next

                If FormatCheck.Checked Then
                    ws.Cells.Font.Size = 9
                    ' Setting a number format on a protected sheet would raise an error and land
                    ' in the Catch, so that step is skipped there.
                    If Not ws.ProtectContents Then
                        ws.Range(ws.Cells(TitleRow + 1, StartCol), ws.Cells.SpecialCells(Excel.XlCellType.xlCellTypeLastCell)).NumberFormatLocal = ""
                    End If
                End If
                ' Dropping these Excel object references lets the COM objects be released.
                wb = Nothing
                wbk = Nothing
                ws = Nothing
                rng = Nothing
                dataRange = Nothing
            End If

            ExcelApp.AskToUpdateLinks = True
            ExcelApp.DisplayAlerts = True
            ExcelApp.ScreenUpdating = True
            TglzEnable(False)
            ' FileNames is cleared so the next click starts from a fresh SelectFiles result.
            FileNames = Nothing
            progress.Close()
            ' extraText is chosen by whether the folder column is in use (StartCol > 3).
            extraText = CStr(IIf(StartCol > 3, "", ""))
            If mode = "" Then
                MsgBox("", MsgBoxStyle.Information, "")
            End If
            If mode = "" Then
                MsgBox("" & extraText & "", MsgBoxStyle.Information, "")
            End If
            app = Nothing
        Catch ex As Exception
            ' Restores the same application flags as the normal path before HandleError deals with
            ' the exception.
            ExcelApp.DisplayAlerts = True
            ExcelApp.AskToUpdateLinks = True
            ExcelApp.DisplayAlerts = True
            ExcelApp.ScreenUpdating = True
            HandleError()
        End Try
    End Sub

End Class
