' Stand-in for Excel: the in-memory cell store of a sheet, A1 addresses, value parsing and number formats.
Imports System.Globalization

Namespace Microsoft.Office.Interop.Excel

    Friend Structure Rect
        Public R1 As Integer, C1 As Integer, R2 As Integer, C2 As Integer
        Public Sub New(r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Me.R1 = Math.Min(r1, r2) : Me.R2 = Math.Max(r1, r2)
            Me.C1 = Math.Min(c1, c2) : Me.C2 = Math.Max(c1, c2)
        End Sub
        Public ReadOnly Property Rows As Integer
            Get
                Return R2 - R1 + 1
            End Get
        End Property
        Public ReadOnly Property Cols As Integer
            Get
                Return C2 - C1 + 1
            End Get
        End Property
        Public Function Contains(r As Integer, c As Integer) As Boolean
            Return r >= R1 AndAlso r <= R2 AndAlso c >= C1 AndAlso c <= C2
        End Function
        Public Function Intersect(o As Rect, ByRef result As Rect) As Boolean
            Dim a = Math.Max(R1, o.R1), b = Math.Max(C1, o.C1), c = Math.Min(R2, o.R2), d = Math.Min(C2, o.C2)
            If a > c OrElse b > d Then Return False
            result = New Rect(a, b, c, d)
            Return True
        End Function
    End Structure

    Friend Class FontData
        Public Name As String = "宋体"
        Public Size As Double = 11
        Public Bold As Boolean
        Public Italic As Boolean
        Public Underline As Integer = XlUnderlineStyle.xlUnderlineStyleNone
        Public Color As Integer = 0
        Public Strikethrough As Boolean
        Public Superscript As Boolean
        Public Subscript As Boolean
        Public Function Clone() As FontData
            Return DirectCast(MemberwiseClone(), FontData)
        End Function
    End Class

    Friend Class CharRun
        Public Start As Integer
        Public Length As Integer
        Public Font As FontData
    End Class

    Friend Class BorderData
        Public LineStyle As Integer = XlLineStyle.xlLineStyleNone
        Public Weight As Integer = XlBorderWeight.xlThin
        Public Color As Integer = 0
    End Class

    Friend Class CellData
        Public Value As Object
        Public Formula As String
        Public NumberFormat As String = "General"
        Public Font As New FontData
        Public Runs As List(Of CharRun)
        Public InteriorColor As Integer = -1
        Public Pattern As Integer = XlPattern.xlPatternNone
        Public HAlign As Integer = XlHAlign.xlHAlignGeneral
        Public VAlign As Integer = XlVAlign.xlVAlignBottom
        Public WrapText As Boolean
        Public IndentLevel As Integer
        Public Orientation As Integer
        Public ShrinkToFit As Boolean
        Public Locked As Boolean = True
        Public FormulaHidden As Boolean
        Public Borders As New Dictionary(Of Integer, BorderData)
        Public Comment As Comment
        Public Validation As String

        Public Function Clone() As CellData
            Dim c = DirectCast(MemberwiseClone(), CellData)
            c.Font = Font.Clone()
            If Runs IsNot Nothing Then c.Runs = Runs.Select(Function(r) New CharRun With {.Start = r.Start, .Length = r.Length, .Font = r.Font.Clone()}).ToList()
            c.Borders = New Dictionary(Of Integer, BorderData)
            For Each kv In Borders
                c.Borders(kv.Key) = New BorderData With {.LineStyle = kv.Value.LineStyle, .Weight = kv.Value.Weight, .Color = kv.Value.Color}
            Next
            c.Comment = Nothing
            Return c
        End Function

        ''' <summary>True when the cell holds nothing and has no format of its own.</summary>
        Public Function IsBlankDefault() As Boolean
            Return Value Is Nothing AndAlso Formula Is Nothing AndAlso NumberFormat = "General" AndAlso Not Font.Bold AndAlso Not Font.Italic _
                AndAlso Font.Color = 0 AndAlso Font.Size = 11 AndAlso Font.Name = "宋体" AndAlso Font.Underline = XlUnderlineStyle.xlUnderlineStyleNone _
                AndAlso Not Font.Strikethrough AndAlso Not Font.Superscript AndAlso Not Font.Subscript AndAlso Runs Is Nothing _
                AndAlso InteriorColor = -1 AndAlso HAlign = XlHAlign.xlHAlignGeneral AndAlso VAlign = XlVAlign.xlVAlignBottom AndAlso Not WrapText _
                AndAlso Borders.Count = 0 AndAlso Comment Is Nothing AndAlso Locked AndAlso Validation Is Nothing AndAlso IndentLevel = 0
        End Function
    End Class

    ''' <summary>A1 addresses: column letters, parsing "Sheet1!$A$1:B2,C:C,3:4" and writing addresses back.</summary>
    Friend Module A1
        Public Const MaxRows As Integer = 1048576
        Public Const MaxCols As Integer = 16384

        Public Function ColumnLetter(col As Integer) As String
            Dim s = ""
            Do While col > 0
                Dim m = (col - 1) Mod 26
                s = ChrW(65 + m) & s
                col = (col - 1) \ 26
            Loop
            Return s
        End Function

        Public Function ColumnNumber(letters As String) As Integer
            Dim n = 0
            For Each ch In letters.ToUpperInvariant()
                n = n * 26 + (AscW(ch) - 64)
            Next
            Return n
        End Function

        ''' <summary>Splits "Sheet!ref" into the sheet name (Nothing if none) and the reference.</summary>
        Public Function SplitSheet(address As String, ByRef sheetName As String) As String
            sheetName = Nothing
            Dim i = address.LastIndexOf("!"c)
            If i < 0 Then Return address
            Dim s = address.Substring(0, i)
            If s.StartsWith("=") Then s = s.Substring(1)
            If s.StartsWith("'") AndAlso s.EndsWith("'") AndAlso s.Length >= 2 Then s = s.Substring(1, s.Length - 2).Replace("''", "'")
            Dim b = s.LastIndexOf("]"c)
            If b >= 0 Then s = s.Substring(b + 1)
            sheetName = s
            Return address.Substring(i + 1)
        End Function

        Private Function ParsePart(part As String, ByRef row As Integer, ByRef col As Integer) As Boolean
            ' one of: A1, $A$1, A, 1
            row = 0 : col = 0
            Dim p = part.Replace("$", "").Trim()
            If p.Length = 0 Then Return False
            Dim i = 0
            Do While i < p.Length AndAlso Char.IsLetter(p(i)) AndAlso AscW(p(i)) < 128
                i += 1
            Loop
            Dim letters = p.Substring(0, i), digits = p.Substring(i)
            If letters.Length > 3 Then Return False
            If digits.Length > 0 AndAlso Not digits.All(Function(ch) Char.IsDigit(ch)) Then Return False
            If letters.Length > 0 Then col = ColumnNumber(letters)
            If digits.Length > 0 Then row = Integer.Parse(digits, CultureInfo.InvariantCulture)
            If col > MaxCols OrElse row > MaxRows Then Return False
            Return letters.Length > 0 OrElse digits.Length > 0
        End Function

        ''' <summary>Parses one area such as "A1", "A1:C3", "A:B", "2:5" or "R1C1". Returns False when it is not an address.</summary>
        Public Function TryParseArea(text As String, ByRef r As Rect) As Boolean
            Dim parts = text.Trim().Split(":"c)
            If parts.Length > 2 Then Return False
            Dim r1, c1, r2, c2 As Integer
            If Not ParsePart(parts(0), r1, c1) Then Return False
            If parts.Length = 1 Then
                If r1 = 0 OrElse c1 = 0 Then Return False
                r = New Rect(r1, c1, r1, c1)
                Return True
            End If
            If Not ParsePart(parts(1), r2, c2) Then Return False
            If r1 = 0 AndAlso r2 = 0 AndAlso c1 > 0 AndAlso c2 > 0 Then
                r = New Rect(1, c1, MaxRows, c2)
            ElseIf c1 = 0 AndAlso c2 = 0 AndAlso r1 > 0 AndAlso r2 > 0 Then
                r = New Rect(r1, 1, r2, MaxCols)
            ElseIf r1 > 0 AndAlso c1 > 0 AndAlso r2 > 0 AndAlso c2 > 0 Then
                r = New Rect(r1, c1, r2, c2)
            Else
                Return False
            End If
            Return True
        End Function

        Public Function TryParseAreas(text As String, ByRef list As List(Of Rect)) As Boolean
            list = New List(Of Rect)
            For Each piece In text.Split(","c)
                Dim r As Rect
                If Not TryParseArea(piece, r) Then Return False
                list.Add(r)
            Next
            Return list.Count > 0
        End Function

        Public Function AreaAddress(r As Rect, rowAbs As Boolean, colAbs As Boolean) As String
            Dim rd = If(rowAbs, "$", ""), cd = If(colAbs, "$", "")
            If r.R1 = 1 AndAlso r.R2 = MaxRows Then Return cd & ColumnLetter(r.C1) & ":" & cd & ColumnLetter(r.C2)
            If r.C1 = 1 AndAlso r.C2 = MaxCols Then Return rd & r.R1 & ":" & rd & r.R2
            Dim a = cd & ColumnLetter(r.C1) & rd & r.R1
            If r.R1 = r.R2 AndAlso r.C1 = r.C2 Then Return a
            Return a & ":" & cd & ColumnLetter(r.C2) & rd & r.R2
        End Function

        Public Function AreaAddressR1C1(r As Rect) As String
            Dim a = "R" & r.R1 & "C" & r.C1
            If r.R1 = r.R2 AndAlso r.C1 = r.C2 Then Return a
            Return a & ":R" & r.R2 & "C" & r.C2
        End Function

        Public Function IsMissing(o As Object) As Boolean
            Return o Is Nothing OrElse TypeOf o Is System.Reflection.Missing OrElse TypeOf o Is DBNull
        End Function

        Public Function Key(r As Integer, c As Integer) As Long
            Return (CLng(r) << 16) Or CLng(c)
        End Function

        Public Function KeyRow(k As Long) As Integer
            Return CInt(k >> 16)
        End Function

        Public Function KeyCol(k As Long) As Integer
            Return CInt(k And &HFFFFL)
        End Function

        ' ---- values ----

        Public ReadOnly ErrorTexts As New Dictionary(Of Integer, String) From {
            {-2146826281, "#DIV/0!"}, {-2146826246, "#N/A"}, {-2146826259, "#NAME?"}, {-2146826288, "#NULL!"},
            {-2146826252, "#NUM!"}, {-2146826265, "#REF!"}, {-2146826273, "#VALUE!"}}

        Public Function IsErrorCode(v As Object) As Boolean
            Return TypeOf v Is Integer AndAlso ErrorTexts.ContainsKey(CInt(v))
        End Function

        ''' <summary>What Excel stores when a value is written: numbers become Double, numeric and date text is parsed as typed input.</summary>
        Public Function Normalize(v As Object, numberFormat As String, ByRef newFormat As String) As Object
            newFormat = Nothing
            If IsMissing(v) Then Return Nothing
            Select Case True
                Case TypeOf v Is String
                    Dim s = CStr(v)
                    If s.Length = 0 Then Return Nothing
                    If numberFormat = "@" Then Return s
                    If s.StartsWith("'") Then Return s.Substring(1)
                    Dim d As Double
                    Dim t = s.Trim()
                    ' Text of 16 or more characters stays a string here even when it is all
                    ' digits. Excel instead stores such input as a number rounded to 15
                    ' significant digits.
                    If t.Length > 0 AndAlso t.Length < 16 AndAlso Double.TryParse(t, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.InvariantCulture, d) AndAlso Not t.Contains(" ") Then
                        Return d
                    End If
                    If t.EndsWith("%") AndAlso Double.TryParse(t.TrimEnd("%"c), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                        If numberFormat = "General" Then newFormat = "0%"
                        Return d / 100
                    End If
                    If String.Equals(t, "TRUE", StringComparison.OrdinalIgnoreCase) Then Return True
                    If String.Equals(t, "FALSE", StringComparison.OrdinalIgnoreCase) Then Return False
                    Dim dt As Date
                    ' Only the fixed patterns in DateFormats count as dates here. Excel also
                    ' recognises other typed date forms, such as those with month names, and turns
                    ' them into date serials.
                    If TryParseDate(t, dt) Then
                        If numberFormat = "General" Then newFormat = If(dt.TimeOfDay.Ticks = 0, "yyyy/m/d", "yyyy/m/d h:mm")
                        Return dt.ToOADate()
                    End If
                    Return s
                Case TypeOf v Is Date
                    If numberFormat = "General" Then newFormat = If(CDate(v).TimeOfDay.Ticks = 0, "yyyy/m/d", "yyyy/m/d h:mm")
                    Return CDate(v).ToOADate()
                Case TypeOf v Is Boolean
                    Return v
                Case TypeOf v Is Integer AndAlso ErrorTexts.ContainsKey(CInt(v)) AndAlso False
                    Return v
                Case TypeOf v Is Byte, TypeOf v Is Short, TypeOf v Is Integer, TypeOf v Is Long, TypeOf v Is Single, TypeOf v Is Double, TypeOf v Is Decimal, TypeOf v Is UInteger, TypeOf v Is ULong, TypeOf v Is UShort, TypeOf v Is SByte
                    Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
                Case TypeOf v Is Char
                    Return CStr(v)
                Case Else
                    Return v.ToString()
            End Select
        End Function

        Private ReadOnly DateFormats As String() = {"yyyy-M-d", "yyyy/M/d", "yyyy-M-d H:mm", "yyyy/M/d H:mm", "yyyy-M-d H:mm:ss", "yyyy/M/d H:mm:ss",
            "yyyy年M月d日", "yyyy-MM-ddTHH:mm:ss", "H:mm", "H:mm:ss", "M/d/yyyy"}

        Public Function TryParseDate(t As String, ByRef dt As Date) As Boolean
            Return Date.TryParseExact(t, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, dt)
        End Function

        Public Function IsDateFormat(fmt As String) As Boolean
            If String.IsNullOrEmpty(fmt) OrElse fmt = "General" OrElse fmt = "@" Then Return False
            Dim f = StripFormat(fmt).ToLowerInvariant()
            Dim inQuote = False
            For Each ch In f
                If ch = """"c Then inQuote = Not inQuote : Continue For
                If inQuote Then Continue For
                If ch = "y"c OrElse ch = "d"c OrElse ch = "h"c OrElse ch = "s"c Then Return True
                If ch = "m"c Then Return True
                If ch = "0"c OrElse ch = "#"c Then Return False
            Next
            Return f.Contains("年") OrElse f.Contains("月")
        End Function

        Private Function StripFormat(fmt As String) As String
            ' drops [Red], [$-804] and similar brackets
            Dim sb As New System.Text.StringBuilder
            Dim depth = 0
            For Each ch In fmt
                If ch = "["c Then depth += 1 : Continue For
                If ch = "]"c AndAlso depth > 0 Then depth -= 1 : Continue For
                If depth = 0 Then sb.Append(ch)
            Next
            Return sb.ToString()
        End Function

        ''' <summary>The text Excel shows for a stored value under a number format.</summary>
        Public Function FormatValue(v As Object, fmt As String) As String
            If v Is Nothing Then Return ""
            If TypeOf v Is Boolean Then Return If(CBool(v), "TRUE", "FALSE")
            If IsErrorCode(v) Then Return ErrorTexts(CInt(v))
            If TypeOf v Is String Then Return CStr(v)
            If Not TypeOf v Is Double Then Return v.ToString()
            Dim d = CDbl(v)
            If String.IsNullOrEmpty(fmt) OrElse fmt = "General" OrElse fmt = "G/通用格式" OrElse fmt = "@" Then Return GeneralText(d)
            Dim f = StripFormat(fmt)
            Try
                If IsDateFormat(fmt) Then
                    Return Date.FromOADate(d).ToString(DateToNet(f), CultureInfo.InvariantCulture)
                End If
                ' The "_)" and "_(" padding codes are removed here, so no space is left where
                ' Excel puts one the width of a parenthesis. Bracketed parts such as colour codes
                ' were already stripped by StripFormat, so they are dropped rather than applied.
                Return Microsoft.VisualBasic.Strings.Format(d, f.Replace("_)", "").Replace("_(", ""))
            Catch
                Return GeneralText(d)
            End Try
        End Function

        Public Function GeneralText(d As Double) As String
            If d = Math.Floor(d) AndAlso Math.Abs(d) < 100000000000.0 Then Return d.ToString("0", CultureInfo.InvariantCulture)
            Dim s = d.ToString("G11", CultureInfo.InvariantCulture)
            Return s
        End Function

        Private Function DateToNet(f As String) As String
            Dim sb As New System.Text.StringBuilder
            Dim i = 0
            Dim lastWasHour = False
            Do While i < f.Length
                Dim ch = f(i)
                If ch = """"c Then
                    Dim j = f.IndexOf(""""c, i + 1)
                    If j < 0 Then j = f.Length - 1
                    sb.Append("'"c).Append(f.Substring(i + 1, j - i - 1)).Append("'"c)
                    i = j + 1 : Continue Do
                End If
                Dim run = 1
                Do While i + run < f.Length AndAlso Char.ToLowerInvariant(f(i + run)) = Char.ToLowerInvariant(ch)
                    run += 1
                Loop
                Dim tok = New String(Char.ToLowerInvariant(ch), run)
                Select Case Char.ToLowerInvariant(ch)
                    Case "y"c : sb.Append(If(run <= 2, "yy", "yyyy")) : lastWasHour = False
                    Case "d"c : sb.Append(If(run > 4, "dddd", tok)) : lastWasHour = False
                    Case "h"c : sb.Append(New String("H"c, Math.Min(run, 2))) : lastWasHour = True
                    Case "s"c : sb.Append(New String("s"c, Math.Min(run, 2))) : lastWasHour = False
                    Case "m"c
                        Dim rest = f.Substring(i + run).TrimStart(":"c, " "c)
                        If lastWasHour OrElse (rest.Length > 0 AndAlso Char.ToLowerInvariant(rest(0)) = "s"c) Then
                            sb.Append(New String("m"c, Math.Min(run, 2)))
                        Else
                            sb.Append(New String("M"c, Math.Min(run, 4)))
                        End If
                        lastWasHour = False
                    Case "a"c, "p"c
                        If f.Substring(i).StartsWith("AM/PM", StringComparison.OrdinalIgnoreCase) Then sb.Append("tt") : i += 5 : Continue Do
                        sb.Append(ch)
                    Case "\"c
                        If i + 1 < f.Length Then sb.Append("\"c).Append(f(i + 1)) : i += 2 : Continue Do
                    Case Else
                        If Char.IsLetter(ch) Then sb.Append("\"c).Append(ch) Else sb.Append(ch)
                        i += 1 : Continue Do
                End Select
                i += run
            Loop
            Return sb.ToString()
        End Function

        ''' <summary>Value as Range.Value returns it: date-formatted numbers come back as Date.</summary>
        Public Function Outward(c As CellData, asValue2 As Boolean) As Object
            If c Is Nothing Then Return Nothing
            Dim v = c.Value
            ' Only date formats change the returned type here. Excel's Range.Value also returns
            ' currency-formatted numbers as Currency (Decimal in .NET), which this stub returns as
            ' a plain Double.
            If Not asValue2 AndAlso TypeOf v Is Double AndAlso IsDateFormat(c.NumberFormat) Then
                Dim d = CDbl(v)
                If d >= -657434 AndAlso d < 2958466 Then Return Date.FromOADate(d)
            End If
            Return v
        End Function

        ' ---- colours ----

        Public ReadOnly Palette As Integer() = {  ' Excel's 56 default colours, as BGR values
            &H000000, &HFFFFFF, &H0000FF, &H00FF00, &HFF0000, &H00FFFF, &HFF00FF, &HFFFF00, &H000080, &H008000, &H800000, &H008080, &H800080, &H808000,
            &HC0C0C0, &H808080, &HFF9999, &H663399, &HCCFFFF, &HFFFFCC, &H660066, &H8080FF, &HCC6600, &HFFCCCC, &H800000, &HFF00FF, &H00FFFF, &HFFFF00,
            &H800080, &H000080, &H808000, &HFF0000, &HFFCC00, &HFFFFCC, &HCCFFCC, &H99FFFF, &HFFCC99, &HCC99FF, &HFF99CC, &H99CCFF, &HFF6633, &HCCCC33,
            &H00CC99, &H00CCFF, &H0099FF, &H0066FF, &H996666, &H969696, &H663300, &H669933, &H003300, &H003333, &H003399, &H663399, &H993333, &H333333}

        Public Function ColorOfIndex(i As Integer) As Integer
            If i >= 1 AndAlso i <= 56 Then Return Palette(i - 1)
            Return 0
        End Function

        Public Function IndexOfColor(color As Integer) As Integer
            Dim best = 1, bestDist = Long.MaxValue
            For i = 0 To Palette.Length - 1
                Dim p = Palette(i)
                Dim dr = (p And &HFF) - (color And &HFF), dg = ((p >> 8) And &HFF) - ((color >> 8) And &HFF), db = ((p >> 16) And &HFF) - ((color >> 16) And &HFF)
                Dim dist = CLng(dr) * dr + CLng(dg) * dg + CLng(db) * db
                If dist < bestDist Then bestDist = dist : best = i + 1
            Next
            Return best
        End Function
    End Module
End Namespace
