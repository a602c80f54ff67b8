' Helper routines for the add-in's Excel work: saving one setting, mapping an integer code to a
' single text, scaling screen DPI to a percentage, setting a sheet's black-and-white print flag,
' scoring how alike two strings are, and testing workbooks and sheets. Each routine stands alone
' and shares no state with the others apart from module members such as ghfTxAnUGny and
' ExcelApplication. Text comes from StringTable by numeric id, and most failures are caught and
' reported through the module's error helpers rather than passed to the caller.
Imports EXCEL必备工具箱
Imports Microsoft.Office.Interop.Excel
Imports HiddenText

Namespace Global.AddInShared
Partial Module SharedHelpers
    Public Sub 保存()
        ' The setting is written only when ghfTxAnUGny holds text, so an unset value never
        ' overwrites what is already saved.
        If ghfTxAnUGny <> "" Then
                WriteSetting(StringTable.GetText(255820), ghfTxAnUGny)
        End If
    End Sub
    ''' <summary>
    ''' Returns the text for the band that C falls in; a value outside every band (below 1601, 5590
    ''' to 5600, or above 8794) gives an empty string.
    ''' </summary>
    Private Function 数值规范(ByVal C As Integer) As String
        Dim Num As String = ""
        If C >= 1601 And C < 1637 Then Num = StringTable.GetText(18354)
        If C >= 1637 And C < 1833 Then Num = StringTable.GetText(7136)
        If C >= 1833 And C < 2078 Then Num = StringTable.GetText(25098)
        If C >= 2078 And C < 2274 Then Num = StringTable.GetText(25026)
        If C >= 2274 And C < 2302 Then Num = StringTable.GetText(25000)
        If C >= 2302 And C < 2433 Then Num = StringTable.GetText(25062)
        If C >= 2433 And C < 2594 Then Num = StringTable.GetText(106764)
        If C >= 2594 And C < 2787 Then Num = StringTable.GetText(286856)
        If C >= 2787 And C < 3106 Then Num = StringTable.GetText(25068)
        If C >= 3106 And C < 3212 Then Num = StringTable.GetText(320540)
        If C >= 3212 And C < 3472 Then Num = StringTable.GetText(43622)
        If C >= 3472 And C < 3635 Then Num = StringTable.GetText(43628)
        If C >= 3635 And C < 3722 Then Num = StringTable.GetText(106684)
        If C >= 3722 And C < 3730 Then Num = StringTable.GetText(304708)
        If C >= 3730 And C < 3858 Then Num = StringTable.GetText(57450)
        If C >= 3858 And C < 4027 Then Num = StringTable.GetText(57456)
        If C >= 4027 And C < 4086 Then Num = StringTable.GetText(320546)
        If C >= 4086 And C < 4390 Then Num = StringTable.GetText(320552)
        If C >= 4390 And C < 4558 Then Num = StringTable.GetText(106714)
        If C >= 4558 And C < 4684 Then Num = StringTable.GetText(320564)
        If C >= 4684 And C < 4925 Then Num = StringTable.GetText(43586)
        If C >= 4925 And C < 5249 Then Num = StringTable.GetText(320570)
        If C >= 5249 And C <= 5589 Then Num = StringTable.GetText(106732)
        ' For this range the first two digits choose a block of 94 and the last two give a
        ' position in it. For example, 5601 gives (56-56)*94+1 = 1 and 5794 gives (57-56)*94+94 =
        ' 188, each taking one character of that table text.
        If C >= 5601 And C <= 8794 Then
            Num = Mid(StringTable.GetText(434004), (Left(CStr(C), 2) - 56) * 94 + Right(CStr(C), 2), 1)
        End If
        数值规范 = Num
    End Function
    ''' <summary>The screen's resolution in dots per inch: across, or with vertical set, down.</summary>
    Private Function GetScreenDpi(ByVal vertical As Boolean) As Integer
        ' A handle of zero gives a Graphics for the whole screen, and Using releases it once the
        ' DPI has been read.
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            Return CInt(If(vertical, g.DpiY, g.DpiX))
        End Using
    End Function
    Public Function 获取程序进度() As Integer
        ' Starts at 100 so that a failed DPI read still returns 100 after the error is shown.
        Dim Res As Integer = 100
        Try
            Res = GetScreenDpi(False)
            If Res > 96 Then
                ' Expresses the DPI as a percentage of 96: 120 gives 125 and 144 gives 150, while
                ' 96 or less stays at 100.
                Res = CInt(Res / 96 * 100)
            Else
                Res = 100
            End If
        Catch ex As Exception
            ShowCurrentError()
        End Try
        获取程序进度 = Res
    End Function
    Public Sub 修复纸张(ByRef TSheet As Worksheet, Optional ByVal 修复 As Boolean = True)
        Try
            ' The page setup is changed only when at least one printer is installed. Any exception
            ' is dropped, so callers always carry on.
            If GetPrinterCount(GetInstalledPrinters()) > 0 Then
                TSheet.PageSetup.BlackAndWhite = 修复
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Scores similarity from 0 to 1 as one minus the edit distance divided by the longer length.
    ''' For example, "kitten" and "sitting" are 3 edits apart with a longer length of 7, giving
    ''' about 0.571.
    ''' </summary>
    Public Function 比较字符串相似度(ByVal STR1 As String, ByVal STR2 As String, ByVal 忽略大小写 As Boolean, ByVal 忽略标点 As Boolean) As Decimal
        Dim 结果 As Decimal
        Dim 距离 As Integer = 0
        ' A missing string scores 0 without any comparison.
        If STR1 Is Nothing Or STR2 Is Nothing Then Return 0
        Try
            If (忽略大小写 = True) Then
                STR1 = STR1.ToUpper : STR2 = STR2.ToUpper()
            End If
            ' Ten table texts are removed from both strings, so the lengths and the score below
            ' use only what remains.
            If (忽略标点 = True) Then
                STR1 = STR1.Replace(StringTable.GetText(2320), "")
                STR1 = STR1.Replace(StringTable.GetText(5360), "")
                STR1 = STR1.Replace(StringTable.GetText(2570), "")
                STR1 = STR1.Replace(StringTable.GetText(28936), "")
                STR1 = STR1.Replace(StringTable.GetText(274676), "")
                STR1 = STR1.Replace(StringTable.GetText(385730), "")
                STR1 = STR1.Replace(StringTable.GetText(195090), "")
                STR1 = STR1.Replace(StringTable.GetText(14754), "")
                STR1 = STR1.Replace(StringTable.GetText(78434), "")
                STR1 = STR1.Replace(StringTable.GetText(288382), "")
                STR2 = STR2.Replace(StringTable.GetText(2320), "")
                STR2 = STR2.Replace(StringTable.GetText(5360), "")
                STR2 = STR2.Replace(StringTable.GetText(2570), "")
                STR2 = STR2.Replace(StringTable.GetText(28936), "")
                STR2 = STR2.Replace(StringTable.GetText(274676), "")
                STR2 = STR2.Replace(StringTable.GetText(385730), "")
                STR2 = STR2.Replace(StringTable.GetText(195090), "")
                STR2 = STR2.Replace(StringTable.GetText(14754), "")
                STR2 = STR2.Replace(StringTable.GetText(78434), "")
                STR2 = STR2.Replace(StringTable.GetText(288382), "")
            End If
            Dim n, M As Integer
            Dim A, B As Char
            n = Len(STR1)
            M = Len(STR2)
            Dim d(,) As Integer
            Dim Row, Col, cost As Integer
            cost = 0 : Row = 0 : Col = 0
            ' When one string is empty, the distance is just the other string's length, and the
            ' table is skipped.
            If (n = 0) Then 距离 = M
            If (M = 0) Then 距离 = n
            If (距离 = 0) Then
                d = New Integer(n + 1, M + 1) {}
                ' The first column and first row hold the cost of building each prefix from
                ' nothing.
                For Row = 0 To n
                    d(Row, 0) = Row
                Next
                For Col = 0 To M
                    d(0, Col) = Col
                Next
                For Row = 1 To n
                    A = STR1.Chars(Row - 1)
                    For Col = 1 To M
                        B = STR2.Chars(Col - 1)
                        If (A.Equals(B)) Then
                            cost = 0
                        Else
                            cost = 1
                        End If
                        ' Each cell takes the cheapest of a deletion, an insertion, or a
                        ' substitution, which costs nothing when the characters match.
                        d(Row, Col) = Math.Min(Math.Min(d(Row - 1, Col) + 1, d(Row, Col - 1) + 1), d(Row - 1, Col - 1) + cost)
                    Next
                Next
                距离 = d(n, M)
            End If
            ' Two strings that are empty after stripping count as identical (1), and one empty
            ' string scores 0.
            If Len(STR1) = 0 And Len(STR2) = 0 Then
                结果 = 1
            ElseIf STR1.Length = 0 Or STR2.Length = 0 Then
                结果 = 0
            Else
                结果 = CDec(1 - 距离 / Math.Max(STR1.Length, Len(STR2)))
            End If
        Catch ex As Exception
            ' On an error the message is shown and the result stays at its default of 0.
            MsgBox(ex.Message)
        End Try
        比较字符串相似度 = 结果
    End Function
    Public Function 工作表为空(ByRef TSheet As Worksheet, Optional ByVal 清空 As Boolean = False) As Boolean
        Dim 为空 As Boolean = False
        Try
            If TSheet Is Nothing Then Return False
            ' A sheet counts as empty only when its used-range address matches the table text and
            ' the property of A1 read by name is Nothing.
            If TSheet.UsedRange.Address = StringTable.GetText(17680) AndAlso CallByName(TSheet.Cells(1, 1), StringTable.GetText(718), CallType.Get) Is Nothing Then
                为空 = True
            End If
            If 为空 Then
                If 清空 Then
                    ' When clearing is requested, one value is written to A1 and then replaced by
                    ' an empty string, and the sheet is then reported as not empty.
                    CallByName(TSheet.Cells(1, 1), StringTable.GetText(718), CallType.Let, StringTable.GetText(14730))
                    CallByName(TSheet.Cells(1, 1), StringTable.GetText(718), CallType.Let, "")
                    为空 = False
                End If
            End If
        Catch ex As Exception
            ShowCurrentError()
        End Try
        Return 为空
    End Function
    Public Function 获取工作簿名称列表() As List(Of String)
        Dim 名称列表 As New List(Of String)
        Try
            ' Workbooks is 1-based. If an error stops the loop, the names gathered so far are
            ' still returned.
            For i As Integer = 1 To ExcelApplication.Workbooks.Count
                名称列表.Add(ExcelApplication.Workbooks(i).Name)
            Next
        Catch ex As Exception
            HandleError()
        End Try
        Return 名称列表
    End Function
    Public Function 工作表是否存在(ByRef TBook As Workbook, ByVal 表名 As String) As Boolean
        Dim 存在 As Boolean = False
        Try
            If TBook IsNot Nothing Then
                For i As Integer = 1 To TBook.Sheets.Count
                    ' The sheet's property is read late-bound by name, so any kind of sheet in
                    ' Sheets can be checked. The loop stops at the first match.
                    If CallByName(TBook.Sheets(i), StringTable.GetText(1994), CallType.Get) = 表名 Then
                        存在 = True
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            HandleError()
        End Try
        Return 存在
    End Function
End Module
End Namespace
