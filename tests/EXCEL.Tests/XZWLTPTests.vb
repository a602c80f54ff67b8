Imports System.IO

Public Class XZWLTPTests

    <Fact>
    Public Sub WithThePageCheckOnDownloadsTheListedFilesAndReportsTheFailures()
        ' The server serves root; downloads go to its out subfolder, so the served files and the
        ' results never mix.
        Dim root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Dim out = Directory.CreateDirectory(Path.Combine(root, "out")).FullName
        File.WriteAllText(Path.Combine(root, "a.png"), "picture a")
        File.WriteAllText(Path.Combine(root, "b.png"), "picture b")
        Using server As New LocalServer(root)
            Start()
            ' Column A holds addresses and column B optional names. Row 2 has a query and no name,
            ' row 4 is not an address, and row 5 names a file the server answers with 404.
            Sheet.Range("A1").Value = server.Url & "a.png" : Sheet.Range("B1").Value = "first"
            Sheet.Range("A2").Value = server.Url & "b.png?v=1"
            Sheet.Range("A3").Value = server.Url & "b.png" : Sheet.Range("B3").Value = "second"
            Sheet.Range("A4").Value = "text"
            Sheet.Range("A5").Value = server.Url & "none.png"
            Sheet.Range("A1:B5").Select()
            Ribbon.XZWLTPButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of XZWLTP)().Single()
            ' The page check must already be on when the form opens.
            Assert.True(frm.CheckBox1.Checked)
            frm.tML.Text = out
            ' A job that hangs is cancelled (its dialog closed) so that the test fails instead.
            Using guard As New Timer With {.Interval = 20000}, answers As New Answering()
                ' A Windows Forms timer ticks only through the message loop, so the guard can fire
                ' only while Button3's work lets messages run.
                AddHandler guard.Tick, Sub() frm.Close()
                guard.Start()
                frm.Button3.PerformClick()
            End Using
        End Using
        ' Named rows are saved under the column B text exactly, with no extension added.
        Assert.Equal("picture a", File.ReadAllText(Path.Combine(out, "first")))
        Assert.Equal("picture b", File.ReadAllText(Path.Combine(out, "second")))
        ' A row without a name takes it from the address, less what a file name cannot hold.
        Assert.Equal("picture b", File.ReadAllText(Path.Combine(out, "b.pngv=1")))
        ' The failed address must be listed in the result log written into out.
        Assert.Contains("none.png", File.ReadAllText(Path.Combine(out, "抓取图片的结果.txt")))
    End Sub
End Class

''' <summary>Serves the files of a folder over HTTP on 127.0.0.1 while it lives (404 for the others).</summary>
Friend Class LocalServer
    Implements IDisposable
    ''' <summary>
    ''' Receives every request for Url; Dispose closes it.
    ''' </summary>
    Private ReadOnly Listener As New Net.HttpListener
    Private ReadOnly Root As String
    ''' <summary>
    ''' Base address ending in "/", to which test file names are appended.
    ''' </summary>
    Friend ReadOnly Url As String

    Friend Sub New(root As String)
        Me.Root = root
        ' Binding to port 0 makes the OS pick a free loopback port. That port is released and then
        ' reused for the HTTP prefix.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start() : Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port : probe.Stop()
        Url = "http://127.0.0.1:" & port & "/"
        ' HttpListener prefixes must end in "/", which Url does.
        Listener.Prefixes.Add(Url)
        Listener.Start()
        ' Only one request waits at a time; Serve re-arms the wait for the next.
        Listener.BeginGetContext(AddressOf Serve, Nothing)
    End Sub

    Private Sub Serve(ar As IAsyncResult)
        Dim ctx As Net.HttpListenerContext
        Try
            ' Once Dispose closes the listener, the pending callback still runs and EndGetContext
            ' throws. The Catch ends the chain of waits there.
            ctx = Listener.EndGetContext(ar)
        Catch
            Return
        End Try
        ' Re-armed before answering, so the next request can be accepted while this response is
        ' written.
        Listener.BeginGetContext(AddressOf Serve, Nothing)
        ' AbsolutePath excludes the query, so "/b.png?v=1" serves b.png. The leading slash is
        ' trimmed so Path.Combine does not treat the path as rooted, and percent-escapes are
        ' decoded.
        Dim file = Path.Combine(Root, Uri.UnescapeDataString(ctx.Request.Url.AbsolutePath.TrimStart("/"c)))
        If IO.File.Exists(file) Then
            Dim bytes = IO.File.ReadAllBytes(file)
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        Else
            ctx.Response.StatusCode = 404
        End If
        ' Sends the response: the file's bytes with the default 200, or an empty body with 404.
        ctx.Response.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Close()
    End Sub
End Class
