' The launcher of YSJSfrm: it enters the build with YSJSfrm.
Partial Public Class PL
    Inherits System.Windows.Forms.Form

    Private Sub Command43_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Command50.Click
        ' A negative CheckRight(17) jumps to label 1, which shows BZ and exits; otherwise label 2
        ' starts the launch.
        If CheckRight(17) < 0 Then GoTo 1
        GoTo 2
1:      Dim BzForm As New BZ With {.Tag = a.Tag} : BzForm.Show() : Exit Sub
2:
        Try
            ' Only FW1 and FW2 are passed on, into RadioButton1 and RadioButton2; FW3 is not
            ' copied.
            Dim fwForm As New YSJSfrm : fwForm.RadioButton1.Checked = FW1.Checked : fwForm.RadioButton2.Checked = FW2.Checked : fwForm.Tag = a.Tag : fwForm.chk_PLnotClosing.Checked = chk_PLnotClosing.Checked : Me.Hide() : fwForm.Instance(Me) : fwForm.Show()
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

End Class
