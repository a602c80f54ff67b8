''' <summary>
''' Each test fills a selection, opens the dialog on one tab and runs Button3, then checks the merge
''' areas and texts left in the sheet. Open writes the values cell by cell into the range, selects
''' it and picks the tab. Run answers any message box the job shows and closes the form.
''' </summary>
Public Class HBDYGTests

    Private Function Open(tab As Integer, cells As String, ParamArray values As Object()) As HBDYG
        Start()
        For i = 0 To values.Length - 1
            Sheet.Range(cells).Cells(i + 1).Value = values(i)
        Next
        Sheet.Range(cells).Select()
        Ribbon.HBDYGButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of HBDYG)().Single()
        frm.TabControl1.SelectedIndex = tab
        Return frm
    End Function

    Private Sub Run(frm As HBDYG)
        Using New Answering()
            frm.Button3.PerformClick()
        End Using
        frm.Close()
    End Sub

    <Fact>
    Public Sub PlainMergeJoinsRunsOfEqualTextByRows()
        Dim frm = Open(0, "A1:A4", "x", "x", "y", "y")
        frm.Option8.Checked = True
        Run(frm)
        Assert.Equal({"$A$1:$A$2", "$A$3:$A$4"}, {Sheet.Range("A1").MergeArea.Address, Sheet.Range("A3").MergeArea.Address})
    End Sub

    <Fact>
    Public Sub PlainMergeClosesTheLastRunAndTurnsAlertsBackOn()
        Dim frm = Open(0, "A1:A3", "x", "y", "y")
        Sheet.Range("A4").Value = "y"
        frm.Option8.Checked = True
        Run(frm)
        ' A4 also holds y but lies outside the selection A1:A3, so the last run ends at A3.
        Assert.Equal("$A$2:$A$3", Sheet.Range("A2").MergeArea.Address)
        ' A selection holding merged cells is refused.
        frm = Open(0, "A1:A3")
        ' The merge is made after Open selected A1:A3, so the selection holds merged cells when
        ' Button3 runs. DisplayAlerts must be back on afterwards.
        Sheet.Range("A1:A2").Merge()
        Run(frm)
        Assert.True(App.DisplayAlerts)
    End Sub

    <Fact>
    Public Sub PlainMergeByStepStaysInsideTheSelection()
        Dim frm = Open(0, "A1:A4", "1", "2", "3", "4")
        Sheet.Range("A5").Value = "5"
        frm.Radio1.Checked = True
        frm.NumericUpDown1.Value = 3
        Run(frm)
        ' With a step of 3 from A1, the next group starts at A4, and only one selected cell is
        ' left there. A4 stays unmerged and A5's 5 is left alone.
        Assert.Equal({"$A$4", "5"}, {Sheet.Range("A4").MergeArea.Address, Sheet.Range("A5").Text})
    End Sub

    <Fact>
    Public Sub StepMergeKeepsEveryText()
        Dim frm = Open(1, "A1:A4", "1", "2", "3", "4")
        frm.nBCH.Value = 2
        frm.HHF.Checked = True
        Run(frm)
        Assert.Equal("$A$3:$A$4", Sheet.Range("A3").MergeArea.Address)
        ' A step of 2 gives A1:A2 and A3:A4; with HHF ticked, A1 keeps both texts joined by a line
        ' feed.
        Assert.Equal("1" & vbLf & "2", Sheet.Range("A1").Value)
    End Sub

    <Fact>
    Public Sub ConditionalMergeFollowsTheFirstColumn()
        Dim frm = Open(2, "A1:B3", "k", 1, "k", 2, "m", 3)
        Run(frm)
        ' Rows 1–2 share k in column A, so both columns merge over them, while row 3's m stays a
        ' single cell.
        Assert.Equal({"$A$1:$A$2", "$B$1:$B$2", "$A$3"}, {Sheet.Range("A1").MergeArea.Address, Sheet.Range("B1").MergeArea.Address, Sheet.Range("A3").MergeArea.Address})
    End Sub
End Class
