''' <summary>
''' Checks DDBT_1's superscript and subscript at typed positions. Dispose calls ClosePLDialogs after
''' each test.
''' </summary>
Public Class DDBT_1Tests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ClosePLDialogs()
    End Sub

    <Fact>
    Public Sub SuperscriptAndSubscriptAtTheTypedPositions()
        Start()
        Sheet.Range("A1").Value = "m2"
        Sheet.Range("A2").Value = "x10y"
        Ribbon.DDBT_1Button.PerformClick()
        Dim f = Application.OpenForms.OfType(Of DDBT_1)().Single()
        Sheet.Range("A1").Select()
        ' With T1 "2" and T2 "1", only the second character of "m2" becomes superscript.
        f.T1.Text = "2"
        f.T2.Text = "1"
        f.Command1.PerformClick()
        Assert.True(Sheet.Range("A1").Characters(2, 1).Font.Superscript)
        Assert.False(Sheet.Range("A1").Characters(1, 1).Font.Superscript)
        Sheet.Range("A2").Select()
        f.B1.Text = "2"
        ' In "x10y" with B1 "2", the "0" at position 3 is subscript and the "y" after it is not.
        f.Command3.PerformClick()
        Assert.True(Sheet.Range("A2").Characters(3, 1).Font.Subscript)
        Assert.False(Sheet.Range("A2").Characters(4, 1).Font.Subscript)
    End Sub
End Class
