' Computes progressive income tax from amounts in Excel and in the form's text boxes. The first
' handler walks the selected cells and writes into each cell's right-hand neighbour either the tax
' on a taxable amount or the pre-tax amount worked back from an after-tax amount, with a
' per-period allowance subtracted first. The second handler computes the tax on one annual amount,
' choosing the bracket from a twelfth of it. Both handlers compute only when RegCode is non-empty;
' otherwise they close the form and show ZCTIP.
Option Strict Off
Imports System.Math
Imports Microsoft.Office.Core
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Partial Public Class GSJS

    Inherits System.Windows.Forms.Form

    Private Sub TXBJS_GX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXBJS_GX.Click

        Try
            ' With no registration code the form closes, ZCTIP is shown instead, and nothing is
            ' computed.
            If RegCode = "" Then
                Me.Close()
                Dim v As New ZCTIP
                v.Show()
                Exit Sub
            Else

                If RegCode = "" Then
                    Exit Sub
                Else

                    ' The allowance scales with the number of periods; for example SelectedIndex 2
                    ' and TextBox2 "5000" give 3 periods and an Exempt of 15000. Val turns
                    ' non-numeric text into 0.
                    Dim T_Count As Integer = comYF.SelectedIndex + 1
                    Dim Exempt As Decimal = Val(TextBox2.Text) * T_Count    '设定免税额度
                    Dim TAXPERSON(7) As Decimal '速算扣除数
                    Dim TAXItem(7) As Decimal '税率
                    Dim Taxpx(7) As Decimal '各税率档反算的结果
                    Dim i As Integer
                    Dim tax As Decimal '应纳税所得额
                    Dim pa As Decimal '税率
                    Dim kc As Decimal '速算扣除数
                    Dim gross As Decimal '税后数据
                    Dim maxTax As Decimal

                    Dim colc As Integer  '选择的数据的列标数

                    ' If neither option is checked, colc stays 0 and the loop writes nothing; if
                    ' both are checked, the later line wins and colc is 3.
                    If TF列选择.Checked Then colc = 1
                    If TF列选择2.Checked Then colc = 3

                    Dim p As Microsoft.Office.Interop.Excel.Application '遍历使用的
                    p = Globals.ThisAddIn.Application
                    ' Only a Range selection can be iterated cell by cell, so any other selection
                    ' ends the handler quietly.
                    If TypeName(p.Selection) <> "Range" Then Exit Sub
                    Dim sl As Microsoft.Office.Interop.Excel.Range
                    sl = GetSelection(Nothing)
                    If sl Is Nothing Then Exit Sub
                    ' The form is hidden so the confirmation box below is not covered by it.
                    Me.Hide()

                    Dim pc As String = 得到文字("422026")
                    If colc = 3 Then pc = 得到文字("422048")

                    Dim tcq As Integer

                    tcq = MsgBox(得到文字("422068") & pc & 得到文字("422130"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, 得到文字("760"))

                    SetTopMost(Me, True)
                    ' No leaves the sheet unchanged.
                    If tcq = vbNo Then Exit Sub
                    Me.Close()
                    ' The used range is backed up once, before any neighbour cell is written, so
                    ' every change in the loop happens after the backup.
                    BackupRange(CType(p.ActiveSheet, Excel.Worksheet).UsedRange, 0)

                    For Each CEL As Excel.Range In sl
                        ' Only cells whose type name occurs in the looked-up string are processed;
                        ' the rest are skipped.
                        If InStr(得到文字("382334"), TypeName(CEL.Value)) <= 0 Then Continue For

                        If colc = 1 Then

                            ' Example with Exempt 0: a cell holding 60000 falls in the 10% bracket
                            ' with deduction 2520, so 60000*0.1-2520 = 3480 is written. Amounts at
                            ' or below the allowance leave the neighbour cell untouched.
                            tax = CEL.Value - Exempt

                            If tax > 0 Then

                                If tax <= 36000 Then
                                    pa = 3 / 100
                                    kc = 0
                                ElseIf tax <= 144000 Then
                                    pa = 10 / 100
                                    kc = 2520
                                ElseIf tax <= 300000 Then
                                    pa = 20 / 100
                                    kc = 16920
                                ElseIf tax <= 420000 Then
                                    pa = 25 / 100
                                    kc = 31920
                                ElseIf tax <= 660000 Then
                                    pa = 30 / 100
                                    kc = 52920
                                ElseIf tax <= 960000 Then
                                    pa = 35 / 100
                                    kc = 85920
                                Else
                                    pa = 45 / 100
                                    kc = 181920
                                End If

                                ' The result overwrites whatever the cell to the right already
                                ' holds.
                                CEL.Offset(0, 1).Value = p.WorksheetFunction.Round(tax * pa - kc, 2)

                            End If

                        End If

                        If colc = 3 Then

                            gross = CEL.Value

                            TAXItem(1) = 3 / 100
                            TAXItem(2) = 10 / 100
                            TAXItem(3) = 20 / 100
                            TAXItem(4) = 25 / 100
                            TAXItem(5) = 30 / 100
                            TAXItem(6) = 35 / 100
                            TAXItem(7) = 45 / 100

                            TAXPERSON(1) = 0
                            TAXPERSON(2) = 2520
                            TAXPERSON(3) = 16920
                            TAXPERSON(4) = 31920
                            TAXPERSON(5) = 52920
                            TAXPERSON(6) = 85920
                            TAXPERSON(7) = 181920

                            ' Each candidate solves gross = pre - ((pre - Exempt)*rate -
                            ' deduction) for pre, assuming one bracket. The largest candidate is
                            ' the consistent one: with gross 30000 and Exempt 0, the 3% bracket
                            ' gives 30927.84 and the 10% bracket gives 30533.33. 30927.84 taxed at
                            ' 3% leaves exactly 30000.
                            For i = 1 To 7
                                Taxpx(i) = (gross - Exempt - TAXPERSON(i)) / (1 - TAXItem(i)) + Exempt
                            Next

                            maxTax = p.WorksheetFunction.Max(Taxpx(1), Taxpx(2), Taxpx(3), Taxpx(4), Taxpx(5), Taxpx(6), Taxpx(7))

                            ' When gross is below the allowance, every candidate falls below
                            ' Exempt, so a looked-up text is written instead of a number.
                            If maxTax < Exempt Then
                                CEL.Offset(0, 1).Value = 得到文字("421178")
                            Else
                                CEL.Offset(0, 1).Value = p.WorksheetFunction.Round(maxTax, 2)
                            End If

                        End If

                    Next CEL

                    ' Drops the reference to the Excel application before the completion messages
                    ' are shown.
                    p = Nothing
                    ShowTip(得到文字("422280"))
                    MsgBox(得到文字("422304"), MsgBoxStyle.Information, 得到文字("760"))

                End If

            End If

        Catch ex As Exception
            TopMost = False
            MsgBox(ex.ToString)
            SetTopMost(Me, True)
        End Try


    End Sub

    ''' <summary>
    ''' The annual amount is divided by 12 only to pick a bracket from the monthly table. The rate
    ''' and deduction are then applied once to the full amount. For example, 60000 gives 5000 a
    ''' month, hence 10% and 210, so 60000*0.1-210 = 5790.
    ''' </summary>
    Private Sub TXBJS_SJ1_GX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXBJS_SJ1_GX.Click
        If RegCode = "" Then
            Me.Close()
            Dim v As New ZCTIP
            v.Show()
            Exit Sub
        Else

            If RegCode = "" Then
            Else

                Try

                    Dim bRR As Decimal
                    Dim bbe, k, p, aa As Decimal

                    bRR = Val(QNtext1.Text)

                    k = bRR / 12

                    ' For zero, negative or non-numeric input, p, aa and bbe keep their default 0,
                    ' so the boxes show 0.00 and 0%.
                    If k > 0 Then
                        If k <= 3000 Then
                            aa = 3.0 / 100
                            bbe = 0
                        ElseIf k <= 12000 Then
                            aa = 10.0 / 100
                            bbe = 210
                        ElseIf k <= 25000 Then
                            aa = 20.0 / 100
                            bbe = 1410
                        ElseIf k <= 35000 Then
                            aa = 25.0 / 100
                            bbe = 2660
                        ElseIf k <= 55000 Then
                            aa = 30.0 / 100
                            bbe = 4410
                        ElseIf k <= 80000 Then
                            aa = 35.0 / 100
                            bbe = 7160
                        Else
                            aa = 45.0 / 100
                            bbe = 15160
                        End If

                        p = Globals.ThisAddIn.Application.WorksheetFunction.Round(bRR * aa - bbe, 2)

                    End If

                    ' The tax, the rate as a percentage and the deduction are written to three
                    ' separate text boxes. The deduction uses a format string that is looked up.
                    QNText2.Text = Format(p, "0.00")
                    QNText3.Text = Format(aa, "0%")
                    QNText4.Text = Format(bbe, 得到文字("5308"))

                Catch ex As Exception
                    TopMost = False
                    MsgBox(ex.ToString)
                    SetTopMost(Me, True)

                End Try

            End If
        End If

    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

End Class
