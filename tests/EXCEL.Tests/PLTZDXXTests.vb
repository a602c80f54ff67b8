''' <summary>Opens one of PL's dialogs as a user does: GNQ's PL button, then the panel's button on its own tab.</summary>
Friend Module Issue7Dialogs
    Friend Function OpenFromPL(Of T As Form)(button As Func(Of PL, Button)) As T
        Start()
        Registration = "test"
        Ribbon.PLButton.PerformClick()
        Dim p = Application.OpenForms.OfType(Of PL)().Single()
        Dim b = button(p)
        If TypeOf b.Parent Is TabPage Then p.TabControl1.SelectedTab = b.Parent
        b.PerformClick()
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    Friend Sub CloseIssue7Forms()
        Registration = ""
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub
End Module

Public Class PLTZDXXTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseIssue7Forms()
    End Sub

    <Fact>
    Public Sub WordCapitalsAndFullWidthOnTextCellsOfTheSelection()
        Dim f = OpenFromPL(Of PLTZDXX)(Function(p) p.Command113)
        Sheet.Range("A1").Value = "hello WORLD"
        Sheet.Range("A2").Value = 12
        Sheet.Range("A1:A2").Select()
        f.FW1.Checked = True
        f.YW4.Checked = True
        f.CH4.Checked = True
        f.QJ2.Checked = True
        f.chk_PLnotClosing.Checked = True
        Using New Answering()
            f.Command1.PerformClick()
        End Using
        Assert.Equal("Ｈｅｌｌｏ　Ｗｏｒｌｄ", Sheet.Range("A1").Value)
        Assert.Equal(12.0, Sheet.Range("A2").Value)
        f.YW3.Checked = True
        f.QJ3.Checked = True
        Using New Answering()
            f.Command1.PerformClick()
        End Using
        Assert.Equal("HELLO WORLD", Sheet.Range("A1").Value)
    End Sub
End Class
