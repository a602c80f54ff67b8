Partial Public Class PTMail
    ''' <summary>
    ''' InitializeComponent must run first so the buttons exist before their Click events are
    ''' attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' These events are wired here rather than with Handles; adding Handles to these methods as
        ' well would run each one twice per event.
        AddHandler MyBase.Load, AddressOf PTMail_Load
        AddHandler Command6.Click, AddressOf Command6_Click
        AddHandler Command5.Click, AddressOf Command5_Click
        AddHandler Command4.Click, AddressOf Command4_Click
        AddHandler Command1.Click, AddressOf Command1_Click
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Close()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        ' Show is modeless, so this form stays usable while the settings window is open.
        Call New MailSetup().Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CloseForm(Me)
    End Sub

    Private Sub PTMail_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Icon = GetFormIcon(Me)
    End Sub

    Private Sub Command1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectFiles(False, False, False, "", Command1.Text)
        ' FileNames is only walked when SelectFiles left an array in it; a Boolean value there
        ' ends the handler without adding anything.
        If TypeOf FileNames Is Boolean Then Exit Sub
        ' Entries are read from index 1 up, so element 0 is never added.
        For i = 1 To UBound(FileNames)
            AddAttachment(FileNames(i))
        Next
    End Sub

    Private Sub Command5_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As String = InputBox(Label3.Text, Command5.Text)
        ' An empty answer, which includes Cancel, adds nothing.
        If f <> "" Then AddAttachment(f)
    End Sub

    ''' <summary>
    ''' Attachments are kept one path per line, e.g. "a.txt" then "b.txt" gives "a.txt" &amp; vbCrLf
    ''' &amp; "b.txt", which Command6_Click splits on vbCrLf.
    ''' </summary>
    Private Sub AddAttachment(ByVal f As String)
        If FJM.Text <> "" Then FJM.AppendText(vbCrLf)
        FJM.AppendText(f)
    End Sub

    Private Sub Command4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The stored signature is offered as the default; an empty answer keeps it unchanged.
        Dim s As String = InputBox(Command4.Text, Text, ReadSetting("PTMail签名"))
        If s <> "" Then WriteSetting("PTMail签名", s)
    End Sub

    ''' <summary>Sends the mail through the SMTP account of MailSetup; the signature is added below the body.</summary>
    Private Sub Command6_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim smtp As New Net.Mail.SmtpClient
        Dim mail As New Net.Mail.MailMessage
        Try
            SetSmtpHost(smtp, ReadSetting("server"))
            ' Val("587") gives port 587; an empty or non-numeric setting gives 0, so port 25 is
            ' used.
            SetSmtpPort(smtp, If(Val(ReadSetting("PORT")) > 0, CInt(Val(ReadSetting("PORT"))), 25))
            ' Credentials are set only when a user name is stored; the password is kept encrypted
            ' and decrypted just for this call.
            If ReadSetting("UserName") <> "" Then SetSmtpCredentials(smtp, New Net.NetworkCredential(ReadSetting("UserName"), MailSetup.Decrypt(ReadSetting("PSW"))))
            SetMailFrom(mail, New Net.Mail.MailAddress(ReadSetting("FJRmail"), ReadSetting("FJRname")))
            AddAddresses(GetMailTo(mail), SJRYX.Text)
            AddAddresses(mail.CC, tCC.Text)
            AddAddresses(GetMailBcc(mail), tBCC.Text)
            SetMailSubject(mail, ZT.Text)
            mail.Body = ZW.Text & If(ReadSetting("PTMail签名") = "", "", vbCrLf & vbCrLf & ReadSetting("PTMail签名"))
            For Each f As String In Split(FJM.Text, vbCrLf)
                ' Blank lines are skipped and paths trimmed; a missing file throws here and the
                ' Catch below reports it.
                If Trim(f) <> "" Then GetMailAttachments(mail).Add(New Net.Mail.Attachment(Trim(f)))
            Next
            SmtpSendMessage(smtp, mail)
            MsgBox(Command6.Text & " OK", MsgBoxStyle.Information, Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Text)
        Finally
            ' Disposing in Finally also releases the attachment files and the connection after a
            ' failure.
            mail.Dispose() : smtp.Dispose()
        End Try
    End Sub

    Private Sub AddAddresses(ByVal list As Net.Mail.MailAddressCollection, ByVal s As String)
        For Each a As String In Split(s, ";")
            If Trim(a) <> "" Then list.Add(Trim(a))
        Next
    End Sub

    Private Sub Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
