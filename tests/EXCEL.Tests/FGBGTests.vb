''' <summary>
''' Drives the dialog opened by FGBGButton: setting DDbth2 to 3 must set nSJQSH to 4, Frame6 must be
''' enabled only while CheckBox1 is ticked, and ZDBZ must dispose the form.
''' </summary>
Public Class FGBGTests

    <Fact>
    Public Sub OptionsFollowTheHeaderRowsAndTicks()
        Start()
        Ribbon.FGBGButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of FGBG)().Single()
        frm.DDbth2.Value = 3
        Assert.Equal(4D, frm.nSJQSH.Value)
        frm.Check1.Checked = True
        frm.CheckBox1.Checked = True
        Assert.True(frm.Frame6.Enabled)
        frm.CheckBox1.Checked = False
        Assert.False(frm.Frame6.Enabled)
        frm.ZDBZ.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub
End Class
