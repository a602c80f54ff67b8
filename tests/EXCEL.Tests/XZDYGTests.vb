''' <summary>
''' Checks that copying a three-area selection to F1 keeps each area's offset from the selection's
''' top-left corner.
''' </summary>
Public Class XZDYGTests

    <Fact>
    Public Sub MultiAreaCopyKeepsTheAreasOffsets()
        Start()
        Sheet.Range("B3").Value = 1 : Sheet.Range("C4").Value = 2 : Sheet.Range("A7").Value = 3
        Sheet.Range("B3:C4,A7").Select()
        Ribbon.XZDYGButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of XZDYG)().Single()
        Using New Answering(Type("F1"), Reply(DialogResult.No))
            frm.Button1.PerformClick()
        End Using
        ' The areas span columns A–C and rows 3–7, so the corner is A3. Moving it to F1 shifts by
        ' +5 columns and −2 rows: B3→G1, C4→H2, A7→F5.
        Assert.Equal({1.0, 2.0, 3.0}, {Sheet.Range("G1").Value, Sheet.Range("H2").Value, Sheet.Range("F5").Value})
    End Sub
End Class
