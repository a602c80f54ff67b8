''' <summary>
''' Builds two workbooks in a temporary folder, then checks the dialog opened by FLHZ_SJLYButton. It
''' must list every cell address of A1:B2 in List1, row by row. Once an item is ticked and both
''' files are chosen, it must write a header row holding the ticked address and then one row per
''' file. Each of those rows holds the file name and that file's value at the ticked cell.
''' </summary>
Public Class FLHZ_SJLYTests

    <Fact>
    Public Sub TickedCellsOfEachFileGoIntoOneRowPerFile()
        Start()
        Dim folder = NewFolder()
        Try
            Dim a = MakeBook(folder, "a.xlsx", "Sheet1", {"姓名", "张三"}, {"年龄", 30})
            Dim b = MakeBook(folder, "b.xlsx", "Sheet1", {"姓名", "李四"}, {"年龄", 40})
            Sheet.Range("A1:B2").Value = New Object(,) {{"姓名", ""}, {"年龄", 0}}
            Ribbon.FLHZ_SJLYButton.PerformClick()
            ' The file answer is both paths, each in quotes and separated by a space, as one
            ' string.
            Using frm = Application.OpenForms.OfType(Of FLHZ_SJLY)().Single(), answers As New Answering(ChooseFile("""" & a & """ """ & b & """"))
                Assert.Equal({"$A$1", "$B$1", "$A$2", "$B$2"}, frm.List1.Items.Cast(Of String))
                frm.XH.Text = "4"
                frm.Button2.PerformClick()
                ' The header and the values 30 and 40 all come from B2, so the item ticked here is
                ' the fourth address, $B$2.
                frm.List1.SetItemChecked(frm.List1.SelectedIndex, True)
                frm.Command1.PerformClick()
            End Using
            Assert.Equal({Nothing, "$B$2"}, Row(Sheet, 1, 2))
            Assert.Equal({"a.xlsx", "30"}, Row(Sheet, 2, 2))
            Assert.Equal({"b.xlsx", "40"}, Row(Sheet, 3, 2))
        Finally
            ' Removes the folder and both books in it even when an assertion fails.
            IO.Directory.Delete(folder, True)
        End Try
    End Sub
End Class
