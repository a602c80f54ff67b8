''' <summary>
''' Fills A1, B3 and A5, selects A1:B4 and runs PLSCKHL's Command1, expecting the empty rows 2 and 4
''' of the selection deleted so the values move up to A1, B2 and A3.
''' </summary>
Public Class PLSCKHLTests

    <Fact>
    Public Sub DeletesTheEmptyRowsOfTheSelection()
        Start()
        Sheet.Range("A1").Value = 1 : Sheet.Range("B3").Value = 3 : Sheet.Range("A5").Value = 5
        Sheet.Range("A1:B4").Select()
        Ribbon.PLSCKHLButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of PLSCKHL)().Single()
        Using New Answering()
            frm.Command1.PerformClick()
        End Using
        Assert.Equal({1.0, 3.0, 5.0}, {Sheet.Range("A1").Value, Sheet.Range("B2").Value, Sheet.Range("A3").Value})
    End Sub
End Class
