''' <summary>The tax dialog's jobs, behind the licence check (registered for each test, unregistered after).</summary>
Public Class GSJSTests
    Implements IDisposable

    ''' <summary>
    ''' Opened afresh for every test, because xUnit builds a new instance of the class for each
    ''' test.
    ''' </summary>
    Private ReadOnly f As GSJS

    Public Sub New()
        Start()
        PublicModule.RegCode = "test"
        f = Open(Of GSJS)(Ribbon.GSJSButton)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        PublicModule.RegCode = ""
        ' A test may already have disposed the form (the unregistered path does), so Close is
        ' called only on a live one.
        If Not f.IsDisposed Then f.Close()
    End Sub

    ''' <summary>
    ''' Writes the values down column A from A1 and selects exactly that block. The batch buttons
    ''' act on that selection and their results are read from column B.
    ''' </summary>
    Private Function Cells(ParamArray values As Object()) As Excel.Worksheet
        For i = 0 To values.Length - 1
            Sheet.Cells(i + 1, 1).Value = values(i)
        Next
        Sheet.Range("A1").Resize(values.Length).Select()
        Return Sheet
    End Function

    <Fact>
    Public Sub Cumulative2019TaxOverTheChosenMonths()
        ' SelectedIndex 11 is the twelfth month, which is where the 12 × 5000 in the comment below
        ' comes from.
        f.NText1.Text = "100000" : f.NText3.Text = "5000" : f.comYF.SelectedIndex = 11 : f.Nyjgs.Text = "1000"
        f.CalBtn.PerformClick()
        ' 100000 − 12 × 5000 = 40000 → 10%, quick deduction 2520: 1480, of which 1000 already paid.
        Assert.Equal({"1480", "0.1", "2520", "480"}, {f.NText4.Text, f.NText5.Text, f.NText6.Text, f.NText7.Text})
    End Sub

    <Fact>
    Public Sub UnregisteredShowsTheRegistrationPromptAndCloses()
        ' The code is cleared only after the form opened, so the prompt comes from the click
        ' itself. The form then disposes without filling NText4.
        PublicModule.RegCode = ""
        Using a As New Answering()
            f.CalBtn.PerformClick()
            Assert.Equal("注册|", a.Seen.Single())
        End Using
        Assert.True(f.IsDisposed)
        Assert.Equal("", f.NText4.Text)
    End Sub

    <Fact>
    Public Sub Cumulative2019OnCellsStopsAtItsHiddenTypeList()
        Dim ws = Cells(382334, 10000)
        f.TextBox2.Text = "5000"
        ' Answers with Yes the question the batch asks before it writes.
        Using New Answering(Reply(DialogResult.Yes))
            f.TXBJS_GX.PerformClick()
        End Using
        ' The list of type names is a hidden string (its id, "382334"), so no cell's type is found in it.
        Assert.Null(ws.Range("B1").Value)
        Assert.Null(ws.Range("B2").Value)
    End Sub

    <Fact>
    Public Sub OldBracketsSingleValue()
        f.TabControl1.SelectedTab = f.TabPage2
        f.NewTextBox1.Text = "10000" : f.NewJS.Text = "3500"
        f.NewButton1.PerformClick()
        ' 6500 → 20%, quick deduction 555: 745.
        Assert.Equal({"745.00", "20.00%", "555.00"}, {f.NewTextBox10.Text, f.NewText3.Text, f.NewTextBox12.Text})
        ' With NewOption3 the same button takes two inputs. Its result is formatted with a
        ' thousands separator and two decimals.
        f.NewOption3.Checked = True : f.NewTextBox1.Text = "5000" : f.NewTextBox2.Text = "3500"
        f.NewButton1.PerformClick()
        Assert.Equal("5,050.00", f.NewTextBox10.Text)
    End Sub

    <Fact>
    Public Sub OldBracketsOnCellsWritesTheRightHandCell()
        Dim ws = Cells(10000, 3000, "x")
        f.TabControl1.SelectedTab = f.TabPage2
        f.TextBox1.Text = "3500"
        Using a As New Answering(Reply(DialogResult.Yes))
            f.NewButton3.PerformClick()
            Assert.Equal("提示|计算完成！", a.Seen.Last())
        End Using
        ' Only B1 is written, 745 for 10000 − 3500 = 6500 as in the single-value test. B2, whose
        ' 3000 is below the 3500 entered, stays empty, and so does B3 beside the text x.
        Assert.Equal({745.0, Nothing, Nothing}, {ws.Range("B1").Value, ws.Range("B2").Value, ws.Range("B3").Value})
    End Sub

    <Fact>
    Public Sub Brackets2018ShowHiddenFormatIdsAndTheBatchStopsAtItsHiddenTypeName()
        Dim ws = Cells(10000)
        f.TabControl1.SelectedTab = f.TabPage1
        f.Text1.Text = "10000" : f.JS.Text = "5000"
        f.Button1.PerformClick()
        ' The formats are raw hidden-string ids (24324, 421166, 5308), so they stand for the numbers (the 0 of 5308 takes the deduction, 210).
        Assert.Equal({"24324", "421166", "532108"}, {f.Text2.Text, f.Text3.Text, f.Text5.Text})
        f.Button8.PerformClick()
        Assert.Null(ws.Range("B1").Value)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub AnnualBonusSingleValue()
        ' Switching tabs first matters here, as it does for the other tab-specific buttons.
        f.TabControl1.SelectedTab = f.TabPage3
        f.QNtext1.Text = "60000"
        f.TXBJS_SJ1_GX.PerformClick()
        ' 60000 / 12 = 5000 → 10%: 60000 × 10% − 210 (its format is the hidden id 5308).
        Assert.Equal({"5790.00", "10%", "532108"}, {f.QNText2.Text, f.QNText3.Text, f.QNText4.Text})
    End Sub

    <Fact>
    Public Sub AnnualBonusOnCellsFindsNothingInItsBlankNamedList()
        Dim ws = Cells(60000)
        f.TabControl1.SelectedTab = f.TabPage3
        Using New Answering(Reply(DialogResult.Yes))
            f.BTN32.PerformClick()
        End Using
        ' Nothing is written even though the cell holds the same 60000 that gives 5790.00 in the
        ' single-value test.
        Assert.Null(ws.Range("B1").Value)
    End Sub

    <Fact>
    Public Sub BonusAndSalaryButtonOpensItsCalculator()
        f.TabControl1.SelectedTab = f.TabPage3
        ' QNYCXJ opens while the tax dialog stays open; Dispose closes only the tax dialog.
        f.Button5.PerformClick()
        Assert.NotEmpty(Application.OpenForms.OfType(Of QNYCXJ)())
    End Sub
End Class
