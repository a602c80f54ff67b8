' Handles the NewButton1 click by computing a bracketed tax from the form's text boxes, with the
' mode chosen by which option buttons are checked. The first two modes look up a rate and quick
' deduction and compute amount times rate minus deduction. The third works backwards from an
' after-tax amount to a gross figure. Every mode writes its amount to NewTextBox10, and any
' exception goes to HandleError.
Partial Public Class GSJS
    Inherits System.Windows.Forms.Form

    Private Sub CalculateTax(sender As System.Object, e As System.EventArgs) Handles NewButton1.Click
        Try
            Dim R As Decimal, PP As Decimal, WR As Decimal, BK As Decimal, Y As Decimal
            Dim XX1 As Decimal, YY1 As Decimal, ML As Decimal
            Dim X As Short
            If NewOption1.Checked Then
                ' Val treats blank or non-numeric text as 0. If YY1 is 0 or below, XX1, WR and BK
                ' stay 0 and zeros are shown. Example: 8500 minus 3500 gives 5000, which is in the
                ' 0.2 row, so 5000 × 0.2 − 555 = 445.
                YY1 = Val(NewTextBox1.Text) - Val(NewJS.Text)
                If YY1 > 0 Then
                    Select Case YY1
                        Case Is <= 1500
                            WR = 0.03
                            BK = 0
                        Case Is <= 4500
                            WR = 0.1
                            BK = 105
                        Case Is <= 9000
                            WR = 0.2
                            BK = 555
                        Case Is <= 35000
                            WR = 0.25
                            BK = 1005
                        Case Is <= 55000
                            WR = 0.3
                            BK = 2755
                        Case Is <= 80000
                            WR = 0.35
                            BK = 5505
                        Case Is > 80000
                            WR = 0.45
                            BK = 13505
                    End Select
                    XX1 = Globals.ThisAddIn.Application.WorksheetFunction.Round(YY1 * WR - BK, 2)
                End If
                NewTextBox10.Text = Format(XX1, "#,##0.00")
                NewText3.Text = Format(WR, "00.00%")
                NewTextBox12.Text = Format(BK, "##,###,###.00")
            End If
            If NewOption2.Checked Then
                YY1 = Val(NewTextBox1.Text) - Val(NewTextBox2.Text)
                ' The bracket is picked by the monthly average ML, but the rate and deduction
                ' apply to the full YY1. So 60000 gives ML 5000, and 60000 × 0.2 − 555 = 11445.
                ML = YY1 / 12
                If ML > 0 Then
                    Select Case ML
                        Case Is <= 1500
                            WR = 0.03
                            BK = 0
                        Case Is <= 4500
                            WR = 0.1
                            BK = 105
                        Case Is <= 9000
                            WR = 0.2
                            BK = 555
                        Case Is <= 35000
                            WR = 0.25
                            BK = 1005
                        Case Is <= 55000
                            WR = 0.3
                            BK = 2755
                        Case Is <= 80000
                            WR = 0.35
                            BK = 5505
                        Case Is > 80000
                            WR = 0.45
                            BK = 13505
                    End Select
                    XX1 = Globals.ThisAddIn.Application.WorksheetFunction.Round(YY1 * WR - BK, 2)
                End If
                NewTextBox10.Text = Format(XX1, "#,##0.00")
                NewTextBox11.Text = Format(WR, "00.00%")
                NewText4.Text = Format(BK, "##,###,###.00")
            End If
            Dim XX(7) As Decimal
            Dim YY(7) As Decimal
            Dim NX(7) As Decimal
            If NewOption3.Checked Then
                R = Val(NewTextBox1.Text)
                PP = Val(NewJS.Text)
                ' NX holds the rates and YY the deductions of the same seven rows as the Select
                ' Case tables, indexed 1 to 7 with element 0 unused.
                NX(1) = 0.03
                NX(2) = 0.1
                NX(3) = 0.2
                NX(4) = 0.25
                NX(5) = 0.3
                NX(6) = 0.35
                NX(7) = 0.45
                YY(1) = 0
                YY(2) = 105
                YY(3) = 555
                YY(4) = 1005
                YY(5) = 2755
                YY(6) = 5505
                YY(7) = 13505
                ' Each row solves R = x − ((x − PP) × rate − deduction) for x. With R 10000 and PP
                ' 3500, row 3 gives 5945 / 0.8 + 3500 = 10931.25, the largest candidate, and its
                ' taxable 7431.25 does fall in row 3.
                For X = 1 To 7
                    XX(X) = (R - PP - YY(X)) / (1 - NX(X)) + PP
                Next X
                Y = Globals.ThisAddIn.Application.WorksheetFunction.Max(XX(1), XX(2), XX(3), XX(4), XX(5), XX(6), XX(7))
                ' A largest candidate below PP means no tax applies, so a fixed message replaces
                ' the amount.
                If Y >= PP Then
                    NewTextBox10.Text = Format(Y, "#,##0.00")
                Else
                    NewTextBox10.Text = "无需纳税"
                End If
            End If
        Catch ex As Exception
            ' TopMost is cleared while HandleError runs and is always set to True afterwards.
            TopMost = False
            HandleError()
            TopMost = True
        End Try
    End Sub

End Class
