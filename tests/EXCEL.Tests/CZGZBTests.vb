Imports System.IO

Public Class CZGZBTests

    <Fact>
    Public Sub Button3DeletesTheNamedSheetInEveryWorkbookOfTheFolder()
        Start()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Try
            For Each name In {"a", "b", "c"}
                Dim wb = App.Workbooks.Add()
                ' Books a and b each get a sheet named Del and c gets none. Book a also gets a
                ' second sheet, so 2 deletions are expected.
                If name <> "c" Then wb.Worksheets(1).Name = "Del"
                If name = "a" Then wb.Worksheets.Add(After:=wb.Worksheets(1))
                wb.SaveAs(Path.Combine(dir, name & ".xlsx"))
                wb.Close()
            Next
            ' The active book's own sheet is named Del as well before Button1 is pressed.
            Sheet.Name = "Del"
            Ribbon.CZGZBButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of CZGZB)().Single()
            ' This answer runs on the CZGZB_GetKeyWord window that Button1 shows: it picks Del and
            ' presses Command1, and TextBox1 then holds Del.
            Using New Answering(Sub(f)
                                    Dim k = DirectCast(f, CZGZB_GetKeyWord)
                                    k.List1.SelectedItem = "Del"
                                    k.Command1.PerformClick()
                                End Sub)
                frm.Button1.PerformClick()
            End Using
            Assert.Equal("Del", frm.TextBox1.Text)
            frm.RadioFold.Checked = True
            ' The registration code lives in module state, which outlives Start. It is set for the
            ' folder run and put back to "" in Finally.
            Registration = "test"
            ' The answers are used in order: the folder to scan first, then Yes to the next
            ' prompt.
            Using a As New Answering(ChooseFolder(dir), Reply(DialogResult.Yes))
                frm.Button3.PerformClick()
                Assert.Equal("提示|已删除工作表数量：2", a.Seen.Last())
            End Using
            For Each name In {"a", "b"}
                Dim wb = App.Workbooks.Open(Path.Combine(dir, name & ".xlsx"))
                Assert.DoesNotContain(wb.Worksheets.Cast(Of Excel.Worksheet)(), Function(s) s.Name = "Del")
                ' a keeps only its second sheet, and b is left with one sheet, none named Del.
                Assert.Equal(1, wb.Worksheets.Count)
                wb.Close()
            Next
        Finally
            Registration = ""
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub Button7WritesTheListDownFromThePickedCell()
        Start()
        Ribbon.CZGZBButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of CZGZB)().Single()
        For Each name In {"x", "y"}
            ' Each Button4 press asks for a name through an input box, and x then y are typed.
            Using New Answering(Type(name))
                frm.Button4.PerformClick()
            End Using
        Next
        ' "B2" is typed as the starting cell, so the names fill B2 and B3 in the order they were
        ' entered.
        Using New Answering(Type("B2"))
            frm.Button7.PerformClick()
        End Using
        Assert.Equal("x", Sheet.Range("B2").Value)
        Assert.Equal("y", Sheet.Range("B3").Value)
        frm.Close()
    End Sub
End Class
