Partial Public Class GSZS
    Inherits System.Windows.Forms.Form

    Private Sub 关闭_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        跳转(1)
    End Sub

    Private Sub LinkLabel2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        跳转(2)
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        跳转(3)
    End Sub

    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        ' Passes the form, not the text box, as sender.
        LinkLabel1_Click(Me, e)
    End Sub
    Private Sub LinkLabel2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LinkLabel2_Click(Me, e)
    End Sub
    Private Sub LinkLabel5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LinkLabel5_Click(Me, e)
    End Sub

    Private Sub 公式链接_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim F As String = ""

        Dim txt As Object = sender.Tag
        ' An unmatched or missing Tag leaves F empty, so nothing is written and the dialog just
        ' closes.
        Select Case txt
            Case "乘法"
                F = "=ROUND(ROUND(ActiveCell.Offset(,-3),2)*ROUND(ActiveCell.Offset(,-2),2),2)"
            Case "加法"
                F = "=SUM(ActiveCell.Offset(,-10):ActiveCell.Offset(,-1))"
        End Select
        If F <> "" Then
            ' InStr returns 0 only when the name is absent, so any full path that contains this
            ' text passes, whatever its folder. Exit Sub skips the Close below, so the dialog
            ' stays open after the notice.
            If InStr(Globals.ThisAddIn.Application.ActiveWorkbook.FullName, "单位:元.xls") = 0 Then
                MsgBox("当前工作簿不是指定的工作簿", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If
            With Globals.ThisAddIn.Application.ActiveCell
                ' Clear removes the cell's formatting as well as its value before the formula is
                ' written.
                .Clear()
                .Formula = F
            End With
            ShowTip("公式已填入")
        End If
        Me.Close()
    End Sub

End Class
