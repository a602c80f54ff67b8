Imports System.IO
Imports System.Net.Sockets

Public Class PTMailTests

    <Fact>
    Public Sub SendsWithCopiesAttachmentAndSignatureToTheSmtpServerSavedInMailSetup()
        Start()
        ' Binding to port 0 gets a free port, and stopping the listener frees it for the SMTP
        ' server.
        Dim l As New TcpListener(Net.IPAddress.Loopback, 0)
        l.Start() : Dim port = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        Dim dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Dim att = Path.Combine(Path.GetTempPath(), "附件.txt")
        ' aiosmtpd's Mailbox handler stores each received message in a maildir at dir; the check
        ' reads its new subfolder.
        Dim server = Process.Start(New ProcessStartInfo("/usr/bin/python3", $"-m aiosmtpd -n -l 127.0.0.1:{port} -c aiosmtpd.handlers.Mailbox {dir}") With {.UseShellExecute = False})
        Try
            ' Polls up to 100 times, 100 ms apart (about 10 s), until the server accepts a
            ' connection.
            For i = 1 To 100
                Try
                    Using New TcpClient("127.0.0.1", port)
                    End Using
                    Exit For
                Catch ex As SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
            File.WriteAllText(att, "data")
            Ribbon.PTMailButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of PTMail)().Single()
            frm.Command3.PerformClick()
            Dim ms = Application.OpenForms.OfType(Of MailSetup)().Single()
            ms.FJRmail.Text = "me@example.com"
            ms.ActiveControl = ms.server
            Assert.Equal("smtp.example.com", ms.server.Text)
            ms.server.Text = "127.0.0.1" : ms.PORT.Text = CStr(port)
            ms.Command1.PerformClick()
            ' Command1 saves the setup and closes MailSetup.
            Assert.Empty(Application.OpenForms.OfType(Of MailSetup)())
            ' The picked file answers the attachment dialog from Command1, and the typed Regards
            ' answers the signature prompt from Command4.
            Using New Answering(ChooseFile(att), Type("Regards"))
                frm.Command1.PerformClick()
                frm.Command4.PerformClick()
            End Using
            frm.SJRYX.Text = "to@example.com" : frm.tCC.Text = "cc@example.com" : frm.tBCC.Text = "bcc@example.com"
            frm.ZT.Text = "Hello" : frm.ZW.Text = "Body"
            Using New Answering()
                frm.Command6.PerformClick()
            End Using
            frm.Close()
            Dim got = File.ReadAllText(Directory.GetFiles(Path.Combine(dir, "new")).Single())
            ' X-RcptTo lists the envelope recipients, so the bcc address shows up there even
            ' though it is not a header.
            Assert.Contains("X-RcptTo: to@example.com, cc@example.com, bcc@example.com", got)
            Assert.Contains("Subject: Hello", got)
            ' The signature follows the body after a blank line.
            Assert.Contains("Body" & vbLf & vbLf & "Regards", got)
            ' Checks the attachment's content in its base64 form.
            Assert.Contains("ZGF0YQ==", got)
        Finally
            server.Kill()
            File.Delete(att)
            If Directory.Exists(dir) Then Directory.Delete(dir, True)
        End Try
    End Sub
End Class
