' The add-in keeps its strings out of the source, behind numbered accessors. They are not decoded here: each
' accessor answers its own number as text.

Public NotInheritable Class EncryptedStrings
    Public Shared Function Decode(ByVal id As Integer) As String
        Return CStr(id)
    End Function
End Class

Public NotInheritable Class StringDecoder
    Public Shared Function GetString(ByVal id As Integer) As String
        Return CStr(id)
    End Function
End Class

Public NotInheritable Class MyLib
    Public Shared Function GetText(ByVal id As Integer) As String
        Return CStr(id)
    End Function
End Class

Public NotInheritable Class UserForm1
    Public Shared Function GetTextDRTP_MJ(ByVal id As Integer) As String
        Return CStr(id)
    End Function
End Class

Public NotInheritable Class 规则
    Public Shared Function RedBold(ByVal id As Integer) As String
        Return CStr(id)
    End Function

    ''' <summary>The caption of the help messages; like the other captions, it is kept blank.</summary>
    Public Shared ReadOnly Property Title As String
        Get
            Return ""
        End Get
    End Property
End Class
