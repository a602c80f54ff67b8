Public Class CCBZTests

    <Fact>
    Public Sub PricesADayRangeWithItsWeekendAddedOnTop()
        Start()
        Ribbon.CCBZButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of CCBZ)().Single()
        frm.BZBZ.Text = "50" : frm.JTF.Text = "10" : frm.ZM.Checked = True
        frm.QJ.Text = "20240101;20240110"
        frm.QD.PerformClick()
        ' 1-10 January 2024 holds one weekend: 10 days, 2 of them off; (10+2)*50 + 10*10.
        Assert.Equal(String.Concat("2024", "1", "1", "2024", "1", "10", "10", "2", "10", "2", "50", "600", "10", "10", "100", "700"), frm.JG.Text)
        ' A start of 7 characters has no format: refused, and the last result stays.
        frm.QJ.Text = "2024011;20240110"
        Using a As New Answering()
            frm.QD.PerformClick()
            Assert.Equal({"出错啦|"}, a.Seen)
        End Using
        Assert.EndsWith("700", frm.JG.Text)
    End Sub
End Class
