' A form that edits outgoing-mail settings. The save handler writes the server, account, sender,
' port and checkbox options through WriteSetting, then closes the form; the other buttons close it
' without saving. The password is the one field stored through Encrypt, which hands it to the DES
' routine with the class's fixed key. Decrypt reverses this with that same key, so the two must
' keep sharing PswKey. Entering an empty server box fills in a guess from the sender address, and
' the link labels show messages or tips or start a process.
Partial Class MailSetup
    Inherits System.Windows.Forms.Form

    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command1.Click
        WriteSetting("server", Trim(server.Text))
        WriteSetting("UserName", Trim(UserName.Text))
        ' Unlike the other text fields, the password is not trimmed, so leading or trailing spaces
        ' are kept as part of it.
        WriteSetting("PSW", Encrypt(PSW.Text))
        WriteSetting("FJRmail", Trim(FJRmail.Text))
        WriteSetting("FJRname", Trim(FJRname.Text))
        WriteSetting("", Trim(FSJG.Text))
        WriteSetting("PORT", Trim(PORT.Text))
        WriteSetting("", CStr(IIf(SSL.Checked, "", "")))
        WriteSetting("", CStr(IIf(HTML.Checked, "", "")))
        WriteSetting("", CStr(IIf(YZ.Checked, "", "")))
        WriteSetting("", CStr(IIf(cJQ.Checked, "", "")))
        Close()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub HelpLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("")
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        MsgBox("")
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ShowTip("")
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        ShowTip("")
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        MsgBox("", MsgBoxStyle.Information, "")
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        System.Diagnostics.Process.Start("")
    End Sub

    ''' <summary>Offers the SMTP server of the sender's mail domain when none is given.</summary>
    Private Sub server_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles server.Enter
        If Trim(server.Text) = "" AndAlso InStr(FJRmail.Text, "@") > 0 Then server.Text = "smtp." & Mid(Trim(FJRmail.Text), InStr(Trim(FJRmail.Text), "@") + 1)
    End Sub

    ''' <summary>
    ''' If this key changes, passwords saved under the old key no longer decrypt to the same text.
    ''' </summary>
    Private Const PswKey As String = "MailSetu"

    Friend Shared Function Encrypt(ByVal s As String) As String
        Return DesEncryption.modDES.EncryptDES(s, PswKey)
    End Function

    Friend Shared Function Decrypt(ByVal s As String) As String
        ' An empty stored value returns an empty password without reaching DecryptDES.
        Return If(s = "", "", DesEncryption.modDES.DecryptDES(s, PswKey))
    End Function
End Class
