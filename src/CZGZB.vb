' Form that restores its selected tab from a stored setting on load, closes through Button2, shows
' help from the link label and sets isClickCancel whenever it closes.
Partial Public Class CZGZB
    Inherits System.Windows.Forms.Form

    Private WO As Object
    Private isClickCancel As Boolean

    Private Sub CZGZB_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        isClickCancel = True
    End Sub
    ''' <summary>
    ''' Passing True disables the form and its tab control and group box while busy; the default
    ''' False restores them.
    ''' </summary>
    Private Sub EnableCtrl(Optional ByVal flag As Boolean = False)
        Me.Enabled = (Not flag)
        TabControl1.Enabled = (Not flag)
        T4.Visible = flag
        GroupBox3.Enabled = Not flag
    End Sub
    Private Sub CZGZB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
        ' Val turns a non-numeric stored value into 0, so the first tab is selected.
        TabControl1.SelectedIndex = CInt(Val(ReadSetting("")))
        WO = False
    End Sub
    Private Sub chj(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub TS(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.LinkClicked
        ShowHelp(Me)
    End Sub

End Class
