Imports System.IO

Public Class ZHWYDZDTests

    <Fact>
    Public Sub ReadsABankOfChinaStatementIntoTheJournalFileBesideIt()
        Start()
        ' The current directory is restored in the Finally whether or not the test passes.
        Dim cwd = Environment.CurrentDirectory
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Try
            Dim f = Path.Combine(dir, "zh.xlsx")
            Dim wb = App.Workbooks.Add()
            Dim ws As Excel.Worksheet = wb.Sheets(1)
            ' A1 carries the bank name given in the test's title.
            ws.Cells(1, 1).Value = "中国银行"
            ' Rows 7–9 hold a label in column D and an amount in column F; row 8 has no label and
            ' the amount "**200".
            ws.Cells(7, 4).Value = "借:付款" : ws.Cells(7, 6).Value = 100
            ws.Cells(8, 6).Value = "**200"
            ws.Cells(9, 4).Value = "贷:收款" : ws.Cells(9, 6).Value = 50
            ' The statement is saved and closed so the form reads it from disk.
            wb.SaveAs(f) : wb.Close(False)
            Ribbon.ZHWYDZDButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of ZHWYDZD)().Single()
            frm.DT.Checked = True : frm.ZH.Checked = True
            Using New Answering(ChooseFile(f))
                frm.Command1.PerformClick()
            End Using
            frm.Close()
            ' Each line is the label up to its colon, the amount, and a tab: "借:付款" with 100 gives
            ' "借:100", and "**200" gives "200". The journal is written in the statement's folder.
            Assert.Equal({"借:100" & vbTab, "200" & vbTab, "贷:50" & vbTab}, File.ReadAllLines(Path.Combine(dir, "日记账.txt")))
        Finally
            Environment.CurrentDirectory = cwd
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
