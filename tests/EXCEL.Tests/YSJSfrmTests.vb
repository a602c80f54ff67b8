''' <summary>
''' Checks YSJSfrm, reached through FromPL, copying the selection to an address answered at
''' Button1's prompt. It also checks the option reached by clicking cTJGS, which affects rows around
''' the target.
''' </summary>
Public Class YSJSfrmTests
    Inherits PLDialogTests

    <Fact>
    Public Sub CopiesTheSelectionToThePickedRowAndColumn()
        Dim f = FromPL(Of YSJSfrm)(Function(p) p.Command50, 2)
        Sheet.Range("A1").Value = 1 : Sheet.Range("B1").Value = 2
        Sheet.Range("A1:B1").Select()
        Using New Answering(Type("D5"))
            f.Button1.PerformClick()
        End Using
        Assert.Equal({1.0, 2.0}, {Sheet.Range("D5").Value, Sheet.Range("E5").Value})
        ' The selection is left on the pasted block, and the form is hidden afterwards.
        Assert.Equal("$D$5:$E$5", App.Selection.Address)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub BlankRowsFirstThenTheRowOnly()
        Dim f = FromPL(Of YSJSfrm)(Function(p) p.Command50, 2)
        Sheet.Range("A3").Value = "x" : Sheet.Range("C2").Value = "c"
        Sheet.Range("A3").Select()
        ' Raises cTJGS's Click through Control's protected OnClick by reflection.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.cTJGS, {EventArgs.Empty})
        ' Clicking cTJGS must select RadioButton1.
        Assert.True(f.RadioButton1.Checked)
        Using New Answering(Type("C2"))
            f.Button1.PerformClick()
        End Using
        ' The expected values match one new row at 2: C2 moves to C3, A3's x moves to A4, and the
        ' copied x lands in A2.
        Assert.Equal({"x", "c", "x"}, {Sheet.Range("A2").Value, Sheet.Range("C3").Value, Sheet.Range("A4").Value})
    End Sub
End Class
