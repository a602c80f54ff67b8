''' <summary>
''' Drives the QNYCXJ dialog on a live sheet. The first test lets Button3 take the selected A1 value
''' and then reads the tax fields after Button1. The second raises the template link and checks that
''' one workbook opens while screen updating and the dialog stay on.
''' </summary>
Public Class QNYCXJTests
    <Fact>
    Public Sub BonusTaxFromTheBonusLessTheSecondFigure()
        Start()
        Sheet.Range("A1").Value = 62000
        Sheet.Range("A1").Select()
        Dim f = Open(Of QNYCXJ)(Ribbon.QNYCXJButton)
        f.Button3.PerformClick()
        ' Typing 2000 updates tKCS at once, from the value Button3 took from A1: 62000 − 2000 =
        ' 60000.
        f.tYFGZ.Text = "2000"
        Assert.Equal("60000", f.tKCS.Text)
        ' Besides the bracket result, tA1 is the A1 value less the tax (62000 − 5790 = 56210) and
        ' tB1 is the monthly base (60000 / 12 = 5000).
        f.Button1.PerformClick()
        ' 60000 / 12 = 5000 falls in the 10% bracket: 60000 × 10% − 210 = 5790.
        Assert.Equal({"5790.00", "10%", "210.00", "56210.00", "5000.00"}, {f.tSDE.Text, f.tA.Text, f.tB.Text, f.tA1.Text, f.tB1.Text})
        f.Close()
    End Sub

    <Fact>
    Public Sub TemplateLinkStopsAtItsBlankAddresses()
        Start()
        Dim f = Open(Of QNYCXJ)(Ribbon.QNYCXJButton)
        Dim books = App.Workbooks.Count
        ' LinkClicked has no public trigger, so the protected OnLinkClicked is invoked by
        ' reflection with an empty Link.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.LinkLabel1, {New LinkLabelLinkClickedEventArgs(New LinkLabel.Link())})
        Assert.Equal(books + 1, App.Workbooks.Count)
        Assert.True(App.ScreenUpdating)
        Assert.True(f.Visible)
        f.Close()
    End Sub
End Class
