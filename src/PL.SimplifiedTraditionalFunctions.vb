' Adds to the form two helpers that convert a string's Chinese characters between Simplified and
' Traditional script with StrConv.
Partial Class PL
    Inherits System.Windows.Forms.Form

    Public WithEvents Button3 As Button
    Public WithEvents Button5 As Button
    Public WithEvents Button6 As Button
    Public WithEvents Button4 As Button
    Public WithEvents Button7 As Button

    Public Function FT(ByRef S As String) As String
        ' StrConv returns a new string, so S is left unchanged despite being passed ByRef.
        Dim result As String = StrConv(S, VbStrConv.TraditionalChinese, 0)
        Return result
    End Function

    Public Function JT(ByRef S As String) As String
        Dim result As String = StrConv(S, VbStrConv.SimplifiedChinese, 0)
        Return result
    End Function
End Class
