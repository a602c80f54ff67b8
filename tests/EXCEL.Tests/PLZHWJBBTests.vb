Imports System.IO

Public Class PLZHWJBBTests

    <Fact>
    Public Sub GathersWorkbooksOfTheTreeThenMovesThemIntoANewFolder()
        Start()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Try
            ' b.xlsx sits two levels down and c.txt one level down, to check that only workbooks
            ' are gathered from subfolders.
            Directory.CreateDirectory(Path.Combine(dir, "x", "y"))
            File.WriteAllText(Path.Combine(dir, "x", "y", "b.xlsx"), "")
            File.WriteAllText(Path.Combine(dir, "x", "c.txt"), "")
            Ribbon.PLZHWJBBButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of PLZHWJBB)().Single()
            frm.RadioButton2.Checked = True
            frm.SubFolder.Checked = True
            Using New Answering(ChooseFolder(dir))
                frm.Command2.PerformClick()
            End Using
            ' With RadioButton2 and SubFolder, b.xlsx is expected in the chosen folder itself,
            ' while c.txt stays where it was.
            Assert.True(File.Exists(Path.Combine(dir, "b.xlsx")))
            Assert.True(File.Exists(Path.Combine(dir, "x", "c.txt")))
            frm.RadioButton1.Checked = True
            ' With RadioButton1 the typed name 新 becomes a new folder under dir, and the workbook
            ' is moved into it.
            Using New Answering(ChooseFolder(dir), Type("新"))
                frm.Command2.PerformClick()
            End Using
            Assert.True(File.Exists(Path.Combine(dir, "新", "b.xlsx")))
            frm.Close()
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
