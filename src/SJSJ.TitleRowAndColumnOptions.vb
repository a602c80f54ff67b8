' Form code for choosing a sheet's title row and column. The row control and the column list each
' store their value in a shared field (Index1 or Index2). Each of these two handlers then rebuilds
' the Label2 range text from both fields, using the other field's last stored value. The remaining
' handlers close the form, show warning boxes, enable or disable a group box from the option
' buttons, and copy one checkbox's state to another.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Core
Partial Public Class SJSJ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index1 holds the chosen row number and Index2 holds the column's 1-based position in the
    ''' alphabet. Both stay 0 until their handlers first run.
    ''' </summary>
    Dim Index1 As Integer
    Dim Index2 As Integer
    ''' <summary>
    ''' While JBX is True, Option2_CheckedChanged leaves GroupBox6 as it is.
    ''' </summary>
    Dim JBX As Boolean

    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Command5 As System.Windows.Forms.Button
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Button2 As System.Windows.Forms.Button

    ''' <summary>
    ''' Both branches only show a warning. The OkCancel result is not read, so either button just
    ''' dismisses the box.
    ''' </summary>
    Private Sub Command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command4.Click
        If Check1.Checked = True Then
            Beep()
            MsgBox("请注意：你选中了指定区域制作表单,且该文件已经保护，台账制作器必须要求在启用状态,这样才能制作明细表！", MsgBoxStyle.OkCancel, Me.Text)
        Else
            Beep()
            MsgBox("请注意：你没有启用 [启用制作按钮及具体数量设置]表单制作器必须要求在启用状态,这样才能制作明细表！", MsgBoxStyle.OkCancel, Me.Text)
        End If
    End Sub

    Private Sub oSZrow_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oSZrow.ValueChanged
        Index1 = Convert.ToInt32(oSZrow.Value)
        Label2.Text = "真实可用范围是在:" & Index1 & "行列" & Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZ", Index2, 1).ToString & "列以内" & Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZ", Index2, 1).ToString & Index1 & ""
        ' Both labels show the next row twice. For example, Index1 = 3 gives "44".
        Label4.Text = "" & (Index1 + 1) & "" & (Index1 + 1) & ""
        Label5.Text = "" & (Index1 + 1) & "" & (Index1 + 1) & ""
    End Sub

    Private Sub oSZcol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oSZcol.SelectedIndexChanged
        ' The position maps the letter back for Mid. For example, "C" gives 3, and Mid(..., 3, 1)
        ' returns "C".
        Index2 = InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ", oSZcol.Text)
        Label2.Text = "真实可用范围是在:" & Index1 & "行列" & Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZ", Index2, 1).ToString & "列以内" & Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZ", Index2, 1).ToString & Index1 & ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Option2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option2.CheckedChanged
        If JBX <> True Then
            ' GroupBox6 is enabled exactly when Option1 is not checked.
            GroupBox6.Enabled = Not Option1.Checked
        End If
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        MsgBox("", MsgBoxStyle.OkOnly)
    End Sub

    Private Sub cWJJ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cWJJ.CheckedChanged
        ' Czml follows cWJJ whenever cWJJ is checked or unchecked.
        If cWJJ.Checked Then
            Czml.Checked = True
        Else
            Czml.Checked = False
        End If
    End Sub
End Class
