' Stand-in for Excel's Sort object of a worksheet (sort fields, range, header, Apply), working on the cell store through
' Range.Sort.

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' Apply sorts by only the first three sort fields and Add drops SortOn, CustomOrder and
    ''' DataOption; Excel honours up to 64 fields.
    ''' </summary>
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

End Namespace
