Imports System.IO

Public Class WDJFTests

    <Fact>
    Public Sub Button1SlimsTheActiveWorkbook()
        Start()
        Sheet.Range("A1:B3").Value = 1
        ' A coloured cell at H20 stretches the used range past the A1:B3 data, so the slimming
        ' shows in UsedRange.
        Sheet.Cells(20, 8).Interior.Color = 255
        Sheet.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeRectangle, 10, 10, 50, 50)
        App.ActiveWorkbook.Styles.Add("Mine")
        ' Placed after Sheet so Sheet stays first in Worksheets.
        Dim hidden As Excel.Worksheet = App.ActiveWorkbook.Worksheets.Add(After:=Sheet)
        hidden.Visible = Excel.XlSheetVisibility.xlSheetHidden
        Ribbon.WDJFButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of WDJF)().Single()
        frm.SCstytle.Checked = True
        frm.CheckBox2.Checked = True
        ' Yes answers the confirmation; the last message seen is the completion notice.
        Using a As New Answering(Reply(DialogResult.Yes))
            frm.Button1.PerformClick()
            Assert.Equal("提示|已完成", a.Seen.Last())
        End Using
        Dim ws As Excel.Worksheet = App.ActiveWorkbook.Worksheets(1)
        ' Only the data range stays used, the shape is gone, the hidden sheet is shown and the
        ' added style Mine is removed.
        Assert.Equal("$A$1:$B$3", ws.UsedRange.Address)
        Assert.Equal(0, ws.Shapes.Count)
        Assert.Equal(Excel.XlSheetVisibility.xlSheetVisible, hidden.Visible)
        Assert.DoesNotContain(App.ActiveWorkbook.Styles.Cast(Of Excel.Style)(), Function(s) s.Name = "Mine")
    End Sub

    <Fact>
    Public Sub Button1OnTab2RemovesTheEntryFromTheChosenFile()
        Start()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Try
            Dim f = Path.Combine(dir, "a.xlsx")
            ' An xlsx file is a zip package, so DotNetZip can add an extra entry for the tab-2
            ' Button1 to strip.
            App.ActiveWorkbook.SaveAs(f)
            Using z As New Ionic.Zip.ZipFile(f)
                z.AddEntry("ENTRY_NAME", "x")
                z.Save()
            End Using
            Ribbon.WDJFButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of WDJF)().Single()
            frm.TabControl1.SelectedIndex = 1
            ' The file dialog gets the saved book and the confirmation gets Yes.
            Using New Answering(ChooseFile(f), Reply(DialogResult.Yes))
                frm.Button1.PerformClick()
            End Using
            Using z = Ionic.Zip.ZipFile.Read(f)
                Assert.False(z.ContainsEntry("ENTRY_NAME"))
                ' The other package entries survive, and the chosen file's folder is remembered
                ' under WDJFPath.
                Assert.True(z.Count > 0)
            End Using
            Assert.Equal(dir, Setting("WDJFPath"))
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
