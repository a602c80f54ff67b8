''' <summary>The registration prompt that a licence-gated job shows while the add-in is not registered.</summary>
Public Class ZCTIP

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
