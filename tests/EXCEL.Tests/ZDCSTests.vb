Public Class ZDCSTests

    ''' <summary>The search stops at its selection check: the type name it compares with is a hidden string (2048).</summary>
    <Fact>
    Public Sub SearchStopsAtTheHiddenSelectionTypeCheck()
        Start()
        Sheet.Range("A1:A4").Value = New Object(,) {{3}, {5}, {7}, {2}}
        Sheet.Range("A1:A4").Select()
        Ribbon.ZDCSButton.PerformClick()
        Dim f = Application.OpenForms.OfType(Of ZDCS).Last()
        f.tHJ.Text = "10"
        Using a As New Answering()
            f.Command1.PerformClick()
            Assert.Equal({"注意|5134"}, a.Seen)
        End Using
        Assert.True(f.IsDisposed)
        Assert.Equal(1, App.ActiveWorkbook.Worksheets.Count)
    End Sub
End Class
