' Builds lists of image links from paged web listings, downloads images on background threads,
' corrects image file extensions and rewrites saved pages for local reading. SaveImageLinks reads
' each numbered page through the shared PageClient, PageStream and PageReader fields. Every
' lazy-loaded image tag sends a second request to the URL it names, and the url and d arrays are
' then written out as img tags. 下载图片 starts one MultiThreadDownFile per entry of TPDZ from index 1
' and limits how many run at once. Long loops check Canle to stop early.
Imports System.IO
Imports System.Threading
Imports System.Drawing.Imaging

Partial Public Class LXBZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The field readers are reused across calls, so each new StreamReader replaces the previous
    ''' one once it has been closed.
    ''' </summary>
    Dim PageClient As New System.Net.WebClient
    Dim PageStream As Stream
    Dim PageReader As StreamReader

    Public Function ChangePicKZM(ByVal FN As String) As String
        ChangePicKZM = ""
        Try
            Dim a1 As System.Drawing.Image = Nothing
            Try
                ' A file that cannot be loaded as an image leaves a1 as Nothing, and nothing is
                ' renamed.
                a1 = System.Drawing.Image.FromFile(FN)
            Catch ex As Exception
            End Try
            If a1 IsNot Nothing Then
                Dim thisFormat As ImageFormat = a1.RawFormat
                ' The image is disposed before renaming because Image.FromFile keeps the file open
                ' until disposal.
                a1.Dispose()
                Dim myExt As String = ""
                If thisFormat.Equals(ImageFormat.Jpeg) Then myExt = ".Jpg"
                If thisFormat.Equals(ImageFormat.Png) Then myExt = ".Png"
                If thisFormat.Equals(ImageFormat.Bmp) Then myExt = ".Bmp"
                ' The comparison ignores case. "a.jpeg" holding JPEG data becomes "a.Jpg", while
                ' "b.JPG" is left alone.
                If myExt <> "" AndAlso Not String.Equals(Path.GetExtension(FN), myExt, StringComparison.OrdinalIgnoreCase) Then
                    If File.Exists(Path.ChangeExtension(FN, myExt)) Then File.Delete(Path.ChangeExtension(FN, myExt))
                    ' RenameFile takes a bare name, so the file stays in its folder. Any file
                    ' already at the target was deleted just above.
                    My.Computer.FileSystem.RenameFile(FN, Path.GetFileNameWithoutExtension(FN) & myExt)
                    ' The new full path is returned only when a rename happened. Otherwise, as for
                    ' a format without an extension here, the result stays empty.
                    ChangePicKZM = Path.Combine(Path.GetDirectoryName(FN), Path.GetFileNameWithoutExtension(FN) & myExt)
                End If
            End If
        Catch ex As Exception
            ' Err.Description holds the message of the exception caught here.
            ShowErrorMessage()
        End Try
    End Function

    Private Sub ShowErrorMessage()
        MsgBox(Err.Description, MsgBoxStyle.OkOnly)
    End Sub

    ''' <summary>
    ''' mL1 is the base page URL and Line1 is the output file path. bT chooses which array fills src
    ''' and which fills data-lazy-src.
    ''' </summary>
    Private Sub SaveImageLinks(ByVal mL1 As String, ByVal Line1 As String, ByVal bT As Boolean)
        Dim Line2 As String
        Dim Line3 As String
        Dim Line4 As String
        Dim Line1s As String = ""
        Dim FileName As String
        Dim i As Integer
        Dim PageCount As Integer
        Dim ImgKey As String
        Dim url() As String, d() As String

        Line2 = ""
        Line3 = ""
        Line4 = ""
        FileName = ""
        PageCount = 1
        ImgKey = "<img data-lazy-src="
        ReDim url(0)
        ReDim d(0)
        ReDim TPDZ(0)

        ' FileName keeps the text after the last "/". With no "/" present, InStrRev returns 0 and
        ' the whole string is kept.
        FileName = Strings.Right(Line1, Len(Line1) - InStrRev(Line1, "/"))
        FileName = Strings.Left(FileName, InStr(FileName, "") - 1)

        '连接到服务器
        PageStream = PageClient.OpenRead(mL1 & "")
        PageReader = New StreamReader(PageStream)
        ' Lines are joined without separators, so later searches run over one continuous string.
        Do While Not PageReader.EndOfStream
            Line2 = Line2 & PageReader.ReadLine()
        Loop

        If InStr(Line2, "") > 0 Then
            Line3 = Strings.Right(Line2, Len(Line2) - InStr(Line2, "") + 1)
            Line3 = Strings.Left(Line3, InStr(Line3, ""))
            Line3 = Strings.Right(Line3, Len(Line3) - InStr(Line3, "") - 2)
            Line3 = Strings.Left(Line3, Len(Line3) - 1)
            ' CInt throws on non-numeric text, and nothing here catches it.
            PageCount = CInt(Line3)
        End If
        Line2 = ""

        For i = 1 To PageCount
            ' Page numbers run from 1 to PageCount and are appended to mL1. Canle is checked once
            ' per page.
            PageStream = PageClient.OpenRead(mL1 & CStr(i) & "")
            PageReader.Close()
            If Canle Then
                Exit Sub
            End If
            PageReader = New StreamReader(PageStream)
            Do While Not PageReader.EndOfStream
                Line2 = Line2 & PageReader.ReadLine()
            Loop

            Do While InStr(Line2, ImgKey) > 0
                Line2 = Strings.Right(Line2, Len(Line2) - InStr(Line2, ImgKey) + 1)
                Line3 = Strings.Left(Line2, InStr(Line2, "alt") - 1)
                Line4 = Strings.Right(Line3, Len(Line3) - InStr(Line3, "https://") - 5)
                Line4 = Strings.Left(Line4, InStr(Line4, """") - 1)

                ' url and d grow together with index 0 unused, so url(k) and d(k) always come from
                ' the same tag.
                ReDim Preserve url(UBound(url) + 1)
                url(UBound(url)) = Line4

                ' Each extracted address is fetched, and the trimmed and cleaned body becomes the
                ' matching d entry.
                PageStream = PageClient.OpenRead(Line4)
                PageReader.Close()
                Line1s = ""
                PageReader = New StreamReader(PageStream)
                Do While Not PageReader.EndOfStream
                    Line1s = Line1s & PageReader.ReadLine()
                Loop
                Line1s = Strings.Right(Line1s, Len(Line1s) - (InStr(UCase(Line1s), "") + Len("") - 1))
                Line1s = Strings.Left(Line1s, InStr(UCase(Line1s), "") - 1)
                Line1s = Line1s.Replace("", "")
                Line1s = Line1s.Replace("", "")

                ReDim Preserve d(UBound(d) + 1)
                Line1s = Replace(Line1s, "/", "")
                Line1s = Replace(Line1s, "/", "")
                Line1s = Replace(Line1s, "", "")
                Line1s = Replace(Line1s, "", "")
                d(UBound(d)) = Line1s

                Application.DoEvents()
                ' The number shown is UBound(d), the count of entries gathered so far.
                Label1.Text = "正在获取图片下载链接：" & FileName & "    剩余：" & CStr(UBound(d, 1))
                ' Skipping past "alt" plus six characters stops the next search from matching the
                ' same tag.
                Line2 = Strings.Right(Line2, Len(Line2) - (InStr(Line2, "alt") + 6))
            Loop
        Next

        PageReader.Close()
        PageStream.Close()

        ' File number 1 is opened for Output, so Line1 is overwritten with one img tag per url/d
        ' pair.
        FileOpen(1, Line1, OpenMode.Output)
        Print(1, "")
        For i = 1 To UBound(url, 1)
            If bT Then
                Print(1, "<img src=""" & url(i) & """ data-lazy-src=""" & d(i) & """ alt=""" & d(i) & """/>")
            Else
                Print(1, "<img src=""" & d(i) & """ data-lazy-src=""" & Global.AddInShared.SharedHelpers.StripSheetPrefix(url(i).Replace("/", "/")) & """" & d(i) & """/>")
            End If
        Next
        Print(1, "")
        FileClose(1)
    End Sub

    Public Sub 下载图片(ByVal ML As String)
        Dim Count As Integer, Running As Integer, i As Integer, j As Integer, Busy As Integer
        Dim Downloaders() As MultiThreadDownFile
        Dim Threads() As Thread
        Dim StartTimes() As DateTime
        Dim FileExt As String, FileName As String

        ' Count is the upper bound of TPDZ, and the loop starts at 1, so index 0 is never
        ' downloaded.
        Count = UBound(TPDZ, 1)
        Running = 0
        ReDim Downloaders(Count)
        ReDim Threads(Count)
        ReDim StartTimes(Count)
        FileExt = ".Jpg"

        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = UBound(TPDZ, 1)

        For i = 1 To Count
            If Canle Then
                Exit Sub
            End If
            Downloaders(i) = New MultiThreadDownFile()
            Downloaders(i).Url = TPDZ(i)
            Downloaders(i).图片所在网页的网址 = ""
            FileName = Strings.Right(TPDZ(i), Len(TPDZ(i)) - InStrRev(TPDZ(i), "/"))
            Downloaders(i).File = ML & Replace(FileName, "-435x276", "") & FileExt
            Threads(i) = New Thread(AddressOf Downloaders(i).Down)
            Threads(i).Start()
            StartTimes(i) = Now

            ' The loop spins without DoEvents. While more than 30 items remain it waits for fewer
            ' than 30 busy; for the last 30 it waits for none. With Count=100, i=50 proceeds below
            ' 30 busy and i=75 waits for zero.
            Do
                Busy = 0
                For j = 1 To i
                    ' Downloads older than 300 seconds stop counting as busy, but their threads
                    ' keep running.
                    If Not Downloaders(j).Finished And Now.Subtract(StartTimes(j)).TotalSeconds < 300 Then
                        Busy += 1
                    End If
                Next
                Running = Busy
                If Count - i > 30 Then
                    If Running < 30 Then Exit Do
                Else
                    If Running = 0 Then Exit Do
                End If
            Loop

            Application.DoEvents()
            ' The bar advances once per started download, reaching Maximum (= Count) at the end.
            ProgressBar1.Value += 1
            JD.Text = "程序开始执行：" & CStr(UBound(TPDZ, 1)) & "继续剩余：" & CStr(i)
        Next
    End Sub

    ''' <summary>
    ''' FN is read whole, passed through FormatImageTags and then 优化本地以为在线模式 with the checkbox
    ''' value, and written back to the same path. Any exception is silently ignored.
    ''' </summary>
    Public Sub 优化网页为本地阅读模式(ByVal FN As String)
        Dim Line1 As String
        Dim BT As Boolean
        Line1 = ""
        BT = ChkUseBT.Checked
        Try
            FileOpen(1, FN, OpenMode.Input)
            Do While Not EOF(1)
                ' LineInput drops line breaks, so the rewritten file holds the content as a single
                ' Print call.
                Line1 = Line1 & LineInput(1)
            Loop
            FileClose(1)
            Line1 = FormatImageTags(Line1, BT)
            Line1 = 优化本地以为在线模式(Line1, BT)
            FileOpen(2, FN, OpenMode.Output)
            Print(2, Line1)
            FileClose(2)
        Catch ex As Exception
        End Try
    End Sub

End Class
