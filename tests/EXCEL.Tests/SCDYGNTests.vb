''' <summary>
''' Deletes a run of characters from each selected cell, starting at NumericUpDown1 and taking
''' NumericUpDown2 characters, from the left with Option1 and from the right with Option2.
''' </summary>
Public Class SCDYGNTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ClosePLDialogs()
    End Sub

    <Fact>
    Public Sub DeletesCharactersCountedFromTheLeftThenFromTheRight()
        Dim f = OpenFromPL(Of SCDYGN)(Function(p) p.Command47)
        Sheet.Range("A1").Value = "abcdef"
        Sheet.Range("A2").Value = "xyz"
        Sheet.Range("A1:A2").Select()
        f.FW1.Checked = True
        f.Option1.Checked = True
        f.NumericUpDown1.Value = 2
        f.NumericUpDown2.Value = 3
        f.chk_PLnotClosing.Checked = True
        f.Command1.PerformClick()
        Assert.Equal("aef", Sheet.Range("A1").Value)
        Assert.Equal("x", Sheet.Range("A2").Value)
        Sheet.Range("A1").Value = "abcdef"
        f.Option2.Checked = True
        f.Command1.PerformClick()
        ' From the right, position 2 of 'abcdef' is e; e, d and c go, leaving 'abf'.
        Assert.Equal("abf", Sheet.Range("A1").Value)
    End Sub
End Class
