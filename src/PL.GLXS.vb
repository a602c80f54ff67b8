' The launcher of GLXS: it enters the build with GLXS.
Partial Public Class PL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GLXS is shown in place of the panel, which is hidden. On any failure, Excel's switched-off
    ''' settings are put back and the error is reported.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            Dim bb As New GLXS
            ' Each scope box maps to an index of GLXS's FW list: FW1 to 0, FW2 to 1, FW3 to 2.
            ' With none checked, the index is left as it was.
            If FW1.Checked = True Then bb.FW.SelectedIndex = 0
            If FW2.Checked = True Then bb.FW.SelectedIndex = 1
            If FW3.Checked = True Then bb.FW.SelectedIndex = 2
            bb.Tag = sender.Tag
            bb.chk_PLnotClosing.Checked = chk_PLnotClosing.Checked
            Me.Hide()
            bb.Instance(Me)
            bb.Show()
        Catch ex As Exception
            RestoreExcelState()
            HandleError()
        End Try
    End Sub

End Class
