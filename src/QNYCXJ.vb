Partial Public Class QNYCXJ
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tB1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label

    Dim isSetting As Boolean

    Private Sub QNYCXJ_Load(sender As Object, e As EventArgs)
        Me.Icon = GetFormIcon(Me)
        isSetting = False
    End Sub

    ''' <summary>
    ''' A disabled check always passes, and a value equal to the limit passes; only a value strictly
    ''' above it fails. If the catch runs, the function returns the Boolean default, False.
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

    Private Sub Label14_Click(sender As Object, e As EventArgs)
        打开网页("")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        打开网页("")
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ShowHelp(Me)
    End Sub

    Private Sub Label2_DoubleClick(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            添加数据到文本或者输入框(tYCJ, 表格数据处理(ExcelApp.ActiveCell.Value))
        Catch ex As Exception
            临时置于最上(Me, False)
            主窗体.激活Excel()
            ' Top-most is dropped and Excel activated first, so the message shows over the
            ' worksheet.
            MsgBox("请选中一个有效的文本！")
            ' Restored to True whatever it was before.
            Me.TopMost = True
        End Try
    End Sub

    Private Sub Label2_DoubleClick_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            添加数据到文本或者输入框(tYFGZ, 表格数据处理(ExcelApp.ActiveCell.Value))
        Catch ex As Exception
            输出调试(ex)
            临时置于最上(Me, False)
            主窗体.激活Excel()
            MsgBox("请选中一个有效的文本！")
            Me.TopMost = True
        End Try
    End Sub

    Private Sub Label3_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            添加数据到文本或者输入框(Me, 表格数据处理(ExcelApp.ActiveCell.Value))
        Catch ex As Exception
            临时置于最上(Me, False)
            主窗体.激活Excel()
            MsgBox("请选中一个有效的文本！")
            Me.TopMost = True
        End Try
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' No recalculation while isSetting is True; Load clears it.
        If isSetting = True Then Exit Sub
        ' Val reads the leading number of each box and gives 0 for empty or non-numeric text. The
        ' difference is rounded to 3 places, so 12.3456 - 2.1 gives 10.246.
        Try
            添加数据到文本或者输入框(tKCS, Math.Round(Val(tYCJ.Text) - Val(tYFGZ.Text), 3))
        Catch ex As Exception
            输出调试(ex)
            MsgBox("请选中一个有效的文本！")
        End Try
    End Sub

End Class
