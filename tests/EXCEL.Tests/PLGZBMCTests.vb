''' <summary>
''' Adds a second sheet and runs PLGZBMC's Command1 on its second tab with Bdz set to 1, expecting
''' each sheet name prefixed by its position counted from 1: Sheet1 becomes 1Sheet1 and Sheet2
''' becomes 2Sheet2.
''' </summary>
Public Class PLGZBMCTests

    <Fact>
    Public Sub NumbersEverySheetNameFromTheStart()
        Start()
        App.ActiveWorkbook.Sheets.Add(After:=Sheet)
        Ribbon.PLGZBMCButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of PLGZBMC)().Single()
        frm.SSTab1.SelectedIndex = 1
        frm.Bdz.Text = "1"
        frm.Command1.PerformClick()
        frm.Close()
        Assert.Equal({"1Sheet1", "2Sheet2"}, App.ActiveWorkbook.Sheets.Cast(Of Excel.Worksheet).Select(Function(s) s.Name))
    End Sub
End Class
