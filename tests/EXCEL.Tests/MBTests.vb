''' <summary>
''' Checks that ticking 贷款利息计算 and clicking Command2 opens a second workbook whose active sheet has
''' that name, and that no MB form is left open.
''' </summary>
Public Class MBTests

    <Fact>
    Public Sub Command2OpensTheChosenExampleAsANewWorkbook()
        Start()
        Ribbon.MBButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of MB)().Single()
        frm.贷款利息计算.Checked = True
        frm.Command2.PerformClick()
        Assert.Equal(2, App.Workbooks.Count)
        Assert.Equal("贷款利息计算", Sheet.Name)
        Assert.Empty(Application.OpenForms.OfType(Of MB)())
    End Sub
End Class
