Imports System.IO

Public Class HBDTests

    ''' <summary>
    ''' Deletes and recreates t4hbd in the temp directory, so files from an earlier run cannot
    ''' change the file lists asserted below.
    ''' </summary>
    Private Function Folder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "t4hbd")
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>
    ''' Sets up sheets 甲 and 乙, with "a" in 甲!A1. 乙 is added after 甲 and so becomes the active
    ''' sheet, which Command1 later saves.
    ''' </summary>
    Private Function Open() As HBD
        Start()
        Dim wb As Excel.Workbook = App.ActiveWorkbook
        wb.Sheets(1).Name = "甲"
        wb.Sheets.Add(After:=wb.Sheets(1)).Name = "乙"
        wb.Sheets("甲").Range("A1").Value = "a"
        Ribbon.HBDbutton.PerformClick()
        Return Application.OpenForms.OfType(Of HBD)().Last()
    End Function

    <Fact>
    Public Sub SavesEverySheetAsAFileThenOpensTheFirst()
        Dim dir = Folder()
        Dim f = Open()
        f.Check6.Checked = False
        Using New Answering(ChooseFolder(dir))
            f.Button1.PerformClick()
        End Using
        ' There is one file per sheet, named after the sheet. The count stays at one workbook, so
        ' the saved copies are not left open.
        Assert.Equal({"乙.xlsx", "甲.xlsx"}, Directory.GetFiles(dir).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
        Assert.Equal(1, App.Workbooks.Count)
        ' Deleting 乙.xlsx leaves 甲.xlsx as the only file, so the book Command7 opens must be 甲.
        File.Delete(Path.Combine(dir, "乙.xlsx"))
        f.Command7.PerformClick()
        Assert.Equal("甲.xlsx", App.ActiveWorkbook.Name)
        Assert.Equal("a", App.ActiveSheet.Range("A1").Value)
    End Sub

    <Fact>
    Public Sub SavesTheActiveSheetOpensOneAndCloses()
        Dim dir = Folder()
        Dim f = Open()
        Using New Answering(ChooseFolder(dir))
            f.Command1.PerformClick()
        End Using
        Assert.Equal({Path.Combine(dir, "乙.xlsx")}, Directory.GetFiles(dir))
        ' Command1 saved only the active sheet 乙 and kept that book open, hence two workbooks;
        ' Command2 closes it again.
        Assert.Equal(2, App.Workbooks.Count)
        f.Command2.PerformClick()
        Assert.Equal(1, App.Workbooks.Count)
        Using New Answering(ChooseFile(Path.Combine(dir, "乙.xlsx")))
            f.Command3.PerformClick()
        End Using
        Assert.Equal("乙.xlsx", App.ActiveWorkbook.Name)
        f.Command5.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
