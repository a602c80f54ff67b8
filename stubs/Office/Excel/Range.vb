' Stand-in for Excel's Range: one or more rectangular areas of a sheet, read and written in the sheet's cell store.
Imports System.Globalization
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' Models a range as a sheet plus a list of rectangular areas and a mode that makes indexing
    ''' and enumeration step by cell, by row or by column. Reads mostly look at the first area and
    ''' fetch cell data from the sheet's store. Edits run over the areas, and many of them end by
    ''' compacting the store or raising the sheet's change notice. Areas of more than 200000 cells
    ''' are cut to the sheet's used rectangle before many reads and edits visit them. Find, FindNext
    ''' and FindPrevious share the search settings kept on the sheet.
    ''' </summary>
    Friend Enum RangeMode
        Cells
        Rows
        Columns
    End Enum

    <ComVisible(True)>
    Public Class Range
        Implements IEnumerable

        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly AreaList As List(Of Rect)
        Friend Mode As RangeMode = RangeMode.Cells

        Friend Sub New(sheet As Worksheet, areas As IEnumerable(Of Rect), Optional mode As RangeMode = RangeMode.Cells)
            Me.Sheet = sheet
            Me.AreaList = areas.ToList()
            Me.Mode = mode
        End Sub

        Friend Sub New(sheet As Worksheet, r As Rect)
            Me.New(sheet, {r})
        End Sub

        Friend ReadOnly Property First As Rect
            Get
                Return AreaList(0)
            End Get
        End Property

        ''' <summary>Every cell position of all areas, row by row.</summary>
        Friend Iterator Function Positions() As IEnumerable(Of Rect)
            For Each a In AreaList
                For r = a.R1 To a.R2
                    For c = a.C1 To a.C2
                        Yield New Rect(r, c, r, c)
                    Next
                Next
            Next
        End Function

        ''' <summary>Positions, but whole rows and columns are cut to the sheet's used area (what Excel would visit in practice).</summary>
        Friend Iterator Function UsedPositions() As IEnumerable(Of Rect)
            Dim used = Sheet.UsedRect()
            For Each a In AreaList
                Dim b = a
                If a.Rows * CLng(a.Cols) > 200000 Then
                    If Not a.Intersect(used, b) Then Continue For
                End If
                For r = b.R1 To b.R2
                    For c = b.C1 To b.C2
                        Yield New Rect(r, c, r, c)
                    Next
                Next
            Next
        End Function

        Friend Function CellAt(r As Integer, c As Integer) As Range
            Return New Range(Sheet, New Rect(r, c, r, c))
        End Function

        Friend Function Data(Optional create As Boolean = False) As CellData
            Return Sheet.GetCell(First.R1, First.C1, create)
        End Function

        ' ---- identity ----

        Public ReadOnly Property Application As Application
            Get
                Return Sheet.Application
            End Get
        End Property

        Public ReadOnly Property Worksheet As Worksheet
            Get
                Return Sheet
            End Get
        End Property

        Public ReadOnly Property Parent As Object
            Get
                Return Sheet
            End Get
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return First.R1
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return First.C1
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Select Case Mode
                    Case RangeMode.Rows : Return First.Rows
                    Case RangeMode.Columns : Return First.Cols
                    Case Else
                        Dim n As Long = 0
                        For Each a In AreaList
                            n += CLng(a.Rows) * a.Cols
                        Next
                        ' Above Integer.MaxValue cells the count is clamped here, where Excel
                        ' raises an overflow error and only CountLarge gives the size.
                        Return CInt(Math.Min(n, Integer.MaxValue))
                End Select
            End Get
        End Property

        Public ReadOnly Property CountLarge As Object
            Get
                Dim n As Long = 0
                For Each a In AreaList
                    n += CLng(a.Rows) * a.Cols
                Next
                Return n
            End Get
        End Property

        Public ReadOnly Property Address(Optional RowAbsolute As Object = True, Optional ColumnAbsolute As Object = True, Optional ReferenceStyle As Object = XlReferenceStyle.xlA1, Optional External As Object = False, Optional RelativeTo As Object = Nothing) As String
            Get
                Dim ra = If(IsMissing(RowAbsolute), True, CBool(RowAbsolute)), ca = If(IsMissing(ColumnAbsolute), True, CBool(ColumnAbsolute))
                Dim r1c1 = Not IsMissing(ReferenceStyle) AndAlso CInt(ReferenceStyle) = XlReferenceStyle.xlR1C1
                ' RelativeTo is ignored, and in R1C1 style the row and column flags are ignored
                ' too, so no relative R[n]C[n] reference is ever produced, unlike Excel.
                Dim s = String.Join(",", AreaList.Select(Function(a) If(r1c1, AreaAddressR1C1(a), AreaAddress(a, ra, ca))))
                If Not IsMissing(External) AndAlso CBool(External) Then
                    s = "[" & Sheet.Parent.Name & "]" & Sheet.Name & "!" & s
                    If Sheet.Name.IndexOfAny(" -()".ToCharArray()) >= 0 Then s = "'" & s.Replace("!", "'!")
                End If
                Return s
            End Get
        End Property

        Public ReadOnly Property AddressLocal(Optional RowAbsolute As Object = True, Optional ColumnAbsolute As Object = True, Optional ReferenceStyle As Object = XlReferenceStyle.xlA1, Optional External As Object = False, Optional RelativeTo As Object = Nothing) As String
            Get
                Return Address(RowAbsolute, ColumnAbsolute, ReferenceStyle, External, RelativeTo)
            End Get
        End Property

        ' ---- navigation ----

        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return ItemRange(RowIndex, ColumnIndex)
            End Get
            Set(value As Object)
                ItemRange(RowIndex, ColumnIndex).Value = value
            End Set
        End Property

        Friend Function ItemRange(RowIndex As Object, ColumnIndex As Object) As Range
            Dim f = First
            If TypeOf RowIndex Is String AndAlso IsMissing(ColumnIndex) Then
                If Mode = RangeMode.Columns Then
                    Dim cn = ColumnNumber(CStr(RowIndex))
                    Return New Range(Sheet, New Rect(f.R1, cn, f.R2, cn))
                End If
                Return Sheet.Range(RowIndex)
            End If
            Select Case Mode
                Case RangeMode.Rows
                    Dim i = CInt(RowIndex)
                    Return New Range(Sheet, New Rect(f.R1 + i - 1, f.C1, f.R1 + i - 1, f.C2))
                Case RangeMode.Columns
                    Dim i = If(TypeOf RowIndex Is String, ColumnNumber(CStr(RowIndex)) - f.C1 + 1, CInt(RowIndex))
                    Return New Range(Sheet, New Rect(f.R1, f.C1 + i - 1, f.R2, f.C1 + i - 1))
                Case Else
                    If IsMissing(ColumnIndex) Then
                        Dim i = CLng(RowIndex) - 1
                        Dim r = CInt(i \ f.Cols), c = CInt(i Mod f.Cols)
                        Return CellAt(f.R1 + r, f.C1 + c)
                    End If
                    Dim col = If(TypeOf ColumnIndex Is String, ColumnNumber(CStr(ColumnIndex)) - f.C1 + 1, CInt(ColumnIndex))
                    Return CellAt(f.R1 + CInt(RowIndex) - 1, f.C1 + col - 1)
            End Select
        End Function

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Sheet, AreaList, RangeMode.Cells)
            End Get
        End Property

        Public ReadOnly Property Rows(Optional RowIndex As Object = Nothing) As Range
            Get
                Dim r = New Range(Sheet, AreaList, RangeMode.Rows)
                If IsMissing(RowIndex) Then Return r
                Return r.ItemRange(RowIndex, Nothing)
            End Get
        End Property

        Public ReadOnly Property Columns(Optional ColumnIndex As Object = Nothing) As Range
            Get
                Dim r = New Range(Sheet, AreaList, RangeMode.Columns)
                If IsMissing(ColumnIndex) Then Return r
                Return r.ItemRange(ColumnIndex, Nothing)
            End Get
        End Property

        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                ' relative to this range's top-left cell
                Dim inner = Sheet.Range(Cell1, Cell2)
                Dim f = First
                Return New Range(Sheet, inner.AreaList.Select(Function(a) New Rect(a.R1 + f.R1 - 1, a.C1 + f.C1 - 1, Math.Min(MaxRows, a.R2 + f.R1 - 1), Math.Min(MaxCols, a.C2 + f.C1 - 1))))
            End Get
        End Property

        Public ReadOnly Property Areas As Areas
            Get
                Return New Areas(Me)
            End Get
        End Property

        Public ReadOnly Property Offset(Optional RowOffset As Object = 0, Optional ColumnOffset As Object = 0) As Range
            Get
                Dim dr = If(IsMissing(RowOffset), 0, CInt(RowOffset)), dc = If(IsMissing(ColumnOffset), 0, CInt(ColumnOffset))
                Dim list = AreaList.Select(Function(a) New Rect(a.R1 + dr, a.C1 + dc, a.R2 + dr, a.C2 + dc)).ToList()
                If list.Any(Function(a) a.R1 < 1 OrElse a.C1 < 1 OrElse a.R2 > MaxRows OrElse a.C2 > MaxCols) Then Throw New COMException("Offset is outside the sheet.")
                Return New Range(Sheet, list, Mode)
            End Get
        End Property

        Public ReadOnly Property Resize(Optional RowSize As Object = Nothing, Optional ColumnSize As Object = Nothing) As Range
            Get
                Dim f = First
                Dim rs = If(IsMissing(RowSize), f.Rows, CInt(RowSize)), cs = If(IsMissing(ColumnSize), f.Cols, CInt(ColumnSize))
                If rs < 1 OrElse cs < 1 Then Throw New COMException("Resize needs a positive size.")
                ' A size that runs past the sheet's last row or column is clamped here, where
                ' Excel raises an error.
                Return New Range(Sheet, New Rect(f.R1, f.C1, Math.Min(MaxRows, f.R1 + rs - 1), Math.Min(MaxCols, f.C1 + cs - 1)))
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(Sheet, AreaList.Select(Function(a) New Rect(a.R1, 1, a.R2, MaxCols)), RangeMode.Rows)
            End Get
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(Sheet, AreaList.Select(Function(a) New Rect(1, a.C1, MaxRows, a.C2)), RangeMode.Columns)
            End Get
        End Property

        Public ReadOnly Property [End](Direction As XlDirection) As Range
            Get
                Dim r = First.R1, c = First.C1
                Dim dr = 0, dc = 0
                Select Case Direction
                    Case XlDirection.xlUp : dr = -1
                    Case XlDirection.xlDown : dr = 1
                    Case XlDirection.xlToLeft : dc = -1
                    Case XlDirection.xlToRight : dc = 1
                End Select
                Dim inside = Function(rr As Integer, cc As Integer) rr >= 1 AndAlso rr <= MaxRows AndAlso cc >= 1 AndAlso cc <= MaxCols
                Dim filled = Function(rr As Integer, cc As Integer) Sheet.HasContent(rr, cc)
                If Not inside(r + dr, c + dc) Then Return CellAt(r, c)
                If filled(r, c) AndAlso filled(r + dr, c + dc) Then
                    Do While inside(r + dr, c + dc) AndAlso filled(r + dr, c + dc)
                        r += dr : c += dc
                    Loop
                    Return CellAt(r, c)
                End If
                ' jump to the next filled cell, or to the sheet's edge
                Dim lim = Sheet.UsedRect()
                r += dr : c += dc
                Do While inside(r, c) AndAlso Not filled(r, c)
                    If (dr > 0 AndAlso r > lim.R2) OrElse (dc > 0 AndAlso c > lim.C2) Then
                        r = If(dr > 0, MaxRows, r) : c = If(dc > 0, MaxCols, c)
                        Exit Do
                    End If
                    If (dr < 0 AndAlso r < lim.R1) OrElse (dc < 0 AndAlso c < lim.C1) Then
                        r = If(dr < 0, 1, r) : c = If(dc < 0, 1, c)
                        Exit Do
                    End If
                    r += dr : c += dc
                Loop
                If Not inside(r, c) Then r = Math.Max(1, Math.Min(MaxRows, r)) : c = Math.Max(1, Math.Min(MaxCols, c))
                Return CellAt(r, c)
            End Get
        End Property

        Public ReadOnly Property CurrentRegion As Range
            Get
                Dim a = First
                Dim changed = True
                Do While changed
                    changed = False
                    ' grow while any neighbouring cell (including diagonals) holds content
                    If a.R1 > 1 AndAlso Enumerable.Range(Math.Max(1, a.C1 - 1), Math.Min(MaxCols, a.C2 + 1) - Math.Max(1, a.C1 - 1) + 1).Any(Function(cc) Sheet.HasContent(a.R1 - 1, cc)) Then a = New Rect(a.R1 - 1, a.C1, a.R2, a.C2) : changed = True
                    If a.R2 < MaxRows AndAlso Enumerable.Range(Math.Max(1, a.C1 - 1), Math.Min(MaxCols, a.C2 + 1) - Math.Max(1, a.C1 - 1) + 1).Any(Function(cc) Sheet.HasContent(a.R2 + 1, cc)) Then a = New Rect(a.R1, a.C1, a.R2 + 1, a.C2) : changed = True
                    If a.C1 > 1 AndAlso Enumerable.Range(a.R1, a.Rows).Any(Function(rr) Sheet.HasContent(rr, a.C1 - 1)) Then a = New Rect(a.R1, a.C1 - 1, a.R2, a.C2) : changed = True
                    If a.C2 < MaxCols AndAlso Enumerable.Range(a.R1, a.Rows).Any(Function(rr) Sheet.HasContent(rr, a.C2 + 1)) Then a = New Rect(a.R1, a.C1, a.R2, a.C2 + 1) : changed = True
                Loop
                Return New Range(Sheet, a)
            End Get
        End Property

        Public ReadOnly Property MergeArea As Range
            Get
                Dim m = Sheet.MergedAt(First.R1, First.C1)
                If m.HasValue Then Return New Range(Sheet, m.Value)
                Return CellAt(First.R1, First.C1)
            End Get
        End Property

        Public Property MergeCells As Object
            Get
                ' Only the top-left cell is checked, so a partly merged range reports False or
                ' True here, where Excel returns Null.
                Return Sheet.MergedAt(First.R1, First.C1).HasValue
            End Get
            Set(value As Object)
                If CBool(value) Then Merge() Else UnMerge()
            End Set
        End Property

        Public Sub Merge(Optional Across As Object = False)
            For Each a In AreaList
                If Not IsMissing(Across) AndAlso CBool(Across) Then
                    For r = a.R1 To a.R2
                        Sheet.AddMerge(New Rect(r, a.C1, r, a.C2))
                    Next
                Else
                    Sheet.AddMerge(a)
                End If
            Next
        End Sub

        Public Sub UnMerge()
            For Each a In AreaList
                Sheet.RemoveMerges(a)
            Next
        End Sub

        ' ---- values ----

        Public Property Value(Optional RangeValueDataType As Object = Nothing) As Object
            Get
                ' RangeValueDataType is ignored here, where Excel uses it to return other forms of
                ' the data, such as XML spreadsheet text.
                Return GetValues(False)
            End Get
            Set(v As Object)
                SetValues(v, False)
            End Set
        End Property

        Public Property Value2 As Object
            Get
                Return GetValues(True)
            End Get
            Set(v As Object)
                SetValues(v, True)
            End Set
        End Property

        Private Function GetValues(asValue2 As Boolean) As Object
            Dim f = First
            If f.Rows = 1 AndAlso f.Cols = 1 Then Return Outward(Sheet.GetCell(f.R1, f.C1, False), asValue2)
            Dim arr = Array.CreateInstance(GetType(Object), {f.Rows, f.Cols}, {1, 1})
            For Each kv In Sheet.CellsIn(f)
                arr.SetValue(Outward(kv.Value, asValue2), KeyRow(kv.Key) - f.R1 + 1, KeyCol(kv.Key) - f.C1 + 1)
            Next
            Return arr
        End Function

        Private Sub SetValues(v As Object, asValue2 As Boolean)
            Sheet.CheckEditable()
            If TypeOf v Is Array Then
                Dim arr = DirectCast(v, Array)
                For Each a In AreaList
                    For r = a.R1 To a.R2
                        For c = a.C1 To a.C2
                            Dim item As Object = Nothing
                            If arr.Rank = 2 Then
                                Dim i = r - a.R1 + arr.GetLowerBound(0), j = c - a.C1 + arr.GetLowerBound(1)
                                If i <= arr.GetUpperBound(0) AndAlso j <= arr.GetUpperBound(1) Then item = arr.GetValue(i, j) Else item = ErrorNA()
                            Else
                                Dim j = c - a.C1 + arr.GetLowerBound(0)
                                If j <= arr.GetUpperBound(0) Then item = arr.GetValue(j) Else item = ErrorNA()
                            End If
                            Sheet.WriteValue(r, c, item)
                        Next
                    Next
                Next
            Else
                For Each p In UsedPositionsForWrite(v)
                    Sheet.WriteValue(p.R1, p.C1, v)
                Next
            End If
            Sheet.Changed(Me)
        End Sub

        Private Function UsedPositionsForWrite(v As Object) As IEnumerable(Of Rect)
            If IsMissing(v) OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then Return UsedPositions()
            Return Positions()
        End Function

        Private Shared Function ErrorNA() As Object
            Return -2146826246
        End Function

        Public Property Formula As Object
            Get
                Dim f = First
                If f.Rows = 1 AndAlso f.Cols = 1 Then Return FormulaOf(Sheet.GetCell(f.R1, f.C1, False))
                Dim arr = Array.CreateInstance(GetType(Object), {f.Rows, f.Cols}, {1, 1})
                For r = 1 To f.Rows
                    For c = 1 To f.Cols
                        arr.SetValue(FormulaOf(Sheet.GetCell(f.R1 + r - 1, f.C1 + c - 1, False)), r, c)
                    Next
                Next
                Return arr
            End Get
            Set(v As Object)
                SetValues(v, False)
            End Set
        End Property

        Public Property FormulaLocal As Object
            Get
                Return Formula
            End Get
            Set(v As Object)
                Formula = v
            End Set
        End Property

        Public Property FormulaR1C1 As Object
            Get
                ' The getter gives the same A1-style text as Formula, and the setter stores the
                ' text unconverted, where Excel reads and writes R1C1 notation.
                Return Formula
            End Get
            Set(v As Object)
                Formula = v
            End Set
        End Property

        Public Property FormulaArray As Object
            Get
                Return Formula
            End Get
            Set(v As Object)
                Formula = v
            End Set
        End Property

        Private Shared Function FormulaOf(c As CellData) As String
            If c Is Nothing Then Return ""
            If c.Formula IsNot Nothing Then Return c.Formula
            If c.Value Is Nothing Then Return ""
            If TypeOf c.Value Is Double Then
                If IsDateFormat(c.NumberFormat) Then Return FormatValue(c.Value, c.NumberFormat)
                Return GeneralText(CDbl(c.Value))
            End If
            Return FormatValue(c.Value, "General")
        End Function

        Public ReadOnly Property HasFormula As Object
            Get
                Dim any = False, all = True
                For Each p In UsedPositions()
                    Dim c = Sheet.GetCell(p.R1, p.C1, False)
                    If c IsNot Nothing AndAlso c.Formula IsNot Nothing Then any = True Else all = False
                Next
                If any AndAlso all Then Return True
                If Not any Then Return False
                Return DBNull.Value
            End Get
        End Property

        Public ReadOnly Property Text As Object
            Get
                Dim c = Data()
                If c Is Nothing Then Return ""
                Return FormatValue(c.Value, c.NumberFormat)
            End Get
        End Property

        Public Property NumberFormat As Object
            Get
                Dim c = Data()
                Return If(c Is Nothing, "General", c.NumberFormat)
            End Get
            Set(v As Object)
                ForEachCell(Sub(c) c.NumberFormat = If(CStr(v) = "G/通用格式", "General", CStr(v)))
            End Set
        End Property

        Public Property NumberFormatLocal As Object
            Get
                Dim f = CStr(NumberFormat)
                ' General always maps to one fixed local spelling here, where Excel uses the
                ' language of the user's settings.
                Return If(f = "General", "G/通用格式", f)
            End Get
            Set(v As Object)
                NumberFormat = v
            End Set
        End Property

        ''' <summary>Runs an edit on the cell data of every cell (whole rows and columns: the used part).</summary>
        Friend Sub ForEachCell(edit As Action(Of CellData))
            ' Unlike Excel, where formatting a whole row or column also covers cells filled later,
            ' cells past the used area of a large area receive nothing here.
            For Each p In UsedPositions()
                edit(Sheet.GetCell(p.R1, p.C1, True))
            Next
            Sheet.Compact()
        End Sub

        ' ---- alignment and layout ----

        Public Property HorizontalAlignment As Object
            Get
                ' This getter and the other format getters below read only the top-left cell,
                ' where Excel returns Null when the range's cells differ.
                Dim c = Data()
                Return If(c Is Nothing, CInt(XlHAlign.xlHAlignGeneral), c.HAlign)
            End Get
            Set(v As Object)
                ForEachCell(Sub(c) c.HAlign = CInt(v))
            End Set
        End Property

        Public Property VerticalAlignment As Object
            Get
                Dim c = Data()
                Return If(c Is Nothing, CInt(XlVAlign.xlVAlignBottom), c.VAlign)
            End Get
            Set(v As Object)
                ForEachCell(Sub(c) c.VAlign = CInt(v))
            End Set
        End Property

        Public Property WrapText As Object
            Get
                Dim c = Data()
                Return c IsNot Nothing AndAlso c.WrapText
            End Get
            Set(v As Object)
                ForEachCell(Sub(c) c.WrapText = CBool(v))
            End Set
        End Property

        Public Property ShrinkToFit As Object
            Get
                Dim c = Data()
                Return c IsNot Nothing AndAlso c.ShrinkToFit
            End Get
            Set(v As Object)
                ForEachCell(Sub(c) c.ShrinkToFit = CBool(v))
            End Set
        End Property

        Public Property IndentLevel As Object
            Get
                Dim c = Data()
                Return If(c Is Nothing, 0, c.IndentLevel)
            End Get
            Set(v As Object)
                ForEachCell(Sub(c) c.IndentLevel = CInt(v))
            End Set
        End Property

        Public Property Orientation As Object
            Get
                Dim c = Data()
                Return If(c Is Nothing, 0, c.Orientation)
            End Get
            Set(v As Object)
                ForEachCell(Sub(c) c.Orientation = CInt(v))
            End Set
        End Property

        Public Property Locked As Object
            Get
                Dim c = Data()
                Return c Is Nothing OrElse c.Locked
            End Get
            Set(v As Object)
                ForEachCell(Sub(c) c.Locked = CBool(v))
            End Set
        End Property

        Public Property FormulaHidden As Object
            Get
                Dim c = Data()
                Return c IsNot Nothing AndAlso c.FormulaHidden
            End Get
            Set(v As Object)
                ForEachCell(Sub(c) c.FormulaHidden = CBool(v))
            End Set
        End Property

        Public Property ColumnWidth As Object
            Get
                Return Sheet.ColumnWidthOf(First.C1)
            End Get
            Set(v As Object)
                For Each a In AreaList
                    For c = a.C1 To a.C2
                        Sheet.ColWidths(c) = CDbl(v)
                    Next
                Next
            End Set
        End Property

        Public Property RowHeight As Object
            Get
                Return Sheet.RowHeightOf(First.R1)
            End Get
            Set(v As Object)
                For Each a In AreaList
                    ' Only rows up to 1000 past the used area take the new height, where Excel
                    ' sets every row of the range.
                    For r = a.R1 To Math.Min(a.R2, Math.Max(a.R1, Sheet.UsedRect().R2 + 1000))
                        Sheet.RowHeights(r) = CDbl(v)
                    Next
                Next
            End Set
        End Property

        Public Property Hidden As Object
            Get
                Select Case Mode
                    Case RangeMode.Columns : Return Sheet.HiddenCols.Contains(First.C1)
                    Case Else
                        If First.C1 = 1 AndAlso First.C2 = MaxCols Then Return Sheet.HiddenRows.Contains(First.R1)
                        If First.R1 = 1 AndAlso First.R2 = MaxRows Then Return Sheet.HiddenCols.Contains(First.C1)
                        Return Sheet.HiddenRows.Contains(First.R1)
                End Select
            End Get
            Set(v As Object)
                Dim h = CBool(v)
                For Each a In AreaList
                    Dim cols = Mode = RangeMode.Columns OrElse (a.R1 = 1 AndAlso a.R2 = MaxRows AndAlso Not (a.C1 = 1 AndAlso a.C2 = MaxCols))
                    If cols Then
                        For c = a.C1 To a.C2
                            If h Then Sheet.HiddenCols.Add(c) Else Sheet.HiddenCols.Remove(c)
                        Next
                    Else
                        For r = a.R1 To a.R2
                            If h Then Sheet.HiddenRows.Add(r) Else Sheet.HiddenRows.Remove(r)
                        Next
                    End If
                Next
            End Set
        End Property

        Public ReadOnly Property Left As Object
            Get
                Return Sheet.ColLeft(First.C1)
            End Get
        End Property

        Public ReadOnly Property Top As Object
            Get
                Return Sheet.RowTop(First.R1)
            End Get
        End Property

        Public ReadOnly Property Width As Object
            Get
                Return Sheet.ColLeft(First.C2 + 1) - Sheet.ColLeft(First.C1)
            End Get
        End Property

        Public ReadOnly Property Height As Object
            Get
                Return Sheet.RowTop(First.R2 + 1) - Sheet.RowTop(First.R1)
            End Get
        End Property

        Public Function AutoFit() As Object
            ' No widths or heights change here, where Excel resizes columns or rows to fit their
            ' content.
            Return True
        End Function

        ' ---- formats ----

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me, 0, 0)
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Me)
            End Get
        End Property

        Public ReadOnly Property Borders(Optional Index As Object = Nothing) As Object
            Get
                Dim b = New Borders(Me)
                If IsMissing(Index) Then Return b
                Return b.Item(CType(CInt(Index), XlBordersIndex))
            End Get
        End Property

        Public Function BorderAround(Optional LineStyle As Object = Nothing, Optional Weight As Object = XlBorderWeight.xlThin, Optional ColorIndex As Object = Nothing, Optional Color As Object = Nothing) As Object
            Dim b = New Borders(Me)
            ' ColorIndex is ignored here, where Excel applies it to the four edges.
            For Each i In {XlBordersIndex.xlEdgeLeft, XlBordersIndex.xlEdgeTop, XlBordersIndex.xlEdgeRight, XlBordersIndex.xlEdgeBottom}
                Dim e = b.Item(i)
                e.LineStyle = If(IsMissing(LineStyle), XlLineStyle.xlContinuous, LineStyle)
                If Not IsMissing(Weight) Then e.Weight = Weight
                If Not IsMissing(Color) Then e.Color = Color
            Next
            Return True
        End Function

        Public ReadOnly Property Characters(Optional Start As Object = Nothing, Optional Length As Object = Nothing) As Characters
            Get
                Dim s = If(IsMissing(Start), 1, CInt(Start))
                Dim text = CStr(Me.Text)
                Dim l = If(IsMissing(Length), text.Length - s + 1, CInt(Length))
                Return New Characters(Me, s, l)
            End Get
        End Property

        ''' <summary>
        ''' A plain value held on this Range object and tied to no cell, so a new Range over the
        ''' same cells reads "Normal" again, unlike Excel, where the style is stored with the cells.
        ''' </summary>
        Public Property Style As Object = "Normal"

        ' ---- comments and links ----

        Public ReadOnly Property Comment As Comment
            Get
                Dim c = Data()
                Return If(c Is Nothing, Nothing, c.Comment)
            End Get
        End Property

        Public Function AddComment(Optional Text As Object = Nothing) As Comment
            Dim c = Data(True)
            If c.Comment IsNot Nothing Then Throw New COMException("The cell already has a comment.")
            c.Comment = New Comment(Me.CellAt(First.R1, First.C1), If(IsMissing(Text), "", CStr(Text)))
            Return c.Comment
        End Function

        Public Sub ClearComments()
            For Each p In UsedPositions()
                Dim c = Sheet.GetCell(p.R1, p.C1, False)
                If c IsNot Nothing Then c.Comment = Nothing
            Next
            Sheet.Compact()
        End Sub

        Public ReadOnly Property Hyperlinks As Hyperlinks
            Get
                Return New Hyperlinks(Sheet, Me)
            End Get
        End Property

        Public ReadOnly Property Validation As Validation
            Get
                Return New Validation(Me)
            End Get
        End Property

        ' ---- clearing, deleting, inserting ----

        Public Function ClearContents() As Object
            Sheet.CheckEditable()
            For Each p In UsedPositions()
                Dim c = Sheet.GetCell(p.R1, p.C1, False)
                If c IsNot Nothing Then c.Value = Nothing : c.Formula = Nothing : c.Runs = Nothing
            Next
            Sheet.Compact()
            Sheet.Changed(Me)
            Return True
        End Function

        Public Function ClearFormats() As Object
            For Each p In UsedPositions()
                Dim c = Sheet.GetCell(p.R1, p.C1, False)
                If c IsNot Nothing Then
                    Dim n As New CellData With {.Value = c.Value, .Formula = c.Formula, .Comment = c.Comment}
                    Sheet.PutCell(p.R1, p.C1, n)
                End If
            Next
            Sheet.Compact()
            Return True
        End Function

        Public Function Clear() As Object
            For Each p In UsedPositions()
                Sheet.PutCell(p.R1, p.C1, Nothing)
            Next
            For Each a In AreaList
                Sheet.RemoveMerges(a)
            Next
            Sheet.Changed(Me)
            Return True
        End Function

        Public Function Delete(Optional Shift As Object = Nothing) As Object
            Sheet.CheckEditable()
            For Each a In AreaList.OrderByDescending(Function(x) x.R1).ThenByDescending(Function(x) x.C1)
                Dim up As Boolean
                If a.C1 = 1 AndAlso a.C2 = MaxCols Then
                    up = True
                ElseIf a.R1 = 1 AndAlso a.R2 = MaxRows Then
                    up = False
                ElseIf Not IsMissing(Shift) Then
                    up = CInt(Shift) = XlDeleteShiftDirection.xlShiftUp
                Else
                    up = a.Cols >= a.Rows
                End If
                If up Then Sheet.ShiftRows(a, -a.Rows) Else Sheet.ShiftCols(a, -a.Cols)
            Next
            Return True
        End Function

        Public Function Insert(Optional Shift As Object = Nothing, Optional CopyOrigin As Object = Nothing) As Object
            Sheet.CheckEditable()
            ' CopyOrigin is ignored here, where Excel uses it to choose which neighbouring cells
            ' the inserted cells take their formats from.
            For Each a In AreaList.OrderByDescending(Function(x) x.R1).ThenByDescending(Function(x) x.C1)
                Dim down As Boolean
                If a.C1 = 1 AndAlso a.C2 = MaxCols Then
                    down = True
                ElseIf a.R1 = 1 AndAlso a.R2 = MaxRows Then
                    down = False
                ElseIf Not IsMissing(Shift) Then
                    down = CInt(Shift) = XlInsertShiftDirection.xlShiftDown
                Else
                    down = a.Cols >= a.Rows
                End If
                If down Then Sheet.ShiftRows(a, a.Rows) Else Sheet.ShiftCols(a, a.Cols)
            Next
            Return True
        End Function

        ' ---- copy and paste ----

        Public Function Copy(Optional Destination As Object = Nothing) As Object
            If IsMissing(Destination) Then
                Application.SetClipboard(Me, XlCutCopyMode.xlCopy)
                Return True
            End If
            CopyTo(DirectCast(Destination, Range), XlPasteType.xlPasteAll, XlPasteSpecialOperation.xlPasteSpecialOperationNone, False, False)
            Return True
        End Function

        Public Function Cut(Optional Destination As Object = Nothing) As Object
            If IsMissing(Destination) Then
                Application.SetClipboard(Me, XlCutCopyMode.xlCut)
                Return True
            End If
            Dim dest = DirectCast(Destination, Range)
            CopyTo(dest, XlPasteType.xlPasteAll, XlPasteSpecialOperation.xlPasteSpecialOperationNone, False, False)
            Dim f = First, d = dest.First
            For Each p In Positions()
                If Not New Rect(d.R1, d.C1, d.R1 + f.Rows - 1, d.C1 + f.Cols - 1).Contains(p.R1, p.C1) OrElse dest.Sheet IsNot Sheet Then Sheet.PutCell(p.R1, p.C1, Nothing)
            Next
            Return True
        End Function

        Public Function PasteSpecial(Optional Paste As XlPasteType = XlPasteType.xlPasteAll, Optional Operation As XlPasteSpecialOperation = XlPasteSpecialOperation.xlPasteSpecialOperationNone, Optional SkipBlanks As Object = False, Optional Transpose As Object = False) As Object
            Dim src = Application.ClipboardRange
            If src Is Nothing Then Throw New COMException("Nothing has been copied.")
            src.CopyTo(Me, Paste, Operation, Not IsMissing(SkipBlanks) AndAlso CBool(SkipBlanks), Not IsMissing(Transpose) AndAlso CBool(Transpose))
            If Application.CutCopyModeValue = XlCutCopyMode.xlCut Then
                For Each p In src.Positions()
                    src.Sheet.PutCell(p.R1, p.C1, Nothing)
                Next
                Application.CutCopyMode = False
            End If
            Return True
        End Function

        Friend Sub CopyTo(dest As Range, what As XlPasteType, op As XlPasteSpecialOperation, skipBlanks As Boolean, transpose As Boolean)
            Dim f = First, d = dest.First
            ' a copy of every source cell first, so that overlapping areas read the old content
            Dim snapshot As New Dictionary(Of Long, CellData)
            For Each kv In Sheet.CellsIn(f)
                snapshot(kv.Key) = kv.Value.Clone()
                snapshot(kv.Key).Comment = kv.Value.Comment
            Next
            Dim rows = f.Rows, cols = f.Cols
            ' a destination that is a whole multiple of the source is filled with repeats
            Dim repR = 1, repC = 1
            If Not transpose AndAlso d.Rows Mod rows = 0 AndAlso d.Cols Mod cols = 0 AndAlso (d.Rows > 1 OrElse d.Cols > 1) Then repR = d.Rows \ rows : repC = d.Cols \ cols
            If rows = MaxRows OrElse cols = MaxCols Then
                Dim used = Sheet.UsedRect()
                rows = Math.Min(rows, Math.Max(1, used.R2 - f.R1 + 1)) : cols = Math.Min(cols, Math.Max(1, used.C2 - f.C1 + 1))
            End If
            For rr = 0 To repR - 1
                For cc = 0 To repC - 1
                    For i = 0 To rows - 1
                        For j = 0 To cols - 1
                            Dim s As CellData = Nothing
                            snapshot.TryGetValue(Key(f.R1 + i, f.C1 + j), s)
                            Dim tr = d.R1 + rr * rows + If(transpose, j, i), tc = d.C1 + cc * cols + If(transpose, i, j)
                            If tr > MaxRows OrElse tc > MaxCols Then Continue For
                            If skipBlanks AndAlso (s Is Nothing OrElse s.Value Is Nothing) Then Continue For
                            dest.Sheet.PasteCell(tr, tc, s, what, op, tr - (f.R1 + i), tc - (f.C1 + j))
                        Next
                    Next
                Next
            Next
            If what = XlPasteType.xlPasteAll OrElse what = XlPasteType.xlPasteFormats OrElse what = XlPasteType.xlPasteColumnWidths Then
                If f.R1 = 1 AndAlso f.R2 = MaxRows OrElse what = XlPasteType.xlPasteColumnWidths Then
                    For j = 0 To cols - 1
                        If Sheet.ColWidths.ContainsKey(f.C1 + j) Then dest.Sheet.ColWidths(d.C1 + j) = Sheet.ColWidths(f.C1 + j)
                    Next
                End If
            End If
            If what = XlPasteType.xlPasteAll Then
                For Each m In Sheet.Merges.ToList()
                    Dim x As Rect
                    If m.Intersect(f, x) AndAlso x.R1 = m.R1 AndAlso x.R2 = m.R2 AndAlso x.C1 = m.C1 AndAlso x.C2 = m.C2 Then
                        dest.Sheet.AddMerge(New Rect(m.R1 - f.R1 + d.R1, m.C1 - f.C1 + d.C1, m.R2 - f.R1 + d.R1, m.C2 - f.C1 + d.C1))
                    End If
                Next
            End If
            dest.Sheet.Compact()
            dest.Sheet.Changed(dest)
        End Sub

        ' ---- selection ----

        Public Function [Select]() As Object
            Sheet.Activate()
            Sheet.SelectionRange = Me
            Sheet.ActiveCellPos = New Rect(First.R1, First.C1, First.R1, First.C1)
            Application.RaiseSelectionChange(Sheet, Me)
            Return True
        End Function

        Public Function Activate() As Object
            Sheet.Activate()
            Dim inside = Sheet.SelectionRange IsNot Nothing AndAlso Sheet.SelectionRange.AreaList.Any(Function(a) a.Contains(First.R1, First.C1))
            If Not inside Then Sheet.SelectionRange = CellAt(First.R1, First.C1)
            Sheet.ActiveCellPos = New Rect(First.R1, First.C1, First.R1, First.C1)
            Return True
        End Function

        Public Function Show() As Object
            ' Nothing scrolls here, where Excel scrolls the window to bring the range into view.
            Return True
        End Function

        ' ---- searching ----

        Public Function Find(What As Object, Optional After As Object = Nothing, Optional LookIn As Object = Nothing, Optional LookAt As Object = Nothing, Optional SearchOrder As Object = Nothing, Optional SearchDirection As XlSearchDirection = XlSearchDirection.xlNext, Optional MatchCase As Object = Nothing, Optional MatchByte As Object = Nothing, Optional SearchFormat As Object = Nothing) As Range
            ' Missing LookIn, LookAt, SearchOrder and MatchCase fall back to fixed defaults on
            ' each call, where Excel reuses the settings saved by the previous Find or Replace.
            ' MatchByte and SearchFormat are ignored.
            Sheet.LastFind = New FindState With {.What = CStr(What), .LookIn = If(IsMissing(LookIn), XlFindLookIn.xlFormulas, CInt(LookIn)),
                .Whole = Not IsMissing(LookAt) AndAlso CInt(LookAt) = XlLookAt.xlWhole, .MatchCase = Not IsMissing(MatchCase) AndAlso CBool(MatchCase),
                .ByColumns = Not IsMissing(SearchOrder) AndAlso CInt(SearchOrder) = XlSearchOrder.xlByColumns, .Scope = Me}
            Dim start As Range = If(IsMissing(After), Nothing, DirectCast(After, Range))
            Return FindFrom(start, SearchDirection = XlSearchDirection.xlPrevious)
        End Function

        Public Function FindNext(Optional After As Object = Nothing) As Range
            Return If(Sheet.LastFind Is Nothing, Nothing, Sheet.LastFind.Scope.FindFrom(If(IsMissing(After), Nothing, DirectCast(After, Range)), False))
        End Function

        Public Function FindPrevious(Optional After As Object = Nothing) As Range
            Return If(Sheet.LastFind Is Nothing, Nothing, Sheet.LastFind.Scope.FindFrom(If(IsMissing(After), Nothing, DirectCast(After, Range)), True))
        End Function

        Friend Function FindFrom(after As Range, backwards As Boolean) As Range
            Dim st = Sheet.LastFind
            Dim cells = UsedPositions().ToList()
            If st.ByColumns Then cells = cells.OrderBy(Function(p) p.C1).ThenBy(Function(p) p.R1).ToList()
            If cells.Count = 0 Then Return Nothing
            Dim startIdx = -1
            If after IsNot Nothing Then startIdx = cells.FindIndex(Function(p) p.R1 = after.Row AndAlso p.C1 = after.Column)
            If startIdx < 0 Then startIdx = If(backwards, 0, cells.Count - 1)
            For k = 1 To cells.Count
                Dim idx = If(backwards, (startIdx - k + cells.Count * 2) Mod cells.Count, (startIdx + k) Mod cells.Count)
                Dim p = cells(idx)
                If st.Matches(Sheet.GetCell(p.R1, p.C1, False)) Then Return CellAt(p.R1, p.C1)
            Next
            Return Nothing
        End Function

        Public Function Replace(What As Object, Replacement As Object, Optional LookAt As Object = Nothing, Optional SearchOrder As Object = Nothing, Optional MatchCase As Object = Nothing, Optional MatchByte As Object = Nothing, Optional SearchFormat As Object = Nothing, Optional ReplaceFormat As Object = Nothing) As Boolean
            ' SearchOrder, MatchByte, SearchFormat and ReplaceFormat are ignored, and missing
            ' LookAt or MatchCase take fixed defaults, where Excel reuses the last saved settings.
            Dim whole = Not IsMissing(LookAt) AndAlso CInt(LookAt) = XlLookAt.xlWhole
            Dim mc = Not IsMissing(MatchCase) AndAlso CBool(MatchCase)
            Dim w = CStr(What), rep = CStr(If(Replacement, ""))
            Dim any = False
            For Each p In UsedPositions().ToList()
                Dim c = Sheet.GetCell(p.R1, p.C1, False)
                If c Is Nothing OrElse (c.Value Is Nothing AndAlso c.Formula Is Nothing) Then Continue For
                Dim text = If(c.Formula, FormulaOf(c))
                Dim result As String = Nothing
                Dim pattern = FindState.WildcardPattern(w, whole)
                Dim re As New System.Text.RegularExpressions.Regex(pattern, If(mc, System.Text.RegularExpressions.RegexOptions.None, System.Text.RegularExpressions.RegexOptions.IgnoreCase))
                If re.IsMatch(text) Then
                    result = re.Replace(text, rep.Replace("$", "$$"))
                    Sheet.WriteValue(p.R1, p.C1, result)
                    any = True
                End If
            Next
            Return any
        End Function

        Public Function SpecialCells(Type As XlCellType, Optional Value As Object = Nothing) As Range
            Dim kinds = If(IsMissing(Value), 23, CInt(Value))
            Dim found As New List(Of Rect)
            If Type = XlCellType.xlCellTypeLastCell Then
                Dim u = Sheet.UsedRect()
                Return CellAt(u.R2, u.C2)
            End If
            Dim scope As IEnumerable(Of Rect)
            If Count = 1 Then scope = Sheet.UsedRange.UsedPositions() Else scope = UsedPositions()
            For Each p In scope
                Dim c = Sheet.GetCell(p.R1, p.C1, False)
                Dim ok = False
                Select Case Type
                    Case XlCellType.xlCellTypeBlanks : ok = c Is Nothing OrElse (c.Value Is Nothing AndAlso c.Formula Is Nothing)
                    Case XlCellType.xlCellTypeConstants : ok = c IsNot Nothing AndAlso c.Formula Is Nothing AndAlso c.Value IsNot Nothing AndAlso KindMatches(c.Value, kinds)
                    Case XlCellType.xlCellTypeFormulas : ok = c IsNot Nothing AndAlso c.Formula IsNot Nothing AndAlso (c.Value Is Nothing OrElse KindMatches(c.Value, kinds))
                    Case XlCellType.xlCellTypeComments : ok = c IsNot Nothing AndAlso c.Comment IsNot Nothing
                    Case XlCellType.xlCellTypeVisible : ok = Not Sheet.HiddenRows.Contains(p.R1) AndAlso Not Sheet.HiddenCols.Contains(p.C1)
                    ' xlCellTypeSameValidation matches any cell with validation here, where Excel
                    ' keeps only cells whose validation matches the active cell's.
                    Case XlCellType.xlCellTypeAllValidation, XlCellType.xlCellTypeSameValidation : ok = c IsNot Nothing AndAlso c.Validation IsNot Nothing
                End Select
                If ok Then found.Add(p)
            Next
            ' A type not handled above, such as xlCellTypeAllFormatConditions, finds nothing and
            ' raises here, where Excel searches for it.
            If found.Count = 0 Then Throw New COMException("No cells were found.")
            Return New Range(Sheet, MergeRects(found))
        End Function

        Private Shared Function KindMatches(v As Object, kinds As Integer) As Boolean
            If TypeOf v Is Double Then Return (kinds And 1) <> 0
            If TypeOf v Is Boolean Then Return (kinds And 4) <> 0
            If IsErrorCode(v) Then Return (kinds And 16) <> 0
            Return (kinds And 2) <> 0
        End Function

        ''' <summary>Joins single cells into row runs, then equal runs of consecutive rows into blocks.</summary>
        Friend Shared Function MergeRects(cells As List(Of Rect)) As List(Of Rect)
            Dim runs As New List(Of Rect)
            For Each p In cells.OrderBy(Function(x) x.R1).ThenBy(Function(x) x.C1)
                If runs.Count > 0 Then
                    Dim l = runs(runs.Count - 1)
                    If l.R1 = p.R1 AndAlso l.C2 + 1 = p.C1 Then runs(runs.Count - 1) = New Rect(l.R1, l.C1, l.R2, p.C2) : Continue For
                End If
                runs.Add(p)
            Next
            Dim blocks As New List(Of Rect)
            For Each r In runs
                Dim idx = blocks.FindIndex(Function(b) b.C1 = r.C1 AndAlso b.C2 = r.C2 AndAlso b.R2 + 1 = r.R1)
                If idx >= 0 Then blocks(idx) = New Rect(blocks(idx).R1, r.C1, r.R2, r.C2) Else blocks.Add(r)
            Next
            Return blocks
        End Function

        ' ---- sorting, filtering, filling ----

        Public Function Sort(Optional Key1 As Object = Nothing, Optional Order1 As XlSortOrder = XlSortOrder.xlAscending, Optional Key2 As Object = Nothing, Optional Type As Object = Nothing, Optional Order2 As XlSortOrder = XlSortOrder.xlAscending, Optional Key3 As Object = Nothing, Optional Order3 As XlSortOrder = XlSortOrder.xlAscending, Optional Header As XlYesNoGuess = XlYesNoGuess.xlNo, Optional OrderCustom As Object = Nothing, Optional MatchCase As Object = Nothing, Optional Orientation As XlSortOrientation = XlSortOrientation.xlSortRows, Optional SortMethod As Object = Nothing) As Object
            Dim f = First
            If f.R2 = MaxRows OrElse f.C2 = MaxCols Then
                Dim x As Rect
                If f.Intersect(Sheet.UsedRect(), x) Then f = x Else Return True
            End If
            ' xlGuess counts as no header here, where Excel guesses from the first row. Type,
            ' OrderCustom, MatchCase, SortMethod and Orientation are ignored, so rows are always
            ' reordered by column keys, and sorting left to right never happens.
            Dim firstRow = f.R1 + If(Header = XlYesNoGuess.xlYes, 1, 0)
            Dim keys As New List(Of Tuple(Of Integer, Boolean))
            For Each k In {Tuple.Create(Key1, Order1), Tuple.Create(Key2, Order2), Tuple.Create(Key3, Order3)}
                If IsMissing(k.Item1) Then Continue For
                Dim col = If(TypeOf k.Item1 Is Range, DirectCast(k.Item1, Range).Column, Sheet.Range(k.Item1).Column)
                keys.Add(Tuple.Create(col, k.Item2 = XlSortOrder.xlDescending))
            Next
            If keys.Count = 0 Then keys.Add(Tuple.Create(f.C1, False))
            Dim rows As New List(Of Dictionary(Of Integer, CellData))
            For r = firstRow To f.R2
                Dim d As New Dictionary(Of Integer, CellData)
                For c = f.C1 To f.C2
                    Dim cd = Sheet.GetCell(r, c, False)
                    If cd IsNot Nothing Then d(c) = cd
                Next
                rows.Add(d)
            Next
            Dim cmp As Comparison(Of Dictionary(Of Integer, CellData)) =
                Function(a, b)
                    For Each k In keys
                        Dim va = If(a.ContainsKey(k.Item1), a(k.Item1).Value, Nothing), vb = If(b.ContainsKey(k.Item1), b(k.Item1).Value, Nothing)
                        Dim res = CompareValues(va, vb)
                        If va Is Nothing Xor vb Is Nothing Then Return If(va Is Nothing, 1, -1)
                        If res <> 0 Then Return If(k.Item2, -res, res)
                    Next
                    Return 0
                End Function
            Dim sorted = rows.Select(Function(x, i) Tuple.Create(x, i)).ToList()
            sorted.Sort(Function(a, b)
                            Dim r = cmp(a.Item1, b.Item1)
                            Return If(r <> 0, r, a.Item2.CompareTo(b.Item2))
                        End Function)
            For i = 0 To sorted.Count - 1
                For c = f.C1 To f.C2
                    Dim cd As CellData = Nothing
                    sorted(i).Item1.TryGetValue(c, cd)
                    Sheet.PutCell(firstRow + i, c, cd)
                Next
            Next
            Return True
        End Function

        Friend Shared Function CompareValues(a As Object, b As Object) As Integer
            If a Is Nothing AndAlso b Is Nothing Then Return 0
            If a Is Nothing Then Return 1
            If b Is Nothing Then Return -1
            Dim rank = Function(v As Object) If(TypeOf v Is Double, 0, If(TypeOf v Is String, 1, If(TypeOf v Is Boolean, 2, 3)))
            If rank(a) <> rank(b) Then Return rank(a).CompareTo(rank(b))
            If TypeOf a Is Double Then Return CDbl(a).CompareTo(CDbl(b))
            If TypeOf a Is String Then Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCultureIgnoreCase)
            If TypeOf a Is Boolean Then Return CBool(a).CompareTo(CBool(b))
            Return 0
        End Function

        Public Function AutoFilter(Optional Field As Object = Nothing, Optional Criteria1 As Object = Nothing, Optional [Operator] As XlAutoFilterOperator = XlAutoFilterOperator.xlAnd, Optional Criteria2 As Object = Nothing, Optional VisibleDropDown As Object = Nothing) As Object
            Dim f = First
            If f.Rows = 1 AndAlso f.Cols = 1 Then f = CurrentRegion.First
            If IsMissing(Field) Then
                If Sheet.AutoFilterRange IsNot Nothing Then
                    Sheet.ShowAllData()
                    Sheet.AutoFilterRange = Nothing
                Else
                    Sheet.AutoFilterRange = New Range(Sheet, f)
                End If
                Return True
            End If
            If Sheet.AutoFilterRange Is Nothing Then Sheet.AutoFilterRange = New Range(Sheet, f)
            Dim af = Sheet.AutoFilterRange.First
            Dim col = af.C1 + CInt(Field) - 1
            Sheet.FilterCriteria(col) = Tuple.Create(Criteria1, CInt([Operator]), Criteria2)
            Sheet.ApplyFilters()
            Return True
        End Function

        Public Function FillDown() As Object
            Dim f = First
            Dim src = Sheet.GetCell(f.R1, f.C1, False)
            For c = f.C1 To f.C2
                Dim s = Sheet.GetCell(f.R1, c, False)
                For r = f.R1 + 1 To f.R2
                    Sheet.PasteCell(r, c, s, XlPasteType.xlPasteAll, XlPasteSpecialOperation.xlPasteSpecialOperationNone, r - f.R1, 0)
                Next
            Next
            Return True
        End Function

        Public Function FillRight() As Object
            Dim f = First
            For r = f.R1 To f.R2
                Dim s = Sheet.GetCell(r, f.C1, False)
                For c = f.C1 + 1 To f.C2
                    Sheet.PasteCell(r, c, s, XlPasteType.xlPasteAll, XlPasteSpecialOperation.xlPasteSpecialOperationNone, 0, c - f.C1)
                Next
            Next
            Return True
        End Function

        Public Function AutoFill(Destination As Range, Optional Type As Object = Nothing) As Object
            Dim f = First, d = Destination.First
            ' Type is ignored. Vertical fills continue a numeric step taken from the first two
            ' rows, other vertical fills and every horizontal fill only copy, and destinations
            ' above or left of the source get nothing, where Excel chooses the fill kind from Type
            ' and extends series in any direction.
            Dim vertical = d.Cols = f.Cols
            If vertical Then
                For c = f.C1 To f.C2
                    Dim v1 = Sheet.GetCell(f.R1, c, False)
                    Dim stepValue As Double? = Nothing
                    If f.Rows >= 2 Then
                        Dim v2 = Sheet.GetCell(f.R1 + 1, c, False)
                        If v1 IsNot Nothing AndAlso v2 IsNot Nothing AndAlso TypeOf v1.Value Is Double AndAlso TypeOf v2.Value Is Double AndAlso v1.Formula Is Nothing Then stepValue = CDbl(v2.Value) - CDbl(v1.Value)
                    End If
                    For r = f.R2 + 1 To d.R2
                        Dim s = Sheet.GetCell(f.R1 + (r - f.R1) Mod f.Rows, c, False)
                        If stepValue.HasValue Then
                            Sheet.WriteValue(r, c, CDbl(v1.Value) + stepValue.Value * (r - f.R1))
                        Else
                            Sheet.PasteCell(r, c, s, XlPasteType.xlPasteAll, XlPasteSpecialOperation.xlPasteSpecialOperationNone, r - (f.R1 + (r - f.R1) Mod f.Rows), 0)
                        End If
                    Next
                Next
            Else
                For r = f.R1 To f.R2
                    For c = f.C2 + 1 To d.C2
                        Dim s = Sheet.GetCell(r, f.C1 + (c - f.C1) Mod f.Cols, False)
                        Sheet.PasteCell(r, c, s, XlPasteType.xlPasteAll, XlPasteSpecialOperation.xlPasteSpecialOperationNone, 0, c - (f.C1 + (c - f.C1) Mod f.Cols))
                    Next
                Next
            End If
            Return True
        End Function

        Public Function TextToColumns(Optional Destination As Object = Nothing, Optional DataType As Object = Nothing, Optional TextQualifier As Object = Nothing, Optional ConsecutiveDelimiter As Object = False, Optional Tab As Object = False, Optional Semicolon As Object = False, Optional Comma As Object = False, Optional Space As Object = False, Optional Other As Object = False, Optional OtherChar As Object = Nothing, Optional FieldInfo As Object = Nothing) As Object
            Dim seps As New List(Of Char)
            If Not IsMissing(Tab) AndAlso CBool(Tab) Then seps.Add(ControlChars.Tab)
            If Not IsMissing(Semicolon) AndAlso CBool(Semicolon) Then seps.Add(";"c)
            If Not IsMissing(Comma) AndAlso CBool(Comma) Then seps.Add(","c)
            If Not IsMissing(Space) AndAlso CBool(Space) Then seps.Add(" "c)
            If Not IsMissing(Other) AndAlso CBool(Other) AndAlso Not IsMissing(OtherChar) Then seps.Add(CStr(OtherChar)(0))
            ' Text is always split on the chosen delimiters. DataType (such as fixed width),
            ' TextQualifier and FieldInfo are ignored here, where Excel uses them to parse and
            ' convert each column.
            Dim dest = If(IsMissing(Destination), Me, DirectCast(Destination, Range))
            Dim f = First
            For r = f.R1 To f.R2
                Dim c = Sheet.GetCell(r, f.C1, False)
                If c Is Nothing OrElse c.Value Is Nothing Then Continue For
                Dim parts = FormatValue(c.Value, c.NumberFormat).Split(seps.ToArray(), If(Not IsMissing(ConsecutiveDelimiter) AndAlso CBool(ConsecutiveDelimiter), StringSplitOptions.RemoveEmptyEntries, StringSplitOptions.None))
                For i = 0 To parts.Length - 1
                    dest.Sheet.WriteValue(dest.Row + r - f.R1, dest.Column + i, parts(i))
                Next
            Next
            Return True
        End Function

        Public Function RemoveDuplicates(Columns As Object, Optional Header As XlYesNoGuess = XlYesNoGuess.xlNo) As Object
            Dim f = First
            Dim cols = If(TypeOf Columns Is Array, DirectCast(Columns, Array).Cast(Of Object)().Select(Function(x) CInt(x)).ToList(), New List(Of Integer) From {CInt(Columns)})
            Dim seen As New HashSet(Of String)
            Dim keep As New List(Of Integer)
            ' xlGuess counts as no header here, where Excel guesses whether the first row is a
            ' header.
            Dim start = f.R1 + If(Header = XlYesNoGuess.xlYes, 1, 0)
            For r = start To Math.Min(f.R2, Sheet.UsedRect().R2)
                Dim k = String.Join(ChrW(1), cols.Select(Function(c) FormatValue(Outward(Sheet.GetCell(r, f.C1 + c - 1, False), True), "General")))
                If seen.Add(k) Then keep.Add(r)
            Next
            Dim snapshot = keep.Select(Function(r) Enumerable.Range(f.C1, f.Cols).Select(Function(c) Sheet.GetCell(r, c, False)).ToList()).ToList()
            For r = start To Math.Min(f.R2, Sheet.UsedRect().R2)
                For c = f.C1 To f.C2
                    Sheet.PutCell(r, c, Nothing)
                Next
            Next
            For i = 0 To snapshot.Count - 1
                For j = 0 To f.Cols - 1
                    Sheet.PutCell(start + i, f.C1 + j, snapshot(i)(j))
                Next
            Next
            Return True
        End Function

        Public Function Calculate() As Object
            ' Nothing is recalculated here, where Excel recalculates the range's formulas.
            Return True
        End Function

        Public Function PrintOut(Optional From As Object = Nothing, Optional [To] As Object = Nothing, Optional Copies As Object = Nothing, Optional Preview As Object = Nothing, Optional ActivePrinter As Object = Nothing, Optional PrintToFile As Object = Nothing, Optional Collate As Object = Nothing, Optional PrToFileName As Object = Nothing) As Object
            ' The request is only recorded, with Copies, and nothing is printed. From, To,
            ' Preview, ActivePrinter, PrintToFile, Collate and PrToFileName are ignored, where
            ' Excel uses them.
            Application.RecordPrint(Sheet.Parent.Name & "!" & Sheet.Name & "!" & Address(False, False), Copies)
            Return True
        End Function

        Public Function CopyPicture(Optional Appearance As XlPictureAppearance = XlPictureAppearance.xlScreen, Optional Format As XlCopyPictureFormat = XlCopyPictureFormat.xlPicture) As Object
            ' The range itself goes on the clipboard as an ordinary copy, and Appearance and
            ' Format are ignored, where Excel copies a picture of the range.
            Application.SetClipboard(Me, XlCutCopyMode.xlCopy)
            Return True
        End Function

        Public ReadOnly Property Name As Object
            Get
                For Each n In Sheet.Parent.Names.List
                    Dim rr = n.RefersToRange
                    If rr IsNot Nothing AndAlso rr.Sheet Is Sheet AndAlso rr.Address() = Address() Then Return n
                Next
                Throw New COMException("The range has no name.")
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items().GetEnumerator()
        End Function

        Private Iterator Function Items() As IEnumerable(Of Range)
            Select Case Mode
                Case RangeMode.Rows
                    For Each a In AreaList
                        For r = a.R1 To a.R2
                            Yield New Range(Sheet, New Rect(r, a.C1, r, a.C2))
                        Next
                    Next
                Case RangeMode.Columns
                    For Each a In AreaList
                        For c = a.C1 To a.C2
                            Yield New Range(Sheet, New Rect(a.R1, c, a.R2, c))
                        Next
                    Next
                Case Else
                    For Each p In Positions()
                        Yield New Range(Sheet, p)
                    Next
            End Select
        End Function

        Public Overrides Function Equals(obj As Object) As Boolean
            Dim o = TryCast(obj, Range)
            Return o IsNot Nothing AndAlso o.Sheet Is Sheet AndAlso o.AreaList.SequenceEqual(AreaList)
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return First.R1 * 31 + First.C1
        End Function
    End Class

    Public Class Areas
        Implements IEnumerable
        Private ReadOnly Owner As Range
        Friend Sub New(owner As Range)
            Me.Owner = owner
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Owner.AreaList.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Integer) As Range
            Get
                Return New Range(Owner.Sheet, Owner.AreaList(Index - 1))
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Owner.AreaList.Select(Function(a) New Range(Owner.Sheet, a)).GetEnumerator()
        End Function
    End Class

    Friend Class FindState
        Public What As String
        Public LookIn As Integer
        Public Whole As Boolean
        Public MatchCase As Boolean
        Public ByColumns As Boolean
        Public Scope As Range

        Public Shared Function WildcardPattern(what As String, whole As Boolean) As String
            Dim sb As New System.Text.StringBuilder
            Dim i = 0
            Do While i < what.Length
                Dim ch = what(i)
                If ch = "~"c AndAlso i + 1 < what.Length Then
                    sb.Append(System.Text.RegularExpressions.Regex.Escape(what(i + 1).ToString())) : i += 2 : Continue Do
                End If
                If ch = "*"c Then
                    sb.Append(".*")
                ElseIf ch = "?"c Then
                    sb.Append(".")
                Else
                    sb.Append(System.Text.RegularExpressions.Regex.Escape(ch.ToString()))
                End If
                i += 1
            Loop
            Return If(whole, "^" & sb.ToString() & "$", sb.ToString())
        End Function

        Public Function Matches(c As CellData) As Boolean
            If c Is Nothing Then Return False
            Dim text As String
            If LookIn = XlFindLookIn.xlComments Then
                If c.Comment Is Nothing Then Return False
                text = c.Comment.Text()
            ElseIf LookIn = XlFindLookIn.xlValues Then
                If c.Value Is Nothing Then Return False
                text = FormatValue(c.Value, c.NumberFormat)
            Else
                If c.Value Is Nothing AndAlso c.Formula Is Nothing Then Return False
                text = If(c.Formula, If(TypeOf c.Value Is Double AndAlso Not IsDateFormat(c.NumberFormat), GeneralText(CDbl(c.Value)), FormatValue(c.Value, c.NumberFormat)))
            End If
            If What = "" Then Return False
            Return System.Text.RegularExpressions.Regex.IsMatch(text, WildcardPattern(What, Whole), If(MatchCase, System.Text.RegularExpressions.RegexOptions.None, System.Text.RegularExpressions.RegexOptions.IgnoreCase))
        End Function
    End Class
End Namespace
