''' <summary>
''' Command2 unhides the active workbook's hidden sheets and reports how many it showed; one sheet
''' is added and hidden first, so the message says 1.
''' </summary>
Public Class TYZJFG1Tests

    <Fact>
    Public Sub Command2ShowsTheHiddenSheets()
        Start()
        Dim hidden As Excel.Worksheet = App.ActiveWorkbook.Worksheets.Add()
        hidden.Visible = Excel.XlSheetVisibility.xlSheetHidden
        Ribbon.TYZJFG1Button.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of TYZJFG1)().Single()
        Using a As New Answering()
            frm.Command2.PerformClick()
            Assert.Equal("提示|已显示 1 个隐藏工作表。", a.Seen.Single())
        End Using
        Assert.Equal(Excel.XlSheetVisibility.xlSheetVisible, hidden.Visible)
        frm.Close()
    End Sub
End Class
