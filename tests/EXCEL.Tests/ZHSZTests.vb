Imports System.Reflection

Public Class ZHSZTests

    ''' <summary>
    ''' Starts the host and opens ZHSZ from the ribbon; Last takes the newest if more than one is
    ''' open.
    ''' </summary>
    Private Function Open() As ZHSZ
        Start()
        Ribbon.ZHSZbutton.PerformClick()
        Return Application.OpenForms.OfType(Of ZHSZ)().Last()
    End Function

    Friend Shared Sub Clicks(c As Control)
        ' Raises Click through Control's protected OnClick, so any control can be clicked, not
        ' only those with PerformClick.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub GroupBoxesSwitchTheirRibbonGroupsAndTheTab()
        Dim f = Open()
        f.CheckBox11.Checked = True
        f.CheckBox20.Checked = True
        ' CheckBox11 hides WJgroup and CheckBox20 hides GrpGJX; unchecking CheckBox11 shows its
        ' group again.
        Assert.False(Ribbon.WJgroup.Visible)
        Assert.False(Ribbon.GrpGJX.Visible)
        f.CheckBox11.Checked = False
        Assert.True(Ribbon.WJgroup.Visible)
        f.LSYCGJZ.Checked = True
        ' LSYCGJZ hides the whole Tab1.
        Assert.False(Ribbon.Tab1.Visible)
    End Sub

    <Fact>
    Public Sub CaptionOptionShowsTheFullName()
        Dim f = Open()
        Clicks(f.LJ)
        ' LJ makes the window caption the workbook's full path.
        Assert.Equal(App.ActiveWorkbook.FullName, App.ActiveWindow.Caption)
    End Sub

    <Fact>
    Public Sub OptionsAreKeptInTheSettings()
        Dim f = Open()
        f.SF1.Checked = True
        ' Each SF choice writes its font name to ResizeFont as soon as it is checked: SF1 gives
        ' Tahoma, SF3 gives 宋体.
        Assert.Equal("Tahoma", ReadSetting("ResizeFont"))
        f.SF3.Checked = True
        Assert.Equal("宋体", ReadSetting("ResizeFont"))
        f.ChkZTBL.Checked = True
        ' Checking ChkZTBL disables cZTBL and stores "True".
        Assert.False(f.cZTBL.Enabled)
        Assert.Equal("True", ReadSetting("ChkZTBL"))
        Clicks(f.CHKwpsMB)
        ' The stored value follows the box's state after the click, written with CStr as "True" or
        ' "False".
        Assert.Equal(CStr(f.CHKwpsMB.Checked), ReadSetting("CHKwpsMB"))
        f.CheckBox16.Checked = False
        Clicks(f.Button1)
        ' CheckBox16 is checked in the settings after Button1 is clicked.
        Assert.Equal("False", ReadSetting("CheckBox16"))
    End Sub

    <Fact>
    Public Sub HoveringATabSelectsIt()
        Dim f = Open()
        ' GetTabRect(2) is the third tab's rectangle. The move lands 2 pixels inside it with no
        ' button pressed.
        Dim r = f.TabControl1.GetTabRect(2)
        Dim args As New MouseEventArgs(MouseButtons.None, 0, r.X + 2, r.Y + 2, 0)
        GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.TabControl1, {args})
        Assert.Equal(2, f.TabControl1.SelectedIndex)
    End Sub

    <Fact>
    Public Sub PaneUninstallAndExitButtons()
        Dim f = Open()
        Clicks(f.Button9)
        ' Button9 shows the pane window.
        Assert.True(PaneWindow.Visible)
        Clicks(f.Button6)
        ' Button6 disconnects the add-in, found in COMAddIns by ThisAddIn's full type name, and
        ' disposes the form.
        Assert.False(App.COMAddIns.Item(GetType(ThisAddIn).FullName).Connect)
        Assert.True(f.IsDisposed)
        f = Open()
        ' A fresh form must then be disposed by Button2.
        f.Button2.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
