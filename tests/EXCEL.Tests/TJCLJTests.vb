''' <summary>
''' Button3 turns each selected cell into a hyperlink built from the cell to its right: a file path
''' becomes the link address, a Sheet!Cell reference becomes a place in the book, and the cell text
''' stays.
''' </summary>
Public Class TJCLJTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ClosePLDialogs()
    End Sub

    <Fact>
    Public Sub LinksFromTheRightHandCellAsPathOrPlaceInTheBook()
        Dim f = OpenFromPL(Of TJCLJ)(Function(p) p.Command103)
        Sheet.Range("A1").Value = "book"
        Sheet.Range("B1").Value = "D:\data\a.xlsx"
        Sheet.Range("A2").Value = "place"
        Sheet.Range("B2").Value = "Sheet1!C3"
        Sheet.Range("A1:A2").Select()
        Using New Answering()
            f.Button3.PerformClick()
        End Using
        Assert.Equal("D:\data\a.xlsx", Sheet.Hyperlinks(1).Address)
        Assert.Equal("Sheet1!C3", Sheet.Hyperlinks(2).SubAddress)
        Assert.Equal("place", Sheet.Range("A2").Value)
    End Sub
End Class
