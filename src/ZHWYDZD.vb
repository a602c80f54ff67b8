' Converts a bank statement file that the user picks into a text file named 日记账.txt in the same
' folder, writing one tab-terminated line for each record it picks out. The radio handlers store
' the chosen source with WriteSetting. ReadSetting reads it back when the form loads and when
' Command1 starts a run, and Command1 then dispatches to one of five parser methods.
' Command1_Click must set DZDwenjian and RJZwenjian before a parser runs, because the parsers take
' their paths from these fields, not from parameters. Text sources are read on file number 1 and
' written on file number 2, while Excel sources are opened through the shared Excel application;
' each parser sets DTDowntown to report output.
Imports Excel = Microsoft.Office.Interop.Excel

Public Class ZHWYDZD
    ''' <summary>
    ''' Path of the statement chosen in Command1_Click; every parser reads its input from this
    ''' field.
    ''' </summary>
    Dim DZDwenjian As String
    ''' <summary>
    ''' Output path, built from the input's folder plus 日记账.txt; the parsers open it with
    ''' OpenMode.Output, so each run replaces its earlier contents.
    ''' </summary>
    Dim RJZwenjian As String
    ''' <summary>
    ''' Cleared before dispatch and set True by a parser after each line it writes, so True means at
    ''' least one line reached the output file.
    ''' </summary>
    Dim DTDowntown As Boolean

    Private Sub ZHWYDZD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim yearNow As String

        Me.Icon = GetFormIcon(Me)
        LX.SelectedIndex = 0
        yearNow = ReadSetting("")
        If yearNow = "" Then
            ' The ZH handler is called directly with ZH as sender; it only writes the setting when
            ' ZH is currently checked.
            ZH_CheckedChanged(ZH, New System.EventArgs())
        End If
        If yearNow = "GH" Then
            GH.Checked = True
        ElseIf yearNow = "JHJB" Then
            JHJB.Checked = True
        ElseIf yearNow = "ZH" Then
            ZH.Checked = True
        ElseIf yearNow = "DT" Then
            DT.Checked = True
        End If
        ' Subtracting 28 from the OLE date moves back 28 days, so the default is this month late
        ' in a month and the previous month early in one. On the 5th it lands in the previous
        ' month, and in January the year also drops by one.
        UpDown1.Value = Year(DateTime.FromOADate(Now.ToOADate - 28))
        UpDown2.Value = Month(DateTime.FromOADate(Now.ToOADate - 28))
    End Sub

    Private Sub Command1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command1.Click

        Dim findletter As String
        Dim fileDialog As System.Windows.Forms.OpenFileDialog

        Try
            Dim targetFile As String = ""
            Dim openFilter As String = ""

            ' The source is taken from the stored setting rather than from the radio buttons, so a
            ' handler must have written it first.
            findletter = ReadSetting("")
            If findletter = "GH" Then
                targetFile = ""
                openFilter = ""
            ElseIf findletter = "JHJB" Then
                targetFile = ""
            ElseIf findletter = "ZH" Then
                targetFile = ""
                openFilter = ""
            ElseIf findletter = "DT" Then
                targetFile = ""
                openFilter = ""
            Else
                targetFile = ""
            End If

            fileDialog = OpenFileDialog1
            fileDialog.FileName = ""
            fileDialog.Filter = openFilter
            fileDialog.Title = targetFile
            ' Together with the ChDir below, this makes the next dialog open in the folder of the
            ' last chosen file.
            fileDialog.InitialDirectory = CurDir()

            If fileDialog.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            DZDwenjian = fileDialog.FileName
            fileDialog = Nothing

            If DZDwenjian = "" Then
                Exit Sub
            End If

            If PathGetDirectoryName(DZDwenjian) <> "" Then
                ChDir(PathGetDirectoryName(DZDwenjian))
            End If
            RJZwenjian = PathGetDirectoryName(DZDwenjian) & "\日记账.txt"
            DTDowntown = False

            If findletter = "GH" Then
                ' For this source the file's last four characters, upper-cased, choose between the
                ' two 工行 parsers.
                If UCase(Strings.Right(DZDwenjian, 4)) = "" Then
                    Call 工行明细单()
                Else
                    ' The loop reuses findletter and keeps only the last line of the file, whose
                    ' first five characters decide whether 工行对账单 runs.
                    FileOpen(1, DZDwenjian, OpenMode.Input)
                    Do While Not EOF(1)
                        findletter = LineInput(1)
                    Loop
                    FileClose(1)
                    If Strings.Left(findletter, 5) = "" Then
                        Call 工行对账单()
                    End If
                End If
            ElseIf findletter = "JHJB" Then
                Call 建行简版网银()
            ElseIf findletter = "ZH" Then
                Call 中行网银()
            ElseIf findletter = "DT" Then
                Call 大唐财务公司网银()
            End If

            ' The folder is shown only when some parser actually wrote a line.
            If DTDowntown = True Then
                MsgBox("" & PathGetDirectoryName(DZDwenjian) & "", MsgBoxStyle.Information, "")
            Else
                MsgBox("", MsgBoxStyle.Information, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub Command2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command2.Click
        '帮助代码
        MsgBox("识别对象为未经任何处理的网银对账单,使用方法:先打开相关的对账单，并转化为EXCEL格式,然后选择相应的银行,点击开始识别即可." & vbTab & vbTab, vbInformation, "交易对账单识别-帮助")
    End Sub
    Private Sub Command3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command3.Click
        Me.Close()
    End Sub
    Private Sub Edit1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edit1.TextChanged
        Dim yearNum As Integer
        ' Val reads the leading number, so "2500x" gives 2500; anything outside 2000–3000 leaves
        ' UpDown1 unchanged.
        yearNum = CInt(Val(Edit1.Text))
        If yearNum >= 2000 And yearNum <= 3000 Then
            UpDown1.Value = CInt(Val(Edit1.Text))
        End If

    End Sub
    Private Sub Edit2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edit2.TextChanged
        Dim monthNum As Integer
        ' Same pattern as Edit1; only 1–12 reaches UpDown2.
        monthNum = CInt(Val(Edit2.Text))
        If monthNum >= 1 And monthNum <= 12 Then
            UpDown2.Value = CInt(Val(Edit2.Text))
        End If

    End Sub
    Private Sub GH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GH.CheckedChanged
        If sender.Checked Then
            Frame2.Visible = False
            WriteSetting("", "GH")
        End If
    End Sub
    Private Sub JHJB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles JHJB.CheckedChanged
        If sender.Checked Then
            ' Only this choice shows Frame2; 建行简版网银 is the only parser that reads UpDown1 and
            ' UpDown2.
            Frame2.Visible = True
            WriteSetting("", "JHJB")
        End If
    End Sub
    Private Sub UpDown1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles UpDown1.Scroll
        Edit1.Text = UpDown1.Value
    End Sub
    Private Sub UpDown2_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles UpDown2.Scroll
        Edit2.Text = UpDown2.Value
    End Sub
    Private Sub ZH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZH.CheckedChanged
        If sender.Checked Then
            Frame2.Visible = False
            WriteSetting("", "ZH")
        End If
    End Sub
    Private Sub DT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DT.CheckedChanged
        If sender.Checked Then
            Frame2.Visible = False
            WriteSetting("", "DT")
        End If
    End Sub
    Public Sub 工行明细单()
        Dim bktxt As String
        Dim l1, l2 As String
        Dim n, j, li As Integer
        Dim strTemp As String

        Try
            FileOpen(2, RJZwenjian, OpenMode.Output)
            FileOpen(1, DZDwenjian, OpenMode.Input)
            ' The first two lines are skipped as headers.
            LineInput(1)
            LineInput(1)
            Do While Not EOF(1)
                strTemp = LineInput(1)
                li = InStr(strTemp, "*****")
                ' Right keeps Len − li characters, which drops text only up to the first star: for
                ' "x*****ab", li is 2 and l1 becomes "****ab". With no stars, li is 0 and the
                ' whole line is kept.
                l1 = Strings.Right(strTemp, Len(strTemp) - li)
                li = InStr(l1, vbTab)
                ' A line with no tab here leaves li at 0, so Left gets length −1, raises an
                ' exception, and the Catch ends the run.
                l1 = Strings.Left(l1, li - 1)
                If Strings.Left(l1, 2) = "" Then
                    l2 = "借:"
                Else
                    l2 = ""
                End If
                ' The first two characters, already tested above, are dropped before filtering.
                l1 = Strings.Right(l1, Len(l1) - 2)
                n = Len(l1)
                For j = 1 To n
                    bktxt = Strings.Right(Strings.Left(l1, j), 1)
                    ' Only characters that occur in this fixed string are kept; all others,
                    ' including '*', are removed.
                    If InStr("查询交易流水明细号", bktxt) > 0 Then
                        l2 = l2 & bktxt
                    End If
                Next j
                l2 = l2 & vbTab
                If Strings.Left(l2, 2) = "**" Then
                    l2 = Strings.Right(l2, Len(l2) - 2)
                End If
                PrintLine(2, l2)
                DTDowntown = True
            Loop
            FileClose(1)
            FileClose(2)
        Catch ex As Exception
            FileClose(1)
            FileClose(2)
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Sub 工行对账单()
        Dim one, l1, l2, l3 As String
        Dim start, i, j, end1, end2, subs As Integer
        Dim oneValue As String
        Dim oneChar As String
        Dim endNum As Integer

        Try
            FileOpen(2, RJZwenjian, OpenMode.Output)
            FileOpen(1, DZDwenjian, OpenMode.Input)
            ' Five header lines are skipped before data rows.
            one = LineInput(1)
            one = LineInput(1)
            one = LineInput(1)
            one = LineInput(1)
            one = LineInput(1)
            Do While Not EOF(1)
                one = LineInput(1)
                i = 0
                start = 0
                end1 = 0
                end2 = 0
                endNum = Len(one)
                ' Records the position just after the 8th, 9th and 10th tabs, which bound the 9th
                ' and 10th tab-separated fields.
                For j = 1 To endNum
                    If Strings.Right(Strings.Left(one, j), 1) = vbTab Then
                        i = i + 1
                        If i = 8 Then
                            start = j + 1
                        End If
                        If i = 9 Then
                            end1 = j + 1
                        End If
                        If i = 10 Then
                            end2 = j + 1
                        End If
                    End If
                Next j
                ' The −1 removes the tab itself. With fewer than ten tabs, end2 stays 0 and the
                ' negative length in Mid raises into the Catch.
                l3 = Mid(one, start, end1 - start - 1)
                oneValue = Mid(one, end1, end2 - end1 - 1)
                ' One category keeps the 10th field's value; any other row is written as 借: plus
                ' the 9th field.
                If l3 = "保证金存款(人民币)" Then
                    l1 = oneValue
                Else
                    l1 = "借:" & l3
                End If
                If Strings.Left(l1, 2) = "**" Then
                    l1 = Strings.Right(l1, Len(l1) - 2)
                End If
                l2 = ""
                subs = Len(l1)
                For j = 1 To subs
                    oneChar = Strings.Right(Strings.Left(l1, j), 1)
                    If InStr("查询交易流水明细号", oneChar) > 0 Then
                        l2 = l2 & oneChar
                    End If
                Next j
                l2 = l2 & vbTab
                PrintLine(2, l2)
                DTDowntown = True
            Loop
            FileClose(1)
            FileClose(2)
        Catch ex As Exception
            FileClose(1)
            FileClose(2)
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub 建行简版网银()

        Dim ld, inputString As String
        Dim s As Short
        Dim path25 As Integer
        Dim targetMoney As Decimal
        Dim monthNum As Integer
        Dim tab1, tab2, tab3, tab4, tab5 As Integer
        Dim strAy As Object

        Try
            Dim l1 As String = ""
            ld = ""
            FileOpen(2, RJZwenjian, OpenMode.Output)
            FileOpen(1, DZDwenjian, OpenMode.Input)

            ' Builds a year+month prefix from the spinners: year 2500 with month 3 gives "250003",
            ' and month 11 gives "250011".
            monthNum = UpDown2.Value
            If monthNum < 10 Then
                l1 = UpDown1.Value & "0" & monthNum
            Else
                l1 = CStr(UpDown1.Value) & CStr(monthNum)
            End If

            Do While Not EOF(1)
                ld = LineInput(1)
                strAy = Split(ld, vbTab)

                ' The last field is never tested. Several matching fields on one line each produce
                ' their own output line.
                For path25 = 0 To UBound(strAy) - 1
                    inputString = strAy(path25)
                    If Strings.Left(inputString, 6) = l1 Then
                        ' The fields from the match to the end are rejoined so that the tab
                        ' positions below count from the matching field.
                        inputString = String.Join(vbTab, CType(strAy, String()), path25, UBound(strAy) - path25 + 1)
                        tab1 = InStr(inputString, vbTab)
                        ' Each search runs on the text after the previous tab and adds that offset
                        ' back to get an absolute position. Five tabs must follow, or Mid gets a
                        ' negative length.
                        tab2 = InStr(Strings.Right(inputString, Len(inputString) - tab1), vbTab) + tab1
                        tab3 = InStr(Strings.Right(inputString, Len(inputString) - tab2), vbTab) + tab2
                        tab4 = InStr(Strings.Right(inputString, Len(inputString) - tab3), vbTab) + tab3
                        tab5 = InStr(Strings.Right(inputString, Len(inputString) - tab4), vbTab) + tab4
                        ' The 4th field's first character must be a digit; 0 makes the 5th field's
                        ' amount negative. For "250003x\tA\tB\t0\t12.50\tz" the output is -12.50.
                        s = CShort(Mid(inputString, tab3 + 1, 1))
                        targetMoney = CDec(Mid(inputString, tab4 + 1, tab5 - tab4 - 1))
                        If s = 0 Then
                            targetMoney = -targetMoney
                        End If
                        PrintLine(2, targetMoney & vbTab)
                        DTDowntown = True
                    End If
                Next
            Loop

            FileClose(1)
            FileClose(2)
        Catch ex As Exception
            FileClose(1)
            FileClose(2)
            MsgBox(ex.Message)
        End Try

    End Sub
    Public Sub 中行网银()
        Dim l1 As Integer
        Dim l3 As String
        Dim l5 As Excel.Workbook
        Dim ws As Excel.Worksheet
        Dim endRow As Integer

        Try
            l1 = 0
            l3 = ""
            ' The workbook opens read-only with screen updating off; both exit paths close it
            ' unsaved and turn updating back on.
            AddInShared.SharedHelpers.ExcelApplication.ScreenUpdating = False
            l5 = AddInShared.SharedHelpers.ExcelApplication.Workbooks.Open(DZDwenjian, False, True)
            FileOpen(2, RJZwenjian, OpenMode.Output)

            ws = l5.Sheets(1)
            ' UsedRange.Rows.Count is used as the last row, and data starts at row 7.
            endRow = ws.UsedRange.Rows.Count

            For l1 = 7 To endRow
                ' l3 is not reset per row, so a row that matches neither prefix test writes the
                ' previous row's text again.
                If Strings.Left(ws.Cells(l1, 4), 2) = "" Or Strings.Left(ws.Cells(l1, 4), 2) = "" Then
                    l3 = ws.Cells(l1, 6)
                End If
                ' Entries whose column 4 starts with 借: or 贷: keep that prefix in front of column
                ' 6.
                If Strings.Left(ws.Cells(l1, 4), 2) = "借:" Or Strings.Left(ws.Cells(l1, 4), 2) = "贷:" Then
                    l3 = Strings.Left(ws.Cells(l1, 4), 2) & CStr(ws.Cells(l1, 6))
                End If
                If Strings.Left(l3, 2) = "**" Then
                    l3 = Strings.Right(l3, Len(l3) - 2)
                End If
                ' Every row from 7 on writes a line, even when l3 is empty.
                PrintLine(2, l3 & vbTab)
                DTDowntown = True
            Next

            ws = Nothing
            CType(l5, Excel._Workbook).Close(False)
            AddInShared.SharedHelpers.ExcelApplication.ScreenUpdating = True
            FileClose(2)
        Catch ex As Exception
            ' l5 is Nothing when Open itself failed, so only an opened workbook is closed.
            If l5 IsNot Nothing Then CType(l5, Excel._Workbook).Close(False)
            AddInShared.SharedHelpers.ExcelApplication.ScreenUpdating = True
            FileClose(2)
            MsgBox(ex.Message)
        End Try

    End Sub
    Public Sub 大唐财务公司网银()
        Dim l1, l2 As String
        Dim start, end1 As Integer
        Dim ld2 As Object
        Dim l5 As Excel.Workbook
        Dim ws As Excel.Worksheet
        Dim rowHang, endRow As Integer

        Try
            l1 = ""
            AddInShared.SharedHelpers.ExcelApplication.ScreenUpdating = False
            l5 = AddInShared.SharedHelpers.ExcelApplication.Workbooks.Open(DZDwenjian, False, True)
            FileOpen(2, RJZwenjian, OpenMode.Output)

            ws = l5.Sheets(1)
            ' Subtracting one excludes the last used row from the scan.
            endRow = ws.UsedRange.Rows.Count - 1

            For rowHang = 7 To endRow
                ' Only rows whose column 3 text is longer than eight characters are treated as
                ' entries.
                If Len(ws.Cells(rowHang, 3)) > 8 Then
                    ld2 = ws.Cells(rowHang, 7).Value
                    ' A nonzero column 7 gives 借: plus its text without the last character; a
                    ' nonzero column 8 then overrides it. If both are zero, l1 keeps the previous
                    ' entry's value.
                    If Math.Abs(ld2) > 0 Then
                        l1 = "借:" & Strings.Left(CStr(ld2), Len(CStr(ld2)) - 1)
                    End If
                    If Math.Abs(ws.Cells(rowHang, 8)) > 0 Then
                        l1 = ws.Cells(rowHang, 8)
                    End If
                    If Strings.Left(l1, 2) = "**" Then
                        l1 = Strings.Right(l1, Len(l1) - 2)
                    End If
                    l2 = ""
                    end1 = Len(l1)
                    For start = 1 To end1
                        ld2 = Strings.Right(Strings.Left(l1, start), 1)
                        ' Same character filter as the 工行 parsers; ld2 is reused to hold one
                        ' character at a time.
                        If InStr("查询交易流水明细号", ld2) > 0 Then
                            l2 = l2 + ld2
                        End If
                    Next
                    PrintLine(2, l2 & vbTab)
                    DTDowntown = True
                End If
            Next

            ws = Nothing
            CType(l5, Excel._Workbook).Close(False)   '关闭文件，但不保存
            AddInShared.SharedHelpers.ExcelApplication.ScreenUpdating = True
            FileClose(2)
        Catch ex As Exception
            If l5 IsNot Nothing Then CType(l5, Excel._Workbook).Close(False)
            AddInShared.SharedHelpers.ExcelApplication.ScreenUpdating = True
            FileClose(2)
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
