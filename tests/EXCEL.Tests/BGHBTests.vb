''' <summary>
''' Checks that BGHB's start row follows the header-row count and that its close button disposes the
''' form.
''' </summary>
Public Class BGHBTests

    <Fact>
    Public Sub StartRowFollowsTheHeaderRowsAndCloseButtonCloses()
        Start()
        Ribbon.BGHBButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of BGHB)().Single()
        Assert.Equal(0, frm.Combo1.SelectedIndex)
        frm.NumericUpDown2.Value = 2
        frm.Combo1.SelectedIndex = 1
        ' Two header rows with Combo1 at index 1 give a start row of 3, one past the headers.
        Assert.Equal(3, frm.NumericUpDown1.Value)
        frm.Option2.Checked = True
        Assert.True(frm.NumericUpDown1.Enabled)
        frm.CloseButton.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub
End Class
