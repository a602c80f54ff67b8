''' <summary>Asks PL's comment replacement for the text to find and its replacement (PL.THpzSource, PL.THpzObject).</summary>
Public Class THPZ
    Private frmPL As PL

    Public Function Instance(ByRef Frm As PL) As Object
        frmPL = Frm
        Return Nothing
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        frmPL.THpzSource = TextBox1.Text
        frmPL.THpzObject = TextBox2.Text
        Me.Close()
    End Sub
End Class
