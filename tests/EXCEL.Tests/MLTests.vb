''' <summary>
''' Adds a second sheet and sets Registration, then checks that Command3 puts a 目录 sheet first. That
''' sheet must list Sheet1 in A1, and its second hyperlink must point to Sheet2!A1. The Finally
''' clears Registration even when an assertion fails.
''' </summary>
Public Class MLTests

    <Fact>
    Public Sub Command3BuildsTheTableOfContents()
        Start()
        App.ActiveWorkbook.Worksheets.Add(After:=Sheet)
        Registration = "test"
        Try
            Ribbon.MLButton.PerformClick()
            Application.OpenForms.OfType(Of ML)().Single().Command3.PerformClick()
            Dim ml As Excel.Worksheet = App.ActiveWorkbook.Worksheets(1)
            Assert.Equal("目录", ml.Name)
            Assert.Equal("Sheet1", ml.Cells(1, 1).Value)
            Assert.Equal("'Sheet2'!A1", ml.Hyperlinks(2).SubAddress)
        Finally
            Registration = ""
        End Try
    End Sub
End Class
