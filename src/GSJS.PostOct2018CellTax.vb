' Computes a value into the column to the right of each selected numeric Excel cell. It uses a
' deduction amount typed into JS and one of three modes picked by option buttons. Modes one and
' two apply a seven-band rate table with fixed subtractions to the amount above the deduction.
' Mode three works backwards from a given amount to the largest gross figure across the bands. The
' click handler confirms, closes the form, backs up the used range, writes results, then records
' an undo step, so the backup always precedes any cell write.
Imports Microsoft.Office.Interop
Partial Public Class GSJS
    Inherits System.Windows.Forms.Form

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            ' If the registration code is empty, the form stops being topmost so the ZCTIP dialog
            ' can appear above it, and nothing is computed.
            If RegCode = "" Then
                Call SetTopMost(Me, False)
                Dim f As New ZCTIP
                f.ShowDialog()
                Exit Sub
            End If
            If RegCode = "" Then Exit Sub
            Dim lx, si As Int32
            Dim p, x, y, s, r, sek, mxsek As Decimal
            Dim rng As Excel.Range
            Dim Rate(7) As Decimal
            Dim ksek(7) As Decimal
            Dim wksek(7) As Decimal
            ' Val reads only leading numeric text, so a blank or non-numeric entry gives a
            ' deduction of zero.
            p = CDec(Val(JS.Text))
            ' If no option is checked, lx stays zero and no cell is written, yet the backup and
            ' undo steps still run.
            If Option1.Checked Then lx = 1
            If Option2.Checked Then lx = 2
            If Option3.Checked = True Then lx = 3
            With ExcelApp
                If TypeName(.Selection) <> GetResourceText(2048) Then Exit Sub
                rng = GetSelection(Nothing)
                Call SetTopMost(Me, False)
                ' Topmost is dropped around the confirmation so the message box is not hidden
                ' behind the form, then restored.
                si = MsgBox(GetText(421204), vbQuestion + vbYesNo, GetText(760))
                Call SetTopMost(Me, True)
                If si = vbNo Then Exit Sub
                Me.Close()
                ' The whole used range is backed up before any output cell changes, which the
                ' later SaveUndo call relies on.
                Call BackupRange(CType(.ActiveSheet, Excel.Worksheet).UsedRange, 0)
                For Each cell As Excel.Range In rng
                    ' Only cells whose value type name appears in the resource list are processed;
                    ' other cells and their right-hand neighbours are left untouched.
                    If InStr(GetResourceText(382334), TypeName(cell.Value)) > 0 Then
                        If lx = 1 Then
                            s = CDec(cell.Value - p)
                            If s > 0 Then
                                ' Example: value 10000 and deduction 5000 give s 5000, which falls
                                ' in the second band, so the result is 5000 * 0.1 - 210 = 290.
                                Select Case s
                                    Case Is <= 3000 : x = 0.03D : sek = 0
                                    Case Is <= 12000 : x = 0.1D : sek = 210
                                    Case Is <= 25000 : x = 0.2D : sek = 1410
                                    Case Is <= 35000 : x = 0.25D : sek = 2660
                                    Case Is <= 55000 : x = 0.3D : sek = 4410
                                    Case Is <= 80000 : x = 0.35D : sek = 7160
                                    Case Is > 80000 : x = 0.45D : sek = 15160
                                End Select
                                cell.Offset(0, 1).Value = .WorksheetFunction.Round(CDbl(s * x - sek), 2)
                            End If
                        End If
                        If lx = 2 Then
                            s = CDec(cell.Value - p)
                            ' The band is chosen by one twelfth of the excess, but the rate and
                            ' subtraction are applied to the full excess: s 36000 gives r 3000,
                            ' the first band, so the result is 1080.
                            r = s / 12
                            If r > 0 Then
                                Select Case r
                                    Case Is <= 3000 : x = 0.03D : sek = 0
                                    Case Is <= 12000 : x = 0.1D : sek = 210
                                    Case Is <= 25000 : x = 0.2D : sek = 1410
                                    Case Is <= 35000 : x = 0.25D : sek = 2660
                                    Case Is <= 55000 : x = 0.3D : sek = 4410
                                    Case Is <= 80000 : x = 0.35D : sek = 7160
                                    Case Is > 80000 : x = 0.45D : sek = 15160
                                End Select
                                cell.Offset(0, 1).Value = .WorksheetFunction.Round(CDbl(s * x - sek), 2)
                            End If
                        End If
                        If lx = 3 Then
                            y = CDec(cell.Value)
                            Rate(1) = 0.03D : Rate(2) = 0.1D : Rate(3) = 0.2D : Rate(4) = 0.25D : Rate(5) = 0.3D
                            Rate(6) = 0.35D : Rate(7) = 0.45D
                            ksek(1) = 0 : ksek(2) = 210 : ksek(3) = 1410 : ksek(4) = 2660 : ksek(5) = 4410
                            ksek(6) = 7160 : ksek(7) = 15160
                            ' Each band inverts the first-mode formula: with deduction 5000 and y
                            ' 9710, band two gives (9710 - 5000 - 210) / 0.9 + 5000 = 10000, whose
                            ' first-mode result of 290 leaves 9710.
                            For si = 1 To 7
                                wksek(si) = (y - p - ksek(si)) / (1 - Rate(si)) + p
                            Next
                            ' The largest candidate across all seven bands is taken as the gross
                            ' figure.
                            mxsek = CDec(.WorksheetFunction.Max(wksek(1), wksek(2), wksek(3), wksek(4), wksek(5), wksek(6), wksek(7)))
                            ' A maximum below the deduction means no band fits, so a resource
                            ' message is written instead of a number.
                            If mxsek >= p Then
                                cell.Offset(0, 1).Value = .WorksheetFunction.Round(CDbl(mxsek), 2)
                            Else
                                cell.Offset(0, 1).Value = GetResourceText(421178)
                            End If
                        End If
                    End If
                Next
            End With
            Call SaveUndo(GetResourceText(421432)) : MsgBox(GetText(421452), 0 + 64, GetText(760))
        Catch ex As Exception
            ' Topmost is dropped while the error is handled so any dialog is not hidden behind the
            ' form.
            SetTopMost(Me, False) : HandleError() : SetTopMost(Me, True)
        End Try
    End Sub

    Private Sub JS_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles JS.Enter
        Call TZ()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Option3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option3.Click
        Call TZ()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' This only releases the topmost state; the form stays open.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call SetTopMost(Me, False)
    End Sub

    Private Sub Option1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option1.Click
        Call TZ()
    End Sub

    Private Sub Button4_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Button4.LinkClicked
        MsgBox(GetText(421468), 0 + 64, GetResourceText(760))
    End Sub
End Class
