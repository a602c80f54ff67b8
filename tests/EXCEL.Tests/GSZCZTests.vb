''' <summary>
''' Checks that Button3 of the dialog opened by GSZCZButton leaves no GSZCZ form open.
''' </summary>
Public Class GSZCZTests

    <Fact>
    Public Sub Button3ClosesTheDialog()
        Start()
        Ribbon.GSZCZButton.PerformClick()
        Application.OpenForms.OfType(Of GSZCZ)().Single().Button3.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of GSZCZ)())
    End Sub
End Class
