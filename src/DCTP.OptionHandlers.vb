' Handles this form's option and button events. On load it sets the form icon. Button2 shades the
' active button, the exit buttons close the form, and Button5 restores default option values. The
' radio handlers keep dependent controls in step: RadioFold enables Czml, and rPZTP forces P0 and
' disables Button2. SetControlsBusy locks or unlocks a fixed set of controls together with the
' title-bar close box.
Partial Public Class DCTP
    Inherits System.Windows.Forms.Form

    Public WithEvents P3 As System.Windows.Forms.RadioButton
    Public WithEvents P2 As System.Windows.Forms.RadioButton
    Public WithEvents P0 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Set True both by the exit handler and by FormClosing, so it is True whenever the form is
    ''' closing.
    ''' </summary>
    Dim formClosed As Boolean
    Private Sub SetFormIcon(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MouseDown_BackColor(Me)
    End Sub
    ''' <summary>
    ''' Button1 and Button4 share this handler. TopMost is cleared before Close so the form no
    ''' longer stays on top.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button4.Click
        SetTopMost(Me, False)
        formClosed = True
        ResetButtonBackColor()
        Me.Close()
        formClosed = True
        ResetButtonBackColor()
    End Sub
    Private Sub DCTP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        formClosed = True
    End Sub
#Region "焦点"
    ''' <summary>
    ''' Because busy defaults to False, a call with no argument re-enables everything.
    ''' SetControlsBusy(True) disables each listed control and hides ControlBox.
    ''' </summary>
    Private Sub SetControlsBusy(Optional ByVal busy As Boolean = False)
        GetInformationBtn.Enabled = Not busy
        ProgressBar2.Enabled = Not busy
        Label6.Enabled = Not busy
        Label7.Enabled = Not busy
        PLfdbl.Enabled = Not busy
        Czml.Enabled = Not busy
        Button4.Enabled = Not busy
        Button5.Enabled = Not busy
        Button6.Enabled = Not busy
        GroupBox2.Enabled = Not busy
        CheckBox4.Enabled = Not busy
        GroupBox6.Enabled = Not busy
        Me.ControlBox = Not busy
    End Sub
    ''' <summary>
    ''' Only rPZTP raises this, so the rPTTP branch runs only when rPZTP's state changes. Button2 is
    ''' not re-enabled here.
    ''' </summary>
    Private Sub rPZTP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rPZTP.CheckedChanged
        If rPZTP.Checked = True Then
            P0.Checked = True
            Button2.Enabled = False
        End If
        If rPTTP.Checked = True Then
            Czml.Checked = True
            nFDBL.Enabled = True
        End If
    End Sub
    Private Sub HelpLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        MsgBox(我的语言_Data(14790), MsgBoxStyle.Information, 我的语言_Data(760))
    End Sub
    ''' <summary>
    ''' Both radios share this handler, so Czml.Enabled follows RadioFold whichever one changes.
    ''' </summary>
    Private Sub Radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioFold.CheckedChanged, Radiofiles.CheckedChanged
        If RadioFold.Checked = True Then
            Czml.Enabled = True
        Else
            Czml.Enabled = False
        End If
    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        MsgBox(我的语言_Data(14790), MsgBoxStyle.Information, 我的语言_Data(760))
    End Sub
#End Region
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        RestoreFormDefaults(Me)
    End Sub

    Private Sub MouseDown_BackColor(ByVal f As Form)
        ' The shade stays until ResetButtonBackColor reverts it.
        If TypeOf f.ActiveControl Is Button Then f.ActiveControl.BackColor = SystemColors.ControlDark
    End Sub

    Private Sub ResetButtonBackColor()
        ' Setting UseVisualStyleBackColor to True drops the ControlDark shade applied by
        ' MouseDown_BackColor.
        For Each b In {Button1, Button2, Button3, Button4, Button5, Button6}
            b.UseVisualStyleBackColor = True
        Next
    End Sub

    Private Sub RestoreFormDefaults(ByVal f As Form)
        P0.Checked = True : HasFNname.Checked = True : HasSheetName.Checked = False
        ' PLfdbl is restored to 100.
        RadioFold.Checked = True : Czml.Checked = False : PLfdbl.Value = 100
    End Sub
End Class
