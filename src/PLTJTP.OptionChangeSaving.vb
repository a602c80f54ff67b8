' Saves this form's option controls to settings as the user changes them: each check box, radio
' button or text box handler turns its control's state into a value and passes it to WriteSetting
' under a key fetched from UserForm1.GetTextDRTP_MJ. Every writing handler first checks the shared
' isLoading flag, so filling the controls from stored settings does not write them straight back.
' Some handlers also enable, disable, show or hide related controls. DRTP_Option3 and DRTP_SDZHB
' apply one shared rule for DRTP_KD, and they do this before the isLoading check, so the layout
' also follows restored values.
Partial Public Class PLTJTP
    Inherits System.Windows.Forms.Form

    Public WithEvents DRTP_GD As System.Windows.Forms.TextBox
    Public WithEvents DRTP_Option3 As System.Windows.Forms.RadioButton
    Public WithEvents DRTP_Option1 As System.Windows.Forms.RadioButton
    Public WithEvents DRTP_XSKZM As System.Windows.Forms.CheckBox
    Public WithEvents DRTP_KD As System.Windows.Forms.TextBox

    ''' <summary>
    ''' ssxsChecked follows DRTP_SSXS even while loading. While isLoading is True, every handler
    ''' below skips its WriteSetting call.
    ''' </summary>
    Dim ssxsChecked As Boolean, isLoading As Boolean

    Private Sub tLeftRightBlank_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tLeftRightBlank.TextChanged
        Dim MCZM As String
        MCZM = CStr(Trim(tLeftRightBlank.Text))
        ' Val reads only the leading number: "-3" gives -3 and is blanked, "abc" gives 0 and "12x"
        ' gives 12, and both of those are kept as typed. The check runs before the loading exit,
        ' but its result is only used when saving.
        If Val(MCZM) < 0 Then MCZM = ""
        If isLoading = True Then Exit Sub
        Call WriteSetting(UserForm1.GetTextDRTP_MJ(361230), MCZM)
    End Sub

    Private Sub DRTP_cZML_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        MsgBox(UserForm1.GetTextDRTP_MJ(358096), vbInformation, UserForm1.GetTextDRTP_MJ(760))
    End Sub

    Private Sub DRTP_bZML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call InitFormStyle(Me)
    End Sub

    Private Sub DRTP_XSKZM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_XSKZM.CheckedChanged
        If isLoading = True Then Exit Sub
        ' Unchecked stores an empty string and checked stores the value at index 35362. DRTP_MHPP,
        ' DRTP_Option1, DRTP_Option3, DRTP_LSDZYTS and DRTP_JSBH follow the same pattern.
        If (DRTP_XSKZM.Checked = False) Then
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(359878), "")
            Exit Sub
        End If
        Call WriteSetting(UserForm1.GetTextDRTP_MJ(359878), UserForm1.GetTextDRTP_MJ(35362))
    End Sub

    Private Sub DRTP_MHPP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_MHPP.CheckedChanged
        If isLoading = True Then Exit Sub
        If (DRTP_MHPP.Checked) Then
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(359802), UserForm1.GetTextDRTP_MJ(35362))
        Else
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(359802), "")
        End If
    End Sub

    Private Sub DRTP_Mode1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If isLoading = True Then Exit Sub
        ' Reads, through late binding, a property on sender whose name is fetched by index. Only
        ' an event whose sender returns True changes the layout and the setting. A False read
        ' leaves everything as it was.
        If CBool(CallByName(sender, UserForm1.GetTextDRTP_MJ(247970), CallType.Get)) Then
            DRTP_XSKZM.Enabled = True
            DRTP_MHPP.Enabled = False
            DRTP_OptionFrame.Enabled = False
            DRTP_ZBDR.Enabled = False
            XZML.Visible = False
            tML.Visible = False
            lML.Visible = False
            bClearML.Visible = False
            DRTP_cZML.Visible = False
            ' Mode1 stores an empty string under key 361144 and Mode2 stores the value at index
            ' 2220, so together they keep a single mode setting. The two handlers also set
            ' opposite enabled and visible states on the same controls.
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(361144), "")
        End If
    End Sub

    Private Sub DRTP_Mode2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If isLoading = True Then Exit Sub
        If CBool(CallByName(sender, UserForm1.GetTextDRTP_MJ(247970), CallType.Get)) Then
            DRTP_XSKZM.Enabled = False
            DRTP_MHPP.Enabled = True
            DRTP_OptionFrame.Enabled = True
            DRTP_ZBDR.Enabled = True
            XZML.Visible = True
            tML.Visible = True
            lML.Visible = True
            bClearML.Visible = True
            DRTP_cZML.Visible = True
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(361144), UserForm1.GetTextDRTP_MJ(2220))
        End If
    End Sub

    Private Sub DRTP_Option1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_Option1.CheckedChanged
        If isLoading = True Then Exit Sub
        If (DRTP_Option1.Checked = False) Then
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(3234), "")
            Exit Sub
        End If
        Call WriteSetting(UserForm1.GetTextDRTP_MJ(3234), UserForm1.GetTextDRTP_MJ(35362))
    End Sub

    Private Sub DRTP_Option2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_Option2.CheckedChanged
        If isLoading = True Then Exit Sub
        If (DRTP_Option2.Checked = False) Then
            ' The polarity is reversed here: unchecked stores the value at index 2220 and checked
            ' stores an empty string. DRTP_SDZHB, DRTP_XZMLSDZ, DRTP_SSXS and Option4 use the same
            ' reversed mapping.
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(3178), UserForm1.GetTextDRTP_MJ(2220))
            Exit Sub
        End If
        Call WriteSetting(UserForm1.GetTextDRTP_MJ(3178), "")
    End Sub

    Private Sub DRTP_Option3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_Option3.CheckedChanged
        ' DRTP_KD is editable only when Option3 is checked and SDZHB is unchecked. For example,
        ' with Option3 on and SDZHB on, GD is enabled and KD is disabled. With Option3 off, both
        ' are disabled whatever SDZHB is.
        If (DRTP_Option3.Checked) Then
            DRTP_GD.Enabled = True
            If (DRTP_SDZHB.Checked) Then
                DRTP_KD.Enabled = False
            Else
                DRTP_KD.Enabled = True
            End If
        Else
            DRTP_GD.Enabled = False
            DRTP_KD.Enabled = False
        End If
        If isLoading = True Then Exit Sub
        If (DRTP_Option3.Checked = False) Then
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(358332), "")
            Exit Sub
        End If
        Call WriteSetting(UserForm1.GetTextDRTP_MJ(358332), UserForm1.GetTextDRTP_MJ(35362))
    End Sub

    Private Sub DRTP_LSDZYTS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_LSDZYTS.CheckedChanged
        If isLoading = True Then Exit Sub
        If (DRTP_LSDZYTS.Checked) Then
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(358446), UserForm1.GetTextDRTP_MJ(35362))
        Else
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(358446), "")
        End If
    End Sub

    Private Sub DRTP_GD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_GD.TextChanged
        Dim MCZM As String
        MCZM = CStr(Trim(DRTP_GD.Text))
        ' A negative entry is saved as the text at index 18296 rather than blanked, unlike the
        ' left/right blank box. Non-numeric text reads as 0 and is saved unchanged.
        If Val(MCZM) < 0 Then MCZM = UserForm1.GetTextDRTP_MJ(18296)
        If isLoading = True Then Exit Sub
        Call WriteSetting(UserForm1.GetTextDRTP_MJ(358314), MCZM)
    End Sub

    Private Sub DRTP_KD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_KD.TextChanged
        Dim MCZM As String
        MCZM = Trim(CStr(DRTP_KD.Text))
        ' Same rule as the DRTP_GD box, but saved under its own key.
        If Val(MCZM) < 0 Then MCZM = UserForm1.GetTextDRTP_MJ(18296)
        If isLoading = True Then Exit Sub
        Call WriteSetting(UserForm1.GetTextDRTP_MJ(358296), MCZM)
    End Sub

    Private Sub DRTP_SDZHB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_SDZHB.CheckedChanged
        ' Repeats the DRTP_KD rule from the Option3 handler, so KD ends in the same state
        ' whichever of the two boxes changes last.
        If (DRTP_Option3.Checked) Then
            If (DRTP_SDZHB.Checked) Then
                DRTP_KD.Enabled = False
            Else
                DRTP_KD.Enabled = True
            End If
        Else
            DRTP_KD.Enabled = False
        End If
        If isLoading = True Then Exit Sub
        If (DRTP_SDZHB.Checked) Then
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(358272), "")
        Else
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(358272), UserForm1.GetTextDRTP_MJ(2220))
        End If
    End Sub

    Private Sub DRTP_XZMLSDZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_XZMLSDZ.CheckedChanged
        If isLoading = True Then Exit Sub
        If (DRTP_XZMLSDZ.Checked) Then
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(358226), "")
        Else
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(358226), UserForm1.GetTextDRTP_MJ(2220))
        End If
    End Sub

    Private Sub DRTP_SSXS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_SSXS.CheckedChanged
        ' Set before the loading exit so the field matches the box while settings are being
        ' restored.
        ssxsChecked = DRTP_SSXS.Checked
        If isLoading = True Then Exit Sub
        If (DRTP_SSXS.Checked) Then
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(358770), "")
        Else
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(358770), UserForm1.GetTextDRTP_MJ(2220))
        End If
    End Sub

    ''' <summary>
    ''' Handles the control Option4, not a DRTP_-prefixed one. Unchecked saves the value at index
    ''' 2220 and checked saves an empty string.
    ''' </summary>
    Private Sub DRTP_Option4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option4.CheckedChanged
        If isLoading = True Then Exit Sub
        If (Option4.Checked = False) Then
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(360968), UserForm1.GetTextDRTP_MJ(2220))
            Exit Sub
        End If
        Call WriteSetting(UserForm1.GetTextDRTP_MJ(360968), "")
    End Sub

    Private Sub DRTP_JSBH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_JSBH.CheckedChanged
        If isLoading = True Then Exit Sub
        ' Unchecked clears the setting to an empty string, and checked stores the value at index
        ' 35362.
        If (DRTP_JSBH.Checked = False) Then
            Call WriteSetting(UserForm1.GetTextDRTP_MJ(360930), "")
            Exit Sub
        End If
        Call WriteSetting(UserForm1.GetTextDRTP_MJ(360930), UserForm1.GetTextDRTP_MJ(35362))
    End Sub

End Class
