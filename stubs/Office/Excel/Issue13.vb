' Stand-in members that the dialogs of issue 13 call: a workbook's colour palette slots, a worksheet's Sort
' object (sort fields, range, header, Apply) working on the cell store through Range.Sort, and hyperlinks on shapes.

Namespace Microsoft.Office.Interop.Excel

    Partial Public Class _Workbook
        ''' <summary>A slot of the 56-colour palette (1-based). The stand-in keeps one palette for all workbooks.</summary>
        Public Property Colors(Optional Index As Object = Nothing) As Object
            Get
                Return ColorOfIndex(CInt(Index))
            End Get
            Set(v As Object)
                Palette(CInt(Index) - 1) = CInt(v)
            End Set
        End Property
    End Class

    Partial Public Class _Worksheet
        Private SortValue As Sort

        Public ReadOnly Property Sort As Sort
            Get
                If SortValue Is Nothing Then SortValue = New Sort
                Return SortValue
            End Get
        End Property
    End Class

    Public Class Sort
        Public ReadOnly Property SortFields As New SortFields
        Public Property Header As XlYesNoGuess = XlYesNoGuess.xlNo
        Private Rng As Range

        Public Sub SetRange(Rng As Range)
            Me.Rng = Rng
        End Sub

        ''' <summary>Sorts the range by the first three sort fields.</summary>
        Public Sub Apply()
            Dim f = SortFields.List
            Dim key = Function(i As Integer) If(i < f.Count, CObj(f(i).Key), Nothing)
            Dim order = Function(i As Integer) If(i < f.Count, f(i).Order, XlSortOrder.xlAscending)
            Rng.Sort(key(0), order(0), key(1), , order(1), key(2), order(2), Header)
        End Sub
    End Class

    Public Class SortFields
        Friend ReadOnly List As New List(Of SortField)

        Public Sub Clear()
            List.Clear()
        End Sub

        Public Function Add(Key As Range, Optional SortOn As Object = Nothing, Optional Order As Object = Nothing, Optional CustomOrder As Object = Nothing, Optional DataOption As Object = Nothing) As SortField
            Dim f As New SortField With {.Key = Key, .Order = If(IsNothing(Order), XlSortOrder.xlAscending, CType(CInt(Order), XlSortOrder))}
            List.Add(f)
            Return f
        End Function
    End Class

    Public Class SortField
        Public Property Key As Range
        Public Property Order As XlSortOrder
    End Class

    Partial Public Class Shape
        Friend HyperlinkValue As Hyperlink

        ''' <summary>The hyperlink put on the shape with Hyperlinks.Add (Nothing when it has none).</summary>
        Public ReadOnly Property Hyperlink As Hyperlink
            Get
                Return HyperlinkValue
            End Get
        End Property
    End Class

    Partial Public Class Hyperlinks
        Public Function Add(Anchor As Shape, Address As String, Optional SubAddress As Object = Nothing, Optional ScreenTip As Object = Nothing, Optional TextToDisplay As Object = Nothing) As Object
            Anchor.HyperlinkValue = New Hyperlink With {.Sheet = Anchor.Sheet, .OnShape = True, .Address = If(Address, ""), .SubAddress = If(IsMissing(SubAddress), "", CStr(SubAddress)),
                .ScreenTip = If(IsMissing(ScreenTip), "", CStr(ScreenTip))}
            Return Anchor.HyperlinkValue
        End Function
    End Class

End Namespace
