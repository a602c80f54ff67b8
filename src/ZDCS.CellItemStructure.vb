' Holds one decimal value with an address string and a used flag, nested in the ZDCS form.
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class ZDCS
    Inherits System.Windows.Forms.Form

    Public Structure DYG
        Public Value As Decimal
        Public Address As String
        ''' <summary>
        ''' A new DYG starts with False here, zero Value and Nothing Address.
        ''' </summary>
        Public HasUsed As Boolean
    End Structure

End Class
