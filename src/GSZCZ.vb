Imports Microsoft.Office.Interop.Excel

Public Class GSZCZ
    ''' <summary>
    ''' Button2 is the form's CancelButton, so pressing Esc also runs this handler.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    '定义一个用来读取单元格内容的函数，自动识别单元格内容类型，返回VBA相同格式的值
    Public Function GetCellValue(ByRef R As Range) As Object
        Dim v As Object
        Dim t As Object
        ' The range value is read once, before the Try, so an exception from reading it reaches
        ' the caller instead of the Catch.
        v = R.Value
        t = Nothing
        Dim tp As String
        ' The branch taken below depends on the type name returned here.
        tp = TypeName(v)

        Try
            If tp = "Error" Then
                ' Listed codes are replaced; any other value passes through unchanged via Case
                ' Else.
                Select Case v
                    Case -2146826281 : t = ""
                    Case -2146826246 : t = ""
                    Case -2146826259 : t = ""
                    Case -2146826288 : t = ""
                    Case -2146826252 : t = ""
                    Case -2146826265 : t = ""
                    Case -2146826273 : t = ""
                    Case Else : t = v
                End Select
            ElseIf tp = "" Then
                If IsNumeric(v) Then
                    ' Concatenating with an empty string turns a numeric value into text, so 5
                    ' comes back as "5".
                    t = "" & v
                Else
                    t = v
                End If
            Else
                ' Values of every other type are returned exactly as read.
                t = v
            End If
            GetCellValue = t
        Catch ex As Exception
            ' t still holds Nothing unless a branch assigned it before the exception.
            GetCellValue = t
        End Try
    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Closes through the shared CloseForm helper, unlike Button2, which calls Me.Close
        ' directly.
        CloseForm(Me)
    End Sub
End Class
