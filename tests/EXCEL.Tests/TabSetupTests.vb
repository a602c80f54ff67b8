''' <summary>
''' Drives the tab bar's settings dialog, answering each ColorDialog through Pick and checking the
''' stored settings. The later tests save with Button5, then reopen the dialog or refresh the bar
''' with SX to check the restored state and the tab colours. Dispose tears down the tab bars after
''' each test so no bar carries over.
''' </summary>
Public Class TabSetupTests
    Implements IDisposable

    ''' <summary>The tab bar's settings dialog, opened from the bar's menu item 设置.</summary>
    Private Shared Function Open(bar As MultiTabForm) As TabSetup
        bar.设置.PerformClick()
        Return Application.OpenForms.OfType(Of TabSetup)().Last()
    End Function

    ''' <summary>Clicks a colour link (or button) and picks a colour in the dialog it opens.</summary>
    Private Shared Sub PickWith(click As Action, c As Drawing.Color)
        Using New Answering(Pick(c))
            click()
        End Using
    End Sub

    ''' <summary>An answer to the colour dialog: picks this colour and presses OK.</summary>
    Private Shared Function Pick(c As Drawing.Color) As Action(Of Form)
        ' The form handed to the answer keeps its ColorDialog in the non-public field owner;
        ' setting Color there and then DialogResult OK closes the window as if OK were pressed.
        Return Sub(f)
                   DirectCast(f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ColorDialog).Color = c
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    Private Shared Sub ClickLink(link As LinkLabel)
        ' OnLinkClicked is protected; passing the label's first link mirrors a real click on it.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        TabBarDocking.TabBarHook.TearDownTabBars()
    End Sub

    <Fact>
    Public Sub ColourLinksAndButton2KeepThePickedColour()
        Dim f = Open(MultiTabFormTests.Bar())
        ' The colour controls are on the second page of TabControl1.
        f.TabControl1.SelectedIndex = 1
        PickWith(Sub() ClickLink(f.TabBorderColorLink), Drawing.Color.Red)
        PickWith(Sub() ClickLink(f.TabBackColorLink), Drawing.Color.Green)
        PickWith(Sub() ClickLink(f.TabBackColorDeActiveLink), Drawing.Color.Blue)
        PickWith(Sub() f.Button2.PerformClick(), Drawing.Color.Yellow)
        ' Border, inactive and font colours are stored at once as ARGB strings, while the back
        ' colour is checked on its swatch; TabBackColorTip then resets the TabBackColor setting to
        ' SystemColors.Control.
        Assert.Equal(CStr(Drawing.Color.Red.ToArgb()), Setting("标签边框颜色"))
        Assert.Equal(Drawing.Color.Green.ToArgb(), f.TabBackColor.BackColor.ToArgb())
        Assert.Equal(CStr(Drawing.Color.Blue.ToArgb()), Setting("TabBackColorDeActive"))
        Assert.Equal(CStr(Drawing.Color.Yellow.ToArgb()), Setting("TabFontColor"))
        ClickLink(f.TabBackColorTip)
        Assert.Equal(CStr(Drawing.SystemColors.Control.ToArgb()), Setting("TabBackColor"))
    End Sub

    <Fact>
    Public Sub SaveAndCloseKeepsTheChoicesAndTheDialogRestoresThem()
        Dim bar = MultiTabFormTests.Bar()
        Dim f = Open(bar)
        f.TabControl1.SelectedIndex = 1
        f.MBQ_Print.Checked = True
        f.MBQ_SJ.Checked = False
        f.TabBackColorMode2.Checked = True
        PickWith(Sub() ClickLink(f.TabBorderColorLink), Drawing.Color.Red)
        ' Button5 saves and disposes the dialog; reopening from the same bar must restore the
        ' page, the ticks, the colour mode and the swatch colours.
        f.Button5.PerformClick()
        Assert.True(f.IsDisposed)
        f = Open(bar)
        Assert.Equal(1, f.TabControl1.SelectedIndex)
        Assert.Equal({True, False, True}, {f.MBQ_Print.Checked, f.MBQ_SJ.Checked, f.TabBackColorMode2.Checked})
        ' With TabBackColorMode2 ticked, the single back-colour swatch is disabled.
        Assert.False(f.TabBackColor.Enabled)
        Assert.Equal(Drawing.Color.Red.ToArgb(), f.TabBorderColor.BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub AfterSaveAndRefreshTheTabsShowTheChosenColours()
        Dim bar = MultiTabFormTests.Bar()
        Dim f = Open(bar)
        f.TabControl1.SelectedIndex = 1
        PickWith(Sub() f.Button2.PerformClick(), Drawing.Color.Yellow)
        PickWith(Sub() ClickLink(f.TabBackColorLink), Drawing.Color.Green)
        f.Button5.PerformClick()
        ' SX rebuilds the tabs from the saved settings; in the first mode tabs(0) shows the picked
        ' green and tabs(1) white.
        bar.SX.PerformClick()
        Dim tabs = bar.Controls.OfType(Of ButtonEX)().ToArray()
        Assert.Equal({Drawing.Color.Green.ToArgb(), Drawing.Color.White.ToArgb()}, tabs.Select(Function(t) t.BackColor.ToArgb()))
        f = Open(bar)
        f.TabBackColorMode2.Checked = True
        PickWith(Sub() ClickLink(f.TabBackColorActiveLink), Drawing.Color.Red)
        PickWith(Sub() ClickLink(f.TabBackColorDeActiveLink), Drawing.Color.Blue)
        f.Button5.PerformClick()
        bar.SX.PerformClick()
        tabs = bar.Controls.OfType(Of ButtonEX)().ToArray()
        ' In mode 2 tabs(0) takes the DeActive colour, blue, and tabs(1) the Active one, red; the
        ' yellow font colour saved earlier still applies.
        Assert.Equal({Drawing.Color.Blue.ToArgb(), Drawing.Color.Red.ToArgb()}, tabs.Select(Function(t) t.BackColor.ToArgb()))
        Assert.Equal(Drawing.Color.Yellow.ToArgb(), tabs(0).ForeColor.ToArgb())
    End Sub
End Class
