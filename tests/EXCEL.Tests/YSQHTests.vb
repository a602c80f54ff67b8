''' <summary>
''' Checks YSQH numbering the selected cells from 1, padded in display to the length in TextBox1.
''' The count restarts wherever the column named in TextBox2 changes value.
''' </summary>
Public Class YSQHTests
    Inherits PLDialogTests

    <Fact>
    Public Sub NumbersEveryCellPaddedToTheLength()
        Dim f = FromPL(Of YSQH)(Function(p) p.Command49, 1)
        Sheet.Range("A1:B2").Select()
        f.TextBox1.Text = "3"
        f.Button2.PerformClick()
        ' Numbering runs across each row first: A1=1, B1=2, A2=3, B2=4.
        Assert.Equal({1.0, 2.0, 3.0, 4.0}, {Sheet.Range("A1").Value, Sheet.Range("B1").Value, Sheet.Range("A2").Value, Sheet.Range("B2").Value})
        ' The value stays the number 3; only the displayed text is padded to three digits.
        Assert.Equal("003", Sheet.Range("A2").Text)
    End Sub

    <Fact>
    Public Sub WholeRowsStartAgainWhereTheHeaderColumnChanges()
        Dim f = FromPL(Of YSQH)(Function(p) p.Command49, 3)
        Sheet.Range("C1:C4").Value = {{"a"}, {"a"}, {"b"}, {"b"}}
        Sheet.Range("A1:B4").Select()
        f.TextBox2.Text = "C"
        f.Button2.PerformClick()
        ' Column C reads a, a, b, b, so rows 1–2 get 1, 2 and row 3 restarts at 1. Only column A
        ' is numbered, and B1 stays empty.
        Assert.Equal({1.0, 2.0, 1.0, 2.0}, Enumerable.Range(1, 4).Select(Function(r) Sheet.Cells(r, 1).Value))
        Assert.Null(Sheet.Range("B1").Value)
    End Sub
End Class
