' The launcher of SCWBYYGS: it enters the build with SCWBYYGS.
Partial Public Class PL
    Inherits System.Windows.Forms.Form

    Private Sub ShowSCWBYYGS_Click(sender As Object, e As EventArgs) Handles Command83.Click
        ' A non-negative CheckRight(17) opens SCWBYYGS with the button's Tag, the scope and the
        ' keep-open choice, and hides the panel. Otherwise BZ opens with the same Tag and the
        ' panel stays shown.
        If CheckRight(17) >= 0 Then
            Dim F As New SCWBYYGS With {.Tag = sender.Tag}
            F.FW1.Checked = FW1.Checked
            F.FW2.Checked = FW2.Checked
            F.FW3.Checked = FW3.Checked
            F.chk_PLnotClosing.Checked = chk_PLnotClosing.Checked
            Me.Hide()
            F.Instance(Me)
            F.Show()
        Else
            Dim frm As BZ = New BZ()
            frm.Tag = sender.Tag
            frm.Show()
        End If
    End Sub

End Class
