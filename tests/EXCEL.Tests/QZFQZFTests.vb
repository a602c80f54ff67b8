''' <summary>
''' Runs QZFQZF over a two-cell selection with several radio combinations, keeping or dropping
''' pieces of each cell and joining the kept pieces with the separator typed into ComboBox1.
''' </summary>
Public Class QZFQZFTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes the class after each test, so dialogs left open here are closed before the
    ''' next one runs.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ClosePLDialogs()
    End Sub

    <Fact>
    Public Sub KeepsOrRemovesNumbersWithSignAndPointJoinedBySeparator()
        Start()
        Sheet.Range("A1").Value = "ab-12.5cd3."
        Sheet.Range("A2").Value = "x1y"
        Sheet.Range("A1:A2").Select()
        Ribbon.QZFQZFButton.PerformClick()
        Dim f = Application.OpenForms.OfType(Of QZFQZF)().Single()
        f.RadioButton5.Checked = True
        f.RadioButton6.Checked = True
        f.ComboBox1.Text = ","
        ' With RadioButton5 and RadioButton6, 'ab-12.5cd3.' keeps '-12.5' and '3', the trailing
        ' point dropped, joined by the comma.
        f.Button2.PerformClick()
        Assert.Equal("-12.5,3", Sheet.Range("A1").Value)
        Assert.Equal("1", Sheet.Range("A2").Value)
        ' Reset because the previous press rewrote A2.
        Sheet.Range("A2").Value = "x1y"
        f.RadioButton7.Checked = True
        f.Button2.PerformClick()
        Assert.Equal("x,y", Sheet.Range("A2").Value)
        Sheet.Range("A2").Value = "a1中b汉"
        f.RadioButton3.Checked = True
        f.RadioButton6.Checked = True
        ' 'a1中b汉' gives the pieces '1中' and '汉', split where the b falls.
        f.Button2.PerformClick()
        Assert.Equal("1中,汉", Sheet.Range("A2").Value)
    End Sub
End Class
