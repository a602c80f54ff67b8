' The launcher of TJCLJ: it enters the build with TJCLJ.
Partial Public Class PL
    Inherits System.Windows.Forms.Form

    Private Sub OpenTJCLJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command103.Click
        ' When CheckRight(17) is below zero, BZ opens with the button's Tag and the method
        ' returns, leaving the panel shown.
        If CheckRight(17) < 0 Then
            Dim nX As New BZ
            nX.Tag = sender.Tag
            nX.Show()
            Return
        End If

        Try
            ' Only the Tag and the keep-open choice pass to TJCLJ, and a failure here is reported
            ' without restoring Excel's state.
            Dim s As New TJCLJ
            s.Tag = sender.Tag
            s.chk_PLnotClosing.Checked = Me.chk_PLnotClosing.Checked
            Me.Hide()
            s.Instance(Me)
            s.Show()
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

End Class
