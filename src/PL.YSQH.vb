' The launcher of YSQH: it enters the build with YSQH.
Partial Public Class PL
    Inherits System.Windows.Forms.Form

    Private Sub Command49_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Command49.Click
        ' A negative CheckRight(17) goes to label 1, which shows BZ with the sender's Tag and
        ' exits.
        If CheckRight(17) < 0 Then GoTo 1
        GoTo 2
1:      Dim BzForm As New BZ : BzForm.Tag = a.Tag : BzForm.Show() : Exit Sub
2:
        Try
            Dim FWf As New YSQH : FWf.FW1.Checked = FW1.Checked : FWf.FW2.Checked = FW2.Checked : FWf.FW3.Checked = Me.FW3.Checked : FWf.Tag = a.Tag
            ' This form hides only after every setting is copied, then passes itself to Instance
            ' before YSQH is shown.
            FWf.chk_PLnotClosing.Checked = chk_PLnotClosing.Checked : Me.Hide() : FWf.Instance(Me) : FWf.Show()
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

End Class
