' Lays out the angle-input form for three modes and fills its boxes from the active Excel cell. TZ
' and newTZ each check three option buttons, relabel the inputs, show or hide the second input
' pair, and reset that pair's default. Each then reruns its calculation, Button1_Click or
' CalculateTax, but only when LastInput is not empty. The two key handlers copy the active cell
' into a box through F_B and then call Button1_Click, showing any exception in a message box.
Partial Public Class GSJS
    Inherits System.Windows.Forms.Form

    Private Sub CloseForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseForm.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Every key press in Text3 replaces its text with the active cell's value, unless 是错误值 rejects
    ''' that value; the sender and event args are passed on unchanged.
    ''' </summary>
    Private Sub Text3_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text3.KeyDown
        Try
            ' With no workbook open there is no active cell to read, so the handler returns before
            ' touching ActiveCell.
            If Globals.ThisAddIn.Application.Workbooks.Count = 0 Then Exit Sub
            If Not 是错误值(Globals.ThisAddIn.Application.ActiveCell.Value) Then
                Text3.Text = F_B(Globals.ThisAddIn.Application.ActiveCell.Value)
                Button1_Click(sender, e)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Text3 handler, but it writes into Text1.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.KeyDown
        Try
            If Globals.ThisAddIn.Application.Workbooks.Count = 0 Then Exit Sub
            If Not 是错误值(Globals.ThisAddIn.Application.ActiveCell.Value) Then
                Text1.Text = F_B(Globals.ThisAddIn.Application.ActiveCell.Value)
                Button1_Click(sender, e)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub TZ()
        ' The three blocks are separate Ifs, not ElseIf; if no option is checked, the labels keep
        ' their old text, yet the recalculation below can still run.
        If Option1.Checked Then
            Label1.Text = "角度值"
            Label2.Text = "起始角度"
            Label6.Text = "结束角度"
            Label4.Visible = True
            Text3.Visible = True
            Label5.Visible = True
            Text4.Visible = True
            Text4.Text = "180"
        End If

        If Option2.Checked Then
            Label1.Text = "角度值"
            Label2.Text = "角度"
            Label6.Text = ""
            Label4.Visible = True
            Text3.Visible = True
            Label5.Visible = True
            Text4.Visible = True
            Text4.Text = "45"
        End If

        If Option3.Checked Then
            Label1.Text = "弧度值"
            Label2.Text = "起始角度"
            Label6.Text = ""
            Label4.Visible = False
            Text3.Visible = False
            Label5.Visible = False
            Text4.Visible = False
            ' The box is hidden in this mode but still gets 180, so a later switch back shows that
            ' value.
            Text4.Text = "180"
        End If

        ' Nothing set to LastInput also counts as empty here, so no recalculation happens until it
        ' holds text.
        If LastInput <> "" Then
            Button1_Click(Me, New System.EventArgs)
        End If
    End Sub

    Public Sub newTZ()
        ' Mirrors TZ for the New controls, but the defaults are 1 instead of 180, and it
        ' recalculates through CalculateTax.
        If NewOption1.Checked Then
            NewLabel1.Text = "角度值"
            NewLabel2.Text = "起始角度"
            NewLabel6.Text = "结束角度"
            NewLabel4.Visible = True
            NewText3.Visible = True
            NewLabel5.Visible = True
            NewText4.Visible = True
            NewText4.Text = "1"
        End If

        If NewOption2.Checked Then
            NewLabel1.Text = "角度值"
            NewLabel2.Text = "角度"
            NewLabel6.Text = ""
            NewLabel4.Visible = True
            NewText3.Visible = True
            NewLabel5.Visible = True
            NewText4.Visible = True
            NewText4.Text = "45"
        End If

        If NewOption3.Checked Then
            NewLabel1.Text = "弧度值"
            NewLabel2.Text = "起始角度"
            NewLabel6.Text = ""
            NewLabel4.Visible = False
            NewText3.Visible = False
            NewLabel5.Visible = False
            NewText4.Visible = False
            NewText4.Text = "1"
        End If

        If LastInput <> "" Then
            CalculateTax(Me, New System.EventArgs)
        End If
    End Sub

    ''' <summary>The last value entered; while it is empty, a layout switch does not recalculate.</summary>
    Private LastInput As String = ""

    ''' <summary>The text an input box takes for a cell value.</summary>
    Private Function F_B(ByVal v As Object) As String
        ' An empty cell's Nothing becomes an empty string; numbers and dates are formatted by CStr
        ' using the current culture.
        Return CStr(v)
    End Function
End Class
