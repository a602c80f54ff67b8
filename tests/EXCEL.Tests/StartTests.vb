''' <summary>
''' Checks the add-in's start state: a single ribbon with one GNQ tab holding the task-pane toggle,
''' and App shared with ModuleExcel. It also checks that the toggle opens a pane whose tree has one
''' node per workbook, named after it, with that book's sheets beneath.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub AddInStartsWithTheGnqRibbon()
        Start()
        Assert.Same(Ribbon, AddIn.RibbonObjects.Single())
        Assert.Equal("GNQ", Ribbon.Tabs.Single().Label)
        Assert.Contains(Ribbon.TaskPaneToggle, Ribbon.GrpGJX.Items)
        Assert.Same(App, ModuleExcel)
    End Sub

    <Fact>
    Public Sub TaskPaneToggleShowsThePaneListingWorkbooksAndSheets()
        Start()
        Dim second = App.Workbooks.Add()
        second.Sheets.Add(After:=second.Sheets(1))
        Ribbon.TaskPaneToggle.PerformClick()
        Assert.True(PaneWindow.Visible)
        Dim tree = Pane.TreeView1
        Assert.Equal(App.Workbooks.Cast(Of Excel.Workbook).Select(Function(b) b.Name), tree.Nodes.Cast(Of TreeNode).Select(Function(n) n.Name))
        Assert.Equal({"Sheet1", "Sheet2"}, tree.Nodes(second.Name).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        ' Closing the pane (its own close button) unticks the toggle.
        PaneWindow.Visible = False
        Assert.False(Ribbon.TaskPaneToggle.Checked)
    End Sub
End Class
