''' <summary>
''' Merges chosen workbooks through DBHZ: one sheet per file with repeated rows dropped and an .xls
''' converted, or all files into the active sheet with blanks stripped from text.
''' </summary>
Public Class DBHZTests

    <Fact>
    Public Sub OneSheetPerFileDropsRepeatsAndConvertsToXlsx()
        Start()
        Dim folder = NewFolder()
        Try
            Dim a = MakeBook(folder, "a.xlsx", "S", {"名称", "数量"}, {"甲", 1})
            ' b.xls repeats its data row, so the result should keep one copy of it.
            Dim b = MakeBook(folder, "b.xls", "S", {"名称", "数量"}, {"乙", 2}, {"乙", 2})
            Ribbon.DBHZButton.PerformClick()
            ' Both paths go into the file box, each in quotes and separated by a space, to answer
            ' a multi-file pick.
            Using frm = Application.OpenForms.OfType(Of DBHZ)().Single(), answers As New Answering(ChooseFile("""" & a & """ """ & b & """"))
                frm.Option2.Checked = True
                frm.cWJJ.Checked = True
                frm.OptionButton3.PerformClick()
                frm.CommandButton1.PerformClick()
            End Using
            Dim book = App.ActiveWorkbook
            ' Each file becomes a sheet named after it, placed after the new book's Sheet1.
            Assert.Equal({"Sheet1", "a", "b"}, book.Worksheets.Cast(Of Excel.Worksheet).Select(Function(s) s.Name))
            Assert.Equal({"乙", "2"}, Row(book.Worksheets("b"), 2, 2))
            ' A3 is empty, so the second "乙" row was dropped.
            Assert.Null(book.Worksheets("b").Range("A3").Value)
            ' An .xlsx copy of the .xls source now sits beside it.
            Assert.True(IO.File.Exists(IO.Path.Combine(folder, "b.xlsx")))
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub AllIntoOneSheetClearsBlanksFromText()
        Start()
        Dim folder = NewFolder()
        Try
            ' a's header holds a space and b's name ends in a tab. Both blanks are gone from the
            ' result.
            Dim a = MakeBook(folder, "a.xlsx", "S", {"名 称", "数量"})
            Dim b = MakeBook(folder, "b.xlsx", "S", {"甲" & vbTab, 3})
            Ribbon.DBHZButton.PerformClick()
            Using frm = Application.OpenForms.OfType(Of DBHZ)().Single(), answers As New Answering(ChooseFile("""" & a & """ """ & b & """"))
                frm.CommandButton1.PerformClick()
            End Using
            ' With no option changed, both files land on the active sheet under one header row.
            Assert.Equal({"名称", "数量"}, Row(Sheet, 1, 2))
            Assert.Equal({"甲", "3"}, Row(Sheet, 2, 2))
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub
End Class
