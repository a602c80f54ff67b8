' The obfuscated modules' string table: its strings are not decoded here, each answers its own number as text.
Namespace Global.HiddenText
    Public NotInheritable Class StringTable
        Public Shared Function GetText(ByVal id As Integer) As String
            Return CStr(id)
        End Function
    End Class
End Namespace
