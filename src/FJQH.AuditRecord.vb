' Extends the FJQH form with a nested structure that pairs a row number with its value, grade and
' formula.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core


Partial Public Class FJQH
    Inherits System.Windows.Forms.Form

    Structure XJ '格式,用于储存审核数据
        Dim Row As Integer
        Dim Value As String
        Dim Grade As Integer
        Dim Formula As String
    End Structure
End Class
