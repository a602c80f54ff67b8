Imports System.IO
Imports Microsoft.Office.Core

Public Class DCTPTests

    <Fact>
    Public Sub Button6WritesThePicturesOfEveryWorkbookInTheFolder()
        Start()
        Dim src = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        ' The output folder sits inside the source, so deleting src in Finally removes it too.
        Dim dest = Directory.CreateDirectory(Path.Combine(src, "out")).FullName
        Try
            For Each name In {"a", "b"}
                Dim wb = App.Workbooks.Add()
                ' Each book gets one picture, 30 by 15, and one oval.
                wb.Worksheets(1).Shapes.AddPicture(NewPng(), MsoTriState.msoFalse, MsoTriState.msoTrue, 0, 0, 30, 15)
                wb.Worksheets(1).Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 0, 0, 20, 20)
                wb.SaveAs(Path.Combine(src, name & ".xlsx"))
                wb.Close()
            Next
            Ribbon.DCTPButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of DCTP)().Single()
            frm.TabControl1.SelectedTab = frm.TabPage2
            Using New Answering(ChooseFolder(src), ChooseFolder(dest))
                frm.Button6.PerformClick()
            End Using
            ' Two output files, named 1 and 2 with no extension, come from the two books.
            Assert.Equal({"1", "2"}, Directory.GetFiles(dest).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
            Using img = Drawing.Image.FromFile(Path.Combine(dest, "2"))
                Assert.Equal(40, img.Width)
            End Using
            ' Every book opened for the run is closed again, leaving only the test's own.
            Assert.Equal(1, App.Workbooks.Count)
            frm.Close()
        Finally
            Directory.Delete(src, True)
        End Try
    End Sub

    <Fact>
    Public Sub Button6GivesExcelAndTheFormBackAfterAWorkbookThatCannotOpen()
        Start()
        Dim src = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        ' A text file with an .xlsx name cannot be opened as a workbook, which forces the failure
        ' path.
        File.WriteAllText(Path.Combine(src, "bad.xlsx"), "not a workbook")
        Ribbon.DCTPButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of DCTP)().Single()
        frm.TabControl1.SelectedTab = frm.TabPage2
        ' The same folder answers both the source and the output dialog.
        Using answers As New Answering(ChooseFolder(src), ChooseFolder(src))
            frm.Button6.PerformClick()
            ' The run reports the failure as a message whose caption is "错误".
            Assert.StartsWith("错误|", answers.Seen.Last())
        End Using
        ' After the failure, ScreenUpdating and AskToUpdateLinks are on again and Button6 is
        ' enabled, so both Excel and the form are usable.
        Assert.True(App.ScreenUpdating AndAlso App.AskToUpdateLinks AndAlso frm.Button6.Enabled)
        frm.Close()
        Directory.Delete(src, True)
    End Sub
End Class
