''' <summary>
''' Compares the active sheet with a saved workbook by the key in column A, then checks that saved
''' BGBJ options come back on loading.
''' </summary>
Public Class BGBJTests

    <Fact>
    Public Sub WorkbookCompareByKeyMarksChangedCellsAndMissingRows()
        Start()
        Dim folder = NewFolder()
        Try
            ' The other book lists key 2 before key 1 and changes 2's quantity to 25. Key 3 is
            ' absent, so matching has to go by key and not by row.
            Dim file = MakeBook(folder, "b.xlsx", "Sheet1", {"编号", "数量"}, {"2", 25}, {"1", 10})
            Sheet.Range("A1:B4").Value = New Object(,) {{"编号", "数量"}, {"1", 10}, {"2", 20}, {"3", 30}}
            Ribbon.BGBJButton.PerformClick()
            Using frm = Application.OpenForms.OfType(Of BGBJ)().Single(), answers As New Answering(ChooseFile(file))
                frm.SSTab1.SelectedTab = frm.按工作簿比较
                frm.Check1.Checked = False
                frm.Command2.PerformClick()
                Assert.EndsWith("|2", answers.Seen.Last())
            End Using
            ' Key 2 differs, so B3 gets a note with the other book's value and ColorIndex 6. B2
            ' matches and gets no note.
            Assert.Equal("在表格2中对应的值：25", Sheet.Range("B3").Comment.Text())
            Assert.Equal(6, Sheet.Range("B3").Interior.ColorIndex)
            Assert.Null(Sheet.Range("B2").Comment)
            ' Key 3 is missing from the other book, so its A4 is marked with ColorIndex 3.
            Assert.Equal(3, Sheet.Range("A4").Interior.ColorIndex)
            ' The compared workbook is closed again after reading.
            Assert.Equal(1, App.Workbooks.Count)
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub LoadSettingsPutsBackTheSavedOptions()
        Start()
        Setting("BGBJ.Option1") = "True"
        Setting("BGBJ.Option2") = "False"
        Setting("BGBJ.Check3") = "False"
        Using frm As New BGBJ
            frm.Show()
            frm.Command1.PerformClick()
            Assert.True(frm.Option1.Checked AndAlso Not frm.Check3.Checked)
        End Using
        ' The stored BGBJ settings are blanked so that they are not left behind for a later run
        ' that keeps settings.
        For Each key In {"Option1", "Option2", "Check2", "Check3", "Check4"}
            Setting("BGBJ." & key) = ""
        Next
    End Sub
End Class
