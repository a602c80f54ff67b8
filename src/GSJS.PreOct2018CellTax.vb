' Computes individual income tax for each numeric cell in the current Excel selection and writes
' the result into the cell to its right. The threshold comes from TextBox1, and the three radio
' buttons choose monthly tax, tax with the bracket chosen from one-twelfth of the amount, or a
' reverse calculation of the gross amount from an after-tax amount. The sheet's used range is
' backed up before any cell is written. SaveUndo runs only after the loop finishes, and any
' exception goes to RestoreExcelState and HandleError.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop.Excel

Partial Public Class GSJS
    Inherits System.Windows.Forms.Form

    Private Sub NewButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton3.Click
        Try
            Dim i As Integer
            Dim JC, SDS, BQSDS, SB, YJS, SL, KCS, arr(7), ljsdse(7), ajskce(7) As Decimal
            Dim YF As Integer
            Dim HH As Range
            Dim rrr As Range
            ' Val turns blank or non-numeric text into 0, so the threshold then becomes zero.
            SB = CDec(Val(TextBox1.Text)) '个税起征点
            ' If no radio button is checked, YF stays 0, no branch runs, and the completion
            ' message still appears.
            If Me.RadioButton1.Checked Then
                YF = 1
            End If
            If Me.RadioButton2.Checked Then
                YF = 2
            End If
            If Me.RadioButton3.Checked Then
                YF = 3
            End If

            With Globals.ThisAddIn.Application
                If TypeName(.Selection) <> "Range" Then Exit Sub
                HH = GetSelection(Nothing)
                Me.Hide()
                ' The form is hidden while the dialog is open; a result of 7 (vbNo) cancels before
                ' anything is backed up or written.
                i = MsgBox("是否进行单项计算！", vbQuestion + vbYesNo, "提示")
                Me.Show()
                If i = 7 Then Exit Sub
                SetTopMost(Me, False)
                BackupRange(CType(.ActiveSheet, Worksheet).UsedRange, 0)

                For Each rrr In HH
                    ' Only cells that Excel reports as Double are processed; text, blanks, dates
                    ' and errors are skipped.
                    If InStr("Double", TypeName(rrr.Value), CompareMethod.Binary) > 0 Then
                        If YF = 1 Then
                            BQSDS = CDec(rrr.Value - SB)
                            ' Amounts at or below the threshold write nothing, so the right-hand
                            ' cell keeps its old content.
                            If BQSDS > 0 Then
                                ' Quick-deduction table: with threshold 3500, a value of 8000
                                ' gives 4500, which falls in the 10% bracket, so the tax is
                                ' 4500*0.1-105 = 345.
                                Select Case BQSDS
                                    Case Is <= 1500
                                        SL = 0.03
                                        KCS = 0
                                    Case Is <= 4500
                                        SL = 0.1
                                        KCS = 105
                                    Case Is <= 9000
                                        SL = 0.2
                                        KCS = 555
                                    Case Is <= 35000
                                        SL = 0.25
                                        KCS = 1005
                                    Case Is <= 55000
                                        SL = 0.3
                                        KCS = 2755
                                    Case Is <= 80000
                                        SL = 0.35
                                        KCS = 5505
                                    Case Is > 80000
                                        SL = 0.45
                                        KCS = 13505
                                End Select
                                rrr.Offset(0, 1).Value = .WorksheetFunction.Round(BQSDS * SL - KCS, 2)
                            End If
                        End If

                        If YF = 2 Then
                            BQSDS = CDec(rrr.Value - SB)
                            ' The bracket is chosen from one-twelfth of the amount, but the rate
                            ' and deduction are applied once to the whole amount. For example,
                            ' 60000 over the threshold gives 5000, which is the 20% bracket, so
                            ' the tax is 60000*0.2-555 = 11445.
                            SDS = BQSDS / 12 '求得应纳数
                            If SDS > 0 Then
                                Select Case SDS
                                    Case Is <= 1500
                                        SL = 0.03
                                        KCS = 0
                                    Case Is <= 4500
                                        SL = 0.1
                                        KCS = 105
                                    Case Is <= 9000
                                        SL = 0.2
                                        KCS = 555
                                    Case Is <= 35000
                                        SL = 0.25
                                        KCS = 1005
                                    Case Is <= 55000
                                        SL = 0.3
                                        KCS = 2755
                                    Case Is <= 80000
                                        SL = 0.35
                                        KCS = 5505
                                    Case Is > 80000
                                        SL = 0.45
                                        KCS = 13505
                                End Select
                                rrr.Offset(0, 1).Value = .WorksheetFunction.Round(BQSDS * SL - KCS, 2)
                            End If
                        End If

                        ' Index 0 of the three arrays is unused; brackets are numbered 1 to 7.
                        If YF = 3 Then
                            YJS = CDec(rrr.Value)
                            arr(1) = 0.03
                            arr(2) = 0.1
                            arr(3) = 0.2
                            arr(4) = 0.25
                            arr(5) = 0.3
                            arr(6) = 0.35
                            arr(7) = 0.45
                            ajskce(1) = 0
                            ajskce(2) = 105
                            ajskce(3) = 555
                            ajskce(4) = 1005
                            ajskce(5) = 2755
                            ajskce(6) = 5505
                            ajskce(7) = 13505
                            For i = 1 To 7
                                ' This inverts after-tax = gross - ((gross-SB)*rate - deduction)
                                ' for each bracket. For an after-tax value of 7655 with SB 3500,
                                ' bracket 2 gives 4050/0.9+3500 = 8000.
                                ljsdse(i) = (YJS - SB - ajskce(i)) / (1 - arr(i)) + SB
                            Next
                            ' In the 7655 example, the candidates are 7783.5, 8000, 8000 and 7700
                            ' and below, so the largest, 8000, is the result, and it taxes back to
                            ' 345.
                            JC = .WorksheetFunction.Max(ljsdse(1), ljsdse(2), ljsdse(3), ljsdse(4), ljsdse(5), ljsdse(6), ljsdse(7))
                            ' This happens when the after-tax value is below the threshold. An
                            ' input of 3000 gives at most about 2984.5, so a text message is
                            ' written instead of a number.
                            If JC < SB Then
                                rrr.Offset(0, 1).Value = "全年所得低于3500元，不需要纳税！"
                            Else
                                rrr.Offset(0, 1).Value = .WorksheetFunction.Round(JC, 2)
                            End If
                        End If
                    End If
                Next
            End With
            ' This is reached only when no exception occurred; failures take the Catch path
            ' instead.
            SaveUndo("")
            MsgBox("计算完成！", vbInformation, "提示")
        Catch ex As Exception
            TopMost = False
            RestoreExcelState()
            HandleError()
        End Try
    End Sub
End Class
