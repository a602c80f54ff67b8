' Dialog that protects or unprotects the active sheet of the shared Excel application. Check1
' decides whether Text1 is editable and whether its text is sent as the password. The protect and
' unprotect paths close the dialog only when the Excel call succeeds. When the call fails, they
' hand off to HandleError and the dialog stays open.
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.VisualBasic
Imports Microsoft.Office.Interop

Public Class JMJM
    Private Sub JMJM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
    End Sub

    Private Sub Check1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check1.CheckedChanged
        ' This condition matches the one that both protect and unprotect use to choose the
        ' password, so the box is editable exactly when its text is used.
        If Check1.CheckState = CheckState.Checked Then
            Text1.Enabled = True
        Else
            Text1.Enabled = False
        End If
    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        CUSMancan()
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        JMqx()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowHelp(Me)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        MyBase.Close()
        Dim frm As New PLGZBMM
        ' Index 1 opens the second tab of the new form.
        frm.TabControl1.SelectedIndex = (1)
        frm.Show()
    End Sub

    ''' <summary>Protects the active sheet with Text1's password (while Check1 is ticked) and the actions ticked as allowed.</summary>
    Private Sub CUSMancan()
        Try
            ' BJDX and BJFA are inverted: ticking them leaves drawing objects or scenarios
            ' unprotected. Cell contents are always protected.
            ExcelApp.ActiveSheet.Protect(Password:=If(Check1.Checked, Text1.Text, ""), DrawingObjects:=Not BJDX.Checked, Contents:=True, Scenarios:=Not BJFA.Checked,
                AllowFormattingCells:=DYG.Checked, AllowFormattingColumns:=LGS.Checked, AllowFormattingRows:=HGS.Checked, AllowInsertingColumns:=CRL.Checked,
                AllowInsertingRows:=CRH.Checked, AllowInsertingHyperlinks:=CRCLJ.Checked, AllowDeletingColumns:=SCL.Checked, AllowDeletingRows:=SCH.Checked,
                AllowSorting:=PX.Checked, AllowFiltering:=ZDSX.Checked, AllowUsingPivotTables:=SJTSB.Checked)
            ' Close runs only after Protect returns without error.
            Me.Close()
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    ''' <summary>Takes the protection off the active sheet with Text1's password.</summary>
    Private Sub JMqx()
        Try
            ' A wrong password makes Unprotect throw, so control goes to HandleError instead of
            ' closing the form.
            ExcelApp.ActiveSheet.Unprotect(If(Check1.Checked, Text1.Text, ""))
            Me.Close()
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

End Class
