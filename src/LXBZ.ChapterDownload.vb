Imports System.IO
Imports System.Text

Partial Public Class LXBZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Downloads a chapter list and its chapters into a chosen folder. It reads listing pages from
    ''' a base address, fetches each chapter page, writes an index file, and saves each chapter
    ''' through nswb, retrying until all are on disk. It then reworks every chapter file, fetches
    ''' pictures, and lists pictures still missing on the desktop. Any exception ends in 关闭所有任务进程.
    ''' </summary>
    Private Sub 下载_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 下载.Click
        Try
            ' This choice decides how each chapter's file is named: by its title plus ".txt", or
            ' by FilterFileName of its address with dots turned into backslashes. The index
            ' entries, the existence checks and the retry pass all use the same rule.
            Dim readTags As Boolean = Me.需要读取tags.Checked
            Dim sut As String = ""
            Dim qxdz, wltext, nrtext As String
            Dim wz As Integer = 1
            Dim i As Integer
            Dim str1 As String = ReadSetting("LXBZ列表网址")
            ' With no saved setting, the listing is read from this default base address.
            If str1 = "" Then str1 = "http://book.example/list/"
            ' Each chapter entry in a listing page begins with this marker, and the page text is
            ' cut forward from one occurrence to the next.
            Dim Locstart As String = "[footer]"
            ' Slot 0 of mc and nc is never filled. Entries start at index 1, so UBound equals the
            ' number of chapters found.
            Dim mc(0) As String
            Dim nc(0) As String
            ' TPDZ starts with only slot 0, and the picture step later reads it from index 1.
            ReDim TPDZ(0)
            Dim mypath As String = ""

            Dim gg As Boolean = Me.是否覆盖已存在文档.Checked
            mypath = Trim(Me.Text1.Text.ToString)
            ' The trailing backslash is removed so Dir tests the folder itself. It is put back at
            ' the next check so later concatenations form valid paths.
            If CStr(Strings.Right(mypath, 1)) = "\" Then mypath = Strings.Left(mypath, Len(mypath) - 1)
            If Dir(mypath, FileAttribute.Directory) = "" Or mypath = "" Then
                MsgBox("未输入本地保存目录！", MsgBoxStyle.Critical, "提示")
                Exit Sub
            End If
            If CStr(Strings.Right(mypath, 1)) <> "\" Then mypath = mypath & "\"
            MyTrim("已读取到保存目录:", mypath)
            myStream = wc.OpenRead(str1 & "网址列表.txt")
            mysr = New StreamReader(myStream)
            ' ReadLine drops line breaks, so all lines are joined without a separator and markers
            ' can be found across what were line ends.
            While Not mysr.EndOfStream
                sut = sut & mysr.ReadLine
            End While
            Application.DoEvents()
            JD.Visible = True
            JD.Text = "正在读取目录列表..."
            ' Without the count marker, wz stays 1 and only the first listing page is read.
            If InStr(sut, "共有:") > 0 Then
                qxdz = Strings.Right(sut, Len(sut) - InStr(sut, "共有:") + 1)
                qxdz = Strings.Left(qxdz, InStr(qxdz, "章"))
                ' For example, with the cut text "共有:x y 12章", the first space is at position 5
                ' and the length is 10. Right keeps 10-5-2 = 3 characters, "12章", and the next
                ' line drops the last character, leaving 12 pages.
                qxdz = Strings.Right(qxdz, Len(qxdz) - InStr(qxdz, " ") - 2)
                qxdz = Strings.Left(qxdz, Len(qxdz) - 1)
                wz = CInt(qxdz)
            End If
            Application.DoEvents()
            JD.Text = ""
            sut = ""
            For i = 1 To wz
                ' Listing pages are fetched as 1.txt through wz.txt under the base address.
                myStream = wc.OpenRead(str1 & CStr(i) & ".txt")
                mysr.Close()
                If Canle Then Exit Sub
                mysr = New StreamReader(myStream)
                While Not mysr.EndOfStream
                    ' Text left after the last entry of the previous page is still in sut, so it
                    ' is joined to the start of this page.
                    sut = sut & mysr.ReadLine
                End While
                While InStr(sut, Locstart) > 0
                    sut = Strings.Right(sut, Len(sut) - InStr(sut, Locstart) + 1)
                    qxdz = Strings.Left(sut, InStr(sut, "html") - 1)
                    ' The part kept starts 5 characters past the start of "amq.". If that text
                    ' starts at position 10, the first 15 characters are dropped. The text up to
                    ' "~" is the chapter's address.
                    wltext = Strings.Right(qxdz, Len(qxdz) - InStr(qxdz, "amq.") - 5)
                    wltext = Strings.Left(wltext, InStr(wltext, "~") - 1)
                    ReDim Preserve mc(UBound(mc) + 1)
                    mc(UBound(mc)) = wltext
                    myStream = wc.OpenRead(wltext)
                    mysr.Close()
                    nrtext = ""
                    mysr = New StreamReader(myStream)
                    While Not mysr.EndOfStream
                        nrtext = nrtext & mysr.ReadLine
                    End While
                    ' The search runs on a lowercase copy so the marker matches in any case. Only
                    ' the part after the marker is kept.
                    nrtext = Strings.Right(nrtext, Len(nrtext) - (InStr(LCase(nrtext), "简体") + Len("简体") - 1))
                    ' The title ends just before the first "<div class=".
                    nrtext = Strings.Left(nrtext, InStr(LCase(nrtext), "<div class=") - 1)
                    nrtext = nrtext.Replace("&nbsp;", "")
                    nrtext = nrtext.Replace("<br/>", "")
                    ReDim Preserve nc(UBound(nc) + 1)
                    ' Backslashes, dots and colons become underscores because the title is later
                    ' used as a file name in the chapter folder.
                    nrtext = Replace(nrtext, "\", "_")
                    nrtext = Replace(nrtext, ".", "_")
                    nrtext = Replace(nrtext, "&#12288;", "")
                    nrtext = Replace(nrtext, ":", "_")
                    nc(UBound(nc)) = nrtext
                    Application.DoEvents()
                    JD.Text = "已获取:" & CStr(UBound(nc)) & "章内容"
                    ' This moves past the current entry by dropping everything up to 6 characters
                    ' beyond the start of "html", so the loop finds the next marker.
                    sut = Strings.Right(sut, Len(sut) - (InStr(sut, "html") + 6))
                End While
            Next
            mysr.Close()
            myStream.Close()
            FileOpen(1, mypath & "1.txt", OpenMode.Output)
            ' Print adds no line break, so the whole index is written as one line: header,
            ' entries, then footer.
            Print(1, "Title${0}{}")
            Dim pjbool As Boolean = False
            For i = 1 To UBound(mc)
                If Canle Then Exit Sub
                pjbool = False
                If i > 1 Then
                    Dim ii As Integer = 1
                    ' An address seen at an earlier index marks this entry as a duplicate, so only
                    ' its first occurrence goes into the index.
                    For ii = 1 To i - 1
                        If mc(ii) = mc(i) Then
                            pjbool = True
                            Exit For
                        End If
                    Next
                End If
                If pjbool = False Then
                    If readTags Then
                        Print(1, "<[" & mc(i) & "]章节目录[" & nc(i) & "]章节目录[" & nc(i) & "]>")
                    Else
                        Print(1, "<[" & nc(i) & "]章节目录[" & FilterFileName(mc(i).Replace(".", "\")) & "~" & nc(i) & "]>")
                    End If
                End If
            Next
            Print(1, "}${/Title}")
            FileClose(1)
            ' All four files are passed the same readTags choice.
            D_PutTxt("1.txt", mypath & "1.txt", readTags)
            D_PutTxt("1-更改ind.txt", mypath & "1-更改ind.txt", readTags)
            D_PutTxt("1-补充ind.txt", mypath & "1-补充ind.txt", readTags)
            D_PutTxt("1-更改ttl.txt", mypath & "1-更改ttl.txt", readTags)
            Me.ProgressBar1.Visible = True
            Me.ProgressBar1.Minimum = 0
            Me.ProgressBar1.Value = 0
            ' The maximum counts every entry, duplicates included, because the loops below visit
            ' each index.
            Me.ProgressBar1.Maximum = UBound(mc)
            If Dir(mypath & "分章\", FileAttribute.Directory) = "" Then
                My.Computer.FileSystem.CreateDirectory(mypath & "分章\")
            Else
                If gg Then
                    ' Files are deleted only when overwriting is chosen. Otherwise, files from an
                    ' earlier run stay and count as already downloaded.
                    Kill(mypath & "分章\*")
                    ' The empty loop repeats until Dir no longer finds a file in the folder.
                    Do
                    Loop While Dir(mypath & "分章\", FileAttribute.Normal) <> ""
                End If
            End If
            If Dir(mypath & "插图\", FileAttribute.Directory) = "" Then
                My.Computer.FileSystem.CreateDirectory(mypath & "插图\")
            Else
                If gg Then
                    Kill(mypath & "插图\*")
                    Do
                    Loop While Dir(mypath & "插图\", FileAttribute.Normal) <> ""
                End If
            End If
            Dim sum As Integer = 0
            For i = 1 To UBound(mc)
                If Canle Then Exit Sub
                ' nswb's success is judged only by whether the expected file now exists.
                nswb(mc(i), nc(i), mypath, readTags)
                Application.DoEvents()
                If readTags Then
                    If Dir(mypath & "分章\" & nc(i) & ".txt", FileAttribute.Normal) <> "" Then
                        sum = sum + 1
                        ProgressBar1.Value = ProgressBar1.Value + 1
                    End If
                Else
                    If Dir(mypath & "分章\" & FilterFileName(mc(i).Replace(".", "\")), FileAttribute.Normal) <> "" Then
                        sum = sum + 1
                        ProgressBar1.Value = ProgressBar1.Value + 1
                    End If
                End If
                Me.JD.Text = "已完成" & CStr(UBound(mc)) & "项任务,已完成:" & CStr(sum) & ",标题:" & nc(i)
            Next
            ' Passes repeat over the entries whose file is still missing. They stop only when
            ' every entry has a file or Canle is set.
            While sum < UBound(mc)
                For i = 1 To UBound(mc)
                    If Canle Then Exit Sub
                    If Dir(mypath & "分章\" & If(readTags, nc(i) & ".txt", FilterFileName(mc(i).Replace(".", "\"))), FileAttribute.Normal) = "" Then
                        nswb(mc(i), nc(i), mypath, readTags)
                        Application.DoEvents()
                        If readTags Then
                            If Dir(mypath & "分章\" & nc(i) & ".txt", FileAttribute.Normal) <> "" Then
                                sum = sum + 1
                                ProgressBar1.Value = ProgressBar1.Value + 1
                            End If
                        Else
                            If Dir(mypath & "分章\" & FilterFileName(mc(i).Replace(".", "\")), FileAttribute.Normal) <> "" Then
                                sum = sum + 1
                                ProgressBar1.Value = ProgressBar1.Value + 1
                            End If
                        End If
                        JD.Text = "已完成" & CStr(UBound(mc)) & "项任务,已完成:" & CStr(sum) & ",标题:" & nc(i)
                    End If
                Next
            End While

            Dim wjm2(0) As String
            ' All files in the chapter folder are collected, including any left from earlier runs.
            For Each FullFilePath As String In My.Computer.FileSystem.GetFiles(mypath & "分章\")
                ReDim Preserve wjm2(UBound(wjm2) + 1)
                wjm2(UBound(wjm2)) = FullFilePath
            Next
            Me.ProgressBar1.Visible = True
            Me.ProgressBar1.Minimum = 0
            Me.ProgressBar1.Value = 0
            Me.ProgressBar1.Maximum = UBound(wjm2)
            For i = 1 To UBound(wjm2)
                If Canle Then Exit Sub
                优化网页为本地阅读模式(wjm2(i))
                Application.DoEvents()
                Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
                Me.JD.Text = "已完成" & CStr(UBound(wjm2)) & "项,正在处理:" & CStr(i) & ",标题:" & wjm2(i)
            Next
            ' The web client is not used again after this point, because the later picture
            ' requests create their own HttpWebRequest.
            wc.Dispose()
            下载图片(mypath & "插图\")
            Dim bt As New List(Of String)
            For Each FullFilePath As String In My.Computer.FileSystem.GetFiles(mypath & "插图\")
                ' Names are compared without extension, so a picture saved under any extension
                ' counts as present.
                bt.Add(Path.GetFileNameWithoutExtension(FullFilePath))
            Next
            '对不存在的图片生成下载列表
            Dim ht2 As Dictionary(Of String, String) = New Dictionary(Of String, String)
            Dim ht As List(Of String) = New List(Of String)
            For i = 1 To UBound(TPDZ)
                If bt.Contains(Path.GetFileNameWithoutExtension(TPDZ(i))) = False Then
                    ' The dictionary key removes duplicate addresses. Assigning through Item adds
                    ' a new key or overwrites an existing one without throwing.
                    Dim ss As String = TPDZ(i).Replace("_wap_2.html", ".html")
                    ht2.Item(ss) = ""
                End If
            Next
            If ht2.Keys.Count > 0 Then
                Dim httpWebResp As System.Net.HttpWebResponse
                Dim fn As String = ".jpg"
                Me.ProgressBar1.Maximum = ht2.Keys.Count
                Me.ProgressBar1.Value = 0
                For Each url As String In ht2.Keys
                    If Canle Then Exit Sub
                    Application.DoEvents()
                    Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
                    Me.JD.Text = "已完成" & CStr(ht2.Keys.Count) & "项,已下载:" & CStr(ProgressBar1.Value) & ",当前:" & url
                    Try
                        Dim httpWebReq As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(url), System.Net.HttpWebRequest)
                        httpWebReq.UserAgent = "Mozilla/5.0 (Windows NT 6.1; WOW64)" '代理
                        ' The 5-second timeout keeps one unresponsive address from stalling the
                        ' whole loop.
                        httpWebReq.Timeout = 5 * 1000 '设置超时时间，防止死等
                        httpWebResp = CType(httpWebReq.GetResponse(), System.Net.HttpWebResponse)  '获取response对象
                        httpWebResp.Headers.Get("Content-Type")
                        '声明一个远程文件和本地文件大小比较的变量
                        Dim filelenth As Integer
                        Dim imgFile As String
                        If httpWebResp.StatusCode = System.Net.HttpStatusCode.OK Then
                            ' The expected size is taken only on an OK status. An unknown length
                            ' leaves it zero or negative, and the size check below is then
                            ' skipped.
                            filelenth = CInt(httpWebResp.ContentLength)                  '获取要下载文件大小
                        End If
                        Dim data As New MemoryStream()
                        httpWebResp.GetResponseStream().CopyTo(data)
                        data.Position = 0
                        ' FromStream throws when the data is not an image. The catch then records
                        ' the address, and no file is written because the write comes after.
                        Dim img As Image = Image.FromStream(data)
                        ' The saved name is the address's last segment plus ".jpg".
                        imgFile = mypath & "插图\" & Path.GetFileName(url) & fn
                        File.WriteAllBytes(imgFile, data.ToArray())    '将数据写入文件
                        If filelenth > 0 Then
                            ' A size mismatch records the address as failed and removes the
                            ' partial file.
                            If filelenth <> My.Computer.FileSystem.GetFileInfo(imgFile).Length Then
                                ht.Add(url)
                                If File.Exists(imgFile) Then File.Delete(imgFile)
                            End If
                        End If
                    Catch ex As Exception
                        ht.Add(url)
                    End Try
                Next
            End If
            '处理插图文件中已存在的
            If My.Computer.FileSystem.GetFiles(mypath & "插图\").Count > 0 Then
                Dim totalnumb As Integer = My.Computer.FileSystem.GetFiles(mypath & "插图\").Count
                Me.ProgressBar1.Maximum = totalnumb
                Me.ProgressBar1.Value = 0
                Dim wjlj As String = ""
                Dim sdqcz As New List(Of String)
                For Each jpg As String In My.Computer.FileSystem.GetFiles(mypath & "插图\")
                    Application.DoEvents()
                    Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
                    Me.JD.Text = "已完成" & CStr(totalnumb) & "项,已检查:" & CStr(ProgressBar1.Value) & ",当前:" & jpg
                    ' ChangePicKZM returns the path to use for the picture, or an empty string
                    ' when there is none.
                    wjlj = ChangePicKZM(jpg)
                    '没找到返回""
                    If wjlj <> "" Then
                        sdqcz.Add(wjlj)
                    End If
                Next

                If sdqcz.Count > 0 Then
                    Dim fn As String = ""
                    Dim hbfjscg As Boolean = False
                    Dim whbfjw As String = ""
                    Me.ProgressBar1.Maximum = My.Computer.FileSystem.GetFiles(mypath & "分章\").Count
                    Me.ProgressBar1.Value = 0
                    For Each fnex As String In My.Computer.FileSystem.GetFiles(mypath & "分章\")
                        Application.DoEvents()
                        Me.ProgressBar1.Value = Me.ProgressBar1.Value + 1
                        Me.JD.Text = "已完成" & CStr(My.Computer.FileSystem.GetFiles(mypath & "分章\").Count) & "项,已处理:" & CStr(Me.ProgressBar1.Value) & ",当前:" & fnex
                        ' Chapter files are read and written back as GB2312, so their encoding is
                        ' unchanged.
                        fn = File.ReadAllText(fnex, Encoding.GetEncoding("GB2312"))
                        hbfjscg = False
                        For Each jpg1 As String In sdqcz
                            whbfjw = Path.GetFileNameWithoutExtension(jpg1) & ".jpg"
                            If fn.Contains(whbfjw) Then
                                ' References written with ".jpg" are changed to the picture's
                                ' actual file name, so the chapter points at the file that exists.
                                fn = fn.Replace(whbfjw, Path.GetFileName(jpg1))
                                hbfjscg = True
                            End If
                        Next
                        ' A file is rewritten only when at least one reference was changed.
                        If hbfjscg = True Then
                            '写入修改后的文本
                            File.WriteAllText(fnex, fn, Encoding.GetEncoding("GB2312"))
                        End If
                    Next
                End If
            End If

            Me.ProgressBar1.Value = 0
            Me.ProgressBar1.Maximum = UBound(TPDZ)
            Dim sjwgb2 As String = ""
            If ht.Count > 0 Then

                Dim yjwmz As String = ""
                For Each sds As String In ht
                    '查找引用了未下载图片的分章文档
                    yjwmz = Path.GetFileNameWithoutExtension(sds)
                    For Each deel As String In My.Computer.FileSystem.GetFiles(mypath & "分章\")
                        ' A chapter is reported when it contains the failed address's name without
                        ' extension. Each failed address re-reads every chapter file.
                        If File.ReadAllText(deel, Encoding.GetEncoding("GB2312")).Contains(yjwmz) = True Then
                            sjwgb2 = sjwgb2 & "未下载:" & sds & " 所在页面:" & Path.GetFileName(deel) & vbCrLf
                        End If
                    Next
                Next
            End If
            Me.JD.Text = ""
            Me.ProgressBar1.Visible = False
            Dim save As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\未下载的页面清单.txt"
            ' The list is written to the desktop only when at least one picture is still missing.
            If sjwgb2 <> "" Then File.WriteAllText(save, sjwgb2)
            MsgBox("工作完成" & IIf(sjwgb2 = "", "", "，未下载的页面清单已保存到桌面。"), MsgBoxStyle.Information, "提示")
            ' The form closes before Notepad opens the list, so the list appears after the dialog
            ' is gone.
            Me.Close()
            If sjwgb2 <> "" Then Shell("notepad.exe " & save, AppWinStyle.NormalFocus)
        Catch ex As Exception
            关闭所有任务进程()
        End Try

    End Sub
End Class
