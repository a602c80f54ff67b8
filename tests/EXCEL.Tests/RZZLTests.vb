Imports System.IO

Public Class RZZLTests

    <Fact>
    Public Sub BrowsesTheRecordsLoadsAKeyAddsRecordsAndShowsTheMatchingOnes()
        Start()
        ' A workbook with a unique temp name holds the key column: header 品等 in A1 and 一等 in A2.
        Dim f = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
        Try
            Dim wb = App.Workbooks.Add()
            wb.Sheets(1).Cells(1, 1).Value = "品等" : wb.Sheets(1).Cells(2, 1).Value = "一等"
            wb.SaveAs(f) : wb.Close(False)
            Ribbon.RZZLButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of RZZL)().Single()
            ' The file dialog from Button4 gets the temp path and the address prompt from Button5
            ' gets A2, which loads 一等 into tBJ.
            Using New Answering(ChooseFile(f), Type("A2"))
                frm.Button4.PerformClick()
                frm.Button5.PerformClick()
            End Using
            Assert.Equal("一等", frm.tBJ.Text)
            ' Each Button2 press appends a record: row 3 gets 甲 in column B, and the next press,
            ' with tBJ now 二等, fills row 4.
            frm.tQX.Text = "甲" : frm.Button2.PerformClick()
            frm.tBJ.Text = "二等" : frm.Button2.PerformClick()
            Assert.Equal("甲", Sheet.Cells(3, 2).Text)
            Assert.Equal("二等", Sheet.Cells(4, 1).Text)
            ' Button1 filters on tBJ 一等, so row 4, holding 二等, is the only one hidden.
            frm.tBJ.Text = "一等" : frm.Button1.PerformClick()
            Assert.Equal({False, False, True}, {Sheet.Rows(2).Hidden, Sheet.Rows(3).Hidden, Sheet.Rows(4).Hidden})
            frm.Close()
        Finally
            ' Deleted in Finally so a failed assertion leaves no file behind.
            File.Delete(f)
        End Try
    End Sub
End Class
