' Computes income tax with a seven-bracket progressive table in Button1_Click: the selected radio
' option chooses a monthly calculation, an annual calculation that picks the bracket from the
' monthly average, or a reverse calculation of pre-tax pay from an after-tax amount. Rounding and
' the Max step go through the shared ExcelApp worksheet functions, and any exception goes to
' HandleError.
Imports System.Math
Imports Microsoft.Office.Interop.Excel
Imports System.Management
Imports IWshRuntimeLibrary
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Ionic.Zip
Imports System.Data.SqlClient

Partial Public Class GSJS
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' With an empty RegCode the ZCTIP dialog is shown and nothing is calculated.
        If RegCode = "" Then
            SetTopMost(Me, False)
            Dim A零2零34 As New ZCTIP
            A零2零34.ShowDialog()
            Exit Sub
        End If
        Try
            Dim 算, 税率, B, 个税, 月均, 税后, 起征 As Decimal
            Dim i As Short
            Dim 税前 As Decimal
            If Option1.Checked = True Then
                B = Val(Text1.Text) - Val(JS.Text)
                ' With B at or below zero, the tax, rate and quick deduction keep their Decimal
                ' default of zero, so zeros are written out. Example: B = 10000 falls in the 0.1
                ' bracket, giving 10000 × 0.1 − 210 = 790.
                If B > 0 Then
                    If B <= 3000 Then
                        税率 = 0.03
                        算 = 0
                    ElseIf B <= 12000 Then
                        税率 = 0.1
                        算 = 210
                    ElseIf B <= 25000 Then
                        税率 = 0.2
                        算 = 1410
                    ElseIf B <= 35000 Then
                        税率 = 0.25
                        算 = 2660
                    ElseIf B <= 55000 Then
                        税率 = 0.3
                        算 = 4410
                    ElseIf B <= 80000 Then
                        税率 = 0.35
                        算 = 7160
                    Else
                        税率 = 0.45
                        算 = 15160
                    End If
                    个税 = ExcelApp.WorksheetFunction.Round(B * 税率 - 算, 2)
                End If
                Text2.Text = Format(个税, 24324)
                Text3.Text = Format(税率, 421166)
                Text5.Text = Format(算, 5308)
            End If
            If Option2.Checked = True Then
                B = Val(Text1.Text) - Val(Text4.Text)
                月均 = B / 12
                ' The bracket comes from the monthly average, but the rate and the monthly quick
                ' deduction are applied to the whole B. Example: B = 120000 gives an average of
                ' 10000, so the tax is 120000 × 0.1 − 210 = 11790.
                If 月均 > 0 Then
                    If 月均 <= 3000 Then
                        税率 = 0.03
                        算 = 0
                    ElseIf 月均 <= 12000 Then
                        税率 = 0.1
                        算 = 210
                    ElseIf 月均 <= 25000 Then
                        税率 = 0.2
                        算 = 1410
                    ElseIf 月均 <= 35000 Then
                        税率 = 0.25
                        算 = 2660
                    ElseIf 月均 <= 55000 Then
                        税率 = 0.3
                        算 = 4410
                    ElseIf 月均 <= 80000 Then
                        税率 = 0.35
                        算 = 7160
                    Else
                        税率 = 0.45
                        算 = 15160
                    End If
                    个税 = ExcelApp.WorksheetFunction.Round(B * 税率 - 算, 2)
                End If
                Text2.Text = Format(个税, 24324)
                Text3.Text = Format(税率, 421166)
                Text5.Text = Format(算, 5308)
            End If
            ' Arrays run from 0 to 7, and only indices 1 to 7 are used.
            Dim 应发数(7), M速算(7), M税率(7) As Decimal
            If Option3.Checked = True Then
                税后 = Val(Text1.Text)
                起征 = Val(JS.Text)

                M税率(1) = 0.03
                M税率(2) = 0.1
                M税率(3) = 0.2
                M税率(4) = 0.25
                M税率(5) = 0.3
                M税率(6) = 0.35
                M税率(7) = 0.45
                M速算(1) = 0
                M速算(2) = 210
                M速算(3) = 1410
                M速算(4) = 2660
                M速算(5) = 4410
                M速算(6) = 7160
                M速算(7) = 15160

                ' Each bracket's tax formula is inverted, and the largest candidate is the pre-tax
                ' amount that matches. Example: with an after-tax amount of 10000 and a threshold
                ' of 5000, bracket 2 gives 4790 / 0.9 + 5000 ≈ 10322.22, and its tax of 322.22
                ' leaves exactly 10000.
                For i = 1 To 7
                    应发数(i) = (税后 - 起征 - M速算(i)) / (1 - M税率(i)) + 起征
                Next
                税前 = ExcelApp.WorksheetFunction.Max(应发数(1), 应发数(2), 应发数(3), 应发数(4), 应发数(5), 应发数(6), 应发数(7))
                ' A result below the threshold means no tax applies, so a fixed value is written
                ' instead of the formatted figure.
                If 税前 < 起征 Then
                    Text2.Text = 421178
                Else
                    Text2.Text = Format(税前, 24324)
                End If
            End If
        Catch ex As Exception
            ' TopMost is cleared so the error display isn't hidden behind this form, then set
            ' again.
            TopMost = False
            Call HandleError()
            TopMost = True
        End Try
    End Sub

    Private Sub NewOption2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewOption2.CheckedChanged
        newTZ()
    End Sub

    Private Sub TZ_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TZ()
    End Sub
End Class
