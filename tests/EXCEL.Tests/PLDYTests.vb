Imports System.IO

Public Class PLDYTests

    <Fact>
    Public Sub Button3PrintsTheWorkbooksTheMaskLists()
        Start()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Try
            For Each name In {"a.xlsx", "b.xlsx"}
                Dim wb = App.Workbooks.Add()
                wb.Worksheets.Add(After:=wb.Worksheets(wb.Worksheets.Count)).Name = "Last"
                wb.SaveAs(Path.Combine(dir, name))
                wb.Close(False)
            Next
            File.WriteAllText(Path.Combine(dir, "c.txt"), "")
            Ribbon.PLDYButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of PLDY)().Single()
            frm.FileMask_Box.Text = Path.Combine(dir, "*.xlsx")
            Assert.Equal({"a.xlsx", "b.xlsx"}, frm.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).OrderBy(Function(n) n))
            frm.NumericUpDown2.Value = 2
            frm.PrintSomePage.Checked = True
            frm.StartPage.Value = 2
            Using a As New Answering()
                frm.Button3.PerformClick()
                Assert.Equal("提示|打印完成！", a.Seen.Single())
            End Using
            Assert.Equal({"a.xlsx!Last x2", "b.xlsx!Last x2"}, App.PrintLog.OrderBy(Function(s) s))
            Assert.Equal(1, App.Workbooks.Count)
            frm.Close()
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
