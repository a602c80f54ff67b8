' Lets the user pick up to four worksheet ranges with Excel's range input box and keeps them in
' the shared fields fw, fw2, fw3 and yd, showing each address in its text box. Every button and
' text box sends its field number to 跳转, and 菜单处理 empties all four fields when a new recipe is
' chosen. A link handler writes a fixed R1C1 formula into the active cell, but only in a matching
' workbook, then closes the form.
Partial Public Class GSZS
    Inherits System.Windows.Forms.Form

    Private Sub 关闭_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TC.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        跳转(1)
    End Sub

    Private Sub LinkLabel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        跳转(2)
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        跳转(3)
    End Sub

    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        ' Clicking the text box takes the same path as its button, so field 1 can be picked from
        ' either.
        LinkLabel1_Click(Me, e)
    End Sub
    Private Sub LinkLabel2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Click
        LinkLabel2_Click(Me, e)
    End Sub
    Private Sub LinkLabel5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.Click
        LinkLabel5_Click(Me, e)
    End Sub

    Private Sub LinkLabel5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        跳转(4)
    End Sub

    ''' <summary>Shows the clicked recipe in the right pane: its name as the current function, its fields emptied.</summary>
    Private Sub 菜单处理(ByVal 名称 As String)
        lj = 名称
        DQGN.Text = 名称
        TextBox1.Text = "" : TextBox2.Text = "" : TextBox3.Text = "" : TextBox4.Text = ""
        ' Clearing the fields stops a range picked for an earlier recipe from being reused.
        fw = Nothing : fw2 = Nothing : fw3 = Nothing : yd = Nothing
    End Sub

    ''' <summary>Hides the form while the user picks the range of field n (its label is the prompt), then shows its address there.</summary>
    Private Sub 跳转(ByVal n As Integer)
        Me.Hide()
        ' Type:=8 makes Excel return a Range, and the prompt is read from Label1 to Label4 in
        ' GroupBox2.
        Dim rng As Object = ExcelApp.InputBox(GroupBox2.Controls("Label" & n).Text, Me.Text, Type:=8)
        Me.Show()
        ' On Cancel, InputBox returns False rather than a Range, so the earlier pick is kept.
        If TypeName(rng) <> "Range" Then Exit Sub
        Select Case n
            Case 1 : fw = rng : TextBox1.Text = fw.Address
            Case 2 : fw2 = rng : TextBox2.Text = fw2.Address
            Case 3 : fw3 = rng : TextBox3.Text = fw3.Address
            Case 4 : yd = rng : TextBox4.Text = yd.Address
        End Select
    End Sub

    Private Sub 公式链接_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim F As String = ""

        Dim txt As Object = sender.Tag
        Select Case txt
            Case "乘法"
                ' In cell E5 this rounds B5 and C5 to two places, multiplies them, then rounds the
                ' product.
                F = "=ROUND(ROUND(RC[-3],2)*ROUND(RC[-2],2),2)"
            Case "加法"
                ' In cell K5 this sums A5:J5, the ten cells to its left.
                F = "=SUM(RC[-10]:RC[-1])"
        End Select
        If F <> "" Then
            If InStr(Globals.ThisAddIn.Application.ActiveWorkbook.FullName, "单位:元.xls") = 0 Then
                MsgBox("当前工作簿不是指定的工作簿", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If
            With Globals.ThisAddIn.Application.ActiveCell
                ' Clear removes both contents and formatting before the formula is written.
                .Clear()
                .FormulaR1C1 = F
            End With
            ShowTip("公式已填入")
        End If
        Me.Close()
    End Sub

End Class
