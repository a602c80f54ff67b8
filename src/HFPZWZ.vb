''' <summary>A sub-dialog of PL (its hyperlink tab) in its plainest form: it takes the scope and keep-open choices that PL passes.</summary>
Public Class HFPZWZ
    Private frmPL As PL

    Public Function Instance(ByRef Frm As PL) As Object
        frmPL = Frm
        Return Nothing
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>Back to the panel, or the panel closes too, as its keep-open box says.</summary>
    Private Sub HFPZWZ_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If frmPL.chk_PLnotClosing.Checked Then frmPL.Show() Else frmPL.Close()
    End Sub
End Class
