Imports System.IO
Imports System.Reflection

Public Class LXBZTests

    <Fact>
    Public Sub DownloadFetchesTheChaptersAndTheirPictures()
        ' A fresh GUID folder is served by LocalServer. Its list and images subfolders are what
        ' the two URL settings point at below.
        Dim root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Dim out = Directory.CreateDirectory(Path.Combine(root, "out")).FullName
        Directory.CreateDirectory(Path.Combine(root, "list")) : Directory.CreateDirectory(Path.Combine(root, "images"))
        Using server As New LocalServer(root), bmp As New System.Drawing.Bitmap(8, 8)
            ' An empty 网址列表.txt, plus a 1.txt whose text carries the server address of c1.htm
            ' between the markers shown.
            File.WriteAllText(Path.Combine(root, "list", "网址列表.txt"), "")
            File.WriteAllText(Path.Combine(root, "list", "1.txt"), "[footer]amq.==" & server.Url & "c1.htm~html---")
            File.WriteAllText(Path.Combine(root, "c1.htm"), "简体第一章<div class=x><a>function share_load_popup(p1remark.gif')"" style=""cursor:pointer"" onload=""x""></a>")
            ' The only picture the server holds, stored under a name that repeats text from
            ' c1.htm. The single *.Png asserted in 插图 is the file that has to come from it.
            bmp.Save(Path.Combine(root, "images", "&dz=function share_load_popup(p1"), System.Drawing.Imaging.ImageFormat.Png)
            Start()
            ' The settings point at the local server only for this run and are cleared before the
            ' server is disposed.
            Setting("LXBZ列表网址") = server.Url & "list/" : Setting("LXBZ图片网址") = server.Url & "images/"
            Ribbon.LXBZButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of LXBZ)().Single()
            frm.Text1.Text = out
            frm.需要读取tags.Checked = True
            Using answers As New Answering()
                frm.下载.PerformClick()
                ' The completion notice must be the only message shown.
                Assert.Equal({"提示|工作完成"}, answers.Seen)
            End Using
            Setting("LXBZ列表网址") = "" : Setting("LXBZ图片网址") = ""
        End Using
        ' These checks only read files under out: 1.txt, the chapter file under 分章, and the
        ' picture under 插图.
        Assert.Contains("<[" & "http", File.ReadAllText(Path.Combine(out, "1.txt")))
        Assert.Contains("share_load_popup", File.ReadAllText(Path.Combine(out, "分章", "第一章.txt")))
        Assert.Single(Directory.GetFiles(Path.Combine(out, "插图"), "*.Png"))
    End Sub

    <Fact>
    Public Sub AltDSavesOnePageForLocalReading()
        Dim root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        ' The title Abc becomes the saved file name, and the page holds the 〔文本〕 markers around
        ' its body.
        File.WriteAllText(Path.Combine(root, "p.html"), "<title>Abc" & vbLf & "</title>" & vbLf & "〔文本01〕Page〔文本02〕〔文本04〕body〔文本05〕")
        File.WriteAllText(Path.Combine(root, "q.html"), "<title>Q</title>")
        Using server As New LocalServer(root)
            Start()
            Ribbon.LXBZButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of LXBZ)().Single()
            frm.Text1.Text = root
            Using answers As New Answering(Type(server.Url & "p.html"))
                ' Alt+D goes straight to Text1's protected OnKeyDown by reflection, so no focus or
                ' real keystroke is needed. The typed answer is the page URL.
                GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.Text1, {New KeyEventArgs(Keys.Alt Or Keys.D)})
                Assert.Equal("EXCEL必备工具箱|操作完成，文件保存在：Abc。", answers.Seen.Last())
            End Using
            ' A page without the body's markers is reported as an error, not as done.
            Using answers As New Answering(Type(server.Url & "q.html"))
                GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.Text1, {New KeyEventArgs(Keys.Alt Or Keys.D)})
                Assert.StartsWith("错误|", answers.Seen.Last())
            End Using
            frm.Close()
        End Using
        ' The saved page lands in a 网页 folder under the folder given in Text1.
        Assert.Contains("body", File.ReadAllText(Path.Combine(root, "网页", "Abc.htm")))
    End Sub
End Class
