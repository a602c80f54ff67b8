Imports System.IO

Public Class WJHB1Tests

    <Fact>
    Public Sub MovesAFileDownAndHandsTheNewOrderBack()
        Start()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Try
            Dim a = Path.Combine(dir, "a.xlsx"), b = Path.Combine(dir, "b.xlsx")
            File.WriteAllText(a, "") : File.WriteAllText(b, "")
            ' Both paths, each quoted and separated by a space, answer a multi-select file dialog.
            ' The WJHB1 form then gets the handler, which moves the first file down with Command2
            ' and hands the order back with Command3.
            Using New Answering(ChooseFile("""" & a & """ """ & b & """"),
                                Sub(f)
                                    Dim w = DirectCast(f, WJHB1)
                                    w.List1.SelectedIndex = 0
                                    w.Command2.PerformClick()
                                    w.Command3.PerformClick()
                                End Sub)
                Ribbon.WJHB1Button.PerformClick()
            End Using
            ' Slot 0 of T16 stays Nothing and the files follow from slot 1, b now before a.
            Assert.Equal({Nothing, b, a}, WJHB1.Xxx.T16)
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
