''' <summary>
''' Exercises the tab bar that appears once an ExcelWindow is created for the add-in. Bar starts it
''' with two workbooks, Tabs returns its ButtonEX tabs in order, and Menu opens a tab's menu by
''' sending the message straight to WndProc. Dispose tears the tab bars down after every test, so
''' each Bar call finds exactly one MultiTabForm.
''' </summary>
Public Class MultiTabFormTests
    Implements IDisposable

    ''' <summary>The add-in with two workbooks and the stand-in window shown, as the Host starts: the window's tab bar
    ''' (the code's own SetParent message, which fails here, answered).</summary>
    Friend Shared Function Bar() As MultiTabForm
        Start()
        App.Workbooks.Add()
        Using New Answering()
            Dim w As New Excel.ExcelWindow(App, AddIn)
            App.Visible = True
            ' DoEvents pumps the message loop until the form appears or five seconds pass; if it
            ' never appears, Single below fails.
            Dim until = Now.AddSeconds(5)
            While Not Application.OpenForms.OfType(Of MultiTabForm)().Any() AndAlso Now < until
                Application.DoEvents()
            End While
        End Using
        Return Application.OpenForms.OfType(Of MultiTabForm)().Single()
    End Function

    Private Shared Function Tabs(b As MultiTabForm) As ButtonEX()
        Return b.Controls.OfType(Of ButtonEX)().ToArray()
    End Function

    ''' <summary>Right-clicks a tab (the window message a right click sends) and clicks an item of the menu it opens.</summary>
    Private Shared Sub Menu(b As MultiTabForm, onTab As Integer, item As ToolStripMenuItem)
        Dim rightClick = Message.Create(Tabs(b)(onTab).Handle, &H7B, IntPtr.Zero, New IntPtr(-1))
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tabs(b)(onTab), {rightClick})
        item.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        TabBarDocking.TabBarHook.TearDownTabBars()
    End Sub

    <Fact>
    Public Sub TabsListTheWorkbooksAndAClickSwitches()
        Dim b = Bar()
        Dim names = App.Workbooks.Cast(Of Excel.Workbook).Select(Function(w) w.Name).ToArray()
        Assert.Equal(names, Tabs(b).Select(Function(t) t.Text))
        ' The second, newest book owns the selected tab. Clicking the first tab activates its book
        ' and moves the selection there.
        Assert.True(Tabs(b)(1).Selected)
        Tabs(b)(0).PerformClick()
        Assert.Equal(names(0), App.ActiveWorkbook.Name)
        Assert.Equal({True, False}, Tabs(b).Select(Function(t) t.Selected))
    End Sub

    <Fact>
    Public Sub CloseOthersThenCloseAll()
        Dim b = Bar()
        App.Workbooks.Add()
        ' With three books, the second is kept. Closing the others from its menu leaves one book
        ' and one tab, and closing all then leaves neither.
        Dim kept = App.Workbooks(2).Name
        Menu(b, 1, b.关闭其他工作簿ToolStripMenuItem)
        Assert.Equal({kept}, App.Workbooks.Cast(Of Excel.Workbook).Select(Function(w) w.Name))
        Assert.Equal({kept}, Tabs(b).Select(Function(t) t.Text))
        Menu(b, 0, b.关闭所有工作簿ToolStripMenuItem)
        Assert.Equal(0, App.Workbooks.Count)
        Assert.Empty(Tabs(b))
    End Sub

    <Fact>
    Public Sub RenameSavesUnderTheNewNameAndRefreshRebuildsTheTabs()
        Dim b = Bar()
        Dim dir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "t5rename")).FullName
        ' The fixed t5rename folder is emptied first, so the folder check at the end sees only the
        ' file saved in this run.
        For Each f In IO.Directory.GetFiles(dir)
            IO.File.Delete(f)
        Next
        App.Workbooks(1).SaveAs(IO.Path.Combine(dir, "old.xlsx"))
        ' Disposing the first tab leaves index 0 on the other book's tab. Clicking SX from that
        ' tab's menu must bring back a first tab named old.xlsx.
        Tabs(b)(0).Dispose()
        Menu(b, 0, b.SX)
        Assert.Equal("old.xlsx", Tabs(b)(0).Text)
        Using New Answering(Type("new.xlsx"))
            Menu(b, 0, b.改名ToolStripMenuItem)
        End Using
        ' After the rename only new.xlsx is in the folder, so old.xlsx is not kept beside it.
        Assert.Equal({"new.xlsx"}, IO.Directory.GetFiles(dir).Select(Function(f) IO.Path.GetFileName(f)))
        Assert.Equal("new.xlsx", Tabs(b)(0).Text)
    End Sub
End Class
