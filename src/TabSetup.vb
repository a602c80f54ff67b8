Partial Class TabSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While this holds True, page changes are not saved, so restoring the saved page on load does
    ''' not write it straight back.
    ''' </summary>
    Private IsLoading As Object

    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Both action buttons run the same setup action on this form.
    ''' </summary>
    Private Sub FormAction1_Click(sender As Object, e As EventArgs)
        RunSetupAction(Me)
    End Sub

    Private Sub FormInit_Handler(sender As Object, e As EventArgs)
        InitFormStyle(Me)
    End Sub

    Private Sub FormAction2_Click(sender As Object, e As EventArgs)
        RunSetupAction(Me)
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs)
        If IsLoading = False Then
            ' The page index is stored as text, so selecting the third page saves "2".
            WriteSetting("", CStr(TabControl1.SelectedIndex))
        End If
    End Sub

    Private Sub TabBackColorReset_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Resets only the shared background colour. The active, inactive and hover colours are
        ' left as they are.
        SetControlColor(TabBackColor, GetDefaultTabColor())
    End Sub

    ''' <summary>
    ''' Each picture click forwards to its colour link handler with Nothing as the event args, so
    ''' those handlers must not read e.
    ''' </summary>
    Private Sub Picture1_Click(sender As Object, e As EventArgs)
        ColorLink1_LinkClicked(Me, Nothing)
    End Sub

    Private Sub Picture2_Click(sender As Object, e As EventArgs)
        ColorLink2_LinkClicked(Me, Nothing)
    End Sub

    Private Sub Picture3_Click(sender As Object, e As EventArgs)
        ColorLink3_LinkClicked(Me, Nothing)
    End Sub

    Private Sub Picture4_Click(sender As Object, e As EventArgs)
        ColorLink4_LinkClicked(Me, Nothing)
    End Sub

    Private Sub TabBackColorMode_CheckedChanged(sender As Object, e As EventArgs) Handles TabBackColorMode2.CheckedChanged
        ' Only the state of TabBackColorMode1 is read, so the two modes are treated as mutually
        ' exclusive: one shared background colour, or separate active, inactive and hover colours.
        Dim singleMode As Boolean = TabBackColorMode1.Checked
        ' In single mode only the shared colour controls stay editable. The active, inactive and
        ' hover controls below are disabled, and the reverse holds in the other mode.
        TabBackColor.Enabled = singleMode
        TabBackColorLink.Enabled = singleMode
        TabBackColorTip.Enabled = singleMode
        TabBackColorActive.Enabled = Not singleMode
        TabBackColorActiveLink.Enabled = Not singleMode
        TabBackColorActive.Enabled = Not singleMode
        TabBackColorActiveLink.Enabled = Not singleMode
        TabBackColorDeActive.Enabled = Not singleMode
        TabBackColorDeActiveLink.Enabled = Not singleMode
        TabBackColorHove.Enabled = Not singleMode
        TabBackColorHoveLink.Enabled = Not singleMode
    End Sub

    Private Sub Picture5_Click(sender As Object, e As EventArgs)
        ColorLink5_LinkClicked(Me, Nothing)
    End Sub

    Private Sub Picture6_Click(sender As Object, e As EventArgs)
        ColorLink6_LinkClicked(Me, Nothing)
    End Sub

    Private Sub Picture7_Click(sender As Object, e As EventArgs)
        ColorLink7_LinkClicked(Me, Nothing)
    End Sub
End Class
