' Stand-in for Excel's ListObject (a table laid over a range). The workbook model keeps no table state (ListObjects
' is always empty), so unlisting leaves the cells as the plain range they already are.
Namespace Microsoft.Office.Interop.Excel

    Public Class ListObject
        Public Sub Unlist()
        End Sub
    End Class

End Namespace
