''' <summary>
''' Open clicks a ribbon button and returns the newest open form of the requested type; other test
''' files use it too. FLXSTests sets LL to 10 and NS to 2 and compares six results, each rounded to
''' six places. The first two are 1.1² = 1.21 and 1/1.21 ≈ 0.826446.
''' </summary>
Friend Module RibbonDialogs
    ''' <summary>Clicks a GNQ button and answers the dialog it opened.</summary>
    Friend Function Open(Of T As Form)(button As Microsoft.Office.Tools.Ribbon.RibbonButton) As T
        button.PerformClick()
        ' Last rather than Single, so a form of the same type left open earlier does not fail the
        ' lookup.
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function
End Module

Public Class FLXSTests
    <Fact>
    Public Sub FactorsForTenPercentOverTwoPeriods()
        Start()
        Dim f = Open(Of FLXS)(Ribbon.FLXSButton)
        f.LL.Text = "10" : f.NS.Text = "2"
        f.JS.PerformClick()
        Dim got = {f.Text2, f.Text4, f.Text6, f.Text8, f.Text10, f.Text12}.Select(Function(t) Math.Round(Val(t.Text), 6))
        Assert.Equal({1.21, 0.826446, 1.735537, 2.1, 0.57619, 0.47619}, got)
        f.Close()
    End Sub
End Class
