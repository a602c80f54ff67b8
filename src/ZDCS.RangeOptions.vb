' Shows or hides a set of range inputs as RadioButton1 or RadioButton2 is clicked, and keeps the
' two numeric boxes ordered. Clicking RadioButton1 reveals RadioButton4 and both boxes, while
' clicking RadioButton2 hides them and restores default choices. Both boxes' ValueChanged handlers
' raise NumericUpDown2 to NumericUpDown1 whenever it falls below it.
Partial Class ZDCS
    Inherits System.Windows.Forms.Form

    Private Sub ShowInfo_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        MsgBox("", MsgBoxStyle.Information, "")
    End Sub

    Private Sub RadioButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        ' Reveals the same three controls that ResetOptions hides again.
        RadioButton4.Visible = True
        NumericUpDown1.Visible = True
        NumericUpDown2.Visible = True
    End Sub

    Private Sub ResetOptions(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        RadioButton4.Visible = False
        NumericUpDown1.Visible = False
        NumericUpDown2.Visible = False
        ' RadioButton3 and RadioButton5 end up checked whatever was chosen before.
        RadioButton3.Checked = True
        If Not RadioButton5.Checked Then
            RadioButton5.Checked = True
        End If
    End Sub

    Private Sub CheckRadioButton4(ByVal sender As Object, ByVal e As System.EventArgs)
        RadioButton4.Checked = True
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Example: raising NumericUpDown1 to 7 while NumericUpDown2 shows 5 sets NumericUpDown2 to
        ' 7.
        If NumericUpDown2.Value < NumericUpDown1.Value Then
            NumericUpDown2.Value = NumericUpDown1.Value
        End If
    End Sub

    Private Sub SelectRadioButton4(ByVal sender As Object, ByVal e As System.EventArgs)
        RadioButton4.Checked = True
    End Sub

    Private Sub KeepUpperBound(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        ' Assigning Value raises ValueChanged again, but the values are then equal, so there is no
        ' loop.
        If NumericUpDown2.Value < NumericUpDown1.Value Then
            NumericUpDown2.Value = NumericUpDown1.Value
        End If
    End Sub
End Class
