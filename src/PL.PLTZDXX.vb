' The launcher of PLTZDXX: it enters the build with PLTZDXX.
Partial Public Class PL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Despite its name, this handler runs on Command113 clicks and opens PLTZDXX.
    ''' </summary>
    Private Sub Command113_Click(sender As Object, e As EventArgs) Handles Command113.Click
        ' A negative CheckRight(17) shows BZ non-modally with the sender's Tag and leaves before
        ' PLTZDXX is built.
        If CheckRight(17) < 0 Then
            Dim frm As BZ = New BZ()
            frm.Tag = sender.Tag
            frm.Show()
            Exit Sub
        End If
        Try
            Dim F As New PLTZDXX
            F.Tag = sender.Tag
            F.FW1.Checked = FW1.Checked
            F.FW2.Checked = FW2.Checked
            F.FW3.Checked = FW3.Checked
            F.chk_PLnotClosing.Checked = chk_PLnotClosing.Checked
            ' The scope and keep-open states are copied first, so PLTZDXX starts with this form's
            ' choices.
            Me.Hide()
            F.Instance(Me)
            F.Show()
        Catch ex As Exception
            RestoreExcelState()
        End Try

    End Sub

End Class
