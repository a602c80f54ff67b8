' Works out the tax on a one-off annual bonus from numbers typed in or pulled from the active
' Excel cell. Double-clicking a label or pressing Button3 copies the active cell, as a number,
' into one input box. Editing tYCJ or tYFGZ recomputes tKCS as their difference. Button1 then
' reads tKCS and fills the rate, deduction, tax, net and monthly-average boxes. isSetting is
' shared with the change handler, which does no recalculation while the flag is True.
Partial Public Class QNYCXJ
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tB1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label

    Dim isSetting As Boolean

    Private Sub QNYCXJ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
        isSetting = False
    End Sub

    ''' <summary>
    ''' Returns False only when the check is enabled and the value exceeds the upper limit; a
    ''' disabled check passes every value.
    ''' </summary>
    Private Function 检查范围(ByVal 值 As Decimal, ByVal 上限 As Decimal, ByVal 启用 As Boolean) As Boolean
        Try
            If 启用 = False Then
                检查范围 = True
            ElseIf 值 > 上限 Then
                检查范围 = False
            Else
                检查范围 = True
            End If
        Catch ex As Exception
            HandleError()
        End Try
    End Function

    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click
        打开网页("")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        打开网页("")
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ShowHelp(Me)
    End Sub

    ''' <summary>
    ''' Fills tYCJ, which raises its TextChanged handler and so also refreshes tKCS.
    ''' </summary>
    Private Sub Label2_DoubleClick(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            添加数据到文本或者输入框(tYCJ, 表格数据处理(ExcelApp.ActiveCell.Value))
        Catch ex As Exception
            ' TopMost is dropped before Excel is activated and the message is shown, then restored
            ' once the box is dismissed.
            SetTopMost(Me, False)
            激活Excel()
            MsgBox("请选中一个有效的文本！")
            Me.TopMost = True
        End Try
    End Sub

    Private Sub Label2_DoubleClick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.DoubleClick
        Try
            添加数据到文本或者输入框(tYFGZ, 表格数据处理(ExcelApp.ActiveCell.Value))
        Catch ex As Exception
            输出调试(ex)
            SetTopMost(Me, False)
            激活Excel()
            MsgBox("请选中一个有效的文本！")
            Me.TopMost = True
        End Try
    End Sub

    Private Sub Label3_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.DoubleClick
        Try
            添加数据到文本或者输入框(tKCS, 表格数据处理(ExcelApp.ActiveCell.Value))
        Catch ex As Exception
            SetTopMost(Me, False)
            激活Excel()
            MsgBox("请选中一个有效的文本！")
            Me.TopMost = True
        End Try
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tYCJ.TextChanged, tYFGZ.TextChanged
        ' While isSetting is True, writes into these boxes leave tKCS untouched.
        If isSetting = True Then Exit Sub
        Try
            添加数据到文本或者输入框(tKCS, Math.Round(Val(tYCJ.Text) - Val(tYFGZ.Text), 3))
        Catch ex As Exception
            输出调试(ex)
            MsgBox("请选中一个有效的文本！")
        End Try
    End Sub

    ''' <summary>
    ''' Tax on a one-off annual bonus: the amount in tKCS (the bonus less tYFGZ) picks its bracket by its twelfth,
    ''' and the rate and quick deduction then apply once to the whole amount.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim 应税 As Decimal = CDec(Val(tKCS.Text))
        Dim 月均 As Decimal = 应税 / 12
        Dim 税率, 速算 As Decimal
        ' A zero or negative monthly average matches no bracket, so the rate and deduction stay 0
        ' and the tax is 0.00.
        If 月均 > 0 Then
            Select Case 月均
                Case Is <= 3000 : 税率 = 0.03D : 速算 = 0
                Case Is <= 12000 : 税率 = 0.1D : 速算 = 210
                Case Is <= 25000 : 税率 = 0.2D : 速算 = 1410
                Case Is <= 35000 : 税率 = 0.25D : 速算 = 2660
                Case Is <= 55000 : 税率 = 0.3D : 速算 = 4410
                Case Is <= 80000 : 税率 = 0.35D : 速算 = 7160
                Case Else : 税率 = 0.45D : 速算 = 15160
            End Select
        End If
        ' For example, 144000 gives a monthly average of 12000, which falls in the 10% bracket
        ' with a deduction of 210, so the tax is 14400 - 210 = 14190.
        Dim 税额 As Decimal = Math.Round(应税 * 税率 - 速算, 2)
        tSDE.Text = Format(税额, "0.00")
        tA.Text = Format(税率, "0%")
        tB.Text = Format(速算, "0.00")
        ' The net amount takes the tax from tYCJ, not from the taxable amount in tKCS.
        tA1.Text = Format(Val(tYCJ.Text) - 税额, "0.00")
        tB1.Text = Format(月均, "0.00")
    End Sub

    Private Sub 打开网页(ByVal 网址 As String)
        Process.Start(网址)
    End Sub

    Private Sub 添加数据到文本或者输入框(ByVal 框 As Object, ByVal 数据 As Object)
        框.Text = CStr(数据)
    End Sub

    ''' <summary>A cell value as a number for the boxes; text that is not a number throws.</summary>
    Private Function 表格数据处理(ByVal 值 As Object) As Decimal
        ' An empty cell gives Nothing, which CDec turns into 0.
        Return CDec(值)
    End Function

    Private Sub 输出调试(ByVal ex As Exception)
        Debug.WriteLine(ex.ToString())
    End Sub

    Private Sub 激活Excel()
        ' When no workbook is open, the null-conditional call does nothing.
        ExcelApp.ActiveWorkbook?.Activate()
    End Sub

End Class
