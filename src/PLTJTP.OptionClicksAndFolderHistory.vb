' Saves three checkbox options to settings and clears the folder history box. Each option click
' stores "1" when checked and an empty string when unchecked, unless BZWJ is True. One menu item
' clears the folder list through DRTP_GD_Click. Another handler passes DRTP_GD's Tag to a new
' PLTJTP_TS dialog and shows it modally after closing this form.
Partial Public Class PLTJTP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While True, the three option click handlers return at once and write no setting.
    ''' </summary>
    Dim BZWJ As Boolean

    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents DRTP_Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Option4 As System.Windows.Forms.RadioButton
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Private Sub AlertCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_XSKZM.Click
        If BZWJ Then Exit Sub
        If DRTP_XSKZM.Checked = False Then
            ' An empty string stands for "off" and "1" for "on"; the other two options use the
            ' same pair.
            WriteSetting("PLTJTP_XSKZM", "")
        Else
            WriteSetting("PLTJTP_XSKZM", "1")
        End If
    End Sub
    Private Sub DhtLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        MsgBox("暂无帮助", MsgBoxStyle.Information, "轻松工具箱")
    End Sub
    Private Sub Header_Load(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub Preview_Click(ByVal eventSender As System.Object, ByVal e As System.EventArgs) Handles 清除所有文件夹记录ToolStripMenuItem.Click
        ' DRTP_GD_Click never reads its arguments, so passing this form as the sender has no
        ' effect.
        Call DRTP_GD_Click(Me, e)
    End Sub
    Private Sub Print_Renamed_ClickClick(ByVal eventSender As System.Object, ByVal e As System.EventArgs) Handles DRTP_DBDR.Click
        If BZWJ Then Exit Sub
        If DRTP_DBDR.Checked = False Then
            WriteSetting("PLTJTP_DBDR", "")
        Else
            WriteSetting("PLTJTP_DBDR", "1")
        End If
    End Sub
    Private Sub DRTP_ZBDR_Click(ByVal eventSender As System.Object, ByVal e As System.EventArgs) Handles DRTP_ZBDR.Click
        If BZWJ Then Exit Sub
        ' The test is the reverse of the other handlers, but the stored values match: checked
        ' gives "1".
        If DRTP_ZBDR.Checked = True Then
            WriteSetting("PLTJTP_ZBDR", "1")
        Else
            WriteSetting("PLTJTP_ZBDR", "")
        End If
    End Sub

    Private Sub HzkToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal e As System.EventArgs)
        Dim HzkToolStripMenuItem As New PLTJTP_TS
        HzkToolStripMenuItem.Tag = DRTP_GD.Tag
        Me.Close()
        ' ShowDialog blocks until the new dialog closes, and only then is it disposed.
        HzkToolStripMenuItem.ShowDialog()
        HzkToolStripMenuItem.Dispose()

    End Sub

    ''' <summary>Clears the folder records kept in the folder box.</summary>
    Private Sub DRTP_GD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tML.Items.Clear()
        ' The item list and the text are cleared separately, so no entry stays displayed.
        tML.Text = ""
    End Sub

End Class
