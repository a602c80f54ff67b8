' Works out cumulative withholding income tax when the calculate button is clicked. The month
' count is the selected index of comYF plus one, and it multiplies the per-month deduction. With
' NOption1 checked, taxable income gets a bracket rate and quick deduction, and the tax, rate,
' deduction and tax minus the Nyjgs amount are shown. With NOption2 checked, pre-tax income is
' solved from an after-tax figure for every bracket and the largest candidate is kept. ExcelApp
' worksheet functions do the rounding and the maximum, and any exception is shown in a message
' box.
Partial Public Class GSJS
    Inherits System.Windows.Forms.Form

    Private Sub CalBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalBtn.Click
        Dim NJSvalue As Integer
        Dim Lesstax, Srate, Sdaduce, Valuetax As Decimal
        Dim Salary, SBDK, Maxvalue As Decimal
        Dim i As Short
        Dim Res As String

        ' SelectedIndex 0 means one month, so index 2 triples the deduction entered.
        NJSvalue = comYF.SelectedIndex + 1

        ' With an empty RegCode the form closes and ZCTIP is shown instead of calculating.
        If RegCode = "" Then
            Me.Close()
            Call New ZCTIP().ShowDialog()
            Exit Sub
        End If

        If RegCode <> "" Then
            Try
                If NOption1.Checked = True Then
                    'Rem 计算应纳税所得额
                    Lesstax = Val(NText1.Text) - Val(NText3.Text) * NJSvalue
                    ' When taxable income is zero or negative, Valuetax, Srate and Sdaduce keep
                    ' their default 0, so zeros are displayed.
                    If Lesstax > 0 Then
                        'Rem 确定适应税率
                        Select Case Lesstax
                            ' Cases are tested in order and the first bound met wins; 100000 gives
                            ' 100000 × 0.1 − 2520 = 7480.
                            Case Is <= 36000
                                Srate = 0.03
                                Sdaduce = 0
                            Case Is <= 144000
                                Srate = 0.1
                                Sdaduce = 2520
                            Case Is <= 300000
                                Srate = 0.2
                                Sdaduce = 16920
                            Case Is <= 420000
                                Srate = 0.25
                                Sdaduce = 31920
                            Case Is <= 660000
                                Srate = 0.3
                                Sdaduce = 52920
                            Case Is <= 960000
                                Srate = 0.35
                                Sdaduce = 85920
                            Case Is > 960000
                                Srate = 0.45
                                Sdaduce = 181920
                        End Select
                        Valuetax = ExcelApp.WorksheetFunction.Round(Lesstax * Srate - Sdaduce, 2)
                    End If
                    NText4.Text = Format(Valuetax, "")
                    NText5.Text = Format(Srate, "")
                    NText6.Text = Format(Sdaduce, "")
                    NText7.Text = Format(Valuetax - ExcelApp.WorksheetFunction.Round(Val(Nyjgs.Text), 2), "")
                End If

                If NOption2.Checked = True Then
                    'Rem 由税后收入反算税前收入
                    Dim Pre(7), Daduce(7), Prate(7) As Decimal
                    Salary = Val(NText1.Text)
                    SBDK = Val(NJS.Text) * NJSvalue
                    'Rem 取值
                    Prate(1) = 0.03
                    Prate(2) = 0.1
                    Prate(3) = 0.2
                    Prate(4) = 0.25
                    Prate(5) = 0.3
                    Prate(6) = 0.35
                    Prate(7) = 0.45
                    Daduce(1) = 0
                    Daduce(2) = 2520
                    Daduce(3) = 16920
                    Daduce(4) = 31920
                    Daduce(5) = 52920
                    Daduce(6) = 85920
                    Daduce(7) = 181920
                    For i = 1 To 7
                        ' Tax is (P − SBDK) × rate − deduction, and after-tax S = P − tax, so P =
                        ' (S − SBDK − d) / (1 − rate) + SBDK; S = 50000, SBDK = 10000 gives 40000
                        ' / 0.97 + 10000 ≈ 51237.11 in bracket 1.
                        Pre(i) = (Salary - SBDK - Daduce(i)) / (1 - Prate(i)) + SBDK
                    Next i
                    Maxvalue = ExcelApp.WorksheetFunction.Max(Pre(1), Pre(2), Pre(3), Pre(4), Pre(5), Pre(6), Pre(7))
                    Res = ""
                    If Val(NText8.Text) > 0 Then
                        Res = ""
                    End If
                    ' A candidate below SBDK is not shown, and NText2 receives Res instead.
                    If Maxvalue >= SBDK Then
                        NText4.Text = Format(Maxvalue, "")
                    Else
                        NText2.Text = Res
                    End If
                End If
            Catch ex As Exception
                ' TopMost is cleared so the message box is not hidden behind this form, then set
                ' again.
                Me.TopMost = False
                MsgBox(ex.Message)
                Me.TopMost = True
            End Try
        End If
    End Sub
End Class
