Imports System.IO
Imports System.Reflection

Public Class RibbonIcoTests

    ''' <summary>
    ''' Last takes the newest RibbonIco should an earlier one still be open.
    ''' </summary>
    Private Function Open() As RibbonIco
        Start()
        Ribbon.RibbonIcobutton.PerformClick()
        Return Application.OpenForms.OfType(Of RibbonIco)().Last()
    End Function

    ''' <summary>
    ''' Item texts in display order, which the drop test relies on.
    ''' </summary>
    Private Function Names(f As RibbonIco) As String()
        Return f.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub AddsFilesAndAFolderThenDeletes()
        Dim dir = Path.Combine(Path.GetTempPath(), "t4ico")
        ' Recreated empty so the folder holds exactly the three files written below.
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        For Each n In {"a.txt", "b.pdf", "c.xyz"}
            File.WriteAllText(Path.Combine(dir, n), "")
        Next
        Dim f = Open()
        ' The file dialog answers with c.xyz alone and the folder dialog with the whole folder;
        ' c.xyz comes in twice but is listed once, so three names remain.
        Using New Answering(ChooseFile(Path.Combine(dir, "c.xyz")), ChooseFolder(dir))
            f.添加文件ToolStripMenuItem.PerformClick()
            f.添加文件夹ToolStripMenuItem.PerformClick()
        End Using
        ' Sorted because the order of adding is not what is checked.
        Assert.Equal({"a.txt", "b.pdf", "c.xyz"}, Names(f).OrderBy(Function(n) n))
        f.ListView2.FindItemWithText("a.txt").Selected = True
        ' Only the selected a.txt goes; 全部删除 then empties the list.
        f.删除选中单元格ToolStripMenuItem.PerformClick()
        Assert.Equal({"b.pdf", "c.xyz"}, Names(f).OrderBy(Function(n) n))
        f.全部删除ToolStripMenuItem.PerformClick()
        Assert.Empty(Names(f))
    End Sub

    <Fact>
    Public Sub DroppingAnItemMovesItToTheInsertionMark()
        Dim f = Open()
        For Each n In {"x", "y", "z"}
            f.ListView2.Items.Add(n)
        Next
        ' z is the dragged item, and with AppearsAfterItem False and Index 0 the mark sits before
        ' x, so the drop turns x, y, z into z, x, y.
        f.ListView2.Items(2).Selected = True
        f.ListView2.InsertionMark.AppearsAfterItem = False
        f.ListView2.InsertionMark.Index = 0
        Dim args As New DragEventArgs(New DataObject(f.ListView2.Items(2).Clone()), 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move)
        ' OnDragDrop is protected, so the drop is raised by reflection with a clone of z as the
        ' dragged data.
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ListView2, {args})
        Assert.Equal({"z", "x", "y"}, Names(f))
    End Sub

    <Fact>
    Public Sub LinkShowsTheHelp()
        Dim f = Open()
        Using a As New Answering()
            ' A Nothing link is passed; Seen must hold just the help message.
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.LinkLabel1, {New LinkLabelLinkClickedEventArgs(Nothing)})
            Assert.Equal({"帮助|文件合集"}, a.Seen)
        End Using
    End Sub
End Class
