Imports System.IO

Public Class MyTaskPaneTests

    ''' <summary>A workbook with sheets A, B, C listed in the pane, the sheet named selected chosen in the tree.</summary>
    Private Function Book(Optional selected As String = "B") As Excel.Workbook
        ' Sheet 1 is renamed rather than a new one added, so the book ends with the three
        ' worksheets A, B, C in that order, which the rename test later relies on.
        Start()
        Dim wb As Excel.Workbook = App.ActiveWorkbook
        wb.Sheets(1).Name = "A"
        wb.Sheets.Add(After:=wb.Sheets(1)).Name = "B"
        wb.Sheets.Add(After:=wb.Sheets(2)).Name = "C"
        ' FillTvw must run after the sheets are named, because the next line finds nodes by
        ' workbook name and then by sheet name; run earlier, the tree would hold no node B to
        ' select.
        Pane.FillTvw()
        Pane.TreeView1.SelectedNode = Pane.TreeView1.Nodes(wb.Name).Nodes(selected)
        Return wb
    End Function

    <Fact>
    Public Sub ExportCopiesTheSheetToANewFile()
        Dim wb = Book()
        wb.Sheets("B").Range("A1").Value = "b1"
        Dim file = Path.Combine(Path.GetTempPath(), "t4export.xlsx")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        ' The Answering scope supplies file to the save dialog the export opens, and it closes
        ' before the checks so no later dialog is answered by mistake.
        Using New Answering(ChooseFile(file))
            Pane.导出表格ToolStripMenuItem.PerformClick()
        End Using
        ' A count of one shows the export leaves no extra workbook open, so the copy has to be
        ' reopened from disk to see sheet B's A1.
        Assert.Equal(1, App.Workbooks.Count)
        Dim copy = App.Workbooks.Open(file)
        Assert.Equal("b1", copy.Sheets("B").Range("A1").Value)
    End Sub

    <Fact>
    Public Sub HideItemHidesTheSheet()
        Dim wb = Book()
        Pane.隐藏表格ToolStripMenuItem.PerformClick()
        Assert.Equal(Excel.XlSheetVisibility.xlSheetHidden, wb.Sheets("B").Visible)
    End Sub

    <Fact>
    Public Sub RenameCloseAndCloseAllActOnTheChosenNode()
        Dim wb = Book()
        ' Type("Z") answers the name prompt the rename item shows.
        Using New Answering(Type("Z"))
            Pane.改名ToolStripMenuItem.PerformClick()
        End Using
        ' The renamed sheet keeps its place between A and C, and the tree node is renamed with it.
        Assert.Equal({"A", "Z", "C"}, wb.Worksheets.Cast(Of Excel.Worksheet).Select(Function(s) s.Name))
        Assert.NotNull(Pane.TreeView1.Nodes(wb.Name).Nodes("Z"))
        Dim other = App.Workbooks.Add()
        ' With the workbook node selected instead of a sheet node, the close item closes that
        ' whole book and leaves only other.
        Pane.TreeView1.SelectedNode = Pane.TreeView1.Nodes(wb.Name)
        Pane.关闭ToolStripMenuItem.PerformClick()
        Assert.Equal({other.Name}, App.Workbooks.Cast(Of Excel.Workbook).Select(Function(b) b.Name))
        App.Workbooks.Add()
        ' Closing all empties both Excel's workbook list and the tree.
        Pane.关闭所有工作簿ToolStripMenuItem.PerformClick()
        Assert.Equal(0, App.Workbooks.Count)
        Assert.Equal(0, Pane.TreeView1.Nodes.Count)
    End Sub

    <Fact>
    Public Sub DoubleClickRebuildsAndExpandsTheTree()
        Book()
        Pane.TreeView1.CollapseAll()
        Pane.TreeView1.Nodes.Add("stale")
        ' OnDoubleClick is protected on Control, so reflection raises DoubleClick with no mouse;
        ' one root node afterwards proves the handler clears the stale node and rebuilds rather
        ' than appending.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Pane.TreeView1, {EventArgs.Empty})
        Assert.Equal(1, Pane.TreeView1.Nodes.Count)
        Assert.True(Pane.TreeView1.Nodes(0).IsExpanded)
    End Sub

    <Fact>
    Public Sub ColumnOrderItemReordersTheSheetColumns()
        Dim wb = Book("A")
        Dim s As Excel.Worksheet = wb.Sheets("A")
        s.Range("A1:C2").Value = New Object(,) {{"x", "y", "z"}, {1, 2, 3}}
        Pane.调整表格列次序ToolStripMenuItem.PerformClick()
        Dim f = Application.OpenForms.OfType(Of TZLCX)().Single()
        ' Index 2 selects column z; the test expects two Button1 clicks to carry it from third
        ' place to first (x,y,z then x,z,y then z,x,y) and Button3 to write that order to the
        ' sheet.
        f.ListBox1.SelectedIndex = 2
        f.Button1.PerformClick()
        f.Button1.PerformClick()
        f.Button3.PerformClick()
        Assert.Equal({"z", "x", "y"}, {s.Range("A1").Value, s.Range("B1").Value, s.Range("C1").Value})
        ' A2 holding 3 shows whole columns move, not just the header row.
        Assert.Equal(3.0, s.Range("A2").Value)
    End Sub
End Class
