' Downloads files whose http or https URLs sit in the first column of the selected range of the
' active Excel sheet, saving them into a chosen folder or to full paths given in a second column.
' The download button's handler reads each row on the UI thread and can first probe the URL. It
' then builds a MultiThreadDownFile per queued row and starts one thread on its Down method,
' polling every entry's Finished flag to cap how many are unfinished and to drive the progress
' bar. The shared Cancel flag, set when the form closes, ends these polling loops. Entries with a
' non-empty ErrUri and probe rejections go into a text report in the target folder and a summary
' box.
Imports System.Threading
Imports System.Net


Public Class XZWLTP
    '多文件下载

    Private Sub XZWLTP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
        '设置选中单元格地址
        Dim sSelectAddress As String
        ' The folder saved by the browse button or a previous run is stored under this key; with
        ' nothing stored the textbox keeps its designer text.
        sSelectAddress = CStr(ReadSetting("选中单元格地址"))
        If sSelectAddress = "" Then Exit Sub

        tML.Text = sSelectAddress
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Close()

    End Sub
    '用来检测用户是不是强制关闭窗口了
    Dim Cancel As Boolean

    ''' <summary>
    ''' Set only by the Closing handler; the download loops poll it so that closing the form stops
    ''' their busy waits.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ShowHelp(Me)

    End Sub

    Private Sub XZML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XZML.Click

        Try
            Dim FPath As String = ""
            Dim fbd As New FolderBrowserDialog
            fbd.Description = ""
            fbd.ShowNewFolderButton = True

            If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FPath = fbd.SelectedPath
            End If
            If FPath <> "" Then
                tML.Text = FPath
            End If
            '将文件路径记录到程序中
            WriteSetting("选中单元格地址", FPath)
        Catch ex As Exception
            If Err.Number <> 0 Then HandleError()
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ' Once the form has started closing, a new run is refused.
            If Cancel = True Then Exit Sub

            Dim FPath As String = "" '文件下载到的文件夹位置

            Dim BCXianChengWenJianMing As String = ""
            FPath = Trim(CStr(tML.Text))
            '判断设置的保存位置是否对
            If FileIO.FileSystem.DirectoryExists(FPath) Then
                '检查选择的保存位置是最后是不是\
                If Strings.Right(FPath, 1) <> "\" Then FPath = FPath & "\"
                '设置选中单元格地址
                WriteSetting("选中单元格地址", FPath)
            Else
                MsgBox("必须在第一步指定正确的文件下载存放文件夹!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Ehsy官网图片抓取")
                tML.Focus()
                Exit Sub
            End If

            If ExcelApp.Workbooks.Count = 0 Then Exit Sub '一个工作簿都没打开时
            If TypeName(ExcelApp.Selection) <> "Range" Then
                MsgBox("请选择区域", MsgBoxStyle.Information, "Ehsy官网图片抓取")
                Exit Sub
            End If
            Dim nRng As Microsoft.Office.Interop.Excel.Range
            Dim actWorksheet As Microsoft.Office.Interop.Excel.Worksheet
            nRng = ExcelApp.Selection
            actWorksheet = ExcelApp.ActiveSheet
            ' Clipping to UsedRange keeps a whole-column selection from walking a million empty
            ' rows; a selection wholly outside the used area gives Nothing.
            nRng = ExcelApp.Intersect(nRng, actWorksheet.UsedRange)

            If nRng Is Nothing Then
                MsgBox("请选择区域", MsgBoxStyle.Information, "Ehsy官网图片抓取")
                Exit Sub
            End If
            ' Names come from column 2 only when more than one column is selected. A row with an
            ' empty name takes its name from the URL.
            Dim 依次读取到的保存在某行的文件名是不是为空 As Boolean = CBool(IIf(nRng.Columns.Count > 1, True, False))
            Dim 同时线程数 As Integer = Convert.ToInt32(NumericUpDown1.Value)
            Dim TotalRows As Integer = nRng.Rows.Count
            ProgressBar1.Maximum = TotalRows
            ProgressBar1.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 0

            Dim DownFile As New List(Of MultiThreadDownFile)  '所有的文件
            Dim DownFileOne As MultiThreadDownFile        '当时处理的一个文件
            Dim Threads As New List(Of Thread)
            Dim bNeedDownload As Boolean = False '是否需要进行文件下载
            Dim 原来完成计数 As Integer = 0
            Dim bNeedPanDuan As Boolean = False '是不是包含路径名称的文件
            Dim bUserPanDuan As Boolean = CheckBox1.Checked
            ' Hiding the button keeps a second run from starting while DoEvents lets clicks
            ' through during the wait loops.
            Button3.Visible = False

            Dim i As Integer, 未完成计数 As Integer
            Dim sTemp As String = ""
            Dim sTemp2 As String = ""
            Dim iFailCount As Integer = 0
            Dim sFailUris As String = ""
            Dim du As Integer = 0
            Dim s As String = CStr(tReferer.Text)
            Dim s2 As String = CStr(tCookie.Text)
            For lrow = 1 To TotalRows
                bNeedDownload = False
                bNeedPanDuan = False
                依次读取到的保存在某行的文件名是不是为空 = nRng.Columns.Count > 1
                BCXianChengWenJianMing = Trim(CStr(nRng.Cells(lrow, 1).Value))
                ' Only URLs with an http or https prefix, in any letter case, are queued; every
                ' other row is counted in du and simply advances the progress bar.
                If Mid(BCXianChengWenJianMing.ToLower, 1, 7) = "http://" Or Mid(BCXianChengWenJianMing.ToLower, 1, 8) = "https://" Then
                    bNeedDownload = True
                Else
                    du = du + 1
                End If

                If bNeedDownload Then
                    ' This check runs one row at a time on the UI thread, up to 5000 ms each,
                    ' before the row is queued. Any exception leaves the row queued. Only a Status
                    ' header (else the status code) not starting with 200 skips it and adds it to the report.
                    If bUserPanDuan Then '检查打开这个页面是不是过期页面(删除了的页面)
                        Try
                            Dim req2 As HttpWebRequest = CType(WebRequest.Create(BCXianChengWenJianMing), HttpWebRequest)
                            req2.Timeout = 5000
                            req2.UserAgent = ""
                            req2.CookieContainer = New CookieContainer()

                            Using respo As HttpWebResponse = CType(req2.GetResponse(), HttpWebResponse)

                                '是不是过期的页面,删除的页面
                                If Not If(respo.Headers("Status"), CStr(CInt(respo.StatusCode))).ToLower.StartsWith("200") Then
                                    '不是200网页,过期页面
                                    bNeedDownload = False '不要再下载
                                    iFailCount = iFailCount + 1
                                    sFailUris = sFailUris & BCXianChengWenJianMing & vbCrLf
                                End If
                            End Using
                        Catch ex As Exception

                        End Try
                    End If
                End If

                If bNeedDownload Then

                    DownFile.Add(New MultiThreadDownFile)
                    DownFileOne = DownFile.Item(DownFile.Count - 1)
                    DownFileOne.Url = BCXianChengWenJianMing
                    If s <> "" Then DownFileOne.图片所在网页的网址 = s
                    If s2 <> "" Then DownFileOne.Cookie = s2


                    '从第二列获得要保存到的文件
                    If 依次读取到的保存在某行的文件名是不是为空 Then
                        ' sTemp2 keeps its value from the previous row when only one column is
                        ' selected, but the flag is then false, so the name is rebuilt from the
                        ' URL below.
                        sTemp2 = Trim(CStr(nRng.Cells(lrow, 2).Value))
                    End If

                    If sTemp2 = "" Then
                        依次读取到的保存在某行的文件名是不是为空 = False
                    Else
                        ' A length above 3 ensures at least one character after a prefix such as
                        ' C:\.
                        If Len(sTemp2) > 3 Then
                            ' A name with a drive letter, a colon and a backslash is taken as a full
                            ' path and keeps its backslashes and dots.
                            If Mid(sTemp2, 2, 2) = ":\" AndAlso InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(sTemp2, 1, 1).ToUpper) > 0 Then
                                bNeedPanDuan = True '是包含路径名称的文件呢
                            End If
                        End If
                        '按逻辑分别处理
                        sTemp2 = sTemp2.Replace("/", "")
                        sTemp2 = sTemp2.Replace("<", "")
                        sTemp2 = sTemp2.Replace(">", "")
                        sTemp2 = sTemp2.Replace("|", "")
                        sTemp2 = sTemp2.Replace(Chr(10), "")
                        sTemp2 = sTemp2.Replace(Chr(34), "")
                        sTemp2 = sTemp2.Replace("?", "") '不允许文件名称出现
                        ' A plain name is cut to 255 characters and loses all backslashes and
                        ' dots, so a cell holding A/B.C becomes ABC and is saved as FPath & "ABC".
                        If bNeedPanDuan = False Then
                            If Len(sTemp2) > 255 Then sTemp2 = Mid(sTemp2, 1, 255)
                            sTemp2 = sTemp2.Replace("\", "")
                            sTemp2 = sTemp2.Replace(".", "")
                        End If
                    End If

                    If sTemp2 = "" Then 依次读取到的保存在某行的文件名是不是为空 = False

                    If 依次读取到的保存在某行的文件名是不是为空 = False Then
                        ' Takes everything after the last slash: for a URL ending in /img/p.jpg,
                        ' InStrRev finds the final slash and Right keeps the 5 characters p.jpg.
                        sTemp2 = Strings.Right(BCXianChengWenJianMing, Len(BCXianChengWenJianMing) - InStrRev(BCXianChengWenJianMing, "/"))
                        For Each c As Char In "\:*?""<>|" : sTemp2 = sTemp2.Replace(c, "") : Next
                    End If

                    If bNeedPanDuan Then
                        DownFileOne.File = sTemp2
                        ' A full path keeps its own folder, created here if absent, instead of the
                        ' chosen download folder.
                        If My.Computer.FileSystem.DirectoryExists(GetParentFolder(sTemp2)) = False Then
                            My.Computer.FileSystem.CreateDirectory(GetParentFolder(sTemp2))
                        End If
                    Else
                        DownFileOne.File = FPath & sTemp2  '设置文件保存的位置
                    End If

' Busy wait that throttles the workers: with 同时线程数 at 3 and four entries unfinished, it keeps
' polling until at least one reports Finished or the form closes.
LoopUp:
                    未完成计数 = 0
                    For i = 0 To DownFile.Count - 1
                        If DownFile.Item(i).Finished = False Then
                            未完成计数 = 未完成计数 + 1
                        End If
                    Next
                    Application.DoEvents()
                    ' Progress is rows skipped plus finished downloads, e.g. 3 skipped and 5
                    ' queued with 2 unfinished gives 3 + 3 = 6; the guard keeps the value within
                    ' Maximum, since a larger value makes the ProgressBar throw.
                    If 原来完成计数 + (DownFile.Count - 未完成计数) <= TotalRows Then
                        ProgressBar1.Value = 原来完成计数 + (DownFile.Count - 未完成计数)
                    End If
                    If 未完成计数 > 同时线程数 Then
                        If Cancel Then Exit Sub '用户取消,则立刻退出
                        GoTo LoopUp
                    End If

                    '开始下载
                    Threads.Add(New Threading.Thread(AddressOf DownFileOne.Down))
                    Threads.Item(Threads.Count - 1).Start()
                End If

                If bNeedDownload = False Then '不需要下载
                    原来完成计数 = 原来完成计数 + 1
                    Application.DoEvents()
                    ProgressBar1.Value = ProgressBar1.Value + 1
                End If

                If Cancel Then Exit Sub '用户取消,则立刻退出
            Next

' Waits for every queued download to report Finished, pumping messages so the window stays
' responsive; closing the form leaves without the report.
LoopUp2:
            未完成计数 = 0
            For i = 0 To DownFile.Count - 1
                If DownFile.Item(i).Finished = False Then
                    未完成计数 = 未完成计数 + 1
                End If
            Next

            If 未完成计数 = 0 Then
                GoTo 出口
            End If
            If Cancel Then Exit Sub '用户取消,则立刻退出

            Application.DoEvents()
            If 原来完成计数 + (DownFile.Count - 未完成计数) <= TotalRows Then
                ProgressBar1.Value = 原来完成计数 + (DownFile.Count - 未完成计数)
            End If
            GoTo LoopUp2
出口:
            ProgressBar1.Value = 0
            ProgressBar1.Visible = False
            Button3.Visible = True
            '处理报告
            未完成计数 = 0

            sTemp = "下载失败的uri列表:" & vbCrLf
            For i = 0 To DownFile.Count - 1
                If DownFile.Item(i).ErrUri <> "" Then
                    未完成计数 = 未完成计数 + 1
                    sTemp = sTemp & DownFile.Item(i).ErrUri & vbCrLf
                End If
            Next
            Dim sTemp3 As String = ""
            If 未完成计数 > 0 Or iFailCount > 0 Then
                If (iFailCount > 0) Then
                    sTemp = sTemp & vbCrLf
                    sTemp = sTemp & "因无法识别而不下载的uri列表:" & vbCrLf
                    sTemp = sTemp & sFailUris
                End If

                ' The report file is written to the download folder only when a download or a
                ' probe failed.
                IO.File.WriteAllText(FPath & "抓取图片的结果.txt", sTemp)
                sTemp3 = "的txt文件" & vbCrLf & "失败计数在txt文件中记录备查" & vbCrLf
            End If
            ' Closing sets Cancel, but the summary and folder view below still run because this
            ' handler has no more polling to do.
            Me.Close()

            MsgBox("共计有uri个数:" & CStr(TotalRows) & vbCrLf & _
                  "本网页中不下载的uri个数:" & CStr(du) & vbCrLf & _
                  IIf((iFailCount > 0), "因无法识别而不下载的uri个数:" & CStr(iFailCount) & vbCrLf, "") & _
                  "本网页中已下在或无法抓取的个数:" & CStr(DownFile.Count - 未完成计数) & vbCrLf & _
                  "本网页中抓取失败的个数:" & CStr(未完成计数) & vbCrLf & sTemp3, _
                 MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Ehsy官网图片抓取")
            Process.Start("explorer.exe", FPath)

        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    Private Function GetParentFolder(ByVal FullName As String) As String
        ' Returns the folder part of a full path, e.g. D:\pics for D:\pics\x.jpg.
        Return IO.Path.GetDirectoryName(FullName)
    End Function

    Private Sub XZWLTP_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Any close, including the one after a finished run, raises this flag for the polling
        ' loops in Button3_Click.
        Cancel = True
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            MsgBox("", MsgBoxStyle.OkOnly)
        Catch ex As Exception
            HandleError()
        End Try

    End Sub

    Private Sub QQ讨论群_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            Process.Start("http://www.toolbox.example/")
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

End Class
