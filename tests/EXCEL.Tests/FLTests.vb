''' <summary>
''' Fills id and name for rows 2 to 11 under a header, opens the dialog from FLButton and sets 3
''' rows per page through the shared Opened helper. One test reads back the bands Command3 lays out
''' on a second worksheet, along with their page breaks. The other checks that Command1, with 链接方式
''' ticked, writes formulas pointing back to Sheet1.
''' </summary>
Public Class FLTests

    Private Function Opened() As FL
        Start()
        Sheet.Range("A1:B1").Value = New Object() {"id", "name"}
        For i = 2 To 11
            Sheet.Cells(i, 1).Value = i
            Sheet.Cells(i, 2).Value = "n" & i
        Next
        Ribbon.FLButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of FL)().Single()
        ' These are the defaults read from the sheet: data runs from row 2 to 11, the last filled
        ' row.
        Assert.Equal({"2", "2", "2", "11"}, {frm.Text每栏列数.Text, frm.Text每页栏数.Text, frm.Text起始行号.Text, frm.Text终止行号.Text})
        frm.Text每页行数.Text = "3"
        Return frm
    End Function

    <Fact>
    Public Sub Command3LaysAllPagesOutInBandsOnOneSheet()
        Using frm = Opened(), a As New Answering()
            frm.Check新增工作表.Checked = False
            frm.Command3.PerformClick()
            Assert.Equal("提示|完成！", a.Seen.Single())
        End Using
        Dim ws As Excel.Worksheet = App.ActiveWorkbook.Worksheets(2)
        ' With 3 rows per page and 2 bands of 2 columns, page one shows ids 2–4 beside 5–7 and
        ' page two shows 8–10 beside 11. Each page sits under its own header row, so the second
        ' page starts at row 5 and is fitted 2 pages tall.
        Assert.Equal(New Object() {"id", "name", "id", "name", 2.0, "n2", 5.0, "n5", 3.0, "n3", 6.0, "n6", 4.0, "n4", 7.0, "n7",
                                   "id", "name", "id", "name", 8.0, "n8", 11.0, "n11", 9.0, "n9", Nothing, Nothing, 10.0, "n10", Nothing, Nothing},
                     CType(ws.Range("A1:D8").Value, Object(,)).Cast(Of Object)())
        Assert.Equal(5, ws.HPageBreaks(1).Location.Row)
        Assert.Equal(2, ws.PageSetup.FitToPagesTall)
    End Sub

    <Fact>
    Public Sub Command1LaysTheFirstPageOutLinkedToTheSheet()
        Using frm = Opened()
            frm.Check新增工作表.Checked = False
            frm.链接方式.Checked = True
            frm.Command1.PerformClick()
        End Using
        Assert.Equal(2, App.ActiveWorkbook.Worksheets.Count)
        Dim ws As Excel.Worksheet = App.ActiveWorkbook.Worksheets(2)
        ' D4 is the name column of the second band on the third data row, which in that layout is
        ' source row 7. It therefore holds a formula to Sheet1!B7 rather than the value.
        Assert.Equal("='Sheet1'!B7", ws.Range("D4").Formula)
        Assert.Equal(0, ws.HPageBreaks.Count)
    End Sub
End Class
