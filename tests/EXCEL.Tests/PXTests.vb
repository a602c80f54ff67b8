''' <summary>
''' Builds sheets with the given names and A1 values, opens PX from the ribbon and checks the
''' workbook's sheet order after each sort: by name with embedded numbers compared as numbers, by a
''' cell's value in either direction, by a custom list separated by pipes, or by names read from a
''' picked range; the last test opens PX from the task pane.
''' </summary>
Public Class PXTests

    ''' <summary>Sheets named by names, each holding its value in A1; then PX opened from the GNQ button.</summary>
    Private Function Open(names As String(), Optional values As Object() = Nothing) As PX
        Start()
        Dim wb As Excel.Workbook = App.ActiveWorkbook
        For i = 0 To names.Length - 1
            ' The first name renames the existing sheet, and each later sheet is added after the
            ' one before it, so sheet order matches names.
            Dim s As Excel.Worksheet = If(i = 0, wb.Sheets(1), wb.Sheets.Add(After:=wb.Sheets(i)))
            s.Name = names(i)
            If values IsNot Nothing Then s.Range("A1").Value = values(i)
        Next
        Ribbon.PXbutton.PerformClick()
        Return Application.OpenForms.OfType(Of PX)().Last()
    End Function

    Private Function Order() As String()
        Return App.ActiveWorkbook.Worksheets.Cast(Of Excel.Worksheet).Select(Function(s) s.Name).ToArray()
    End Function

    <Fact>
    Public Sub SortsByNameWithNumbersInOrder()
        Dim f = Open({"第10", "第9", "表1"})
        f.Command4.PerformClick()
        ' 第9 sorts before 第10 because the numbers compare as numbers; List1 is refreshed to show
        ' the same order.
        Assert.Equal({"第9", "第10", "表1"}, Order())
        Assert.Equal(Order(), f.List1.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub SortsDescendingByTheValueOfACell()
        Dim f = Open({"a", "b", "c"}, {"2", "3", "1"})
        f.Option1.Checked = True
        f.QYDZ.Text = "A1"
        ' Command5 sorts descending: the values 3, 2, 1 give b, a, c.
        f.Command5.PerformClick()
        Assert.Equal({"b", "a", "c"}, Order())
    End Sub

    <Fact>
    Public Sub SortsByACellValueThatTwoSheetsShare()
        ' With the values 2, 1, 2 the tie between a and c keeps their original order behind b, and
        ' no prompt appears.
        Dim f = Open({"a", "b", "c"}, {"2", "1", "2"})
        f.Option1.Checked = True
        f.QYDZ.Text = "A1"
        Using a As New Answering()
            f.Command4.PerformClick()
            Assert.Empty(a.Seen)
        End Using
        Assert.Equal({"b", "a", "c"}, Order())
    End Sub

    <Fact>
    Public Sub SortsByACustomList()
        Dim f = Open({"a", "b", "c"})
        f.Option3.Checked = True
        f.XL.Text = "c|a|b"
        f.Command4.PerformClick()
        Assert.Equal({"c", "a", "b"}, Order())
    End Sub

    <Fact>
    Public Sub SortsByNamesListedInAPickedRange()
        Dim f = Open({"a", "b", "c"})
        Dim s As Excel.Worksheet = App.ActiveWorkbook.Sheets("a")
        s.Range("D1:D2").Value = New Object(,) {{"c"}, {"b"}}
        ' The typed range lists c then b; a is not listed, so it goes last.
        Using New Answering(Type("a!D1:D2"))
            f.Button2.PerformClick()
        End Using
        f.Option2.Checked = True
        f.Command4.PerformClick()
        Assert.Equal({"c", "b", "a"}, Order())
    End Sub

    <Fact>
    Public Sub PaneItemOpensTheSortOnTheChosenSheetsBook()
        Start()
        Dim first As Excel.Workbook = App.ActiveWorkbook
        App.Workbooks.Add()
        ' Choosing a sheet node of the first book makes the menu item activate that book before PX
        ' opens.
        Pane.TreeView1.SelectedNode = Pane.TreeView1.Nodes(first.Name).Nodes(0)
        Pane.表格排序定位ToolStripMenuItem.PerformClick()
        Assert.Same(first, App.ActiveWorkbook)
        Assert.NotNull(Application.OpenForms.OfType(Of PX)().LastOrDefault())
    End Sub
End Class
