Public Class SJSJTests

    ' The header marks that set off a cell address are blank literals in QD_Click, so no header is taken: each
    ' is marked (green, with a comment) and the job stops with its (blank) message before any file is read.
    <Fact>
    Public Sub CollectMarksHeadersItCannotReadAndStops()
        Start()
        Sheet.Range("A1:C1").Value = New Object(,) {{"工作簿", "工作表", "[Sheet1!B2]"}}
        Ribbon.SJSJButton.PerformClick()
        Using frm = Application.OpenForms.OfType(Of SJSJ)().Single(), answers As New Answering()
            Assert.Equal(1, frm.oSZrow.Value)
            Assert.Equal("C", frm.oSZcol.Text)
            frm.Option1.Checked = True
            frm.QD.PerformClick()
            Assert.Equal({"|11"}, answers.Seen)
        End Using
        Assert.Equal(4, Sheet.Range("C1").Interior.ColorIndex)
        Assert.NotNull(Sheet.Range("C1").Comment)
        Assert.Null(Sheet.Range("A2").Value)
    End Sub
End Class
