Imports System.IO

Public Class PLDYTests

    <Fact>
    Public Sub Button3PrintsEverySheetOfTheListedWorkbooksOrTheChosenRange()
        Start()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Try
            ' Each entry is a file name and a sheet count split at the pipe; the loop adds S2 up
            ' to Sn after the first sheet, giving 2 + 3 + 1 = 6 sheets, the print count expected
            ' below.
            For Each book In {"a.xlsx|2", "b.xlsx|3", "c.xlsx|1"}
                Dim wb = App.Workbooks.Add()
                For i = 2 To CInt(book.Split("|"c)(1))
                    wb.Worksheets.Add(After:=wb.Worksheets(wb.Worksheets.Count)).Name = "S" & i
                Next
                wb.SaveAs(Path.Combine(dir, book.Split("|"c)(0)))
                wb.Close(False)
            Next
            ' d.txt does not match *.xlsx, so the grid must list only the three workbooks.
            File.WriteAllText(Path.Combine(dir, "d.txt"), "")
            Ribbon.PLDYButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of PLDY)().Single()
            ' The bare folder is typed first and the mask second, so the text-change handler runs
            ' on both forms of input.
            frm.FileMask_Box.Text = dir & "/"
            frm.FileMask_Box.Text = Path.Combine(dir, "*.xlsx")
            Assert.Equal({"a.xlsx", "b.xlsx", "c.xlsx"}, frm.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).OrderBy(Function(n) n))
            Assert.True(frm.PrintAllPage.Checked)
            Using a As New Answering()
                frm.Button3.PerformClick()
                Assert.Equal("提示|打印完成！", a.Seen.Single())
            End Using
            ' PrintLog gets one entry per printed sheet, six for the three books.
            Assert.Equal(6, App.PrintLog.Count)
            App.PrintLog.Clear()
            ' Changing these values switches the form to PrintSomePage; c.xlsx, with one sheet, is
            ' expected to add no entry.
            frm.NumericUpDown2.Value = 2
            frm.StartPage.Value = 2
            Assert.True(frm.PrintSomePage.Checked)
            Using New Answering()
                frm.Button3.PerformClick()
            End Using
            Assert.Equal({"a.xlsx!S2 x2", "b.xlsx!S2 x2"}, App.PrintLog.OrderBy(Function(s) s))
            ' Only one workbook is open after printing, so the listed books are closed again.
            Assert.Equal(1, App.Workbooks.Count)
            frm.Close()
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
