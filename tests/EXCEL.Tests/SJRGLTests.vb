''' <summary>
''' Deletes the first list entry, leaving one entry and a recipient count of 1, then opens the SJRFZ
''' window with Command2; SJRGL stays hidden until that window is closed.
''' </summary>
Public Class SJRGLTests

    <Fact>
    Public Sub DeletesTheChosenEntryAndComesBackAfterTheImportWindow()
        Start()
        Ribbon.SJRGLButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of SJRGL)().Single()
        frm.List1.SelectedIndex = 0
        frm.Command1.PerformClick()
        Assert.Equal({"对所有人分组发送"}, frm.List1.Items.Cast(Of String)())
        Assert.Equal("（分组）收件人：1人", frm.Label2.Text)
        frm.Command2.PerformClick()
        Assert.False(frm.Visible)
        Application.OpenForms.OfType(Of SJRFZ)().Single().Close()
        Assert.True(frm.Visible)
        frm.Close()
    End Sub
End Class
