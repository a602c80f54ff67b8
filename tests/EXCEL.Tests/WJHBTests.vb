''' <summary>Small workbook files that the tests of the many-workbook dialogs make with the stand-in itself.</summary>
Friend Module TestBooks
    Friend Function NewFolder() As String
        ' GetRandomFileName gives a fresh folder on each call; callers delete it themselves.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Saves a new workbook whose first sheet (named sheet) holds the rows from A1; the book is closed again.</summary>
    Friend Function MakeBook(folder As String, name As String, sheet As String, ParamArray rows As Object()()) As String
        Dim wb = App.Workbooks.Add()
        Dim ws As Excel.Worksheet = wb.Sheets(1)
        ws.Name = sheet
        For r = 0 To rows.Length - 1
            For c = 0 To rows(r).Length - 1
                ws.Cells(r + 1, c + 1).Value = rows(r)(c)
            Next
        Next
        Dim file = IO.Path.Combine(folder, name)
        wb.SaveAs(file)
        wb.Close(False)
        Return file
    End Function

    ''' <summary>
    ''' Reads columns 1 to lastCol of row r as strings: an empty cell gives Nothing and a number
    ''' such as 1 gives "1".
    ''' </summary>
    Friend Function Row(ws As Excel.Worksheet, r As Integer, lastCol As Integer) As String()
        Return Enumerable.Range(1, lastCol).Select(Function(c) CStr(ws.Cells(r, c).Value)).ToArray()
    End Function
End Module

Public Class WJHBTests

    <Fact>
    Public Sub AppendMergeCollectsFieldsOfAFolderOfFilesIntoANewSheet()
        Start()
        Dim folder = NewFolder()
        Try
            ' The two books list the same fields in opposite order, so the merge must match
            ' columns by header.
            MakeBook(folder, "a.xlsx", "S", {"名称", "数量"}, {"甲", 1}, {"乙", 2})
            MakeBook(folder, "b.xls", "S", {"数量", "名称"}, {3, "丙"})
            Ribbon.WJHBButton.PerformClick()
            Using frm = Application.OpenForms.OfType(Of WJHB)().Single(), answers As New Answering(ChooseFolder(folder))
                frm.cWJJ2.Checked = True
                frm.N1.Value = 2 : frm.N2.Value = 1
                frm.CheckBox2.Checked = True
                frm.CheckBox3.Checked = False
                frm.Check3.Checked = True
                frm.TabControl1.SelectedTab = frm.拼合式合并
                frm.执行追加合并.PerformClick()
            End Using
            ' Column A carries each row's source file name, with A1 left empty; b.xls's 3 and 丙
            ' land under 数量 and 名称 despite its swapped order.
            Assert.Equal({Nothing, "名称", "数量"}, Row(Sheet, 1, 3))
            Assert.Equal({"a.xlsx", "甲", "1"}, Row(Sheet, 2, 3))
            Assert.Equal({"a.xlsx", "乙", "2"}, Row(Sheet, 3, 3))
            Assert.Equal({"b.xls", "丙", "3"}, Row(Sheet, 4, 3))
            ' The source books are closed again, leaving one workbook open.
            Assert.Equal(1, App.Workbooks.Count)
        Finally
            ' Deleted in Finally, pass or fail.
            IO.Directory.Delete(folder, True)
        End Try
    End Sub
End Class
