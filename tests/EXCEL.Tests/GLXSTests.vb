''' <summary>Opens one of PL's dialogs: PL from its GNQ button (registered), then the panel's button on its own tab.</summary>
Friend Module PLDialogs
    Friend Function FromPL(Of T As Form)(button As Func(Of PL, Button), Optional scope As Integer = 1) As T
        Start()
        Registration = "test"
        Ribbon.PLButton.PerformClick()
        Dim p = Application.OpenForms.OfType(Of PL)().Single()
        DirectCast({p.FW1, p.FW2, p.FW3}(scope - 1), RadioButton).Checked = True
        Dim b = button(p)
        p.TabControl1.SelectedTab = DirectCast(b.Parent, TabPage)
        b.PerformClick()
        Registration = ""
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>As FromPL, with PL's own scope; the registered state stays until ClosePLDialogs.</summary>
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

    ''' <summary>Closes every open window and puts back the unregistered state.</summary>
    Friend Sub ClosePLDialogs()
        Registration = ""
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub
End Module

''' <summary>
''' Tests of PL's dialogs: what a test leaves open (the hidden panel too) is closed after it, and the setting "" that
''' PL's tab writes (other dialogs read their tab from it) is put back.
''' </summary>
Public MustInherit Class PLDialogTests
    Implements IDisposable
    Private ReadOnly savedTab As String = Setting("")
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        Setting("") = savedTab
    End Sub
End Class

Public Class GLXSTests
    Inherits PLDialogTests

    <Fact>
    Public Sub ColoursTheTextInColumnJAndKeepsTheColour()
        Dim f = FromPL(Of GLXS)(Function(p) p.Button4, 2)
        Sheet.Range("J2").Value = "abAB" : Sheet.Range("A2").Value = "ab"
        f.TextBox1.Text = "AB" : f.CheckBox1.Checked = False
        f.Button2.PerformClick()
        Assert.Equal(13382655.0, CDbl(Sheet.Range("J2").Characters(3, 2).Font.Color))
        Assert.NotEqual(13382655.0, CDbl(Sheet.Range("J2").Characters(1, 2).Font.Color))
        Assert.NotEqual(13382655.0, CDbl(Sheet.Range("A2").Characters(1, 2).Font.Color))
        Assert.Equal("13382655", Setting("高亮颜色"))
        Assert.False(f.Visible)
    End Sub
End Class
