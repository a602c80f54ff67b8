' Computes personal income tax from Excel cell values and ties the dialog's buttons, text boxes
' and option buttons to that calculation. The batch button treats each matching selected cell as
' an annual amount. It picks a rate and deduction from that amount's monthly average and writes
' the rounded tax one column to the right, backing up the used range first and recording undo
' last. Clicks and focus loss on the text boxes copy the active cell's numeric value into the
' dialog and rerun the single calculation, as do Enter, form text changes and mode switches. The
' shared SuppressRefresh flag gates the text-change and mode-switch handlers.
Option Explicit On
Imports Microsoft.Office.Interop
Partial Public Class GSJS
    Inherits System.Windows.Forms.Form

    Private SuppressRefresh As Boolean

    Private Sub BTN32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN32.Click
        Dim Selects As Excel.Range, RRR As Excel.Range, Rates As Decimal, YDKS As Decimal, Calculate As Decimal, UseInput As Decimal, MonthAverage As Decimal

        Try
            ' A blank registration code closes this dialog and opens ZCTIP instead, so nothing
            ' below runs.
            If RegCode = "" Then
                Me.Close()
                Call New ZCTIP().Show()
                Exit Sub
            ElseIf RegCode = "" Then
                Exit Sub
            End If

            Dim Ws As Excel.Application = ExcelApp
            ' The selection can be a chart or shape, so this check stops before GetSelection when
            ' it is not a cell range.
            If TypeName(Ws.Selection) <> "Range" Then Exit Sub
            Selects = GetSelection(Nothing)
            If Selects Is Nothing Then Exit Sub
            ' The form is hidden while the question is open and shown again afterwards; answering
            ' No leaves the sheet untouched.
            Me.Hide()
            Dim Answer As MsgBoxResult = MsgBox("是否默认将最后工资按税前工资输入？", vbQuestion + vbYesNo, 友情提示)
            Me.Show()
            If Answer = vbNo Then
                Exit Sub
            End If
            Call SetTopMost(Me, False)
            ' The whole used range of the active sheet is backed up before any cell is written.
            BackupRange(CType(Ws.ActiveSheet, Excel.Worksheet).UsedRange, 0)
            For Each RRR In Selects
                ' Only cells whose value text is found inside GQ地址 are processed; a non-numeric
                ' one makes CDec throw, which ends the loop in Catch with earlier cells already
                ' written.
                If InStr(对话框无模式代码块.GQ地址, CStr(RRR.Value)) > 0 Then
                    UseInput = CDec(RRR.Value)
                    ' The bracket is chosen from the monthly average but applied to the full
                    ' value, e.g. 120000 gives 10000, the 10% bracket with deduction 210, so
                    ' 120000 × 0.1 − 210 = 11790.
                    MonthAverage = UseInput / 12
                    ' Zero and negative values skip the calculation and leave the neighbouring
                    ' cell as it was.
                    If MonthAverage > 0 Then
                        YDKS = MonthAverage '工资计算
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
                        ' Excel's ROUND keeps two decimals, and the result overwrites whatever is
                        ' in the next column.
                        RRR.Offset(0, 1).Value = Ws.WorksheetFunction.Round(CDbl(UseInput * Rates - Calculate), 2) '计算后赋值
                    End If
                End If
            Next RRR
            Ws = Nothing
            ' The undo record is saved only after every selected cell has been handled.
            Call SaveUndo("$A$1")
            MsgBox(计算结算, vbInformation, 友情提示)

        Catch ex As Exception
            ' Top-most is dropped so the error box is not hidden behind the dialog, then restored.
            Call SetTopMost(Me, False)
            MsgBox(ex.Message)
            Call SetTopMost(Me, True)
        End Try
    End Sub

    Private Sub GSJS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        MsgBox("由于个税收入在不同的年份、地区都有不同的政策，所以请在税务申报时仔细核对计算结果。", vbInformation, 友情提示)
    End Sub

    Private Sub TextBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.MouseClick
        Try
            If ExcelApp.Workbooks.Count = 0 Then Exit Sub
            ' A non-numeric active cell leaves the text box and result unchanged.
            If IsNumeric(ExcelApp.ActiveCell.Value) Then
                CType(sender, TextBox).Text = CStr(ExcelApp.ActiveCell.Value)
                Call CalculateTax(sender, e)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GSJS_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseClick
        Call ShowToPic(Me)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        Try
            If ExcelApp.Workbooks.Count = 0 Then Exit Sub
            If IsNumeric(ExcelApp.ActiveCell.Value) Then
                CType(sender, TextBox).Text = CStr(ExcelApp.ActiveCell.Value)
                Call CalculateTax(sender, e)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GSJS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        ' While SuppressRefresh is True, text changes do not recalculate.
        If Not SuppressRefresh Then
            Call CalculateTax(Me, e)
        End If
    End Sub

    Private Sub GSJS_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Only the Enter character triggers a recalculation; other keys pass through.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            Call CalculateTax(Me, e)
        End If
    End Sub

    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        ' While SuppressRefresh is True, switching modes leaves the layout unchanged.
        If SuppressRefresh Then Exit Sub
        ' The two option checks are independent, and the recalculation at the end runs whichever
        ' layout was applied.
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
        Call CalculateTax(Me, e)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Call SetTopMost(Me, False)
    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Call ShowToPic(Me)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' A non-negative result from CheckRight opens QNYCXJ; otherwise the BZ help form opens,
        ' carrying the clicked control's Tag, read late-bound.
        If CheckRight(17) >= 0 Then
            Call SetTopMost(Me, False)
            Call New QNYCXJ().Show()
        Else
            Dim HelpForm As New BZ With {.Tag = CallByName(sender, "Tag", CallType.Get)}
            HelpForm.Show()
            Call SetTopMost(Me, False)
        End If
    End Sub

    Private Sub TextBox2_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.MouseClick
        Try
            If ExcelApp.Workbooks.Count = 0 Then Exit Sub
            If IsNumeric(ExcelApp.ActiveCell.Value) Then
                ' The value goes into NText1 rather than the clicked box, and CalBtn_Click then
                ' uses it.
                NText1.Text = CStr(ExcelApp.ActiveCell.Value)
                Call CalBtn_Click(sender, e)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>Shows or hides a control of the layout that an option switches.</summary>
    Private Sub ChangeLabelStyle(ByVal c As Control, ByVal shown As Boolean)
        c.Visible = shown
    End Sub

    ''' <summary>Puts a picture of the dialog on the clipboard.</summary>
    Private Sub ShowToPic(ByVal f As Form)
        ' The bitmap matches the form's outer size including borders and is disposed when the
        ' Using block ends.
        Using bmp As New Bitmap(f.Width, f.Height)
            f.DrawToBitmap(bmp, New Rectangle(0, 0, f.Width, f.Height))
            Clipboard.SetImage(bmp)
        End Using
    End Sub

    ' Named texts of this piece; their words are not in the sources, so they stay blank as stripped texts do.
    Private ReadOnly 友情提示 As String = ""
    Private ReadOnly 计算结算 As String = ""

    ''' <summary>
    ''' Holds the shared GQ地址 text that the batch button searches for each selected cell's value.
    ''' </summary>
    Private NotInheritable Class 对话框无模式代码块
        Friend Shared ReadOnly GQ地址 As String = ""
    End Class
End Class
