''' <summary>
''' Covers the undo step a job records with BackupRange and SaveUndo, replayed through the Object
''' the add-in exposes in COMAddIns. It also covers how the 进度 window looks when shown.
''' </summary>
Public Class HelperTests

    <Fact>
    Public Sub UndoFromVbaPutsBackWhatTheLastJobChanged()
        Start()
        Sheet.Range("A1").Value = 5
        Sheet.Range("A2").Formula = "=A1*2"
        Sheet.Range("B1").Value = "text"
        ' A job backs up what it changes and closes its undo step.
        BackupRange(Sheet.Range("A1:B2"))
        Sheet.Range("A1:B2").Value = "x"
        SaveUndo("")
        ' Undo must restore the value 5, the A2 formula, the text and the empty B2 from what
        ' BackupRange saved.
        App.COMAddIns(1).Object.Undo()
        Assert.Equal(5, CInt(Sheet.Range("A1").Value))
        Assert.Equal("=A1*2", Sheet.Range("A2").Formula)
        Assert.Equal("text", Sheet.Range("B1").Value)
        Assert.Null(Sheet.Range("B2").Value)
    End Sub

    <Fact>
    Public Sub ProgressWindowShowsItsLabels()
        ' Using disposes the window even when an assertion fails.
        Using progress As New 进度
            progress.Show()
            progress.JD2.Text = "Book1"
            progress.JD1.Text = "Sheet1"
            Assert.True(progress.Visible)
            Assert.Equal("进度", progress.Text)
            Assert.False(progress.ControlBox)
            Assert.False(progress.ProgressBar1.Visible)
            Assert.Equal("Sheet1", progress.JD1.Text)
        End Using
    End Sub
End Class
