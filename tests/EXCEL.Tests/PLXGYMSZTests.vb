''' <summary>
''' Adds a sheet named data 2 and runs PLXGYMSZ's Button2 with Option3 and Text2 set to data,
''' expecting the page setup applied only to the matching sheet: landscape, the top margin, one page
''' wide, centred horizontally, the &amp;P header and the print area, while the first worksheet
''' stays portrait.
''' </summary>
Public Class PLXGYMSZTests

    <Fact>
    Public Sub Button2AppliesThePageSetupToTheChosenSheets()
        Start()
        Dim other As Excel.Worksheet = App.ActiveWorkbook.Worksheets.Add(After:=Sheet)
        other.Name = "data 2"
        Ribbon.PLXGYMSZButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of PLXGYMSZ)().Single()
        frm.Option3.Checked = True
        frm.Text2.Text = "data"
        frm.MH.Checked = True
        frm.HX.Checked = True
        frm.vTOP.Text = "2.54"
        frm.cTOP.Checked = True
        frm.SWK.Checked = True
        frm.SPJZ.Checked = True
        frm.YMmiddle.Text = "&P"
        frm.DYQY.Checked = True
        frm.tDYQY.Text = "$A$1:$C$9"
        Using a As New Answering()
            frm.Button2.PerformClick()
            Assert.Equal("提示|页面设置完成！", a.Seen.Single())
        End Using
        Dim ps = other.PageSetup
        Assert.Equal(Excel.XlPageOrientation.xlLandscape, ps.Orientation)
        ' 2.54 cm is one inch, which is 72 points.
        Assert.Equal(72.0, ps.TopMargin, 3)
        Assert.Equal({False, 1, False}, {ps.Zoom, ps.FitToPagesWide, ps.FitToPagesTall})
        Assert.True(ps.CenterHorizontally)
        Assert.Equal("&P", ps.CenterHeader)
        Assert.Equal("$A$1:$C$9", ps.PrintArea)
        Assert.Equal(Excel.XlPageOrientation.xlPortrait, App.ActiveWorkbook.Worksheets(1).PageSetup.Orientation)
        frm.Close()
    End Sub
End Class
