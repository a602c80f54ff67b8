''' <summary>
''' Fills the five inputs of CZJS and expects Text6 to show 5.00, with two decimals.
''' </summary>
Public Class CZJSTests

    <Fact>
    Public Sub InterpolatesBetweenTheTwoEnds()
        Start()
        Ribbon.CZJSButton.PerformClick()
        Dim f = Application.OpenForms.OfType(Of CZJS)().Single()
        f.text1.Text = "10" : f.Text2.Text = "0" : f.Text3.Text = "4" : f.Text4.Text = "2" : f.Text5.Text = "0"
        f.Command1.PerformClick()
        Assert.Equal("5.00", f.Text6.Text)
        f.Close()
    End Sub
End Class
