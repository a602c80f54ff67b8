Imports System.IO

Public Class PLXGWJMTests
    ''' <summary>
    ''' Each test gets a fresh folder with a unique name; a test deletes it only at its end.
    ''' </summary>
    Private ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName

    Private Function Opened(ParamArray files As String()) As PLXGWJM
        ' keepSettings keeps the folder stored in Setting("8466") before Opened, so the form shows
        ' it in tDZB.
        Start(keepSettings:=True)
        For Each f In files
            ' Parents are created first so nested paths such as a-1/a-2/f.txt can be written.
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(Dir, f)))
            File.WriteAllText(Path.Combine(Dir, f), "")
        Next
        Ribbon.PLXGWJMButton.PerformClick()
        Return Application.OpenForms.OfType(Of PLXGWJM)().Single()
    End Function

    Private Function Names() As String()
        ' Returns files and folders at every depth as paths relative to Dir, sorted, so folder
        ' renames show as well.
        Return Directory.GetFileSystemEntries(Dir, "*", SearchOption.AllDirectories).Select(Function(p) p.Substring(Dir.Length + 1)).OrderBy(Function(p) p).ToArray()
    End Function

    <Fact>
    Public Sub AddsTextAndSetsTheExtensionOfTheFilteredFilesInTheChosenFolder()
        Using frm = Opened("a1.txt", "a2.txt", "b.doc"), answers As New Answering(ChooseFolder(Dir))
            frm.TabWJJ.SelectedIndex = 0
            ' Button5 takes the picked folder and stores it under Setting("8466").
            frm.Button5.PerformClick()
            Assert.Equal(Dir, Setting("8466"))
            frm.SSTAB2.SelectedTab = frm.TabPage5
            frm.tZJZF.Text = "x_"
            ' The filter uses a full-width comma; b.doc matches neither extension and is left
            ' alone, while a1.txt becomes x_a1.log.
            frm.tKZMs.Text = "xls，txt"
            frm.tKZM.Text = "log"
            frm.Button2.PerformClick()
        End Using
        Assert.Equal({"b.doc", "x_a1.log", "x_a2.log"}, Names())
        Directory.Delete(Dir, True)
    End Sub

    <Fact>
    Public Sub RenamesByTheTableExportedToTheSheet()
        Setting("8466") = Dir
        Using frm = Opened("old.txt", "keep.txt")
            Assert.Equal(Dir, frm.tDZB.Text)
            frm.TabWJJ.SelectedIndex = 0
            ' With tBBH set to keep, only old.txt is exported to C1 and keep.txt keeps its name.
            frm.tBBH.Text = "keep"
            frm.SSTAB2.SelectedTab = frm.TabPage2
            Sheet.Range("C1").Select()
            frm.DC.PerformClick()
            Assert.Equal("old.txt", Sheet.Range("C1").Value)
            Sheet.Range("D1").Value = "new.txt"
            frm.DZBqy.Text = ""
            ' Command4 copies the selection's address into DZBqy; column C holds the old names and
            ' column D the new ones.
            Sheet.Range("C1:D1").Select()
            frm.Command4.PerformClick()
            Assert.Equal("C1:D1", frm.DZBqy.Text)
            frm.Button2.PerformClick()
        End Using
        Assert.Equal({"keep.txt", "new.txt"}, Names())
        Directory.Delete(Dir, True)
    End Sub

    <Fact>
    Public Sub ReplacesInTheNamesOfFoldersAndTheirSubfolders()
        Setting("8466") = Dir
        ' With chkZML, both the folder and its subfolder have - replaced by _, while the file name
        ' f.txt is unchanged.
        Using frm = Opened(Path.Combine("a-1", "a-2", "f.txt"))
            frm.TabWJJ.SelectedIndex = 1
            frm.chkZML.Checked = True
            frm.SSTAB2.SelectedTab = frm.TabPage7
            frm.tTH1.Text = "-"
            frm.tTH2.Text = "_"
            frm.Button2.PerformClick()
        End Using
        Assert.Equal({"a_1", Path.Combine("a_1", "a_2"), Path.Combine("a_1", "a_2", "f.txt")}, Names())
        Directory.Delete(Dir, True)
    End Sub
End Class
