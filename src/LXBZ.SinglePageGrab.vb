' Lets the user pick a save folder, then downloads one page from a typed address into a "网页"
' subfolder and its images into a "图片" subfolder beneath it. The page title, with invalid
' file-name characters replaced by underscores, can serve as the saved file name. 优化本地以为在线模式
' rewrites matched image anchors in page text and appends each image address to TPDZ, which
' ll抓图Button1_Click resets before any download starts. 跳过加速提示 lets the checkbox handler skip its
' prompt, and choosing a folder through Command3 clears it.
Partial Public Class LXBZ
    Inherits System.Windows.Forms.Form

    Dim 网页客户端 As New Net.WebClient
    Dim 网页流 As IO.Stream
    Dim 网页读取器 As IO.StreamReader
    Dim 跳过加速提示 As Boolean

    Private Function 优化本地以为在线模式(LJ As String, fh As Boolean) As String

        Dim hStr As String
        Dim 结果 As String
        Dim 前缀 As String
        Dim jmh As String
        Dim lbj As String
        Dim 图名标记 As String
        Dim 地址标记 As String
        Dim sLineTMP As String
        Dim b As String
        Dim a As String
        Dim 替换串 As String
        Dim szName As String
        Dim szIndex As Integer
        Dim 文件名 As String

        hStr = LJ
        结果 = LJ
        前缀 = "http:"
        jmh = "function share_load_popup("
        lbj = "remark.gif')"
        图名标记 = "remark.gif"
        地址标记 = "src="""

        ' Each pass moves hStr to the next share_load_popup occurrence; the HTML checks are
        ' case-insensitive because both sides are uppercased.
        Do While InStr(hStr, jmh) > 0
            szIndex = InStr(hStr, jmh)
            hStr = Strings.Right(hStr, Len(hStr) - szIndex + 1)
            If InStr(hStr, "</a>") > 0 Then
                ' Only the segment up to the first closing anchor after the marker is examined, so
                ' markers in later anchors are handled by later passes.
                sLineTMP = Strings.Left(hStr, InStr(hStr, "</a>") + Len("</a>") - 1)
                szName = sLineTMP
                sLineTMP = UCase(sLineTMP)
                If InStr(sLineTMP, UCase(lbj)) > 0 Then
                    If InStr(sLineTMP, UCase("cursor:pointer")) > 0 AndAlso InStr(sLineTMP, "onload".ToUpper()) > 0 Then
                        If InStr(sLineTMP, UCase(图名标记)) > 0 Then
                            ' b runs from the marker through the first case-sensitive
                            ' "remark.gif')", so it always contains "remark.gif".
                            b = Strings.Left(hStr, InStr(hStr, lbj) + Len(lbj) - 1)
                            ' szName becomes the anchor text after "remark.gif')", cut at its
                            ' first double quote with "&uploadPic=" removed.
                            szName = Strings.Right(szName, Len(szName) - InStr(szName, lbj) - Len(lbj) + 1)

                            If InStr(szName, """") > 0 Then
                                szName = Strings.Left(szName, InStr(szName, """") - 1)
                                szName = Replace(szName, "&uploadPic=", "")
                            End If
                            If szName = "" Then
                                szName = "&dz="
                            End If

                            a = "http://" & Strings.Left(b, InStr(b, 图名标记) - 1)

                            ' TPDZ must already be allocated; after the reset to one element, the
                            ' first image lands at index 1 and index 0 stays empty.
                            ReDim Preserve TPDZ(UBound(TPDZ) + 1)

                            TPDZ(UBound(TPDZ)) = 图片网址() & szName & Strings.Left(b, InStr(b, 图名标记) - 1)

                            文件名 = Strings.Right(a, Len(a) - InStrRev(a, "/"))
                            替换串 = Strings.Left(b, InStr(b, 地址标记) - 1 + Len(地址标记)) & "images/" & 文件名 & 前缀 & """ onload=""ResizeImage(this)"" border=0 ></div>" & lbj
                            替换串 = Replace(替换串, "//", 前缀 & "//")

                            ' Only the first copy of b in the result is replaced on each pass.
                            szIndex = InStr(结果, b)
                            If szIndex > 0 Then
                                结果 = Strings.Left(结果, szIndex - 1) & 替换串 & Strings.Right(结果, Len(结果) - szIndex - Len(b) + 1)
                            End If
                        End If
                    End If
                End If
            End If
            ' Skipping past the marker is what ends the loop; without it InStr would find the same
            ' occurrence forever.
            hStr = Strings.Right(hStr, Len(hStr) - Len(jmh))
        Loop

        优化本地以为在线模式 = 结果
    End Function


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            '利用FolderBrowserDialog控件，选择文件所要保存的位置。
            Dim SelectPath As String = ""
            Me.FolderBrowserDialog1.Description = "选择保存位置"
            FolderBrowserDialog1.ShowNewFolderButton = True
            ' Cancelling leaves SelectPath empty, so Text1 keeps its old value.
            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                SelectPath = FolderBrowserDialog1.SelectedPath
            End If
            If SelectPath = "" Then Exit Sub
            Me.Text1.Text = SelectPath
        Catch ex As Exception
            If Err.Number <> 0 Then
                HandleError()
            End If
        End Try
    End Sub


    Private Sub Button1_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Dim SelectPath As String
        ' The topmost state of the form comes from the return value of DD选择目录.
        Me.TopMost = DD选择目录(Me)
        SelectPath = GetFolder("打开目录")
        ' An empty folder choice falls back to the desktop.
        If SelectPath = "" Then
            SelectPath = My.Computer.FileSystem.SpecialDirectories.Desktop
        End If
        Me.Text1.Text = SelectPath
        跳过加速提示 = False
    End Sub

    Private Sub 关闭_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Close()
    End Sub

    Private Sub TexbBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        ' Alt+D runs the same page download without a button.
        If e.Alt = True And e.KeyCode = Keys.D Then
            ll抓图Button1_Click(Me, e)
        End If
    End Sub

    Private Sub ll抓图Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LJ, BT, sLine, WJ As String
        Try
            Dim DZ As String = InputBox("有此网址输入来当即反馈邮箱 support@mail.example", "EXCEL必备工具箱", "")
            DZ = Trim(DZ)
            ' An empty or cancelled input box stops before any check or download.
            If DZ = "" Then Exit Sub

            LJ = Trim(Me.Text1.Text)
            ' The trailing backslash is stripped for the directory check and added back afterwards
            ' so later paths can be joined directly.
            If Strings.Right(LJ, 1) = "\" Then
                LJ = Strings.Left(LJ, Len(LJ) - 1)
            End If
            If Dir(LJ, FileAttribute.Directory) = "" Or LJ = "" Then
                MsgBox("资源不存在，是否添加邮箱，来反馈重新商量下，让他二一添做五", MsgBoxStyle.Critical, "EXCEL必备工具箱")
                Exit Sub
            End If
            If Strings.Right(LJ, 1) <> "\" Then LJ = LJ & "\"

            BT = ""
            sLine = ""
            网页流 = 网页客户端.OpenRead(DZ)
            网页读取器 = New IO.StreamReader(网页流)

            Do While Not 网页读取器.EndOfStream
                sLine = 网页读取器.ReadLine
                If sLine.Contains("<title>") Then
                    ' A title whose closing tag sits on a later line is joined into one line first.
                    Do While Not sLine.Contains("</title>") AndAlso Not 网页读取器.EndOfStream
                        sLine = sLine & 网页读取器.ReadLine
                    Loop
                    ' The title starts after "<title>" and ends at the last "</title>"; for
                    ' "<title>AB</title>" the start is 8, the length 10 minus 8, giving "AB".
                    BT = Mid(sLine, InStr(sLine, "<title>") + Len("<title>"), InStrRev(sLine, "</title>") - (InStr(sLine, "<title>") + Len("<title>")))
                    Exit Do
                End If
            Loop

            网页读取器.Close()
            BT = Replace(BT, "&nbsp;", "")
            For Each 非法字符 As Char In IO.Path.GetInvalidFileNameChars()
                BT = BT.Replace(非法字符, "_"c)
            Next
            ' The image list is reset here, before 优化网页为本地阅读模式 can add entries.
            TPDZ = New String(0) {}

            If Not My.Computer.FileSystem.DirectoryExists(LJ & "网页\") Then
                My.Computer.FileSystem.CreateDirectory(LJ & "网页\")
            End If
            If Not My.Computer.FileSystem.DirectoryExists(LJ & "图片\") Then
                My.Computer.FileSystem.CreateDirectory(LJ & "图片\")
            End If

            JD.Visible = True
            ProgressBar1.Visible = True

            下载网页(DZ, BT, LJ, ChkUseBT.Checked)
            WJ = LJ & "网页\" & IIf(ChkUseBT.Checked, BT & ".htm", IO.Path.GetFileName(Replace(DZ, "/", "\")))
            优化网页为本地阅读模式(WJ)
            下载图片(LJ & "图片\")

            JD.Visible = False
            ProgressBar1.Visible = False

            MsgBox("操作完成，文件保存在：" & BT & "。", MsgBoxStyle.Information, "EXCEL必备工具箱")
        Catch ex As Exception
            HandleError()
        End Try

    End Sub

    Private Sub ChkUseBT_CheckedChanged(sender As Object, e As EventArgs) Handles ChkUseBT.CheckedChanged
        If 跳过加速提示 = True Then Exit Sub
        Try
            If Not Me.ChkUseBT.Checked Then
                ' Answering Yes falls through and checks CheckBox1; answering No leaves everything
                ' unchanged.
                Select Case MsgBox("下载加速不稳定将降低整体下载速度，是否关闭下载加速功能？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "EXCEL必备工具箱")
                    Case MsgBoxResult.Yes
                    Case MsgBoxResult.No
                        Exit Sub
                End Select
                Me.CheckBox1.Checked = True
            End If
        Catch ex As Exception
            HandleError()
        End Try
    End Sub
End Class
