''' <summary>
''' Checks that PLFYF adds horizontal page breaks either every given number of rows or wherever a
''' chosen column's value changes, on a sheet whose column B holds x in rows 1 to 4 and y in rows 5
''' to 10.
''' </summary>
Public Class PLFYFTests

    <Fact>
    Public Sub Button1AddsBreaksEveryNRowsOrWhereTheColumnChanges()
        Start()
        Sheet.Range("B1:B4").Value = "x"
        Sheet.Range("B5:B10").Value = "y"
        Ribbon.PLFYFButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of PLFYF)().Single()
        ' nJS starts at 10, the last used row, and cCOL lists columns A up to the last used column
        ' B.
        Assert.Equal(10D, frm.nJS.Value)
        Assert.Equal({"A", "B"}, frm.cCOL.Items.Cast(Of String)())
        frm.nMH.Value = 3
        Using a As New Answering()
            frm.Button1.PerformClick()
            Assert.Equal("提示|按行拆分页成功完成！", a.Seen.Single())
        End Using
        ' With nMH = 3 over rows 1 to 10, breaks fall before rows 4, 7 and 10.
        Assert.Equal({4, 7, 10}, Sheet.HPageBreaks.Cast(Of Object)().Select(Function(b) CInt(b.Location.Row)))
        frm.Button2.PerformClick()
        frm.cCOL.SelectedIndex = 1
        Assert.True(frm.RadioButton2.Checked)
        Using New Answering()
            frm.Button1.PerformClick()
        End Using
        ' A single break remains, at row 5 where x turns to y, so the earlier three are gone by
        ' this run.
        Assert.Equal(5, Sheet.HPageBreaks(1).Location.Row)
        Assert.Equal(1, Sheet.HPageBreaks.Count)
        frm.Close()
    End Sub
End Class
