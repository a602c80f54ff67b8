''' <summary>
''' Opens PLTZDXX from the PL panel and converts a mixed selection twice, checking that only the
''' literal text cell changes while the number and the formula stay as they are; Dispose closes the
''' PL dialogs after each test.
''' </summary>
Public Class PLTZDXXTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ClosePLDialogs()
    End Sub

    <Fact>
    Public Sub WordCapitalsAndFullWidthOnTextCellsOfTheSelection()
        Dim f = OpenFromPL(Of PLTZDXX)(Function(p) p.Command113)
        Sheet.Range("A1").Value = "hello WORLD"
        Sheet.Range("A2").Value = 12
        Sheet.Range("A3").Formula = "=""abc"""
        Sheet.Range("A1:A3").Select()
        f.FW1.Checked = True
        f.YW4.Checked = True
        f.CH4.Checked = True
        f.QJ2.Checked = True
        ' chk_PLnotClosing keeps the dialog open so the second run can use the same form.
        f.chk_PLnotClosing.Checked = True
        Using New Answering()
            f.Command1.PerformClick()
        End Using
        Assert.Equal("Ｈｅｌｌｏ　Ｗｏｒｌｄ", Sheet.Range("A1").Value)
        Assert.Equal(12.0, Sheet.Range("A2").Value)
        Assert.Equal("=""abc""", Sheet.Range("A3").Formula)
        ' Rerunning on the full-width result with YW3 and QJ3 must give half-width upper case.
        f.YW3.Checked = True
        f.QJ3.Checked = True
        Using New Answering()
            f.Command1.PerformClick()
        End Using
        Assert.Equal("HELLO WORLD", Sheet.Range("A1").Value)
    End Sub
End Class
