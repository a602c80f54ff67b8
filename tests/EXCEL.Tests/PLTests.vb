Public Class PLTests
    Implements IDisposable

    ''' <summary>PL opened from its GNQ button, behind the licence check.</summary>
    Private Function OpenPL() As PL
        Start()
        Registration = "test"
        Ribbon.PLButton.PerformClick()
        Return Application.OpenForms.OfType(Of PL)().Single()
    End Function

    ''' <summary>Clicks a button of the panel on its own tab (a button on a hidden tab takes no click).</summary>
    Private Sub Click(p As PL, b As Button)
        If TypeOf b.Parent Is TabPage Then p.TabControl1.SelectedTab = b.Parent
        b.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Registration = ""
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub DeleteCommentsClearsTheSelectionsComments()
        Dim p = OpenPL()
        Sheet.Range("A1").AddComment("a")
        Sheet.Range("B2").AddComment("b")
        Sheet.Range("A1:A2").Select()
        Click(p, p.Command45)
        Assert.Null(Sheet.Range("A1").Comment)
        Assert.NotNull(Sheet.Range("B2").Comment)
        Assert.False(p.Visible)
    End Sub

    <Fact>
    Public Sub DeleteHyperlinksOfTheSheet()
        Dim p = OpenPL()
        Sheet.Hyperlinks.Add(Sheet.Range("A1"), "http://a.example")
        Sheet.Hyperlinks.Add(Sheet.Range("C3"), "", "Sheet1!A1")
        p.FW2.Checked = True
        p.chk_PLnotClosing.Checked = True
        Using answers As New Answering()
            Click(p, p.Command46)
            Assert.Equal({"提示|完成！"}, answers.Seen)
        End Using
        Assert.Equal(0, Sheet.Hyperlinks.Count)
        Assert.True(p.Visible)
    End Sub

    <Fact>
    Public Sub TraditionalAndBackToSimplifiedOnTextCellsOnly()
        Dim p = OpenPL()
        Sheet.Range("A1").Value = "简体中文转换"
        Sheet.Range("A2").Value = 12
        Sheet.Range("A1:A2").Select()
        Using New Answering()
            Click(p, p.Command42)
        End Using
        Assert.Equal("簡體中文轉換", Sheet.Range("A1").Value)
        Assert.Equal(12.0, Sheet.Range("A2").Value)
        p = OpenPLAgain()
        Using New Answering()
            Click(p, p.Command43)
        End Using
        Assert.Equal("简体中文转换", Sheet.Range("A1").Value)
    End Sub

    Private Function OpenPLAgain() As PL
        Ribbon.PLButton.PerformClick()
        Return Application.OpenForms.OfType(Of PL)().Single()
    End Function
End Class
