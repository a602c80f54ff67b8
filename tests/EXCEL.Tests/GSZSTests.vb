Imports System.Reflection

Public Class GSZSTests

    ''' <summary>
    ''' LinkClicked has no public trigger, so the protected OnLinkClicked is invoked by reflection
    ''' with an event argument carrying no link.
    ''' </summary>
    Private Shared Sub Click(link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(Nothing)})
    End Sub

    <Fact>
    Public Sub ALinkShowsItsRecipeAndTheButtonsPickItsRanges()
        Start()
        Ribbon.GSZSButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of GSZS)().Single()
        Click(frm.单列转多列)
        Assert.Equal("单列转多列", frm.DQGN.Text)
        ' The typed answers go to the range prompts in order: A1:B3 to Button1's and C5 to
        ' Button4's. The boxes end up holding absolute addresses.
        Using New Answering(Type("A1:B3"), Type("C5"))
            frm.Button1.PerformClick()
            frm.Button4.PerformClick()
        End Using
        Assert.Equal("$A$1:$B$3", frm.TextBox1.Text)
        Assert.Equal("$C$5", frm.TextBox4.Text)
        ' Choosing this recipe raises a question; answering Yes closes the dialog.
        Using New Answering(Reply(DialogResult.Yes))
            Click(frm.跨多个工作表查找和条件求和)
        End Using
        Assert.Equal("跨多个工作表查找和条件求和", frm.DQGN.Text)
        Assert.Empty(Application.OpenForms.OfType(Of GSZS)())
    End Sub
End Class
