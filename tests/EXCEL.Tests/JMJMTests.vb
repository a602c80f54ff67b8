Imports System.Reflection

Public Class JMJMTests

    <Fact>
    Public Sub ProtectsThenUnprotectsTheActiveSheet()
        Start()
        Ribbon.JMJMButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of JMJM)().Single()
        frm.Check1.Checked = True
        frm.Text1.Text = "pw"
        ' With the password in Text1 and DYG ticked, the protection allows cell formatting but not
        ' sorting.
        frm.DYG.Checked = True
        frm.Command1.PerformClick()
        Assert.True(Sheet.ProtectContents)
        Assert.True(Sheet.Protection.AllowFormattingCells AndAlso Not Sheet.Protection.AllowSorting)
        ' Each click opens a new form, so it is looked up again. The same password with Command2
        ' removes the protection.
        Ribbon.JMJMButton.PerformClick()
        frm = Application.OpenForms.OfType(Of JMJM)().Single()
        frm.Check1.Checked = True
        frm.Text1.Text = "pw"
        frm.Command2.PerformClick()
        Assert.False(Sheet.ProtectContents)
    End Sub

    <Fact>
    Public Sub LinkOpensPlgzbmmOnItsSecondTab()
        Start()
        Ribbon.JMJMButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of JMJM)().Single()
        ' The protected OnLinkClicked is invoked by reflection; the link must close JMJM and open
        ' PLGZBMM on its second tab.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.LinkLabel1, {New LinkLabelLinkClickedEventArgs(Nothing)})
        Assert.Empty(Application.OpenForms.OfType(Of JMJM)())
        Dim pl = Application.OpenForms.OfType(Of PLGZBMM)().Single()
        Assert.Equal(1, pl.TabControl1.SelectedIndex)
        ' Typing a sheet name selects GZBoption3, and ticking GZBqxbh disables GZBnewMM.
        pl.GZB_SH_NameText.Text = "Sheet1"
        Assert.True(pl.GZBoption3.Checked)
        pl.GZBqxbh.Checked = True
        Assert.False(pl.GZBnewMM.Enabled)
        pl.Cancels.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of PLGZBMM)())
    End Sub
End Class
