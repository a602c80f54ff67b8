' The launcher of SCDYGN: it enters the build with SCDYGN.
Partial Public Class PL
    Inherits System.Windows.Forms.Form

    Private Sub Button帮助_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command47.Click
        ' Here the check is inverted: zero or more opens SCDYGN, and only a negative result falls
        ' to the Else, which shows BZ with the sender's Tag.
        If CheckRight(17) >= 0 Then
            Try
                Dim aa As New SCDYGN
                aa.Tag = sender.Tag
                aa.FW1.Checked = FW1.Checked
                aa.FW2.Checked = FW2.Checked
                aa.FW3.Checked = FW3.Checked
                aa.chk_PLnotClosing.Checked = chk_PLnotClosing.Checked
                Me.Hide()
                aa.Instance(Me)
                aa.Show()
            Catch ex As Exception
                ' An exception while building or showing SCDYGN runs RestoreExcelState first, then
                ' HandleError.
                RestoreExcelState()
                HandleError()
            End Try
        Else
            Dim bzForm As New BZ With {.Tag = sender.Tag}
            bzForm.Show()
        End If
    End Sub

End Class
