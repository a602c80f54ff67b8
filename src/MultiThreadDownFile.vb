' Downloads one URL to a local file in the background with a WebClient, adding Referer and Cookie
' headers when they are set. Callers set Url and File, call Down, then poll Finished. When the
' download fails or is cancelled, ErrUri holds that Url; otherwise it stays empty.
Partial Public Class MultiThreadDownFile
    Public Url As String
    Public File As String
    Public Finished As Boolean
    Public ErrUri As String
    Private WithEvents myWebclient As Net.WebClient
    Public 图片所在网页的网址 As String = ""
    Public Cookie As String = ""
    Sub New()
        Finished = False
        ErrUri = ""
    End Sub
    Sub Down()
        Try
            myWebclient = New Net.WebClient
            AddHandler myWebclient.DownloadFileCompleted, AddressOf myWebclient_DownloadFileCompleted

            '//如果指定了所在页面，则加进请求头
            If 图片所在网页的网址 <> "" Then
                myWebclient.Headers.Add("Referer", 图片所在网页的网址)
            End If

            If Cookie <> "" Then
                myWebclient.Headers.Add("Cookie", Cookie)
            End If

            myWebclient.Headers.Add("X-Placeholder-Header", "placeholder")

            ' A bad Url throws here; no completion event fires, so the catch records the error
            ' and sets Finished.
            myWebclient.DownloadFileAsync(New Uri(Url), File)
        Catch ex As Exception
            ErrUri = Url
            Finished = True
        End Try

    End Sub

    Private Sub myWebclient_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error IsNot Nothing OrElse e.Cancelled Then ErrUri = Url
        ' Finished is set on success too, so it only marks completion, and ErrUri tells the
        ' outcome.
        Finished = True
    End Sub
End Class
