' The obfuscated modules' string table: its strings are not decoded here, each answers its own number as text.
Namespace Global.vgLkeW49tlbFAXKGNRJ
    Public NotInheritable Class KAanC04O0CFW6rAF63C
        Public Shared Function J66TLCHYW3J(ByVal id As Integer) As String
            Return CStr(id)
        End Function
    End Class
End Namespace
