' Fills placeholder fields in a Word document with values read from cells of an Excel workbook.
' FillWordFields walks the document with a wildcard Find. For each match it parses prefix flags
' and an optional index, then checks the sheet and cell address. It then replaces the field with
' formatted text, bordered wide characters written by 带框文本, or an inline picture, or colours it
' red when a check fails. The Word Selection is the shared cursor: each match leaves the field
' selected, and the loop moves it past the field before the next Execute, except after a picture
' insert. ReplaceCellRefsWithValues separately rebuilds a cell-reference expression with cell
' values, using m_LastNumFormat as scratch state.
Imports EXCEL必备工具箱
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word

Namespace Global.WordFill
    Partial Module WordFieldFiller
        ''' <summary>
        ''' Shared scratch value that every lookup in ReplaceCellRefsWithValues overwrites. The last assignment
        ''' there always reads the active cell, so after each call it holds the active cell's
        ''' format.
        ''' </summary>
        Private m_LastNumFormat As String = ""

        ''' <summary>
        ''' Scans a one character at a time, treating a run of any of seven separator strings
        ''' (43334, 5204, 63672, 63678, 14742, 14736, 5180) as a boundary. Each token ended by a
        ''' separator is replaced with the value of the cell it names, unless it is empty or
        ''' numeric. Separators are copied unchanged. Text after the last separator run is not
        ''' copied; instead the result ends with the active cell's value in the active cell's
        ''' format.
        ''' </summary>
        Public Function ReplaceCellRefsWithValues(ByRef a As String) As String
            Dim result As String, text As String
            Dim i As Integer, start As Integer, pos As Integer
            Dim inSeparator As Boolean
            Dim ch As String, part As String
            Dim rngObj As Object
            Dim rng As Excel.Range

            text = ""
            ch = ""
            inSeparator = False
            ' start is the first position of the token being read. It is set to 1 at i = 1, and to
            ' i whenever a non-separator follows a separator run.
            start = 0
            For i = 1 To Len(a)
                ch = Right(Left(a, i), 1)
                If Not inSeparator Then
                    If ch = HiddenText.StringTable.GetText(43334) Or ch = HiddenText.StringTable.GetText(5204) Or ch = HiddenText.StringTable.GetText(63672) Or _
                       ch = HiddenText.StringTable.GetText(63678) Or ch = HiddenText.StringTable.GetText(14742) Or ch = HiddenText.StringTable.GetText(14736) Or _
                       ch = HiddenText.StringTable.GetText(5180) Then
                        inSeparator = True
                        ' Takes the i - start characters that end just before position i. With
                        ' start = 1 and a separator at i = 3, that is characters 1–2. A separator
                        ' at i = 1 gives an empty part, which passes through untouched.
                        part = Right(Left(a, i - 1), i - 1 - start + 1)
                        ' Numeric tokens stay literal, and any other token must name a cell. An
                        ' unknown sheet or an address Excel cannot parse raises the Excel error
                        ' out of this function, since nothing here catches it.
                        If part <> "" And Not IsNumeric(part) Then
                            ' When the token contains the 78434 string, the text before it names a
                            ' sheet. The text after it becomes the argument of that sheet's 2048
                            ' member, read late-bound through CallByName.
                            pos = InStr(1, part, HiddenText.StringTable.GetText(78434))
                            If pos > 0 Then
                                rngObj = CallByName(AddInShared.SharedHelpers.ExcelApplication.Sheets(Left(part, pos - 1)), HiddenText.StringTable.GetText(2048), CallType.Get, Right(part, Len(part) - pos))
                                m_LastNumFormat = CStr(CallByName(rngObj, HiddenText.StringTable.GetText(286692), CallType.Get))
                                ' The value is formatted with the 24324 string only when the first
                                ' eight characters of the cell's format equal that string.
                                ' Otherwise its plain string conversion is used.
                                If Left(m_LastNumFormat, 8) = HiddenText.StringTable.GetText(24324) Then
                                    m_LastNumFormat = HiddenText.StringTable.GetText(24324)
                                    part = Format(CallByName(rngObj, HiddenText.StringTable.GetText(718), CallType.Get), m_LastNumFormat)
                                Else
                                    part = CStr(CallByName(rngObj, HiddenText.StringTable.GetText(718), CallType.Get))
                                End If
                                rngObj = Nothing
                            Else
                                ' A token without a sheet part is resolved by Application.Range
                                ' against the active sheet.
                                rng = AddInShared.SharedHelpers.ExcelApplication.Range(part)
                                m_LastNumFormat = CStr(rng.NumberFormat)
                                If Left(m_LastNumFormat, 8) = HiddenText.StringTable.GetText(24324) Then
                                    m_LastNumFormat = HiddenText.StringTable.GetText(24324)
                                    part = Format(rng.Value, m_LastNumFormat)
                                Else
                                    part = CStr(rng.Value)
                                End If
                                rng = Nothing
                            End If
                        End If
                        text = text & part & ch
                    ElseIf i = 1 Then
                        start = 1
                    End If
                Else
                    If ch = HiddenText.StringTable.GetText(43334) Or ch = HiddenText.StringTable.GetText(5204) Or ch = HiddenText.StringTable.GetText(63672) Or _
                       ch = HiddenText.StringTable.GetText(63678) Or ch = HiddenText.StringTable.GetText(14742) Or ch = HiddenText.StringTable.GetText(14736) Or _
                       ch = HiddenText.StringTable.GetText(5180) Then
                        text = text & ch
                    Else
                        inSeparator = False
                        start = i
                    End If
                End If
            Next

            ' This final overwrite leaves m_LastNumFormat holding the active cell's format, with a
            ' trailing 8120 string removed after trimming. That format is applied to the active
            ' cell's value, which is appended at the end.
            m_LastNumFormat = CStr(AddInShared.SharedHelpers.ExcelApplication.ActiveCell.NumberFormat)
            If Right(Trim(m_LastNumFormat), 1) = HiddenText.StringTable.GetText(8120) Then
                m_LastNumFormat = Left(Trim(m_LastNumFormat), Len(Trim(m_LastNumFormat)) - 1)
            End If
            result = text & Format(AddInShared.SharedHelpers.ExcelApplication.ActiveCell.Value, m_LastNumFormat)
            Return result
        End Function

        ''' <summary>
        ''' A non-empty rowText turns on row mode, where field addresses carry only a column and
        ''' rowText is appended as the row. In row mode an indexed field is filled only when its
        ''' index equals recordIndex, left unchanged when the index is otherwise within recordCount,
        ''' and erased when it exceeds recordCount. A field with no index counts as index 1. Without
        ''' rowText, a field may name a sheet and a full address.
        ''' </summary>
        Public Sub FillWordFields(ByRef WD1 As Word.Application, ByRef wdDoc As Word.Document, _
        ByRef wbk As Excel.Workbook, _
        Optional ByVal rowText As String = "", Optional ByVal recordIndex As Integer = 1, Optional ByVal recordCount As Integer = 1)

            Dim fieldText As String, tmpText As String
            Dim cellValue As Object
            Dim numFormat As String
            Dim rng As Excel.Range
            Dim isError As Boolean, sheetFound As Boolean
            Dim sheetName As String, address As String
            Dim boxed As Boolean, isPicture As Boolean, pictureInserted As Boolean
            Dim picWidth As Single
            Dim fieldIndex As Integer
            Dim wdFind As Word.Find
            Dim sheetCount As Integer
            Dim dateValue As Date
            Dim picFolder As String, picPath As String
            Dim picShape As Word.InlineShape
            Dim i As Integer

            boxed = False
            isPicture = False
            pictureInserted = False
            picWidth = 0
            fieldIndex = 1
            ' Find is bound to the Selection, so each successful Execute selects the matched
            ' field. The 288326 pattern is read with wildcards on.
            wdFind = WD1.Selection.Find
            wdFind.ClearFormatting()
            wdFind.Text = HiddenText.StringTable.GetText(288326)
            wdFind.MatchWildcards = True

            ' Each pass first resets the per-field flags. picWidth is not among them, so a picture
            ' field without a width reuses the last width parsed in this call.
            Do While wdFind.Execute()
                isError = False
                boxed = False
                isPicture = False
                pictureInserted = False
                fieldIndex = 1
                fieldText = WD1.Selection.Text
                ' Drops the first and last character of the match, leaving the field body between
                ' its delimiters.
                fieldText = Mid(fieldText, 2, Len(fieldText) - 2)
                ' The 288340 prefix is tested before the 61300 prefix. If a field carries both,
                ' output takes the boxed route, because boxed is tested first below.
                If Left(fieldText, 4) = HiddenText.StringTable.GetText(288340) Then
                    boxed = True
                    fieldText = Right(fieldText, Len(fieldText) - 4)
                End If
                If Left(fieldText, 2) = HiddenText.StringTable.GetText(61300) Then
                    isPicture = True
                    fieldText = Right(fieldText, Len(fieldText) - 2)
                    If Left(fieldText, 2) = HiddenText.StringTable.GetText(288352) Then
                        fieldText = Right(fieldText, Len(fieldText) - 2)
                    End If
                    If InStr(fieldText, HiddenText.StringTable.GetText(288360)) > 0 Then
                        ' picWidth is the Val of the text before the 288360 string and is used as
                        ' centimetres later. The body then loses its first pos + 2 characters,
                        ' where pos is where that string starts, so pos = 3 drops 5 characters.
                        picWidth = CSng(Val(Left(fieldText, InStr(fieldText, HiddenText.StringTable.GetText(288360)) - 1)))
                        fieldText = Right(fieldText, Len(fieldText) - InStr(fieldText, HiddenText.StringTable.GetText(288360)) - 2)
                    End If
                End If
                If InStr(fieldText, HiddenText.StringTable.GetText(86396)) > 0 Then
                    ' The Val of everything after the 86396 string becomes fieldIndex, and the
                    ' body is cut just before it. Val gives 0 when no digits follow, so a bare
                    ' marker yields index 0.
                    fieldIndex = CInt(Val(Right(fieldText, Len(fieldText) - InStr(fieldText, HiddenText.StringTable.GetText(86396)))))
                    fieldText = Left(fieldText, InStr(fieldText, HiddenText.StringTable.GetText(86396)) - 1)
                End If
                ' Each of these four substitutions rewrites only the first occurrence. The Mid
                ' assignment writes the first character of the replacement string over the one
                ' character found.
                If InStr(fieldText, HiddenText.StringTable.GetText(288370)) > 0 Then
                    Mid(fieldText, InStr(fieldText, HiddenText.StringTable.GetText(288370)), 1) = HiddenText.StringTable.GetText(18810)
                End If
                If InStr(fieldText, HiddenText.StringTable.GetText(288376)) > 0 Then
                    Mid(fieldText, InStr(fieldText, HiddenText.StringTable.GetText(288376)), 1) = HiddenText.StringTable.GetText(18810)
                End If
                If InStr(fieldText, HiddenText.StringTable.GetText(288382)) > 0 Then
                    Mid(fieldText, InStr(fieldText, HiddenText.StringTable.GetText(288382)), 1) = HiddenText.StringTable.GetText(78434)
                End If
                If InStr(fieldText, HiddenText.StringTable.GetText(195090)) > 0 Then
                    Mid(fieldText, InStr(fieldText, HiddenText.StringTable.GetText(195090)), 1) = HiddenText.StringTable.GetText(2506)
                End If
                ' Either the 17712 or the 17718 string anywhere in the body rejects the field.
                If InStr(fieldText, HiddenText.StringTable.GetText(17712)) > 0 Or InStr(fieldText, HiddenText.StringTable.GetText(17718)) > 0 Then
                    isError = True
                End If
                ' A sheet-qualified field is rejected in row mode. Otherwise the sheet name, with
                ' one 18810 character trimmed from each end, must equal the late-bound 1994
                ' property of one of the workbook's worksheets.
                If InStr(fieldText, HiddenText.StringTable.GetText(78434)) > 0 And Not isError Then
                    If rowText <> "" Then
                        isError = True
                    Else
                        tmpText = Left(fieldText, InStr(fieldText, HiddenText.StringTable.GetText(78434)) - 1)
                        If Left(tmpText, 1) = HiddenText.StringTable.GetText(18810) Then
                            tmpText = Right(tmpText, Len(tmpText) - 1)
                        End If
                        If Right(tmpText, 1) = HiddenText.StringTable.GetText(18810) Then
                            tmpText = Left(tmpText, Len(tmpText) - 1)
                        End If
                        sheetFound = False
                        sheetCount = wbk.Worksheets.Count
                        For i = 1 To sheetCount
                            If CallByName(wbk.Worksheets(i), HiddenText.StringTable.GetText(1994), CallType.Get) = tmpText Then
                                sheetFound = True
                                Exit For
                            End If
                        Next
                        If Not sheetFound Then
                            isError = True
                        End If
                    End If
                End If
                If InStr(fieldText, HiddenText.StringTable.GetText(2506)) > 0 And Not isError Then
                    isError = True
                End If
                ' A sheet-qualified address is still checked against the active sheet here, not
                ' against the sheet it names.
                If Not isError Then
                    If InStr(fieldText, HiddenText.StringTable.GetText(78434)) > 0 Then
                        tmpText = Right(fieldText, Len(fieldText) - InStr(fieldText, HiddenText.StringTable.GetText(78434)))
                    Else
                        tmpText = fieldText
                        If rowText <> "" Then
                            tmpText = tmpText & rowText
                        End If
                    End If
                    ' An empty result from AddressOnActiveSheet for the address marks the field as an
                    ' error. In row mode that address has rowText appended.
                    If AddressOnActiveSheet(wbk, tmpText) = "" Then
                        isError = True
                    End If
                End If
                ' In row mode any digit in the body rejects the field, because the row comes only
                ' from rowText. The index suffix was already cut off above, so its digits do not
                ' count. This check runs even when an earlier check has already failed.
                If rowText <> "" Then
                    For Each c As Char In fieldText
                        If IsNumeric(CStr(c)) Then
                            isError = True
                            Exit For
                        End If
                    Next
                End If

                If isError Then
                    ' Rejected fields keep their text and get a red highlight, then the cursor
                    ' moves past them.
                    WD1.Selection.Range.HighlightColorIndex = Word.WdColorIndex.wdRed
                Else
                    If InStr(fieldText, HiddenText.StringTable.GetText(78434)) > 0 Then
                        sheetName = Left(fieldText, InStr(fieldText, HiddenText.StringTable.GetText(78434)) - 1)
                        If Left(sheetName, 1) = HiddenText.StringTable.GetText(18810) Then
                            sheetName = Right(sheetName, Len(sheetName) - 1)
                        End If
                        If Right(sheetName, 1) = HiddenText.StringTable.GetText(18810) Then
                            sheetName = Left(sheetName, Len(sheetName) - 1)
                        End If
                        address = Right(fieldText, Len(fieldText) - InStr(fieldText, HiddenText.StringTable.GetText(78434)))
                    Else
                        ' Unqualified fields read from the workbook's active sheet.
                        sheetName = CStr(CallByName(wbk.ActiveSheet, HiddenText.StringTable.GetText(1994), CallType.Get))
                        address = fieldText
                        If rowText <> "" Then
                            ' Example with recordCount = 2 and recordIndex = 1: an index-3 field
                            ' is erased and an index-2 field is stepped over unchanged. An index-1
                            ' field with column text B and rowText 5 reads address B5. Each early
                            ' exit moves right itself, because Continue Do skips the move at the
                            ' end of the loop.
                            If fieldIndex > recordCount Then
                                WD1.Selection.Text = ""
                                WD1.Selection.MoveRight()
                                Continue Do
                            End If
                            If fieldIndex <> recordIndex Then
                                WD1.Selection.MoveRight()
                                Continue Do
                            End If
                            address &= rowText
                        End If
                    End If

                    rng = CType(wbk.Sheets(sheetName), Excel.Worksheet).Range(address)
                    ' tmpText is reused here as the TypeName of the cell value. That name drives
                    ' the check below and the date and raw-value special cases.
                    tmpText = TypeName(rng.Value)
                    ' The value's type name must occur somewhere within the 288388 string (a
                    ' substring test), and IsEmptyValue must return False. Otherwise the field text
                    ' turns red and stays.
                    If InStr(HiddenText.StringTable.GetText(288388), tmpText) > 0 And Not IsEmptyValue(rng.Value) Then
                        ' The Select Case maps the cell's local number format to a Format pattern.
                        ' Most cases format with the matched string itself, and several group two
                        ' or three local formats onto one pattern. Any unlisted format falls back
                        ' to the value's plain string.
                        numFormat = CStr(rng.NumberFormatLocal)
                        Select Case numFormat
                            Case HiddenText.StringTable.GetText(288534)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(288534))
                            Case HiddenText.StringTable.GetText(288542)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(288542))
                            Case HiddenText.StringTable.GetText(288554)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(288554))
                            Case HiddenText.StringTable.GetText(288570)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(288570))
                            Case HiddenText.StringTable.GetText(288588), HiddenText.StringTable.GetText(12210), HiddenText.StringTable.GetText(288598)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(12210))
                            Case HiddenText.StringTable.GetText(288606), HiddenText.StringTable.GetText(288620), HiddenText.StringTable.GetText(288632)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(288632))
                            Case HiddenText.StringTable.GetText(288642), HiddenText.StringTable.GetText(288658), HiddenText.StringTable.GetText(288672)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(288672))
                            Case HiddenText.StringTable.GetText(288684), HiddenText.StringTable.GetText(288702), HiddenText.StringTable.GetText(288718)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(288718))
                            Case HiddenText.StringTable.GetText(288732), HiddenText.StringTable.GetText(288752), HiddenText.StringTable.GetText(288770)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(288770))
                            Case HiddenText.StringTable.GetText(288786), HiddenText.StringTable.GetText(288804), HiddenText.StringTable.GetText(5308)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(5308))
                            Case HiddenText.StringTable.GetText(288820), HiddenText.StringTable.GetText(288842), HiddenText.StringTable.GetText(288862)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(288862))
                            Case HiddenText.StringTable.GetText(288880), HiddenText.StringTable.GetText(24324), HiddenText.StringTable.GetText(23934)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(24324))
                            Case HiddenText.StringTable.GetText(288902), HiddenText.StringTable.GetText(288928), HiddenText.StringTable.GetText(288952)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(288952))
                            Case HiddenText.StringTable.GetText(288974), HiddenText.StringTable.GetText(289002), HiddenText.StringTable.GetText(289028)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(289028))
                            Case HiddenText.StringTable.GetText(289052), HiddenText.StringTable.GetText(289152)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(24324))
                            Case HiddenText.StringTable.GetText(289258)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(289450))
                            Case HiddenText.StringTable.GetText(289284)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(289468))
                            Case HiddenText.StringTable.GetText(289318), HiddenText.StringTable.GetText(289386)
                                ' For these formats, only a value whose type name equals the 96952
                                ' string goes through DateToChineseText; other types are written
                                ' as plain strings.
                                If tmpText = HiddenText.StringTable.GetText(96952) Then
                                    dateValue = CDate(rng.Value)
                                    cellValue = DateToChineseText(dateValue)
                                Else
                                    cellValue = CStr(rng.Value)
                                End If
                            Case HiddenText.StringTable.GetText(23998)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(289468))
                            Case HiddenText.StringTable.GetText(9678)
                                cellValue = Format(rng.Value, HiddenText.StringTable.GetText(9678))
                            Case Else
                                cellValue = CStr(rng.Value)
                        End Select
                        ' When the type name equals the 35264 string, the formatted text is
                        ' discarded and the raw value is written.
                        If tmpText = HiddenText.StringTable.GetText(35264) Then
                            cellValue = rng.Value
                        End If

                        If boxed Then
                            带框文本(WD1, CStr(cellValue))
                        ElseIf isPicture Then
                            ' An unsaved workbook has an empty Path, so a relative picture name
                            ' then stays relative. Otherwise the folder is made to end with the
                            ' 12014 string.
                            picFolder = wbk.Path
                            picPath = ""
                            If picFolder <> "" AndAlso Right(picFolder, 1) <> HiddenText.StringTable.GetText(12014) Then
                                picFolder = picFolder & HiddenText.StringTable.GetText(12014)
                            End If
                            picPath = Trim(CStr(cellValue))
                            ' The cell text counts as a full path when it contains the 12014
                            ' string anywhere; otherwise it is joined to the workbook folder.
                            If Not picPath.Contains(HiddenText.StringTable.GetText(12014)) Then
                                picPath = picFolder & picPath
                            End If
                            If Not FileIO.FileSystem.FileExists(picPath) Then
                                ' A missing file replaces the field with the 289490 message, in
                                ' red. The 2506 string and the path follow it when the path is not
                                ' empty.
                                WD1.Selection.Text = HiddenText.StringTable.GetText(289490) & IIf(picPath <> "", HiddenText.StringTable.GetText(2506) & picPath, "")
                                WD1.Selection.Font.Color = Word.WdColor.wdColorRed
                            Else
                                picShape = WD1.Selection.InlineShapes.AddPicture(picPath)
                                pictureInserted = True
                                ' A positive width is converted from centimetres to points with
                                ' the aspect ratio locked, so the height scales with it. A width
                                ' of 0 keeps the picture's own size.
                                If picWidth > 0 Then
                                    picShape.LockAspectRatio = Microsoft.Office.Core.MsoTriState.msoCTrue
                                    picShape.Width = WD1.CentimetersToPoints(picWidth)
                                End If
                            End If
                        Else
                            WD1.Selection.Text = CStr(cellValue)
                        End If
                    Else
                        WD1.Selection.Font.Color = Word.WdColor.wdColorRed
                    End If
                End If

                ' After a picture insert the cursor is not moved right.
                If Not pictureInserted Then
                    WD1.Selection.MoveRight()
                End If
            Loop

            ' Returns the cursor to the start of the document for the caller.
            WD1.Selection.HomeKey(Word.WdUnits.wdStory)
            wdFind = Nothing
        End Sub

        ''' <summary>The address of a reference on the workbook's active sheet; "" when the text is none.</summary>
        Private Function AddressOnActiveSheet(ByVal wbk As Excel.Workbook, ByVal address As String) As String
            ' Any failure, whether the active sheet is not a worksheet or the text is not an
            ' address, is caught and turned into the empty string.
            Try
                Return CType(wbk.ActiveSheet, Excel.Worksheet).Range(address).Address
            Catch
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Writes StrTemp at the selection as wide bordered characters. First the 14730 string is
        ''' inserted after every character that is not already it, and the result is trimmed and
        ''' written. Each character is then selected in turn: ordinary characters get the default
        ''' border line style at 200% scaling, and the 14730 characters get no border at 100%.
        ''' </summary>
        Private Function 带框文本(ByRef WD1 As Word.Application, ByVal StrTemp As String) As Object
            Dim i As Integer, textLen As Integer
            Dim WD7 As Word.Application

            ' Empty text writes nothing, so the selected field text stays in the document.
            If StrTemp = "" Then Exit Function
            i = 1
            textLen = Len(StrTemp)
            ' textLen grows with each insert, and i skips over the inserted text. For a
            ' 2-character input where neither character equals the 14730 string, the string is
            ' inserted after character 1 and again after character 2.
            Do While i <= textLen
                If Mid(StrTemp, i, 1) <> HiddenText.StringTable.GetText(14730) Then
                    StrTemp = Left(StrTemp, i) & HiddenText.StringTable.GetText(14730) & Right(StrTemp, textLen - i)
                    textLen = textLen + 1
                    i = i + 1
                End If
                i = i + 1
            Loop
            ' Trim removes leading and trailing spaces. textLen is then recounted so the
            ' formatting loop covers exactly the written text.
            StrTemp = Trim(StrTemp)
            textLen = Len(StrTemp)

            WD7 = WD1
            WD7.Selection.Text = StrTemp
            WD7.Selection.Font.Borders(1).LineStyle = Word.WdLineStyle.wdLineStyleNone
            ' MoveLeft collapses the selection to the start of the written text. The loop can then
            ' extend over one character, format it, and collapse past it.
            WD7.Selection.MoveLeft(Word.WdUnits.wdCharacter, 1)
            For i = 1 To textLen
                WD7.Selection.MoveRight(Word.WdUnits.wdCharacter, 1, Word.WdMovementType.wdExtend)
                If WD7.Selection.Text = HiddenText.StringTable.GetText(14730) Then
                    WD7.Selection.Font.Borders(1).LineStyle = Word.WdLineStyle.wdLineStyleNone
                    WD7.Selection.Font.Scaling = 100
                Else
                    WD7.Selection.Font.Borders(1).LineStyle = WD7.Options.DefaultBorderLineStyle
                    WD7.Selection.Font.Scaling = 200
                End If
                WD7.Selection.MoveRight(Word.WdUnits.wdCharacter, 1)
            Next
            WD7.Selection.Font.Borders(1).LineStyle = Word.WdLineStyle.wdLineStyleNone
            WD7 = Nothing
        End Function

        ''' <summary>
        ''' Builds the date as year, month and day text from the 289508 digits string, where digit d
        ''' is the character at position d + 1. The 83648, 83654 and 83660 strings follow the year,
        ''' the month and the day.
        ''' </summary>
        Private Function DateToChineseText(ByRef dateValue As Date) As String
            Dim result As String, digits As String
            Dim dayText As Object, digit As Object, yearText As Object, monthText As Object
            Dim i As Integer, count As Integer
            Dim tmp As String
            Dim dayNum As Integer

            digits = HiddenText.StringTable.GetText(289508)
            yearText = CStr(Year(dateValue))
            count = Len(yearText)
            ' Each year digit is replaced in place, so year 2024 takes positions 3, 1, 3 and 5 of
            ' the digits string.
            For i = 1 To count
                digit = Mid(CStr(yearText), i, 1)
                tmp = CStr(yearText)
                Mid(tmp, i, 1) = Mid(digits, CInt(Val(digit) + 1), 1)
                yearText = tmp
            Next

            monthText = Right(CStr(Month(dateValue)), 1)
            If Month(dateValue) < 10 Then
                monthText = Mid(digits, CInt(Val(monthText) + 1), 1)
            Else
                ' Months 10–12 use the 43394 string followed by the digit for the units place, so
                ' month 12 uses position 3. If that result ends in the 83548 string, only its
                ' first character is kept.
                monthText = HiddenText.StringTable.GetText(43394) & Mid(digits, CInt(Val(monthText) + 1), 1)
            End If
            If Right(CStr(monthText), 1) = HiddenText.StringTable.GetText(83548) Then
                monthText = Left(CStr(monthText), 1)
            End If

            dayText = CStr(DateAndTime.Day(dateValue))
            dayNum = DateAndTime.Day(dateValue)
            ' Days 1–9 are one digit and day 10 is the 43394 string. Days 11–19 are that string
            ' plus the units digit. Days 21–29 are the tens digit, the 43394 string and the units
            ' digit, so day 25 uses positions 3 and 6. Days 20, 30 and 31 use fixed strings.
            Select Case dayNum
                Case 1 To 9
                    dayText = Mid(digits, CInt(Val(dayText) + 1), 1)
                Case 10
                    dayText = HiddenText.StringTable.GetText(43394)
                Case 11 To 19
                    dayText = HiddenText.StringTable.GetText(43394) & Mid(digits, CInt(Val(Right(CStr(dayText), 1)) + 1), 1)
                Case 20
                    dayText = HiddenText.StringTable.GetText(289532)
                Case 21 To 29
                    dayText = Mid(digits, CInt(Val(Left(CStr(dayText), 1)) + 1), 1) + HiddenText.StringTable.GetText(43394) + Mid(digits, CInt(Val(Right(CStr(dayText), 1)) + 1), 1)
                Case 30
                    dayText = HiddenText.StringTable.GetText(289540)
                Case 31
                    dayText = HiddenText.StringTable.GetText(289548)
            End Select

            result = yearText + HiddenText.StringTable.GetText(83648) + monthText + HiddenText.StringTable.GetText(83654) + dayText + HiddenText.StringTable.GetText(83660)
            Return result
        End Function

    End Module
End Namespace
