Public Class FJQHTests
    <Fact>
    Public Sub SumFormulasInTheMarkerRows()
        Start()
        Sheet.Range("A1:C2").Value = New Object(,) {{"x", 1, 10}, {"y", 2, 20}}
        Sheet.Range("A4:C4").Value = New Object(,) {{"z", 4, 40}}
        Sheet.Range("D5").Value = "end"
        Sheet.Range("A1:C5").Select()
        Dim f = Open(Of FJQH)(Ribbon.FJQHButton)
        f.CheckBox1.Checked = True
        Using New Answering()
            f.Button11.PerformClick()
        End Using
        ' The marker texts are blank, so rows with an empty first cell are the markers and the last one is also the total row.
        Assert.Equal({"=SUM(B1:B2)", "=SUM(C1:C2)", "=SUM(B3,B5)"}, {Sheet.Range("B3").Formula, Sheet.Range("C3").Formula, Sheet.Range("B5").Formula})
        Assert.Equal(19, Sheet.Range("C3").Interior.ColorIndex)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub BaseRowNumberSelectsItsRow()
        Start()
        Dim f = Open(Of FJQH)(Ribbon.FJQHButton)
        f.FY_JZH.Value = 4
        Assert.Equal("$4:$4", App.Selection.Address)
        f.Close()
    End Sub
End Class
