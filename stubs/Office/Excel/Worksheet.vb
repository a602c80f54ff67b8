' Stand-in for Excel's Worksheet and Sheets: the cell store, merged areas, row and column sizes, protection and filters.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' Keeps a worksheet's cells in a dictionary keyed by a Long built from row and column. Entries
    ''' are created when written and dropped once they hold nothing and carry no format. Merged
    ''' areas, sizes, hidden rows and columns, hyperlinks and shapes are held in lists, sets and
    ''' dictionaries beside that store. Inserting or deleting rows and columns goes through
    ''' ShiftRows and ShiftCols, which rebuild the moved keys, adjust hidden sets, sizes, merges and
    ''' hyperlinks (and shapes for whole rows), then mark the workbook unsaved and raise a sheet
    ''' change. Point positions are found from the standard size plus each row or column above or
    ''' left that is sized or hidden, and ApplyFilters hides rows by adding them to the hidden-row
    ''' set. Sheets exposes a workbook's sheet list, or a given subset, with lookup by name or
    ''' one-based index.
    ''' </summary>
    Public Class _Worksheet
        Friend ReadOnly Data As New Dictionary(Of Long, CellData)
        Friend ReadOnly Merges As New List(Of Rect)
        Friend ReadOnly ColWidths As New Dictionary(Of Integer, Double)
        Friend ReadOnly RowHeights As New Dictionary(Of Integer, Double)
        Friend ReadOnly HiddenRows As New HashSet(Of Integer)
        Friend ReadOnly HiddenCols As New HashSet(Of Integer)
        Friend ReadOnly HyperlinkList As New List(Of Hyperlink)
        Friend ReadOnly ShapeList As New List(Of Shape)
        Friend ReadOnly FilterCriteria As New Dictionary(Of Integer, Tuple(Of Object, Integer, Object))
        Friend SelectionRange As Range
        Friend ActiveCellPos As New Rect(1, 1, 1, 1)
        Friend LastFind As FindState
        Private SortValue As Sort

        Public ReadOnly Property Sort As Sort
            Get
                If SortValue Is Nothing Then SortValue = New Sort
                Return SortValue
            End Get
        End Property
        Friend AutoFilterRange As Range
        Friend ProtectPassword As String
        Friend SelectedShape As Shape
        Friend WorkbookOwner As Workbook
        Private SheetName As String

        Friend Sub New(owner As Workbook, name As String)
            WorkbookOwner = owner
            SheetName = name
            PageSetup = New PageSetup(Me)
            HPageBreaks = New HPageBreaks(Me)
            VPageBreaks = New VPageBreaks(Me)
            Names = New Names(owner, Me)
            Tab = New Tab
        End Sub

        ' ---- the cell store ----

        Friend Function GetCell(r As Integer, c As Integer, create As Boolean) As CellData
            Dim k = Key(r, c)
            Dim d As CellData = Nothing
            If Data.TryGetValue(k, d) Then Return d
            If Not create Then Return Nothing
            d = New CellData
            Data(k) = d
            Return d
        End Function

        Friend Sub PutCell(r As Integer, c As Integer, d As CellData)
            Dim k = Key(r, c)
            If d Is Nothing Then Data.Remove(k) Else Data(k) = d
        End Sub

        Friend Function HasContent(r As Integer, c As Integer) As Boolean
            Dim d = GetCell(r, c, False)
            Return d IsNot Nothing AndAlso (d.Value IsNot Nothing OrElse d.Formula IsNot Nothing)
        End Function

        ''' <summary>Drops cells that hold nothing and carry no format.</summary>
        Friend Sub Compact()
            For Each k In Data.Where(Function(kv) kv.Value.IsBlankDefault()).Select(Function(kv) kv.Key).ToList()
                Data.Remove(k)
            Next
        End Sub

        Friend Iterator Function CellsIn(a As Rect) As IEnumerable(Of KeyValuePair(Of Long, CellData))
            If CLng(a.Rows) * a.Cols < Data.Count Then
                For r = a.R1 To a.R2
                    For c = a.C1 To a.C2
                        Dim d As CellData = Nothing
                        If Data.TryGetValue(Key(r, c), d) Then Yield New KeyValuePair(Of Long, CellData)(Key(r, c), d)
                    Next
                Next
            Else
                For Each kv In Data.ToList()
                    If a.Contains(KeyRow(kv.Key), KeyCol(kv.Key)) Then Yield kv
                Next
            End If
        End Function

        Friend Sub WriteValue(r As Integer, c As Integer, v As Object)
            Dim d = GetCell(r, c, True)
            If TypeOf v Is String AndAlso CStr(v).StartsWith("=") AndAlso CStr(v).Length > 1 AndAlso d.NumberFormat <> "@" Then
                d.Formula = CStr(v)
                d.Value = Application.Evaluator.Evaluate(Me, d.Formula, r, c)
            Else
                Dim nf As String = Nothing
                d.Formula = Nothing
                d.Value = Normalize(v, d.NumberFormat, nf)
                If nf IsNot Nothing Then d.NumberFormat = nf
            End If
            d.Runs = Nothing
            If d.IsBlankDefault() Then Data.Remove(Key(r, c))
        End Sub

        ''' <summary>Pastes one copied cell (or a blank) at r,c; dr/dc move relative references of formulas.</summary>
        Friend Sub PasteCell(r As Integer, c As Integer, s As CellData, what As XlPasteType, op As XlPasteSpecialOperation, dr As Integer, dc As Integer)
            Dim d = GetCell(r, c, True)
            Dim withValues = what = XlPasteType.xlPasteAll OrElse what = XlPasteType.xlPasteValues OrElse what = XlPasteType.xlPasteFormulas OrElse what = XlPasteType.xlPasteAllExceptBorders OrElse what = XlPasteType.xlPasteValuesAndNumberFormats OrElse what = XlPasteType.xlPasteFormulasAndNumberFormats
            Dim withFormats = what = XlPasteType.xlPasteAll OrElse what = XlPasteType.xlPasteFormats OrElse what = XlPasteType.xlPasteAllExceptBorders
            If withValues Then
                Dim sv = If(s Is Nothing, Nothing, s.Value)
                If op <> XlPasteSpecialOperation.xlPasteSpecialOperationNone AndAlso TypeOf sv Is Double Then
                    Dim dv = If(TypeOf d.Value Is Double, CDbl(d.Value), 0.0)
                    Select Case op
                        Case XlPasteSpecialOperation.xlPasteSpecialOperationAdd : d.Value = dv + CDbl(sv)
                        Case XlPasteSpecialOperation.xlPasteSpecialOperationSubtract : d.Value = dv - CDbl(sv)
                        Case XlPasteSpecialOperation.xlPasteSpecialOperationMultiply : d.Value = dv * CDbl(sv)
                        Case XlPasteSpecialOperation.xlPasteSpecialOperationDivide : d.Value = If(CDbl(sv) = 0, CObj(-2146826281), dv / CDbl(sv))
                    End Select
                    d.Formula = Nothing
                ElseIf op = XlPasteSpecialOperation.xlPasteSpecialOperationNone Then
                    d.Value = sv
                    d.Formula = Nothing
                    If s IsNot Nothing AndAlso s.Formula IsNot Nothing AndAlso what <> XlPasteType.xlPasteValues AndAlso what <> XlPasteType.xlPasteValuesAndNumberFormats Then
                        d.Formula = FormulaMover.Move(s.Formula, dr, dc)
                    End If
                    d.Runs = If(s Is Nothing OrElse s.Runs Is Nothing, Nothing, s.Clone().Runs)
                End If
            End If
            If withFormats OrElse what = XlPasteType.xlPasteValuesAndNumberFormats OrElse what = XlPasteType.xlPasteFormulasAndNumberFormats Then
                d.NumberFormat = If(s Is Nothing, "General", s.NumberFormat)
            End If
            If withFormats Then
                Dim src = If(s Is Nothing, New CellData, s.Clone())
                d.Font = src.Font : d.InteriorColor = src.InteriorColor : d.Pattern = src.Pattern : d.HAlign = src.HAlign : d.VAlign = src.VAlign
                d.WrapText = src.WrapText : d.IndentLevel = src.IndentLevel : d.Orientation = src.Orientation : d.Locked = src.Locked
                If what <> XlPasteType.xlPasteAllExceptBorders Then d.Borders = src.Borders
            End If
            If what = XlPasteType.xlPasteAll OrElse what = XlPasteType.xlPasteComments Then
                If s IsNot Nothing AndAlso s.Comment IsNot Nothing Then
                    d.Comment = New Comment(New Range(Me, New Rect(r, c, r, c)), s.Comment.Text()) With {.Author = s.Comment.Author, .Visible = s.Comment.Visible}
                ElseIf what = XlPasteType.xlPasteAll Then
                    d.Comment = Nothing
                End If
            End If
            If what = XlPasteType.xlPasteValidation OrElse what = XlPasteType.xlPasteAll Then d.Validation = If(s Is Nothing, Nothing, s.Validation)
            If d.IsBlankDefault() Then Data.Remove(Key(r, c))
        End Sub

        Friend Function UsedRect() As Rect
            If Data.Count = 0 Then Return New Rect(1, 1, 1, 1)
            Dim r1 = Integer.MaxValue, c1 = Integer.MaxValue, r2 = 0, c2 = 0
            For Each k In Data.Keys
                Dim r = KeyRow(k), c = KeyCol(k)
                If r < r1 Then r1 = r
                If r > r2 Then r2 = r
                If c < c1 Then c1 = c
                If c > c2 Then c2 = c
            Next
            Return New Rect(r1, c1, r2, c2)
        End Function

        Friend Sub CheckEditable()
            If ProtectContents Then Throw New COMException("The cell or chart is on a protected sheet.")
        End Sub

        Friend Sub Changed(target As Range)
            WorkbookOwner.Saved = False
            Application.RaiseSheetChange(Me, target)
        End Sub

        ''' <summary>Moves the cells of the columns of area a that lie at and below it by n rows (n &lt; 0 deletes the area's rows).</summary>
        Friend Sub ShiftRows(a As Rect, n As Integer)
            Dim moved As New Dictionary(Of Long, CellData)
            For Each kv In Data.ToList()
                Dim r = KeyRow(kv.Key), c = KeyCol(kv.Key)
                If c < a.C1 OrElse c > a.C2 OrElse r < a.R1 Then Continue For
                Data.Remove(kv.Key)
                If n < 0 AndAlso r <= a.R2 Then Continue For
                Dim nr = r + n
                If nr >= 1 AndAlso nr <= MaxRows Then moved(Key(nr, c)) = kv.Value
            Next
            For Each kv In moved
                Data(kv.Key) = kv.Value
            Next
            Dim whole = a.C1 = 1 AndAlso a.C2 = MaxCols
            If whole Then
                ShiftSet(HiddenRows, a.R1, a.R2, n)
                ShiftDict(RowHeights, a.R1, a.R2, n)
            End If
            For i = Merges.Count - 1 To 0 Step -1
                Dim m = Merges(i)
                If m.C2 < a.C1 OrElse m.C1 > a.C2 OrElse m.R2 < a.R1 Then Continue For
                If n < 0 AndAlso m.R1 >= a.R1 AndAlso m.R2 <= a.R2 Then Merges.RemoveAt(i) : Continue For
                If m.R1 >= a.R1 Then Merges(i) = New Rect(m.R1 + n, m.C1, m.R2 + n, m.C2) Else Merges(i) = New Rect(m.R1, m.C1, Math.Max(m.R1, m.R2 + n), m.C2)
            Next
            For Each h In HyperlinkList.ToList()
                If h.Anchor.C1 < a.C1 OrElse h.Anchor.C1 > a.C2 OrElse h.Anchor.R1 < a.R1 Then Continue For
                If n < 0 AndAlso h.Anchor.R1 <= a.R2 Then HyperlinkList.Remove(h) Else h.Anchor = New Rect(h.Anchor.R1 + n, h.Anchor.C1, h.Anchor.R1 + n, h.Anchor.C1)
            Next
            If whole Then
                Dim topPt = RowTop(a.R1)
                For Each s In ShapeList
                    If s.Top >= topPt Then s.Top = Math.Max(topPt, s.Top + n * 15.0)
                Next
            End If
            Changed(New Range(Me, a))
        End Sub

        Friend Sub ShiftCols(a As Rect, n As Integer)
            Dim moved As New Dictionary(Of Long, CellData)
            For Each kv In Data.ToList()
                Dim r = KeyRow(kv.Key), c = KeyCol(kv.Key)
                If r < a.R1 OrElse r > a.R2 OrElse c < a.C1 Then Continue For
                Data.Remove(kv.Key)
                If n < 0 AndAlso c <= a.C2 Then Continue For
                Dim nc = c + n
                If nc >= 1 AndAlso nc <= MaxCols Then moved(Key(r, nc)) = kv.Value
            Next
            For Each kv In moved
                Data(kv.Key) = kv.Value
            Next
            Dim whole = a.R1 = 1 AndAlso a.R2 = MaxRows
            If whole Then
                ShiftSet(HiddenCols, a.C1, a.C2, n)
                ShiftDict(ColWidths, a.C1, a.C2, n)
            End If
            For i = Merges.Count - 1 To 0 Step -1
                Dim m = Merges(i)
                If m.R2 < a.R1 OrElse m.R1 > a.R2 OrElse m.C2 < a.C1 Then Continue For
                If n < 0 AndAlso m.C1 >= a.C1 AndAlso m.C2 <= a.C2 Then Merges.RemoveAt(i) : Continue For
                If m.C1 >= a.C1 Then Merges(i) = New Rect(m.R1, m.C1 + n, m.R2, m.C2 + n) Else Merges(i) = New Rect(m.R1, m.C1, m.R2, Math.Max(m.C1, m.C2 + n))
            Next
            For Each h In HyperlinkList.ToList()
                If h.Anchor.R1 < a.R1 OrElse h.Anchor.R1 > a.R2 OrElse h.Anchor.C1 < a.C1 Then Continue For
                If n < 0 AndAlso h.Anchor.C1 <= a.C2 Then HyperlinkList.Remove(h) Else h.Anchor = New Rect(h.Anchor.R1, h.Anchor.C1 + n, h.Anchor.R1, h.Anchor.C1 + n)
            Next
            Changed(New Range(Me, a))
        End Sub

        Private Shared Sub ShiftSet(s As HashSet(Of Integer), first As Integer, last As Integer, n As Integer)
            Dim items = s.ToList()
            s.Clear()
            For Each i In items
                If i < first Then s.Add(i) : Continue For
                If n < 0 AndAlso i <= last Then Continue For
                s.Add(i + n)
            Next
        End Sub

        Private Shared Sub ShiftDict(d As Dictionary(Of Integer, Double), first As Integer, last As Integer, n As Integer)
            Dim items = d.ToList()
            d.Clear()
            For Each kv In items
                If kv.Key < first Then d(kv.Key) = kv.Value : Continue For
                If n < 0 AndAlso kv.Key <= last Then Continue For
                d(kv.Key + n) = kv.Value
            Next
        End Sub

        Friend Function MergedAt(r As Integer, c As Integer) As Rect?
            For Each m In Merges
                If m.Contains(r, c) Then Return m
            Next
            Return Nothing
        End Function

        Friend Sub AddMerge(a As Rect)
            If a.Rows = 1 AndAlso a.Cols = 1 Then Return
            RemoveMerges(a)
            ' Excel keeps the top-left value only
            For Each kv In CellsIn(a).ToList()
                If kv.Key <> Key(a.R1, a.C1) Then kv.Value.Value = Nothing : kv.Value.Formula = Nothing
            Next
            Compact()
            Merges.Add(a)
        End Sub

        Friend Sub RemoveMerges(a As Rect)
            Merges.RemoveAll(Function(m)
                                 Dim x As Rect
                                 Return m.Intersect(a, x)
                             End Function)
        End Sub

        Friend Function ColumnWidthOf(c As Integer) As Double
            If HiddenCols.Contains(c) Then Return 0
            Dim w As Double
            If ColWidths.TryGetValue(c, w) Then Return w
            Return StandardWidth
        End Function

        Friend Function RowHeightOf(r As Integer) As Double
            If HiddenRows.Contains(r) Then Return 0
            Dim h As Double
            If RowHeights.TryGetValue(r, h) Then Return h
            Return StandardHeight
        End Function

        ''' <summary>Left edge of column c in points (column widths are in characters, 8.43 = 48 points).</summary>
        Friend Function ColLeft(c As Integer) As Double
            Dim x = 0.0
            Dim special = ColWidths.Keys.Concat(HiddenCols).Where(Function(k) k < c).Distinct().ToList()
            x = (c - 1 - special.Count) * StandardWidth * 48 / 8.43
            For Each k In special
                x += ColumnWidthOf(k) * 48 / 8.43
            Next
            Return x
        End Function

        Friend Function RowTop(r As Integer) As Double
            Dim special = RowHeights.Keys.Concat(HiddenRows).Where(Function(k) k < r).Distinct().ToList()
            Dim y = (r - 1 - special.Count) * StandardHeight
            For Each k In special
                y += RowHeightOf(k)
            Next
            Return y
        End Function

        Friend Function ColumnAtPoint(x As Double) As Integer
            Dim c = 1
            Do While c < MaxCols AndAlso ColLeft(c + 1) <= x
                c += 1
            Loop
            Return c
        End Function

        Friend Function RowAtPoint(y As Double) As Integer
            Dim r = 1
            Do While r < MaxRows AndAlso RowTop(r + 1) <= y
                r += 1
            Loop
            Return r
        End Function

        Friend Sub ApplyFilters()
            If AutoFilterRange Is Nothing Then Return
            Dim a = AutoFilterRange.First
            Dim last = Math.Max(a.R2, UsedRect().R2)
            If a.R2 = MaxRows Then last = UsedRect().R2
            For r = a.R1 + 1 To last
                Dim show = True
                For Each kv In FilterCriteria
                    Dim c = GetCell(r, kv.Key, False)
                    Dim text = If(c Is Nothing, "", FormatValue(c.Value, c.NumberFormat))
                    Dim ok1 = CriterionMatches(kv.Value.Item1, text, c)
                    If kv.Value.Item3 IsNot Nothing Then
                        Dim ok2 = CriterionMatches(kv.Value.Item3, text, c)
                        ok1 = If(kv.Value.Item2 = XlAutoFilterOperator.xlOr, ok1 OrElse ok2, ok1 AndAlso ok2)
                    End If
                    If Not ok1 Then show = False
                Next
                If show Then HiddenRows.Remove(r) Else HiddenRows.Add(r)
            Next
        End Sub

        Private Shared Function CriterionMatches(crit As Object, text As String, c As CellData) As Boolean
            If IsMissing(crit) Then Return True
            If TypeOf crit Is Array Then Return DirectCast(crit, Array).Cast(Of Object)().Any(Function(x) CStr(x) = text)
            If TypeOf crit Is Integer OrElse TypeOf crit Is Double Then
                Return c IsNot Nothing AndAlso c.InteriorColor = CInt(crit)
            End If
            Dim s = CStr(crit)
            If s = "" Then Return True
            Dim ops = {"<>", ">=", "<=", "=", ">", "<"}
            For Each op In ops
                If s.StartsWith(op) Then
                    Dim rhs = s.Substring(op.Length)
                    Dim a As Double, b As Double
                    Dim numeric = c IsNot Nothing AndAlso TypeOf c.Value Is Double AndAlso Double.TryParse(rhs, a)
                    If numeric Then b = CDbl(c.Value)
                    Select Case op
                        Case "=" : Return If(rhs = "", text = "", If(numeric, b = a, Text_Like(text, rhs)))
                        Case "<>" : Return If(rhs = "", text <> "", If(numeric, b <> a, Not Text_Like(text, rhs)))
                        Case ">" : Return numeric AndAlso b > a
                        Case "<" : Return numeric AndAlso b < a
                        Case ">=" : Return numeric AndAlso b >= a
                        Case "<=" : Return numeric AndAlso b <= a
                    End Select
                End If
            Next
            Return Text_Like(text, s)
        End Function

        Private Shared Function Text_Like(text As String, pattern As String) As Boolean
            Return System.Text.RegularExpressions.Regex.IsMatch(text, FindState.WildcardPattern(pattern, True), System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        End Function

        ' ---- public surface ----

        Public ReadOnly Property Application As Application
            Get
                Return WorkbookOwner.Application
            End Get
        End Property

        Public ReadOnly Property Parent As Workbook
            Get
                Return WorkbookOwner
            End Get
        End Property

        Public Property Name As String
            Get
                Return SheetName
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) OrElse value.Length > 31 OrElse value.IndexOfAny("[]:*?/\".ToCharArray()) >= 0 Then Throw New COMException("The sheet name is not valid.")
                If WorkbookOwner.SheetList.Any(Function(s) s IsNot Me AndAlso String.Equals(s.Name, value, StringComparison.OrdinalIgnoreCase)) Then Throw New COMException("That name is already taken.")
                SheetName = value
            End Set
        End Property

        ''' <summary>
        ''' Settable here from code, unlike Excel, where CodeName is read-only in the object model.
        ''' </summary>
        Public Property CodeName As String = ""

        Public ReadOnly Property Index As Integer
            Get
                Return WorkbookOwner.SheetList.IndexOf(DirectCast(Me, Worksheet)) + 1
            End Get
        End Property

        Public ReadOnly Property Type As Object
            Get
                Return XlSheetType.xlWorksheet
            End Get
        End Property

        Public Property Visible As Object = XlSheetVisibility.xlSheetVisible

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(DirectCast(Me, Worksheet), New Rect(1, 1, MaxRows, MaxCols))
            End Get
        End Property

        Public ReadOnly Property Rows(Optional RowIndex As Object = Nothing) As Range
            Get
                Dim r = New Range(DirectCast(Me, Worksheet), {New Rect(1, 1, MaxRows, MaxCols)}, RangeMode.Rows)
                If IsMissing(RowIndex) Then Return r
                If TypeOf RowIndex Is String Then Return New Range(DirectCast(Me, Worksheet), Range(RowIndex).AreaList, RangeMode.Rows)
                Return r.ItemRange(RowIndex, Nothing)
            End Get
        End Property

        Public ReadOnly Property Columns(Optional ColumnIndex As Object = Nothing) As Range
            Get
                Dim r = New Range(DirectCast(Me, Worksheet), {New Rect(1, 1, MaxRows, MaxCols)}, RangeMode.Columns)
                If IsMissing(ColumnIndex) Then Return r
                If TypeOf ColumnIndex Is String AndAlso CStr(ColumnIndex).Contains(":") Then Return New Range(DirectCast(Me, Worksheet), Range(ColumnIndex).AreaList, RangeMode.Columns)
                Return r.ItemRange(ColumnIndex, Nothing)
            End Get
        End Property

        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim me1 = DirectCast(Me, Worksheet)
                Dim a As Range
                If TypeOf Cell1 Is Range Then
                    a = DirectCast(Cell1, Range)
                Else
                    Dim text = CStr(Cell1).Trim()
                    Dim sheetName As String = Nothing
                    Dim list As List(Of Rect) = Nothing
                    Dim refText = SplitSheet(text, sheetName)
                    If TryParseAreas(refText, list) Then
                        Dim target = me1
                        If sheetName IsNot Nothing Then target = WorkbookOwner.SheetList.FirstOrDefault(Function(s) String.Equals(s.Name, sheetName, StringComparison.OrdinalIgnoreCase))
                        If target Is Nothing Then Throw New COMException("No sheet is named " & sheetName & ".")
                        a = New Range(target, list)
                    Else
                        Dim n = WorkbookOwner.Names.Find(text, me1)
                        If n Is Nothing OrElse n.RefersToRange Is Nothing Then Throw New COMException("Range '" & text & "' is not valid.")
                        a = n.RefersToRange
                    End If
                End If
                If IsMissing(Cell2) Then Return a
                Dim b = If(TypeOf Cell2 Is Range, DirectCast(Cell2, Range), Range(Cell2))
                Dim fa = a.First, fb = b.First
                Return New Range(a.Sheet, New Rect(Math.Min(fa.R1, fb.R1), Math.Min(fa.C1, fb.C1), Math.Max(fa.R2, fb.R2), Math.Max(fa.C2, fb.C2)))
            End Get
        End Property

        Public ReadOnly Property UsedRange As Range
            Get
                Return New Range(DirectCast(Me, Worksheet), UsedRect())
            End Get
        End Property

        Public ReadOnly Property Comments As Comments
            Get
                Return New Comments(DirectCast(Me, Worksheet))
            End Get
        End Property

        Public ReadOnly Property Hyperlinks As Hyperlinks
            Get
                Return New Hyperlinks(DirectCast(Me, Worksheet), Nothing)
            End Get
        End Property

        Public ReadOnly Property Shapes As Shapes
            Get
                Return New Shapes(DirectCast(Me, Worksheet))
            End Get
        End Property

        Public Function Pictures(Optional Index As Object = Nothing) As Object
            Dim p = New Shapes(DirectCast(Me, Worksheet), Core.MsoShapeType.msoPicture)
            If IsMissing(Index) Then Return p
            Return p.Item(Index)
        End Function

        Public Function ChartObjects(Optional Index As Object = Nothing) As Object
            Dim p = New ChartObjects(DirectCast(Me, Worksheet))
            If IsMissing(Index) Then Return p
            Return p.Item(Index)
        End Function

        Public ReadOnly Property Names As Names
        Public ReadOnly Property PageSetup As PageSetup
        Public ReadOnly Property HPageBreaks As HPageBreaks
        Public ReadOnly Property VPageBreaks As VPageBreaks
        Public ReadOnly Property Tab As Tab

        Public Property StandardWidth As Double = 8.43
        Public Property StandardHeight As Double = 13.5
        Public Property DisplayPageBreaks As Boolean
        Public Property EnableSelection As Object = 0
        Public Property ScrollArea As String = ""
        Public Property DisplayRightToLeft As Boolean

        Public Property AutoFilterMode As Boolean
            Get
                Return AutoFilterRange IsNot Nothing
            End Get
            Set(v As Boolean)
                If v OrElse AutoFilterRange Is Nothing Then Return
                ShowAllData()
                AutoFilterRange = Nothing
            End Set
        End Property

        Public Property AutoFilterModeValue As Boolean

        Public ReadOnly Property AutoFilter As AutoFilter
            Get
                Return If(AutoFilterRange Is Nothing, Nothing, New AutoFilter(DirectCast(Me, Worksheet)))
            End Get
        End Property

        Public ReadOnly Property FilterMode As Boolean
            Get
                Return AutoFilterRange IsNot Nothing AndAlso FilterCriteria.Count > 0
            End Get
        End Property

        Public Sub ShowAllData()
            FilterCriteria.Clear()
            If AutoFilterRange IsNot Nothing Then
                Dim a = AutoFilterRange.First
                For r = a.R1 To Math.Max(a.R2, UsedRect().R2)
                    HiddenRows.Remove(r)
                Next
            End If
        End Sub

        Public ReadOnly Property ProtectContents As Boolean
            Get
                Return ProtectPassword IsNot Nothing
            End Get
        End Property

        Public Property ProtectDrawingObjects As Boolean
        Public Property ProtectScenarios As Boolean
        Public Property ProtectionMode As Boolean
        Public ReadOnly Property Protection As New Protection

        Public Sub Protect(Optional Password As Object = Nothing, Optional DrawingObjects As Object = Nothing, Optional Contents As Object = Nothing, Optional Scenarios As Object = Nothing, Optional UserInterfaceOnly As Object = Nothing, Optional AllowFormattingCells As Object = Nothing, Optional AllowFormattingColumns As Object = Nothing, Optional AllowFormattingRows As Object = Nothing, Optional AllowInsertingColumns As Object = Nothing, Optional AllowInsertingRows As Object = Nothing, Optional AllowInsertingHyperlinks As Object = Nothing, Optional AllowDeletingColumns As Object = Nothing, Optional AllowDeletingRows As Object = Nothing, Optional AllowSorting As Object = Nothing, Optional AllowFiltering As Object = Nothing, Optional AllowUsingPivotTables As Object = Nothing)
            If IsMissing(Contents) OrElse CBool(Contents) Then ProtectPassword = If(IsMissing(Password), "", CStr(Password))
            ProtectDrawingObjects = IsMissing(DrawingObjects) OrElse CBool(DrawingObjects)
            ProtectScenarios = IsMissing(Scenarios) OrElse CBool(Scenarios)
            ProtectionMode = Not IsMissing(UserInterfaceOnly) AndAlso CBool(UserInterfaceOnly)
            Dim flag = Function(o As Object) Not IsMissing(o) AndAlso CBool(o)
            With Protection
                .AllowFormattingCells = flag(AllowFormattingCells) : .AllowFormattingColumns = flag(AllowFormattingColumns) : .AllowFormattingRows = flag(AllowFormattingRows)
                .AllowInsertingColumns = flag(AllowInsertingColumns) : .AllowInsertingRows = flag(AllowInsertingRows) : .AllowInsertingHyperlinks = flag(AllowInsertingHyperlinks)
                .AllowDeletingColumns = flag(AllowDeletingColumns) : .AllowDeletingRows = flag(AllowDeletingRows) : .AllowSorting = flag(AllowSorting)
                .AllowFiltering = flag(AllowFiltering) : .AllowUsingPivotTables = flag(AllowUsingPivotTables)
            End With
        End Sub

        Public Sub Unprotect(Optional Password As Object = Nothing)
            If ProtectPassword Is Nothing Then Return
            Dim given = If(IsMissing(Password), "", CStr(Password))
            If given <> ProtectPassword Then Throw New COMException("The password you supplied is not correct.")
            ProtectPassword = Nothing
            ProtectDrawingObjects = False
            ProtectScenarios = False
        End Sub

        Public Sub Activate()
            WorkbookOwner.Activate()
            WorkbookOwner.ActiveSheetValue = DirectCast(Me, Worksheet)
            If Visible IsNot Nothing AndAlso CInt(Visible) <> XlSheetVisibility.xlSheetVisible Then Throw New COMException("A hidden sheet cannot be activated.")
            Application.RaiseSheetActivate(DirectCast(Me, Worksheet))
        End Sub

        ''' <summary>
        ''' Replace is ignored here and the call only activates this sheet, while in Excel passing
        ''' False for Replace adds the sheet to the current selection.
        ''' </summary>
        Public Sub [Select](Optional Replace As Object = Nothing)
            Activate()
        End Sub

        Public Function Copy(Optional Before As Object = Nothing, Optional After As Object = Nothing) As Object
            Dim target As Workbook
            Dim pos As Integer
            If IsMissing(Before) AndAlso IsMissing(After) Then
                target = Application.Workbooks.AddEmpty()
                pos = 0
            ElseIf Not IsMissing(Before) Then
                Dim b = DirectCast(Before, _Worksheet)
                target = b.Parent : pos = b.Index - 1
            Else
                Dim a = DirectCast(After, _Worksheet)
                target = a.Parent : pos = a.Index
            End If
            Dim clone = CloneInto(target)
            target.SheetList.Insert(pos, clone)
            clone.Activate()
            Return True
        End Function

        Friend Function CloneInto(target As Workbook) As Worksheet
            Dim baseName = SheetName
            Dim name = baseName
            Dim n = 2
            Do While target.SheetList.Any(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
                name = baseName & " (" & n & ")"
                n += 1
            Loop
            Dim copy As New Worksheet(target, name)
            For Each kv In Data
                Dim c = kv.Value.Clone()
                If kv.Value.Comment IsNot Nothing Then c.Comment = New Comment(New Range(copy, New Rect(KeyRow(kv.Key), KeyCol(kv.Key), KeyRow(kv.Key), KeyCol(kv.Key))), kv.Value.Comment.Text()) With {.Author = kv.Value.Comment.Author}
                copy.Data(kv.Key) = c
            Next
            copy.Merges.AddRange(Merges)
            For Each kv In ColWidths : copy.ColWidths(kv.Key) = kv.Value : Next
            For Each kv In RowHeights : copy.RowHeights(kv.Key) = kv.Value : Next
            For Each r In HiddenRows : copy.HiddenRows.Add(r) : Next
            For Each c In HiddenCols : copy.HiddenCols.Add(c) : Next
            For Each h In HyperlinkList
                copy.HyperlinkList.Add(New Hyperlink With {.Sheet = copy, .Anchor = h.Anchor, .Address = h.Address, .SubAddress = h.SubAddress, .ScreenTip = h.ScreenTip, .TextToDisplay = h.TextToDisplay})
            Next
            For Each s In ShapeList
                copy.ShapeList.Add(s.CloneOnto(copy))
            Next
            copy.PageSetup.CopyFrom(PageSetup)
            copy.Tab.Color = Tab.Color
            copy.StandardWidth = StandardWidth
            Return copy
        End Function

        Public Function Move(Optional Before As Object = Nothing, Optional After As Object = Nothing) As Object
            Dim me1 = DirectCast(Me, Worksheet)
            If IsMissing(Before) AndAlso IsMissing(After) Then
                Dim target = Application.Workbooks.AddEmpty()
                Dim copy = CloneInto(target)
                target.SheetList.Add(copy)
                Delete()
                copy.Activate()
                Return True
            End If
            Dim other = DirectCast(If(IsMissing(Before), After, Before), _Worksheet)
            If other.Parent IsNot WorkbookOwner Then
                Dim copy = CloneInto(other.Parent)
                other.Parent.SheetList.Insert(If(IsMissing(Before), other.Index, other.Index - 1), copy)
                Delete()
                Return True
            End If
            If other Is me1 Then Return True
            Dim list = WorkbookOwner.SheetList
            list.Remove(me1)
            Dim idx = list.IndexOf(DirectCast(other, Worksheet))
            list.Insert(If(IsMissing(Before), idx + 1, idx), me1)
            Return True
        End Function

        Public Function Delete() As Object
            If WorkbookOwner.SheetList.Where(Function(s) CInt(s.Visible) = XlSheetVisibility.xlSheetVisible).Count() <= 1 AndAlso CInt(Visible) = XlSheetVisibility.xlSheetVisible Then
                Throw New COMException("A workbook must contain at least one visible worksheet.")
            End If
            If Application.DisplayAlerts AndAlso Data.Count > 0 Then
                If MessageBox.Show("Delete the sheet " & SheetName & "?", "Microsoft Excel", MessageBoxButtons.OKCancel) <> DialogResult.OK Then Return False
            End If
            Dim wasActive = WorkbookOwner.ActiveSheetValue Is Me
            Dim i = WorkbookOwner.SheetList.IndexOf(DirectCast(Me, Worksheet))
            WorkbookOwner.SheetList.Remove(DirectCast(Me, Worksheet))
            If wasActive Then
                Dim nextSheet = WorkbookOwner.SheetList.Skip(Math.Min(i, WorkbookOwner.SheetList.Count - 1)).Concat(WorkbookOwner.SheetList).FirstOrDefault(Function(s) CInt(s.Visible) = XlSheetVisibility.xlSheetVisible)
                WorkbookOwner.ActiveSheetValue = nextSheet
            End If
            WorkbookOwner.Saved = False
            Return True
        End Function

        Public ReadOnly Property [Next] As Object
            Get
                Dim i = Index
                Return If(i < WorkbookOwner.SheetList.Count, WorkbookOwner.SheetList(i), Nothing)
            End Get
        End Property

        Public ReadOnly Property Previous As Object
            Get
                Dim i = Index
                Return If(i > 1, WorkbookOwner.SheetList(i - 2), Nothing)
            End Get
        End Property

        Public Function Paste(Optional Destination As Object = Nothing, Optional Link As Object = Nothing) As Object
            Dim dest = If(IsMissing(Destination), Application.Selection, Destination)
            Dim target = DirectCast(dest, Range)
            If Application.ClipboardRange IsNot Nothing Then
                Return target.PasteSpecial(XlPasteType.xlPasteAll)
            End If
            If Clipboard.ContainsImage() Then
                Dim img = Clipboard.GetImage()
                Using ms As New System.IO.MemoryStream
                    img.Save(ms, Drawing.Imaging.ImageFormat.Png)
                    Shapes.AddPictureBytes(ms.ToArray(), CDbl(target.Left), CDbl(target.Top), img.Width * 0.75, img.Height * 0.75)
                End Using
                Return True
            End If
            If Clipboard.ContainsText() Then
                Dim lines = Clipboard.GetText().Replace(vbCrLf, vbLf).TrimEnd(ChrW(10)).Split(ChrW(10))
                For i = 0 To lines.Length - 1
                    Dim cols = lines(i).Split(ControlChars.Tab)
                    For j = 0 To cols.Length - 1
                        WriteValue(target.Row + i, target.Column + j, cols(j))
                    Next
                Next
                Return True
            End If
            Throw New COMException("There is nothing to paste.")
        End Function

        ''' <summary>
        ''' Format, Link and the icon and HTML arguments are ignored here, while Excel uses Format
        ''' to choose which clipboard format to paste.
        ''' </summary>
        Public Function PasteSpecial(Optional Format As Object = Nothing, Optional Link As Object = Nothing, Optional DisplayAsIcon As Object = Nothing, Optional IconFileName As Object = Nothing, Optional IconIndex As Object = Nothing, Optional IconLabel As Object = Nothing, Optional NoHTMLFormatting As Object = Nothing) As Object
            Dim target = DirectCast(Application.Selection, Range)
            If Clipboard.ContainsText() AndAlso Application.ClipboardRange Is Nothing Then
                Dim lines = Clipboard.GetText().Replace(vbCrLf, vbLf).TrimEnd(ChrW(10)).Split(ChrW(10))
                For i = 0 To lines.Length - 1
                    Dim cols = lines(i).Split(ControlChars.Tab)
                    For j = 0 To cols.Length - 1
                        WriteValue(target.Row + i, target.Column + j, cols(j))
                    Next
                Next
                Return True
            End If
            Return Paste()
        End Function

        ''' <summary>
        ''' Nothing is printed here; the call only records the workbook and sheet name and the copy
        ''' count, and From, To, Preview, printer and file arguments are ignored, while Excel sends
        ''' the sheet to a printer or file.
        ''' </summary>
        Public Function PrintOut(Optional From As Object = Nothing, Optional [To] As Object = Nothing, Optional Copies As Object = Nothing, Optional Preview As Object = Nothing, Optional ActivePrinter As Object = Nothing, Optional PrintToFile As Object = Nothing, Optional Collate As Object = Nothing, Optional PrToFileName As Object = Nothing, Optional IgnorePrintAreas As Object = Nothing) As Object
            Application.RecordPrint(WorkbookOwner.Name & "!" & SheetName, Copies)
            Return True
        End Function

        ''' <summary>
        ''' Returns True without showing anything, while Excel opens the print preview.
        ''' </summary>
        Public Function PrintPreview(Optional EnableChanges As Object = Nothing) As Object
            Return True
        End Function

        Public Sub ResetAllPageBreaks()
            HPageBreaks.List.Clear()
            VPageBreaks.List.Clear()
        End Sub

        ''' <summary>
        ''' Empty here, while Excel recalculates the sheet's formulas; values computed when
        ''' WriteValue stored them stay as they are.
        ''' </summary>
        Public Sub Calculate()
        End Sub

        Public Function Evaluate(Name As Object) As Object
            Return Application.Evaluator.Evaluate(DirectCast(Me, Worksheet), "=" & CStr(Name).TrimStart("="c), 1, 1)
        End Function

        ''' <summary>
        ''' Only Filename and FileFormat are passed on; the passwords, backup and other arguments
        ''' are ignored, while Excel applies them when saving.
        ''' </summary>
        Public Sub SaveAs(Filename As String, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing, Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing, Optional CreateBackup As Object = Nothing, Optional AddToMru As Object = Nothing, Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing, Optional Local As Object = Nothing)
            WorkbookOwner.SaveAs(Filename, FileFormat)
        End Sub

        ''' <summary>
        ''' Always returns an empty collection with a Count of 0, while Excel's ListObjects holds
        ''' the tables on the sheet.
        ''' </summary>
        Public Function ListObjects() As ListObjects
            Return New ListObjects
        End Function

        Public ReadOnly Property Outline As New Outline
    End Class

    Public Class Worksheet
        Inherits _Worksheet
        Friend Sub New(owner As Workbook, name As String)
            MyBase.New(owner, name)
        End Sub
    End Class

    Public Class Tab
        Public Property Color As Object = False
        Public Property ColorIndex As Object = XlColorIndex.xlColorIndexNone
        Public Property ThemeColor As Object = 0
        Public Property TintAndShade As Object = 0
    End Class

    Public Class Protection
        Public Property AllowFormattingCells As Boolean
        Public Property AllowFormattingColumns As Boolean
        Public Property AllowFormattingRows As Boolean
        Public Property AllowInsertingColumns As Boolean
        Public Property AllowInsertingRows As Boolean
        Public Property AllowInsertingHyperlinks As Boolean
        Public Property AllowDeletingColumns As Boolean
        Public Property AllowDeletingRows As Boolean
        Public Property AllowSorting As Boolean
        Public Property AllowFiltering As Boolean
        Public Property AllowUsingPivotTables As Boolean
    End Class

    Public Class Outline
        Public Property SummaryRow As Object = 1
        Public Property SummaryColumn As Object = 1
        ''' <summary>
        ''' Does nothing and returns True, while Excel collapses or expands the outline to the given
        ''' row and column levels.
        ''' </summary>
        Public Function ShowLevels(Optional RowLevels As Object = Nothing, Optional ColumnLevels As Object = Nothing) As Object
            Return True
        End Function
    End Class

    Public Class AutoFilter
        Private ReadOnly Sheet As Worksheet
        Friend Sub New(sheet As Worksheet)
            Me.Sheet = sheet
        End Sub
        Public ReadOnly Property Range As Range
            Get
                Return Sheet.AutoFilterRange
            End Get
        End Property
        Public Sub ShowAllData()
            Sheet.ShowAllData()
        End Sub
    End Class

    Public Class ListObjects
        Implements IEnumerable
        Public ReadOnly Property Count As Integer
            Get
                Return 0
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New List(Of Object)().GetEnumerator()
        End Function
    End Class

    ''' <summary>The sheets of a workbook, in tab order.</summary>
    Public Class Sheets
        Implements IEnumerable
        Friend ReadOnly Book As Workbook
        Friend ReadOnly Only As List(Of Worksheet)
        Friend Sub New(book As Workbook, Optional only As List(Of Worksheet) = Nothing)
            Me.Book = book : Me.Only = only
        End Sub
        Private ReadOnly Property List As List(Of Worksheet)
            Get
                Return If(Only, Book.SheetList)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    Dim s = List.FirstOrDefault(Function(x) String.Equals(x.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If s Is Nothing Then Throw New COMException("Subscript out of range: no sheet is named " & CStr(Index) & ".")
                    Return s
                End If
                Dim i = CInt(Index)
                If i < 1 OrElse i > List.Count Then Throw New COMException("Subscript out of range.")
                Return List(i - 1)
            End Get
        End Property
        Public ReadOnly Property Application As Application
            Get
                Return Book.Application
            End Get
        End Property
        Public ReadOnly Property Parent As Workbook
            Get
                Return Book
            End Get
        End Property
        ''' <summary>
        ''' Type is ignored and a worksheet is always added, while Excel can also add chart and
        ''' other sheet types through Type.
        ''' </summary>
        Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing, Optional Count As Object = Nothing, Optional Type As Object = Nothing) As Object
            Dim n = If(IsMissing(Count), 1, CInt(Count))
            Dim pos As Integer
            If Not IsMissing(Before) Then
                pos = DirectCast(Before, _Worksheet).Index - 1
            ElseIf Not IsMissing(After) Then
                pos = DirectCast(After, _Worksheet).Index
            Else
                pos = If(Book.ActiveSheetValue Is Nothing, 0, Book.ActiveSheetValue.Index - 1)
            End If
            Dim last As Worksheet = Nothing
            For i = 1 To n
                last = New Worksheet(Book, Book.NextSheetName())
                Book.SheetList.Insert(pos, last)
            Next
            last.Activate()
            Book.Saved = False
            Return last
        End Function
        ''' <summary>
        ''' Before and After are ignored and the copies always go into a new workbook, while Excel
        ''' places them before or after the given sheet when either argument is passed.
        ''' </summary>
        Public Function Copy(Optional Before As Object = Nothing, Optional After As Object = Nothing) As Object
            Dim target = Application.Workbooks.AddEmpty()
            For Each s In List.ToList()
                target.SheetList.Add(s.CloneInto(target))
            Next
            target.SheetList(0).Activate()
            Return True
        End Function
        ''' <summary>
        ''' Only activates the first sheet of the collection, while Excel selects all its sheets as
        ''' a group.
        ''' </summary>
        Public Function [Select](Optional Replace As Object = Nothing) As Object
            If List.Count > 0 Then List(0).Activate()
            Return True
        End Function
        Public Function PrintOut(Optional From As Object = Nothing, Optional [To] As Object = Nothing, Optional Copies As Object = Nothing, Optional Preview As Object = Nothing, Optional ActivePrinter As Object = Nothing, Optional PrintToFile As Object = Nothing, Optional Collate As Object = Nothing, Optional PrToFileName As Object = Nothing) As Object
            For Each s In List
                s.PrintOut(From, [To], Copies)
            Next
            Return True
        End Function
        Public Property Visible As Object
            Get
                Return List.All(Function(s) CInt(s.Visible) = XlSheetVisibility.xlSheetVisible)
            End Get
            Set(value As Object)
                For Each s In List
                    s.Visible = value
                Next
            End Set
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToList().GetEnumerator()
        End Function
    End Class
End Namespace
