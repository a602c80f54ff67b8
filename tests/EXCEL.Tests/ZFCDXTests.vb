''' <summary>
''' Checks ZFCDX copying the rows whose column matches a value. The first case gathers from every
''' sheet of the active workbook into a sheet it adds; the second copies picked rows of one chosen
''' file into another chosen workbook.
''' </summary>
Public Class ZFCDXTests
    Inherits PLDialogTests

    <Fact>
    Public Sub RowsMatchingAColumnFromEverySheetIntoANewSheet()
        Dim f = FromPL(Of ZFCDX)(Function(p) p.Button6, 2)
        Dim book = App.ActiveWorkbook
        ' On the first sheet, k appears in column A at rows 1 and 3; the second sheet, added after
        ' it, holds k with 4.
        Sheet.Range("A1:B3").Value = {{"k", 1}, {"x", 2}, {"k", 3}}
        CType(book.Worksheets.Add(After:=Sheet), Excel.Worksheet).Range("A1:B1").Value = {{"k", 4}}
        f.R5N1.Value = 1 : f.R5S1.Text = "k"
        f.RadioButton6.Checked = True : f.cHLGS.Checked = False : f.cBL.Checked = False
        f.Command1.PerformClick()
        Dim t As Excel.Worksheet = App.ActiveSheet
        ' Two source sheets plus the new result sheet.
        Assert.Equal(3, book.Worksheets.Count)
        Dim n = book.Name & "!Sheet"
        ' Each result row starts with workbook!sheet, followed by A and B of the match. The x row
        ' is skipped, so row 4 is blank and joins to "||".
        Assert.Equal({n & "1|k|1", n & "1|k|3", n & "2|k|4", "||"}, Enumerable.Range(1, 4).Select(Function(r) String.Join("|", Row(t, r, 3))))
    End Sub

    <Fact>
    Public Sub RowsOfPickedFilesIntoAPickedWorkbook()
        Dim f = FromPL(Of ZFCDX)(Function(p) p.Button6, 3)
        Dim folder = NewFolder()
        Dim src = MakeBook(folder, "a.xlsx", "S", {"h"}, {"r2"}, {"r3"}, {"r4"})
        Dim dest = MakeBook(folder, "b.xlsx", "T", {"t"})
        ' With source rows h, r2, r3, r4, rows 2–3 give r2 and r3, written from A1 of T. The
        ' header h and row r4 are left out.
        f.R2N1.Value = 2 : f.R2N2.Value = 3
        Using New Answering(ChooseFile(src), ChooseFile(dest))
            f.Command1.PerformClick()
        End Using
        Dim t As Excel.Worksheet = App.ActiveSheet
        Assert.Equal("b.xlsx", t.Parent.Name)
        Assert.Equal({"r2", "r3", Nothing}, {t.Range("A1").Value, t.Range("A2").Value, t.Range("A3").Value})
        ' The source workbook must not stay open after the copy.
        Assert.DoesNotContain("a.xlsx", App.Workbooks.Cast(Of Excel.Workbook).Select(Function(w) w.Name))
    End Sub
End Class
