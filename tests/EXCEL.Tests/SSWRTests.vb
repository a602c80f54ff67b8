''' <summary>
''' Exercises SSWR over a selection: rounding to two places, cutting integer digits into the
''' right-hand cell, cutting decimals, and Button2 selecting a typed address while the dialog stays
''' open.
''' </summary>
Public Class SSWRTests
    <Fact>
    Public Sub RoundsValuesAndWrapsFormulasToTwoDecimals()
        Start()
        Sheet.Range("A1").Value = 3.14159 : Sheet.Range("A2").Formula = "=A1*2" : Sheet.Range("A3").Value = "x"
        Sheet.Range("A1:A3").Select()
        Dim f = Open(Of SSWR)(Ribbon.SSWRButton)
        f.TextBox1.Text = "2.345"
        ' JG1 previews the rule on the sample: 2.345 to two places shows 2.35.
        Assert.Equal("2.35", f.JG1.Text)
        Using New Answering()
            f.Button1.PerformClick()
        End Using
        ' A constant is replaced by its rounded value, a formula is wrapped in ROUND(...,2) so it
        ' keeps computing, and text is left alone.
        Assert.Equal({3.14, "=ROUND(A1*2,2)", "x"}, {Sheet.Range("A1").Value, Sheet.Range("A2").Formula, Sheet.Range("A3").Value})
    End Sub

    <Fact>
    Public Sub TruncatesToTensIntoTheRightHandCell()
        Start()
        Sheet.Range("A1").Value = 1289
        Sheet.Range("A1").Select()
        Dim f = Open(Of SSWR)(Ribbon.SSWRButton)
        f.N2.Value = 2 : f.FW2.Checked = True : f.FS2.Checked = True : f.RadioButton7.Checked = True
        Using New Answering()
            f.Button1.PerformClick()
        End Using
        ' With N2 = 2 the last two integer digits become zero, 1289 giving 1200 in B1, while A1
        ' keeps 1289.
        Assert.Equal({1289.0, 1200.0}, {Sheet.Range("A1").Value, Sheet.Range("B1").Value})
    End Sub

    <Fact>
    Public Sub TruncatesToDecimalsKeepingTheLastPlace()
        Start()
        Sheet.Range("A1").Value = 1.15
        Sheet.Range("A1").Select()
        Dim f = Open(Of SSWR)(Ribbon.SSWRButton)
        f.N2.Value = 2 : f.FW1.Checked = True : f.FS2.Checked = True
        Using New Answering()
            f.Button1.PerformClick()
        End Using
        ' As a double, 1.15 × 100 is 114.99999999999999, so a plain cut would give 1.14; the value
        ' must stay 1.15.
        Assert.Equal(1.15, Sheet.Range("A1").Value)
    End Sub

    <Fact>
    Public Sub ChooseSelectsTheCellsTyped()
        Start()
        Dim f = Open(Of SSWR)(Ribbon.SSWRButton)
        Using New Answering(Type("B2:C3"))
            f.Button2.PerformClick()
        End Using
        Assert.Equal("$B$2:$C$3", App.Selection.Address)
        Assert.True(f.Visible)
    End Sub
End Class
