Partial Public Class LXBZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts False and only becomes True once closing begins; nothing here resets it, so a closed
    ''' instance stays marked.
    ''' </summary>
    Private Canle As Boolean

    ''' <summary>
    ''' Records the close without setting e.Cancel, so this handler never stops the form from
    ''' closing.
    ''' </summary>
    Private Sub LXBZ_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Canle = True
    End Sub

    Private Function FilterFileName(ByVal 名称 As String) As String
        For Each 非法字符 As Char In IO.Path.GetInvalidFileNameChars()
            名称 = 名称.Replace(非法字符, "_"c)
        Next
        Return 名称
    End Function

    ''' <summary>Shows where the job stands in the status line: a prompt and its (trimmed) value.</summary>
    Private Sub MyTrim(ByVal 提示 As String, ByVal 内容 As String)
        JD.Text = 提示 & Trim(内容)
    End Sub

    ''' <summary>After a failure: closes what the job left open (files, the list stream) and clears the progress.</summary>
    Private Sub 关闭所有任务进程()
        FileClose()
        mysr?.Close()
        myStream?.Close()
        ProgressBar1.Visible = False
        JD.Text = ""
    End Sub

    ''' <summary>Lets the form drop back while the folder picker shows (the result is its TopMost).</summary>
    Private Function DD选择目录(ByVal 窗体 As Form) As Boolean
        Return False
    End Function

    ''' <summary>Puts one of the book's index files in the folder: an empty one where it is not there yet.</summary>
    Private Sub D_PutTxt(ByVal 名称 As String, ByVal 路径 As String, ByVal 标签 As Boolean)
        If Not IO.File.Exists(路径) Then IO.File.WriteAllText(路径, "", System.Text.Encoding.GetEncoding("GB2312"))
        MyTrim("已生成:", 名称)
    End Sub

    ''' <summary>
    ''' Saves one chapter page into 分章\ under the name 下载_Click looks for: its title (.txt) when tags are read,
    ''' else its address made a file name. A page that fails is fetched again in the next round.
    ''' </summary>
    Private Sub nswb(ByVal 网址 As String, ByVal 标题 As String, ByVal 目录 As String, ByVal 按标题 As Boolean)
        Try
            Dim 文件 As String = 目录 & "分章\" & If(按标题, 标题 & ".txt", FilterFileName(网址.Replace(".", "\")))
            Using 读取器 As New IO.StreamReader(wc.OpenRead(网址))
                IO.File.WriteAllText(文件, 读取器.ReadToEnd(), System.Text.Encoding.GetEncoding("GB2312"))
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Saves a page into 网页\ of the folder, where ll抓图 reads it back.</summary>
    Private Sub 下载网页(ByVal 网址 As String, ByVal 标题 As String, ByVal 目录 As String, ByVal 按标题 As Boolean)
        DownloadWebPage(网址, 标题, 目录 & "网页", 按标题)
    End Sub

    ''' <summary>Where the pictures are fetched from (setting LXBZ图片网址; the code's own address by default).</summary>
    Private Function 图片网址() As String
        图片网址 = ReadSetting("LXBZ图片网址")
        If 图片网址 = "" Then 图片网址 = "http://images.example/images/"
    End Function
End Class
