''' <summary>
''' Drives the APZSX form from the ribbon on a six-row sheet grouped by column A. Open fills the
''' sheet and sets the group range, the column and the text, and each test then presses one action.
''' The tests check that deleting, sorting and filtering each act on whole groups, chosen by whether
''' any row of the group has that text in column B.
''' </summary>
Public Class APZSXTests

    ''' <summary>Groups by column A: a and c hold a row whose B contains "x"; b and d do not.</summary>
    Private Function Open() As APZSX
        Start()
        Sheet.Range("A1:B7").Value = New Object(,) {{"组", "名称"}, {"a", "x1"}, {"a", "y"}, {"b", "y"}, {"c", "y"}, {"c", "zx"}, {"d", "y"}}
        Ribbon.APZSXButton.PerformClick()
        ' Last picks the newest APZSX when more than one is open, as happens after the second
        ' ribbon click in the sort test.
        Dim f = Application.OpenForms.OfType(Of APZSX).Last()
        f.tPZ.Text = "A:A"
        f.cCOL.Text = "B"
        f.tNR.Text = "x"
        Return f
    End Function

    Private Function ColumnA() As String
        Return String.Join(",", DirectCast(Sheet.Range("A2:A7").Value, Object(,)).Cast(Of Object))
    End Function

    <Fact>
    Public Sub DeletesEveryRowOfTheGroupsMeetingTheCondition()
        Using New Answering()
            Open().删除.PerformClick()
        End Using
        ' Groups a and c (rows 2-3 and 5-6) go. That moves b and d up and leaves the four cells
        ' below empty.
        Assert.Equal("b,d,,,,", ColumnA())
    End Sub

    <Fact>
    Public Sub SortsMatchingGroupsToTheTopAndKeepsTheSettingsInTheWorkbook()
        Dim f = Open()
        f.RadioButton2.Checked = True
        f.tNR.Text = "zx"
        Using New Answering()
            f.排序.PerformClick()
        End Using
        ' Only group c has a B value holding "zx", so its rows move first. The other groups keep
        ' their order.
        Assert.Equal("c,c,a,a,b,d", ColumnA())
        Ribbon.APZSXButton.PerformClick()
        Assert.True(Application.OpenForms.OfType(Of APZSX).Last().RadioButton2.Checked)
    End Sub

    <Fact>
    Public Sub FiltersToTheGroupsMeetingTheCondition()
        Dim f = Open()
        f.tPZ.Text = ""
        ' Colors(13) of the palette is read here and written back after the run, so the workbook
        ' is left as it was found.
        Dim palette = App.ActiveWorkbook.Colors(13)
        ' Type("A1") answers the input box that Button6 opens. tPZ, blanked above, then reads
        ' "A:A".
        Using New Answering(Type("A1"))
            f.Button6.PerformClick()
            f.筛选.PerformClick()
        End Using
        App.ActiveWorkbook.Colors(13) = palette
        Assert.Equal("A:A", f.tPZ.Text)
        ' Rows 4 and 7, the groups b and d, are hidden, and the rest stay visible.
        Assert.Equal({False, False, True, False, False, True}, Enumerable.Range(2, 6).Select(Function(r) CBool(Sheet.Rows(r).Hidden)))
    End Sub
End Class
