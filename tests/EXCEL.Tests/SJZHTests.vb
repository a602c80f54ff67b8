''' <summary>
''' Scale selects 12345 and 2000 and runs SJZH with fixed options, so each value is divided by 1000.
''' The result goes in place, or into the cell to its right when CheckBox1 is ticked, and the source
''' is then kept.
''' </summary>
Public Class SJZHTests
    Private Function Scale(rightHand As Boolean) As Excel.Worksheet
        Start()
        Sheet.Range("A1").Value = 12345 : Sheet.Range("A2").Value = 2000
        Sheet.Range("A1:A2").Select()
        Dim f = Open(Of SJZH)(Ribbon.SJZHButton)
        f.QY.Checked = True : f.Combo1.SelectedIndex = 0
        f.RadioButton7.Checked = True
        f.CheckBox1.Checked = rightHand
        Using New Answering()
            f.Command1.PerformClick()
        End Using
        Return Sheet
    End Function

    <Fact>
    Public Sub ThousandthsInPlaceEvenWithLargeNumbersChosen()
        Dim ws = Scale(False)
        Assert.Equal({12.345, 2.0}, {ws.Range("A1").Value, ws.Range("A2").Value})
        ' In-place mode writes nothing beside the data.
        Assert.Null(ws.Range("B1").Value)
    End Sub

    <Fact>
    Public Sub RightHandCellWhenTicked()
        Dim ws = Scale(True)
        Assert.Equal({12345.0, 12.345, 2000.0, 2.0}, {ws.Range("A1").Value, ws.Range("B1").Value, ws.Range("A2").Value, ws.Range("B2").Value})
    End Sub
End Class
