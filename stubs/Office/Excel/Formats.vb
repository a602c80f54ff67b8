' Stand-in for Excel's cell formats: Font, Characters, Interior, Borders, comments, hyperlinks and validation.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>The font of a range, or of characters inside one cell when Length > 0.</summary>
    Public Class Font
        Private ReadOnly Owner As Range
        Private ReadOnly Start As Integer
        Private ReadOnly Length As Integer

        Friend Sub New(owner As Range, start As Integer, length As Integer)
            Me.Owner = owner : Me.Start = start : Me.Length = length
        End Sub

        Private Function Current() As FontData
            Dim c = Owner.Data()
            If c Is Nothing Then Return New FontData
            If Length > 0 AndAlso c.Runs IsNot Nothing Then
                For Each r In c.Runs
                    If Start >= r.Start AndAlso Start < r.Start + r.Length Then Return r.Font
                Next
            End If
            Return c.Font
        End Function

        Private Sub Apply(edit As Action(Of FontData))
            If Length > 0 Then
                Dim c = Owner.Data(True)
                If c.Runs Is Nothing Then c.Runs = New List(Of CharRun)
                Dim f = Current().Clone()
                edit(f)
                ' split the runs so that [Start, Start+Length) holds its own font
                Dim runs As New List(Of CharRun)
                For Each r In c.Runs
                    Dim rEnd = r.Start + r.Length, sEnd = Start + Length
                    If rEnd <= Start OrElse r.Start >= sEnd Then runs.Add(r) : Continue For
                    If r.Start < Start Then runs.Add(New CharRun With {.Start = r.Start, .Length = Start - r.Start, .Font = r.Font})
                    If rEnd > sEnd Then runs.Add(New CharRun With {.Start = sEnd, .Length = rEnd - sEnd, .Font = r.Font})
                Next
                runs.Add(New CharRun With {.Start = Start, .Length = Length, .Font = f})
                c.Runs = runs.OrderBy(Function(r) r.Start).ToList()
            Else
                Owner.ForEachCell(Sub(c)
                                      edit(c.Font)
                                      If c.Runs IsNot Nothing Then
                                          For Each r In c.Runs
                                              edit(r.Font)
                                          Next
                                      End If
                                  End Sub)
            End If
        End Sub

        Public Property Name As Object
            Get
                Return Current().Name
            End Get
            Set(v As Object)
                Apply(Sub(f) f.Name = CStr(v))
            End Set
        End Property
        Public Property Size As Object
            Get
                Return Current().Size
            End Get
            Set(v As Object)
                Apply(Sub(f) f.Size = CDbl(v))
            End Set
        End Property
        Public Property Bold As Object
            Get
                Return Current().Bold
            End Get
            Set(v As Object)
                Apply(Sub(f) f.Bold = CBool(v))
            End Set
        End Property
        Public Property Italic As Object
            Get
                Return Current().Italic
            End Get
            Set(v As Object)
                Apply(Sub(f) f.Italic = CBool(v))
            End Set
        End Property
        Public Property Underline As Object
            Get
                Return Current().Underline
            End Get
            Set(v As Object)
                Dim u = If(TypeOf v Is Boolean, If(CBool(v), 2, -4142), CInt(v))
                Apply(Sub(f) f.Underline = u)
            End Set
        End Property
        Public Property Strikethrough As Object
            Get
                Return Current().Strikethrough
            End Get
            Set(v As Object)
                Apply(Sub(f) f.Strikethrough = CBool(v))
            End Set
        End Property
        Public Property Superscript As Object
            Get
                Return Current().Superscript
            End Get
            Set(v As Object)
                Apply(Sub(f) f.Superscript = CBool(v))
            End Set
        End Property
        Public Property Subscript As Object
            Get
                Return Current().Subscript
            End Get
            Set(v As Object)
                Apply(Sub(f) f.Subscript = CBool(v))
            End Set
        End Property
        Public Property Color As Object
            Get
                Return CDbl(Current().Color)
            End Get
            Set(v As Object)
                Apply(Sub(f) f.Color = CInt(v))
            End Set
        End Property
        Public Property ColorIndex As Object
            Get
                Dim c = Current().Color
                Return If(c = 0, CInt(XlColorIndex.xlColorIndexAutomatic), IndexOfColor(c))
            End Get
            Set(v As Object)
                Dim i = CInt(v)
                Apply(Sub(f) f.Color = If(i < 0, 0, ColorOfIndex(i)))
            End Set
        End Property
        Public Property FontStyle As Object
            Get
                Dim f = Current()
                Return If(f.Bold AndAlso f.Italic, "Bold Italic", If(f.Bold, "Bold", If(f.Italic, "Italic", "Regular")))
            End Get
            Set(v As Object)
                Dim s = CStr(v).ToLowerInvariant()
                Apply(Sub(f)
                          f.Bold = s.Contains("bold") OrElse s.Contains("加粗")
                          f.Italic = s.Contains("italic") OrElse s.Contains("倾斜")
                      End Sub)
            End Set
        End Property
    End Class

    Public Class Characters
        Private ReadOnly Owner As Range
        Friend ReadOnly Start As Integer
        Friend ReadOnly Length As Integer
        Friend Sub New(owner As Range, start As Integer, length As Integer)
            Me.Owner = owner : Me.Start = start : Me.Length = Math.Max(0, length)
        End Sub
        Public ReadOnly Property Font As Font
            Get
                Return New Font(Owner, Start, Length)
            End Get
        End Property
        Public Property Text As String
            Get
                Dim t = CStr(Owner.Text)
                If Start > t.Length Then Return ""
                Return t.Substring(Start - 1, Math.Min(Length, t.Length - Start + 1))
            End Get
            Set(v As String)
                Dim t = CStr(Owner.Text)
                Dim s = Math.Min(Start - 1, t.Length)
                Owner.Value = t.Substring(0, s) & v & t.Substring(Math.Min(t.Length, s + Length))
            End Set
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Length
            End Get
        End Property
        Public Function Insert(s As String) As Object
            Text = s
            Return True
        End Function
        Public Function Delete() As Object
            Text = ""
            Return True
        End Function
    End Class

    Public Class Interior
        Private ReadOnly Owner As Range
        Friend Sub New(owner As Range)
            Me.Owner = owner
        End Sub
        Public Property Color As Object
            Get
                Dim c = Owner.Data()
                Return CDbl(If(c Is Nothing OrElse c.InteriorColor < 0, &HFFFFFF, c.InteriorColor))
            End Get
            Set(v As Object)
                Owner.ForEachCell(Sub(c)
                                      c.InteriorColor = CInt(v)
                                      c.Pattern = XlPattern.xlPatternSolid
                                  End Sub)
            End Set
        End Property
        Public Property ColorIndex As Object
            Get
                Dim c = Owner.Data()
                If c Is Nothing OrElse c.InteriorColor < 0 Then Return CInt(XlColorIndex.xlColorIndexNone)
                Return IndexOfColor(c.InteriorColor)
            End Get
            Set(v As Object)
                Dim i = CInt(v)
                Owner.ForEachCell(Sub(c)
                                      c.InteriorColor = If(i < 0, -1, ColorOfIndex(i))
                                      c.Pattern = If(i < 0, XlPattern.xlPatternNone, XlPattern.xlPatternSolid)
                                  End Sub)
            End Set
        End Property
        Public Property Pattern As Object
            Get
                Dim c = Owner.Data()
                Return If(c Is Nothing, CInt(XlPattern.xlPatternNone), c.Pattern)
            End Get
            Set(v As Object)
                Owner.ForEachCell(Sub(c)
                                      c.Pattern = CInt(v)
                                      If c.Pattern = XlPattern.xlPatternNone Then c.InteriorColor = -1
                                  End Sub)
            End Set
        End Property
        ''' <summary>
        ''' PatternColorIndex, TintAndShade, PatternTintAndShade and ThemeColor are kept only on
        ''' this Interior object and never reach the cells, unlike Excel, which applies them to the
        ''' range.
        ''' </summary>
        Public Property PatternColorIndex As Object = XlColorIndex.xlColorIndexAutomatic
        Public Property TintAndShade As Object = 0
        Public Property PatternTintAndShade As Object = 0
        Public Property ThemeColor As Object = 0
    End Class

    Public Class Border
        Private ReadOnly Owner As Range
        Private ReadOnly Index As XlBordersIndex
        Friend Sub New(owner As Range, index As XlBordersIndex)
            Me.Owner = owner : Me.Index = index
        End Sub

        ''' <summary>The cell edges that this border of the range stands for.</summary>
        Private Iterator Function Edges() As IEnumerable(Of Tuple(Of CellData, Integer))
            For Each a In Owner.AreaList
                Dim b = a
                Dim x As Rect
                ' In areas of more than 200000 cells, this stub only reads and sets borders on
                ' cells inside the sheet's used rectangle, so edges outside it are left as they
                ' were, unlike Excel, which formats the whole range.
                If a.Rows * CLng(a.Cols) > 200000 AndAlso a.Intersect(Owner.Sheet.UsedRect(), x) Then b = x
                For r = b.R1 To b.R2
                    For c = b.C1 To b.C2
                        Dim edge = -1
                        Select Case Index
                            Case XlBordersIndex.xlEdgeLeft : If c = b.C1 Then edge = 7
                            Case XlBordersIndex.xlEdgeRight : If c = b.C2 Then edge = 10
                            Case XlBordersIndex.xlEdgeTop : If r = b.R1 Then edge = 8
                            Case XlBordersIndex.xlEdgeBottom : If r = b.R2 Then edge = 9
                            Case XlBordersIndex.xlInsideVertical : If c > b.C1 Then edge = 7
                            Case XlBordersIndex.xlInsideHorizontal : If r > b.R1 Then edge = 8
                            Case Else : edge = Index
                        End Select
                        If edge > 0 Then Yield Tuple.Create(Owner.Sheet.GetCell(r, c, True), edge)
                    Next
                Next
            Next
        End Function

        ''' <summary>
        ''' This stub reports only the first edge cell's border, or a default BorderData when that
        ''' cell has none, even when other edges differ, unlike Excel, which returns Null for a
        ''' range whose borders are mixed.
        ''' </summary>
        Private Function Sample() As BorderData
            For Each e In Edges()
                Dim b As BorderData = Nothing
                If e.Item1.Borders.TryGetValue(e.Item2, b) Then Return b
                Return New BorderData
            Next
            Return New BorderData
        End Function

        Private Sub Apply(edit As Action(Of BorderData))
            For Each e In Edges().ToList()
                Dim b As BorderData = Nothing
                If Not e.Item1.Borders.TryGetValue(e.Item2, b) Then b = New BorderData : e.Item1.Borders(e.Item2) = b
                edit(b)
                If b.LineStyle = XlLineStyle.xlLineStyleNone Then e.Item1.Borders.Remove(e.Item2)
            Next
            Owner.Sheet.Compact()
        End Sub

        Public Property LineStyle As Object
            Get
                Return Sample().LineStyle
            End Get
            Set(v As Object)
                Apply(Sub(b) b.LineStyle = CInt(v))
            End Set
        End Property
        Public Property Weight As Object
            Get
                Return Sample().Weight
            End Get
            Set(v As Object)
                Apply(Sub(b)
                          b.Weight = CInt(v)
                          If b.LineStyle = XlLineStyle.xlLineStyleNone Then b.LineStyle = XlLineStyle.xlContinuous
                      End Sub)
            End Set
        End Property
        Public Property Color As Object
            Get
                Return CDbl(Sample().Color)
            End Get
            Set(v As Object)
                Apply(Sub(b)
                          b.Color = CInt(v)
                          If b.LineStyle = XlLineStyle.xlLineStyleNone Then b.LineStyle = XlLineStyle.xlContinuous
                      End Sub)
            End Set
        End Property
        Public Property ColorIndex As Object
            Get
                Return IndexOfColor(Sample().Color)
            End Get
            Set(v As Object)
                Dim i = CInt(v)
                Apply(Sub(b)
                          b.Color = If(i < 0, 0, ColorOfIndex(i))
                          If b.LineStyle = XlLineStyle.xlLineStyleNone Then b.LineStyle = XlLineStyle.xlContinuous
                      End Sub)
            End Set
        End Property
        ''' <summary>
        ''' TintAndShade is held only on this Border object and is neither written to nor read from
        ''' the cell edges, unlike Excel, which applies it to the border.
        ''' </summary>
        Public Property TintAndShade As Object = 0
    End Class

    Public Class Borders
        Implements IEnumerable
        Private ReadOnly Owner As Range
        Private Shared ReadOnly AllEdges As XlBordersIndex() = {XlBordersIndex.xlEdgeLeft, XlBordersIndex.xlEdgeTop, XlBordersIndex.xlEdgeBottom, XlBordersIndex.xlEdgeRight, XlBordersIndex.xlInsideVertical, XlBordersIndex.xlInsideHorizontal}
        Friend Sub New(owner As Range)
            Me.Owner = owner
        End Sub
        Default Public ReadOnly Property Item(Index As XlBordersIndex) As Border
            Get
                Return New Border(Owner, Index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return 6
            End Get
        End Property
        Public Property LineStyle As Object
            Get
                Return Item(XlBordersIndex.xlEdgeLeft).LineStyle
            End Get
            Set(v As Object)
                For Each i In AllEdges
                    Item(i).LineStyle = v
                Next
            End Set
        End Property
        Public Property Weight As Object
            Get
                Return Item(XlBordersIndex.xlEdgeLeft).Weight
            End Get
            Set(v As Object)
                For Each i In AllEdges
                    Item(i).Weight = v
                Next
            End Set
        End Property
        Public Property Color As Object
            Get
                Return Item(XlBordersIndex.xlEdgeLeft).Color
            End Get
            Set(v As Object)
                For Each i In AllEdges
                    Item(i).Color = v
                Next
            End Set
        End Property
        Public Property ColorIndex As Object
            Get
                Return Item(XlBordersIndex.xlEdgeLeft).ColorIndex
            End Get
            Set(v As Object)
                For Each i In AllEdges
                    Item(i).ColorIndex = v
                Next
            End Set
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return AllEdges.Select(Function(i) Item(i)).GetEnumerator()
        End Function
    End Class

    Public Class Comment
        Private ReadOnly Cell As Range
        Private CommentText As String
        Friend CommentShape As Shape
        Public Property Author As String = Environment.UserName
        Public Property Visible As Boolean

        Friend Sub New(cell As Range, text As String)
            Me.Cell = cell
            CommentText = text
        End Sub

        ''' <summary>
        ''' When Start is given but Overwrite is omitted, this stub replaces everything from Start
        ''' onward, unlike Excel, where Overwrite defaults to False and the new text is inserted at
        ''' Start.
        ''' </summary>
        Public Function Text(Optional NewText As Object = Nothing, Optional Start As Object = Nothing, Optional Overwrite As Object = Nothing) As String
            If Not IsMissing(NewText) Then
                Dim s = If(IsMissing(Start), 1, CInt(Start))
                Dim over = IsMissing(Overwrite) OrElse CBool(Overwrite)
                If s <= 1 AndAlso (over OrElse IsMissing(Start)) Then
                    CommentText = CStr(NewText)
                ElseIf over Then
                    CommentText = Left(CommentText, s - 1) & CStr(NewText)
                Else
                    CommentText = Left(CommentText, s - 1) & CStr(NewText) & Mid(CommentText, s)
                End If
            End If
            Return CommentText
        End Function

        Public ReadOnly Property Parent As Range
            Get
                Return Cell
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Cell.Application
            End Get
        End Property

        Public ReadOnly Property Shape As Shape
            Get
                If CommentShape Is Nothing Then
                    CommentShape = New Shape(Cell.Sheet, Core.MsoShapeType.msoComment, "Comment " & Cell.Address(False, False), CDbl(Cell.Left) + CDbl(Cell.Width) + 10, CDbl(Cell.Top), 108, 60)
                    CommentShape.OwnerComment = Me
                End If
                Return CommentShape
            End Get
        End Property

        Public Function Delete() As Object
            Dim c = Cell.Sheet.GetCell(Cell.Row, Cell.Column, False)
            If c IsNot Nothing Then c.Comment = Nothing
            Cell.Sheet.Compact()
            Return True
        End Function

        Public Function [Next]() As Comment
            Dim all = Cell.Sheet.Comments.List
            Dim i = all.IndexOf(Me)
            Return If(i >= 0 AndAlso i + 1 < all.Count, all(i + 1), Nothing)
        End Function
    End Class

    Public Class Comments
        Implements IEnumerable
        Private ReadOnly Sheet As Worksheet
        Friend Sub New(sheet As Worksheet)
            Me.Sheet = sheet
        End Sub
        Friend ReadOnly Property List As List(Of Comment)
            Get
                Return Sheet.Data.OrderBy(Function(kv) kv.Key).Where(Function(kv) kv.Value.Comment IsNot Nothing).Select(Function(kv) kv.Value.Comment).ToList()
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Integer) As Comment
            Get
                Return List(Index - 1)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class Hyperlink
        Friend Sheet As Worksheet
        Friend Anchor As Rect
        Friend OnShape As Boolean
        Public Property Address As String = ""
        Public Property SubAddress As String = ""
        Public Property ScreenTip As String = ""
        Public Property TextToDisplay As String = ""
        Public ReadOnly Property Name As String
            Get
                Return TextToDisplay
            End Get
        End Property
        Public ReadOnly Property Range As Range
            Get
                Return New Range(Sheet, Anchor)
            End Get
        End Property
        ''' <summary>MsoHyperlinkType: 0 for a link anchored on a range, 1 on a shape.</summary>
        Public ReadOnly Property Type As Integer
            Get
                Return If(OnShape, 1, 0)
            End Get
        End Property
        Public Function Delete() As Object
            Sheet.HyperlinkList.Remove(Me)
            Return True
        End Function
        ''' <summary>
        ''' This stub ignores Address and every argument, and only goes to SubAddress when it is not
        ''' empty, unlike Excel, which also opens the Address target.
        ''' </summary>
        Public Function Follow(Optional NewWindow As Object = Nothing, Optional AddHistory As Object = Nothing, Optional ExtraInfo As Object = Nothing, Optional Method As Object = Nothing, Optional HeaderInfo As Object = Nothing) As Object
            If SubAddress <> "" Then Sheet.Application.Goto(SubAddress)
            Return True
        End Function
    End Class

    Public Class Hyperlinks
        Implements IEnumerable
        Private ReadOnly Sheet As Worksheet
        Private ReadOnly Scope As Range
        Friend Sub New(sheet As Worksheet, scope As Range)
            Me.Sheet = sheet : Me.Scope = scope
        End Sub
        Private ReadOnly Property List As List(Of Hyperlink)
            Get
                If Scope Is Nothing Then Return Sheet.HyperlinkList.ToList()
                Return Sheet.HyperlinkList.Where(Function(h) Scope.AreaList.Any(Function(a) a.Contains(h.Anchor.R1, h.Anchor.C1))).ToList()
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As Hyperlink
            Get
                Return List(CInt(Index) - 1)
            End Get
        End Property
        Public Function Add(Anchor As Shape, Address As String, Optional SubAddress As Object = Nothing, Optional ScreenTip As Object = Nothing, Optional TextToDisplay As Object = Nothing) As Object
            Anchor.HyperlinkValue = New Hyperlink With {.Sheet = Anchor.Sheet, .OnShape = True, .Address = If(Address, ""), .SubAddress = If(IsMissing(SubAddress), "", CStr(SubAddress)),
                .ScreenTip = If(IsMissing(ScreenTip), "", CStr(ScreenTip))}
            Return Anchor.HyperlinkValue
        End Function
        Public Function Add(Anchor As Object, Address As String, Optional SubAddress As Object = Nothing, Optional ScreenTip As Object = Nothing, Optional TextToDisplay As Object = Nothing) As Object
            Dim cell = DirectCast(Anchor, Range)
            Dim target = cell.Sheet
            Dim a = New Rect(cell.Row, cell.Column, cell.Row, cell.Column)
            target.HyperlinkList.RemoveAll(Function(h) h.Anchor.R1 = a.R1 AndAlso h.Anchor.C1 = a.C1)
            Dim link As New Hyperlink With {.Sheet = target, .Anchor = a, .Address = If(Address, ""), .SubAddress = If(IsMissing(SubAddress), "", CStr(SubAddress)),
                .ScreenTip = If(IsMissing(ScreenTip), "", CStr(ScreenTip))}
            Dim shown = If(IsMissing(TextToDisplay), Nothing, CStr(TextToDisplay))
            Dim cd = target.GetCell(a.R1, a.C1, False)
            If shown IsNot Nothing Then
                target.WriteValue(a.R1, a.C1, shown)
            ElseIf cd Is Nothing OrElse cd.Value Is Nothing Then
                shown = If(link.Address <> "", link.Address, link.SubAddress)
                target.WriteValue(a.R1, a.C1, shown)
            End If
            link.TextToDisplay = CStr(cell.Text)
            Dim c = target.GetCell(a.R1, a.C1, True)
            c.Font.Color = &HFF0000
            c.Font.Underline = XlUnderlineStyle.xlUnderlineStyleSingle
            target.HyperlinkList.Add(link)
            Return link
        End Function
        Public Function Delete() As Object
            For Each h In List
                Sheet.HyperlinkList.Remove(h)
            Next
            Return True
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class Validation
        Private ReadOnly Owner As Range
        Friend Sub New(owner As Range)
            Me.Owner = owner
        End Sub
        ''' <summary>
        ''' This stub ignores Type, AlertStyle, Operator and Formula2 and stores only the Formula1
        ''' text on each cell, unlike Excel, which builds the rule from all of them.
        ''' </summary>
        Public Function Add(Type As Object, Optional AlertStyle As Object = Nothing, Optional [Operator] As Object = Nothing, Optional Formula1 As Object = Nothing, Optional Formula2 As Object = Nothing) As Object
            Owner.ForEachCell(Sub(c) c.Validation = CStr(If(IsMissing(Formula1), "", Formula1)))
            Return True
        End Function
        Public Function Delete() As Object
            Owner.ForEachCell(Sub(c) c.Validation = Nothing)
            Return True
        End Function
        Public ReadOnly Property Formula1 As String
            Get
                Dim c = Owner.Data()
                Return If(c Is Nothing, Nothing, c.Validation)
            End Get
        End Property
        ''' <summary>
        ''' These flags and messages live only on this Validation object and are never written to
        ''' the cells, and neither Add nor Delete touches them, unlike Excel, where they belong to
        ''' the range's validation rule.
        ''' </summary>
        Public Property IgnoreBlank As Boolean = True
        Public Property InCellDropdown As Boolean = True
        Public Property ShowInput As Boolean = True
        Public Property ShowError As Boolean = True
        Public Property InputMessage As String = ""
        Public Property ErrorMessage As String = ""
    End Class
End Namespace
