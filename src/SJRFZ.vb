Partial Public Class SJRFZ
    Dim FR As SJRGL

    ''' <summary>Keeps the list form that opened this one (and hid itself), to show it again on closing.</summary>
    Public Function Instance(ByRef Frm As SJRGL) As Object
        FR = Frm
        Return Nothing
    End Function

    Private Sub SJRFZ_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FR.Show()
    End Sub
End Class
