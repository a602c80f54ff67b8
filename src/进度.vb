''' <summary>
''' On load, sets its Icon to what GetFormIcon returns for this instance.
''' </summary>
Public Class 进度

    Private Sub 进度_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = GetFormIcon(Me)
    End Sub
End Class
