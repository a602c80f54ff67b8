''' <summary>
''' Checks that CXHBDYG links the codes on a summary sheet to the sheets of those names and back,
''' and that its two demo buttons each open a workbook.
''' </summary>
Public Class CXHBDYGTests

    Private Function Open() As CXHBDYG
        Ribbon.CXHBDYGButton.PerformClick()
        Return Application.OpenForms.OfType(Of CXHBDYG).Last()
    End Function

    <Fact>
    Public Sub LinksSummaryCodesToTheirSheetsAndBack()
        Start()
        Dim summary = Sheet
        Dim book = App.ActiveWorkbook
        Dim s1 As Excel.Worksheet = book.Sheets.Add(After:=summary)
        s1.Name = "S1"
        summary.Activate()
        ' Under the header, "S1" names an existing sheet and "X" names none.
        summary.Range("A1:A3").Value = New Object(,) {{"代码"}, {"S1"}, {"X"}}
        Open().Button1.PerformClick()
        ' The S1 code links to 'S1'!A1, X gets no link, and S1 gets a shape linking back to its
        ' row on the summary.
        Assert.Equal("'S1'!A1", summary.Range("A2").Hyperlinks(1).SubAddress)
        Assert.Equal(0, summary.Range("A3").Hyperlinks.Count)
        Assert.Equal("'" & summary.Name & "'!A2", s1.Shapes(1).Hyperlink.SubAddress)
    End Sub

    <Fact>
    Public Sub BuildsTheTwoDemoWorkbooks()
        Start()
        Dim f = Open()
        f.Button4.PerformClick()
        Assert.Equal("-1-活页表（汇总表+活页表）", Sheet.Range("B2").Value)
        f.TabControl1.SelectedIndex = 1
        f.Button5.PerformClick()
        Assert.Equal("封面", Sheet.Range("B2").Value)
        ' Each demo button adds its own workbook, which makes three with the test's book.
        Assert.Equal(3, App.Workbooks.Count)
    End Sub
End Class
