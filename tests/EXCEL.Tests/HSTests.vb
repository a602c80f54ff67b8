Imports System.Reflection

Public Class HSTests

    <Fact>
    Public Sub ShowsATabPerFunctionAndOpensTheToolsOfItsLinks()
        Start()
        ' Any message box shown while the dialog opens is answered here.
        Using New Answering()
            Ribbon.HSButton.PerformClick()
        End Using
        Dim frm = Application.OpenForms.OfType(Of HS)().Single()
        Assert.Equal(16, frm.TabControl1.TabPages.Count)
        Assert.Equal("正则表达式", frm.TabControl1.TabPages(11).Text)
        Using New Answering()
            ClickLink(frm.LinkLabel6)
            ClickLink(frm.LinkLabel5)
        End Using
        Dim r = Application.OpenForms.OfType(Of RegExTest)().Single()
        Dim c = Application.OpenForms.OfType(Of CJTH)().Single()
        ' Each link opens its own tool window; both Tags are compared with fixed values.
        Assert.Equal({"263906", "87841"}, {r.Tag, c.Tag})
        ' The tool windows are closed before Command1, so the last check concerns only the HS
        ' form.
        r.Close() : c.Close()
        frm.Command1.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of HS)())
    End Sub

    ''' <summary>
    ''' Raises LinkClicked through the protected OnLinkClicked by reflection, as a real click would.
    ''' </summary>
    Private Sub ClickLink(l As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, {New LinkLabelLinkClickedEventArgs(Nothing)})
    End Sub
End Class
