' Partial Windows Forms dialog class whose fields hold the option controls, and whose handlers
' keep a few of those controls in step with each other. Cancel routes through CloseWithIcon, which
' hands the form to CloseForm. Any closing then runs MarkClosed, so FormOpen is cleared on every
' close, not just Cancel. Typing a name selects GZBoption3, and the GZBszxmm check state enables
' or disables GZBnewMM.
Partial Public Class PLGZBMM
    Inherits System.Windows.Forms.Form

    Friend WithEvents GZBszxmm As System.Windows.Forms.RadioButton
    Friend WithEvents GZBqxbh As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents GZBnewMM As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GZBMH As System.Windows.Forms.CheckBox
    Public WithEvents GZB_SH_NameText As System.Windows.Forms.TextBox
    Public WithEvents GZBoption3 As System.Windows.Forms.RadioButton
    Friend WithEvents GZBnumericUpDown1 As System.Windows.Forms.NumericUpDown
    Public WithEvents GZBoption2 As System.Windows.Forms.RadioButton
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents GZBoption1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Czml As System.Windows.Forms.CheckBox
    Friend WithEvents RadioFold As System.Windows.Forms.RadioButton
    Friend WithEvents Radiofiles As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents RadioFold2 As System.Windows.Forms.RadioButton
    Friend WithEvents Radiofiles2 As System.Windows.Forms.RadioButton
    Friend WithEvents Czml2 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Written False by both the Cancel handler and the closing handler, so either route leaves it
    ''' False.
    ''' </summary>
    Private FormOpen As Boolean

    ''' <summary>
    ''' The form's own icon from GetFormIcon is passed in; FormOpen is cleared only after
    ''' CloseWithIcon returns.
    ''' </summary>
    Private Sub Cancels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancels.Click
        CloseWithIcon(Me, GetFormIcon(Me))
        FormOpen = False
    End Sub
    ''' <summary>
    ''' Runs for every close of this form, whatever triggered it.
    ''' </summary>
    Private Sub PLGZBMM_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        MarkClosed(Me)
    End Sub

    ''' <summary>Cancels: the dialog closes with its icon.</summary>
    Private Sub CloseWithIcon(ByVal f As Form, ByVal ico As Icon)
        ' The icon is set before CloseForm is called, so the form already carries it when
        ' CloseForm receives it.
        f.Icon = ico
        CloseForm(f)
    End Sub

    ''' <summary>On closing the dialog no longer counts as open.</summary>
    Private Sub MarkClosed(ByVal f As Form)
        ' f is not used; only this instance's flag changes.
        FormOpen = False
    End Sub

    Private Sub GZB_SH_NameText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GZB_SH_NameText.TextChanged
        ' Typing "a" checks GZBoption3, but clearing the text back to "" leaves the current choice
        ' as it is.
        If GZB_SH_NameText.Text <> "" Then GZBoption3.Checked = True
    End Sub

    Private Sub GZBszxmm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GZBszxmm.CheckedChanged
        ' GZBnewMM follows the radio state both ways: it is enabled when GZBszxmm becomes checked
        ' and disabled when it is unchecked.
        GZBnewMM.Enabled = GZBszxmm.Checked
    End Sub
End Class
