''' <summary>
''' Checks that XZFJ's options, confirmed with Command1, are checked again when the form is reopened
''' from the ribbon. Also checks that Button1 opens a BZ form whose Tag is the empty string.
''' </summary>
Public Class XZFJTests

    <Fact>
    Public Sub ConfirmKeepsTheOptionsForTheNextOpening()
        Start()
        Ribbon.XZFJButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of XZFJ)().Single()
        frm.FS2.Checked = True
        frm.FG.Checked = True
        frm.Command1.PerformClick()
        Ribbon.XZFJButton.PerformClick()
        frm = Application.OpenForms.OfType(Of XZFJ)().Single()
        Assert.True(frm.FS2.Checked AndAlso frm.FG.Checked AndAlso Not frm.FS1.Checked)
        ' The options are confirmed a second time with FS1 and ZJ checked; nothing is asserted
        ' about this save.
        frm.FS1.Checked = True
        frm.ZJ.Checked = True
        frm.Command1.PerformClick()
    End Sub

    <Fact>
    Public Sub ColumnInfoButtonOpensBZ()
        Start()
        Ribbon.XZFJButton.PerformClick()
        Application.OpenForms.OfType(Of XZFJ)().Single().Button1.PerformClick()
        Dim bz = Application.OpenForms.OfType(Of BZ)().Single()
        Assert.Equal("", bz.Tag)
        ' ToList copies the open forms first, because closing a form changes OpenForms while it is
        ' being enumerated.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub
End Class
