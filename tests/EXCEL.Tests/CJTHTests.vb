''' <summary>
''' Each test gets a fresh Start and a CJTH form from the constructor, which Dispose closes. Run
''' presses Button1 under Answering and returns the one message it shows.
''' </summary>
Public Class CJTHTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new class instance for every test, so each test gets its own form.
    ''' </summary>
    Private ReadOnly f As CJTH

    Public Sub New()
        Start()
        Ribbon.CJTHButton.PerformClick()
        f = Application.OpenForms.OfType(Of CJTH)().Single()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
    End Sub

    Private Function Run() As String
        Using a As New Answering()
            f.Button1.PerformClick()
            ' Single fails the test if Button1 shows no message or more than one.
            Return a.Seen.Single()
        End Using
    End Function

    <Fact>
    Public Sub ReplacesInTheSelectionOnly()
        Sheet.Range("A1").Value = "abcab" : Sheet.Range("A2").Value = "xab" : Sheet.Range("B1").Value = "ab"
        Sheet.Range("A1:A2").Select()
        f.CZ.Text = "ab" : f.TH.Text = "Z"
        ' "ab" occurs three times in A1:A2, yet the count is 2, the number of changed cells. B1
        ' lies outside the selection and keeps "ab".
        Assert.Equal("提示|替换完成：2", Run())
        Assert.Equal({"ZcZ", "xZ", "ab"}, {Sheet.Range("A1").Value, Sheet.Range("A2").Value, Sheet.Range("B1").Value})
    End Sub

    <Fact>
    Public Sub SeveralTextsAtOnce()
        Sheet.Range("A1").Value = "x1y2"
        Sheet.Range("A1").Select()
        f.RadioButton2.Checked = True
        f.CZ.Text = "x,y" : f.TH.Text = "-"
        Run()
        ' With RadioButton2, CZ is split at the comma, so "x" and "y" each become "-".
        Assert.Equal("-1-2", Sheet.Range("A1").Value)
    End Sub

    <Fact>
    Public Sub TableFromTheSelectionMatchesWholeCellsOfTheSheet()
        Sheet.Range("D1").Value = "a" : Sheet.Range("E1").Value = "1" : Sheet.Range("D2").Value = "b" : Sheet.Range("E2").Value = "2"
        Sheet.Range("A1").Value = "a" : Sheet.Range("A2").Value = "ab"
        Sheet.Range("D1:E2").Select()
        f.TabControl1.SelectedIndex = 1
        ' Button3 is pressed while D1:E2 is selected, before the options of the second tab are
        ' set.
        f.Button3.PerformClick()
        f.DZBdyg.Checked = True : f.FW.SelectedIndex = 1
        Run()
        ' A1, an exact "a", becomes 1, but "ab" in A2 is left alone. The table cells D1 and D2 are
        ' replaced too, and the numbers come back as Double.
        Assert.Equal({1.0, "ab", 1.0, 2.0}, {Sheet.Range("A1").Value, Sheet.Range("A2").Value, Sheet.Range("D1").Value, Sheet.Range("D2").Value})
    End Sub
End Class
