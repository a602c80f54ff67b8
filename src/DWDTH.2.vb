Imports System.Management
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Partial Public Class DWDTH
    Inherits System.Windows.Forms.Form

    Public WithEvents RangeR1 As System.Windows.Forms.RadioButton
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Public WithEvents RangeR2 As System.Windows.Forms.RadioButton
    Public WithEvents TS2 As System.Windows.Forms.Label

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click

        Call CommandButton1()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call RegisterXLAM(Me)

    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            MsgBox(MsgLib(351346), MsgBoxStyle.Information, MsgLib(760))
            Me.Text2.Enabled = True
            ' A checked PP keeps its current enabled state; only an unchecked PP is re-enabled.
            If Me.PP.Checked = False Then
                Me.PP.Enabled = True
            End If
        Else
            Me.Text2.Enabled = False
            Me.PP.Enabled = False
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' Whitespace-only text counts as empty, so it falls back to RangeR1.
        If Trim(Me.TextBox2.Text) <> "" Then
            Call HZYH(RangeR2, True)
        Else
            Me.RangeR1.Checked = True
        End If
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' HZYH is called only when TextBox1 holds text and sheetR3 is already selected.
        If Trim(Me.TextBox1.Text) <> "" Then
            If Me.sheetR3.Checked Then
                Call HZYH(sheetR3, True)
            End If
        End If

    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Trim(Me.TextBox1.Text) = "" Then

            Call HZYH(sheetR1, True)
        Else
            Call HZYH(sheetR3, True)
        End If
    End Sub

    Private Sub yyzButton_Select(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call HZYH(Me.yyzButton, True)

    End Sub

    ''' <summary>
    ''' Passing True disables the option frames and both action buttons and shows the progress bar
    ''' while work runs; False re-enables them, clears the TS1 and TS2 messages and hides the bar.
    ''' </summary>
    Private Sub Hx(Optional ByVal ts As Boolean = False)
        Frame1.Enabled = Not ts
        Frame2.Enabled = Not ts
        GroupBox1.Enabled = Not ts
        GroupBox2.Enabled = Not ts
        THbutton.Enabled = Not ts
        CZbutton.Enabled = Not ts
        If Not ts Then
            TS1.Text = ""
            TS2.Text = ""
        End If
        ProgressBar1.Visible = ts
    End Sub

    Private Sub DWDTH_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Closing only raises CancelRun; the running operation has to check it to stop.
        CancelRun = True
    End Sub

End Class
