''' <summary>
''' Builds three workbooks in a temp folder, lists them in PLQCBHST's grid through the folder
''' picker, and expects every listed sheet named like the active sheet to be added cell by cell into
''' the active sheet.
''' </summary>
Public Class PLQCBHSTTests

    <Fact>
    Public Sub SameNamedSheetsOfTheListedBooksAddUpIntoTheActiveSheet()
        Start()
        Dim folder = NewFolder()
        Try
            MakeBook(folder, "a.xlsx", "汇总", {"项目", "金额"}, {"甲", 1}, {"乙", 2})
            MakeBook(folder, "b.xls", "汇总", {"项目", "金额"}, {"甲", 10}, {"乙", 20})
            ' c.xlsx has no sheet named 汇总, so it adds nothing: B2 = 1 + 10 = 11 and B3 = 2 + 20 =
            ' 22.
            MakeBook(folder, "c.xlsx", "其他", {"项目", "金额"}, {"甲", 100})
            Sheet.Name = "汇总"
            Ribbon.PLQCBHSTButton.PerformClick()
            Using frm = Application.OpenForms.OfType(Of PLQCBHST)().Single(), answers As New Answering(ChooseFolder(folder))
                frm.FileMask_Box.Text = "*.xls;*.xlsx"
                frm.TabControl1.SelectedTab = frm.TabPage2
                frm.btnDLJ.PerformClick()
                frm.DG.Rows.Add("a.xlsx", "elsewhere")
                frm.TabControl1.SelectedTab = frm.TabPage1
                frm.btnQBH.PerformClick()
                ' The hand-added a.xlsx row does not raise the count: after btnQBH the grid holds
                ' three rows, one per matching file.
                Assert.Equal(3, frm.DG.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                frm.Button1.PerformClick()
            End Using
            Assert.Equal({11.0, 22.0}, {Sheet.Range("B2").Value, Sheet.Range("B3").Value})
            ' A2 staying empty shows the text column is not written into the active sheet.
            Assert.Null(Sheet.Range("A2").Value)
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub
End Class
