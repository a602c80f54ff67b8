' Stand-in members for the PL panel (issue 6): the type of a hyperlink.
Namespace Microsoft.Office.Interop.Excel

    Partial Public Class Hyperlink
        Friend OnShape As Boolean

        ''' <summary>MsoHyperlinkType: 0 for a link anchored on a range, 1 on a shape.</summary>
        Public ReadOnly Property Type As Integer
            Get
                Return If(OnShape, 1, 0)
            End Get
        End Property
    End Class

End Namespace
