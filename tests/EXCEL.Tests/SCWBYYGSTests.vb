''' <summary>
''' Pressing Button1 must colour a cell whose formula points into another workbook with ColorIndex
''' 3, red by the test's name, replace that formula with its value, leave a local formula such as
''' =1+1 in place, and close the dialog.
''' </summary>
Public Class SCWBYYGSTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ClosePLDialogs()
    End Sub

    <Fact>
    Public Sub MarksExternalReferencesRedAndReplacesThemOnTheSheet()
        Dim f = OpenFromPL(Of SCWBYYGS)(Function(p) p.Command83)
        Sheet.Range("A1").Formula = "=%%%'[b.xlsx]S'!A1"
        Sheet.Range("A2").Formula = "=1+1"
        f.FW2.Checked = True
        f.QD1.Checked = True
        f.FS1.Checked = True
        f.Button1.PerformClick()
        Assert.Equal(3, CInt(Sheet.Range("A1").Interior.ColorIndex))
        Assert.False(Sheet.Range("A1").HasFormula)
        Assert.True(Sheet.Range("A2").HasFormula)
        Assert.False(f.Visible)
    End Sub
End Class
