Imports System.IO

Public Class WJMLTests

    <Fact>
    Public Sub ListsTheFolderTreeIntoTheSheetAndAsHtml()
        Start()
        ' Each run gets its own GUID-named folder under the temp path. The Finally deletes it
        ' recursively even when an assertion fails.
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Try
            ' New Byte(1499) declares an upper bound, so a.txt holds 1500 zero bytes; row 1,
            ' column 4 of the sheet must then read 2.0 for it.
            File.WriteAllBytes(Path.Combine(dir, "a.txt"), New Byte(1499) {})
            Directory.CreateDirectory(Path.Combine(dir, "sub"))
            File.WriteAllText(Path.Combine(dir, "sub", "b.txt"), "")
            Ribbon.WJMLButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of WJML)().Single()
            ' The folder answer is queued before the click, so the dialog that Command3 opens
            ' receives dir.
            Using New Answering(ChooseFolder(dir))
                frm.Command3.PerformClick()
            End Using
            Assert.Equal(dir, frm.Text1.Text)
            frm.Command5.PerformClick()
            Assert.EndsWith("a.txt", CStr(Sheet.Cells(1, 1).Value))
            Assert.Equal(2.0, Sheet.Cells(1, 4).Value)
            Assert.Equal(Path.Combine(dir, "sub"), Sheet.Cells(2, 1).Value)
            Assert.EndsWith("b.txt", CStr(Sheet.Cells(3, 1).Value))
            Assert.Equal(3, Sheet.Hyperlinks.Count)
            ' Command1 writes the listing page only into the top folder. The subfolder's page
            ' appears only after Command4.
            frm.Command1.PerformClick()
            Assert.Contains("a.txt", File.ReadAllText(Path.Combine(dir, "目录.htm")))
            Assert.False(File.Exists(Path.Combine(dir, "sub", "目录.htm")))
            frm.Command4.PerformClick()
            Assert.Contains("b.txt", File.ReadAllText(Path.Combine(dir, "sub", "目录.htm")))
            frm.Close()
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
