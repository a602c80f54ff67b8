' The launcher of PLSCKHL: it enters the build with PLSCKHL.
Partial Public Class PL
    Inherits System.Windows.Forms.Form

    Private Sub 数据透视表_Click(sender As Object, e As EventArgs) Handles Command81.Click
        ' A CheckRight(17) below zero means the add-in is not registered. BZ is then shown
        ' instead, linked to this panel's form, and the panel stays visible.
        If CheckRight(17) < 0 Then
            Dim 单元格个数1 As New BZ
            单元格个数1.联动主窗体(sender.FindForm)
            单元格个数1.Show()
            Exit Sub
        End If
        Try
            ' PLSCKHL takes the three scope boxes and the keep-open choice one to one, and the
            ' panel is hidden before Instance hands it over.
            Dim 数据透视表1 As New PLSCKHL
            数据透视表1.联动主窗体(sender.FindForm)
            数据透视表1.FW1.Checked = FW1.Checked
            数据透视表1.FW2.Checked = FW2.Checked
            数据透视表1.FW3.Checked = FW3.Checked
            数据透视表1.chk_PLnotClosing.Checked = chk_PLnotClosing.Checked
            Me.Hide()
            数据透视表1.Instance(Me)
            数据透视表1.Show()
        Catch ex As Exception
            RestoreExcelState()
        End Try
    End Sub

End Class
