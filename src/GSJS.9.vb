Option Explicit On
Imports Microsoft.Office.Interop
Partial Public Class GSJS
    Inherits System.Windows.Forms.Form

    Private B5LTT1hMHCC As Boolean

    Private Sub BTN32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Selects As Excel.Range, RRR As Excel.Range, Rates As Decimal, YDKS As Decimal, Calculate As Decimal, UseInput As Decimal, MonthAverage As Decimal

        Try
            If RegisterCode = "" Then
                Me.Close()
                Call New ZCTIP().Show()
                Exit Sub
            ElseIf RegisterCode = "" Then
                Exit Sub
            End If

            Dim Ws As Excel.Application = ExcelApp
            ' Any selection that is not a cell range, such as a chart or shape, ends here
            ' silently.
            If TypeName(Ws.Selection) <> "Range" Then Exit Sub
            Selects = GetSelection(Nothing)
            If Selects Is Nothing Then Exit Sub
            ' The form is hidden while the question is open and shown again whatever the answer.
            ' Answering No exits before anything is written.
            Me.Hide()
            Dim Answer As MsgBoxResult = MsgBox("是否默认将最后工资按税前工资输入？", vbQuestion + vbYesNo, 友情提示)
            Me.Show()
            If Answer = vbNo Then
                Exit Sub
            End If
            Call GSxk(Me)
            CheckUsedRange(CType(Ws.ActiveSheet, Excel.Worksheet).UsedRange, 0)
            For Each RRR In Selects
                If InStr(对话框无模式代码块.GQ地址, CStr(RRR.Value)) > 0 Then
                    ' A value that passes the InStr check but is not numeric makes CDec throw. The
                    ' loop then stops in the Catch, and rows already written stay written.
                    UseInput = CDec(RRR.Value)
                    ' The monthly average only picks the bracket; the rate and quick deduction
                    ' then apply to the whole amount. For example, 60000 gives 5000 a month, which
                    ' is in the 10% bracket, so the tax is 60000 × 0.1 − 210 = 5790.
                    MonthAverage = UseInput / 12
                    ' Zero or negative amounts are skipped, and their neighbouring cell is left as
                    ' it was.
                    If MonthAverage > 0 Then
                        YDKS = MonthAverage '工资计算
                        ' Each upper bound belongs to its own bracket, so a monthly average of
                        ' exactly 3000 is still taxed at 3%.
                        If YDKS <= 3000 Then
                            Rates = 0.03D '税率
                            Calculate = 0
                        ElseIf YDKS <= 12000 Then
                            Rates = 0.1D
                            Calculate = 210
                        ElseIf YDKS <= 25000 Then
                            Rates = 0.2D
                            Calculate = 1410
                        ElseIf YDKS <= 35000 Then
                            Rates = 0.25D
                            Calculate = 2660
                        ElseIf YDKS <= 55000 Then
                            Rates = 0.3D
                            Calculate = 4410
                        ElseIf YDKS <= 80000 Then
                            Rates = 0.35D
                            Calculate = 7160
                        Else
                            Rates = 0.45D
                            Calculate = 15160
                        End If
                        ' The result overwrites whatever is in the cell to the right and is
                        ' rounded to two decimals. A one-column offset from a cell in the last
                        ' column raises an error, which goes to the Catch.
                        RRR.Offset(0, 1).Value = Ws.WorksheetFunction.Round(CDbl(UseInput * Rates - Calculate), 2) '计算后赋值
                    End If
                End If
            Next RRR
            Ws = Nothing
            Call 删除0_错误值_空行与列("$A$1")
            MsgBox(计算结算, vbInformation, 友情提示)

        Catch ex As Exception
            Call UnProtectSheet(Me, False)
            MsgBox(ex.Message)
            Call UnProtectSheet(Me, True)
        End Try
    End Sub

    Private Sub GSJS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        MsgBox("由于个税收入在不同的年份、地区都有不同的政策，所以请在税务申报时仔细核对计算结果。", vbInformation, 友情提示)
    End Sub

    Private Sub TextBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If ExcelApp.Workbooks.Count = 0 Then Exit Sub
            ' If the active cell is not numeric, the box keeps its text and nothing is
            ' recalculated.
            If IsNumeric(ExcelApp.ActiveCell.Value) Then
                CType(sender, TextBox).Text = CStr(ExcelApp.ActiveCell.Value)
                Call StarClick(sender, e)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GSJS_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call ShowToPic(Me)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If ExcelApp.Workbooks.Count = 0 Then Exit Sub
            If IsNumeric(ExcelApp.ActiveCell.Value) Then
                CType(sender, TextBox).Text = CStr(ExcelApp.ActiveCell.Value)
                Call SendClick(sender, e)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GSJS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' While B5LTT1hMHCC is True, text changes do not recalculate.
        If Not B5LTT1hMHCC Then
            Call SendClick(Me, e)
        End If
    End Sub

    Private Sub GSJS_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            Call SendClick(Me, e)
        End If
    End Sub

    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' While B5LTT1hMHCC is True, switching modes leaves the layout unchanged.
        If B5LTT1hMHCC Then Exit Sub
        If Me.NOption1.Checked Then
            Me.NLabel1.Text = "请选中一个或多个纳税人员工资所在的单元格"
            Me.NewLabel3.Text = "计算月应缴个人所得税额："
            Me.NLabel4.Visible = True
            Me.NText3.Visible = True
            Me.NLabel5.Visible = True
            Me.NLabel6.Visible = True
            Call ChangeLabelStyle(Me.ncozfkfs, True)
            Call ChangeLabelStyle(Me.NewButton4, True)
            Call ChangeLabelStyle(Me.NLabel7, True)
            Call ChangeLabelStyle(Me.NText7, True)
            Me.NewText4.Width = 100
        End If
        If Me.NewOption2.Checked Then
            Me.NewLabel2.Text = ""
            Me.NewLabel3.Text = ""
            Me.BTN1.Visible = False
            Call ChangeLabelStyle(Me.NText3, False)
            Call ChangeLabelStyle(Me.NText2, False)
            Call ChangeLabelStyle(Me.NText4, False)
            Me.ncozfkfs.Visible = False
            Call ChangeLabelStyle(Me.Nyjgs, False)
            Me.NLabel7.Visible = False
            Call ChangeLabelStyle(Me.NewButton1, False)
            Me.NewText4.Width = 200
        End If
        Call SendClick(Me, e)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call GSxk(Me)
    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Call ShowToPic(Me)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If CheckRight(17) >= 0 Then
            Call GSxk(Me)
            Call New QNYCXJ().Show()
        Else
            Dim HelpForm As New BZ With {.Tag = CallByName(sender, "", CallType.Get)}
            HelpForm.Show()
            Call GSxk(Me)
        End If
    End Sub

    Private Sub TextBox2_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If ExcelApp.Workbooks.Count = 0 Then Exit Sub
            If IsNumeric(ExcelApp.ActiveCell.Value) Then
                SalaryBox.Text = CStr(ExcelApp.ActiveCell.Value)
                Call TaxClick(sender, e)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
