' Keeps a list of documents in ListView2. Files come from the open-file dialog, a folder pick, or
' a drop onto the list or the form, and every route ends in ShuaxinWjlist, which adds one item
' showing the file name and keeping the full path in Tag and tooltip. Items can be reordered by
' dragging: ItemDrag starts a move with a clone of the first selected item, DragOver places the
' insertion mark, and DragDrop inserts the clone and removes the original. A folder add shows 进度
' first, so each added file advances its bar. The remaining handlers cover window buttons, links,
' Enter-key handling and combo box drawing.
Partial Public Class RibbonIco
    Inherits System.Windows.Forms.Form

#Region "文件合集"


    Private Sub ListView2_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ListView2.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim files As Object = e.Data.GetData(DataFormats.FileDrop)
            ' UBound gives the last index, not the count. A drop of three files gives i2 = 2, so
            ' the loop runs for ttt = 0, 1 and 2 and stops when ttt reaches 3.
            Dim i2 = UBound(files)
            Dim ttt = 0
            Do
                ShuaxinWjlist(files(ttt))
                ttt += 1
            Loop Until ttt >= i2 + 1
        ElseIf e.Data.GetDataPresent(GetType(ListViewItem)) AndAlso ListView2.InsertionMark.Index >= 0 Then
            ' An item dragged inside the list goes where the insertion mark shows.
            Dim i = ListView2.InsertionMark.Index + If(ListView2.InsertionMark.AppearsAfterItem, 1, 0)
            ' The original is captured before Insert so it can still be removed after the clone
            ' goes in, which makes the pair of steps a move. With items A, B, C, dragging A with
            ' the mark after C gives i = 3: the clone lands at the end and removing A leaves B, C,
            ' A.
            Dim moved = ListView2.SelectedItems(0)
            ListView2.Items.Insert(i, CType(e.Data.GetData(GetType(ListViewItem)), ListViewItem))
            ListView2.Items.Remove(moved)
        End If
    End Sub

    Private Sub ListView2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView2.DragEnter, Me.DragEnter
        ' Accepting whatever effect the source allows lets both external file drops and internal
        ' item moves proceed. The handler serves the form's DragEnter too.
        e.Effect = e.AllowedEffect
    End Sub

    Private Sub ListView2_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView2.DragOver

        ' With no items there is nothing to place the mark against, and the Items(i) lookups below
        ' need at least one item.
        If Me.ListView2.Items.Count = 0 Then Exit Sub

        Dim i As Integer = -1
        Dim p As Point = CType(sender, ListView).PointToClient(New Point(e.X, e.Y))
        i = Me.ListView2.InsertionMark.NearestIndex(p)

        ' NearestIndex returns -1 when no item is near the pointer, so i is clamped into 0 to
        ' Count - 1.
        If i = -1 Then
            i = 0
        End If
        If i > Me.ListView2.Items.Count - 1 Then
            i = Me.ListView2.Items.Count - 1
        End If

        Dim prev As Integer = i - 1
        ' For the first item, prev is the item itself, so the gaps below are measured against that
        ' item.
        If prev < 0 Then prev = i

        ' Comparing the two gaps decides whether items are stacked or side by side. Stacked items
        ' with prev Left 0, Right 100 and i Left 0 give space2 = -100 + 25 = -75 while space1 is
        ' about 0, so the vertical test is chosen. Items in one row give a negative space1 (minus
        ' a quarter of the height) and a positive space2, so the horizontal test is chosen.
        Dim space1 As Integer = (Me.ListView2.Items(i).Bounds.Top - Me.ListView2.Items(prev).Bounds.Bottom) \ 4
        Dim space2 As Integer = (Me.ListView2.Items(i).Bounds.Left - Me.ListView2.Items(prev).Bounds.Right) + Me.ListView2.GetItemRect(prev).Width \ 4
        If space1 >= space2 Then
            ' The mark goes after item i when the pointer is nearer its bottom edge than its top.
            Me.ListView2.InsertionMark.AppearsAfterItem = System.Math.Abs(p.Y - Me.ListView2.Items(i).Bounds.Top) > _
            System.Math.Abs(p.Y - Me.ListView2.Items(i).Bounds.Bottom)
        Else
            ' In a row layout, the mark goes after item i when the pointer is nearer its right
            ' edge than its left.
            Me.ListView2.InsertionMark.AppearsAfterItem = System.Math.Abs(p.X - Me.ListView2.Items(i).Bounds.Left) > _
            System.Math.Abs(p.X - Me.ListView2.Items(i).Bounds.Right)
        End If

        Me.ListView2.InsertionMark.Index = i


    End Sub

    Private Sub ListView2_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.DragLeave

    End Sub

    Private Sub 删除选中单元格ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除选中单元格ToolStripMenuItem.Click
        For Each it As ListViewItem In Me.ListView2.SelectedItems

            Me.ListView2.Items.Remove(it)


        Next
        ToolStripStatusLabel3.Text = "删除选中项目成功。"
    End Sub

    Private Sub 全部删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全部删除ToolStripMenuItem.Click
        ' Selects every item first, so the loop removes the first selected item until none remain.
        Me.SubToolStripMenuItem_DropDownOpening(Nothing, Nothing)
        Do While Me.ListView2.SelectedItems.Count > 0
            Me.ListView2.SelectedItems(0).Remove()
        Loop
        ToolStripStatusLabel3.Text = "全部删除项目成功。"
    End Sub

    Private Sub ListView2_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView2.ItemDrag

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The clone is the data DragDrop inserts. Only SelectedItems(0) is carried, so a
            ' multi-selection moves just its first item.
            Me.ListView2.DoDragDrop(Me.ListView2.SelectedItems(0).Clone, DragDropEffects.Move)
        End If

        Me.ListView2.SelectedItems(0).EnsureVisible()
    End Sub

    Private Sub 添加文件ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加文件ToolStripMenuItem.Click
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "所有有效文件(*.txt;*.PDF;*.htm;*.html;*.xls;*.xlsx;*.doc;*.docx;*.ppt;*.pptx;*.rar;*.zip)|*.txt;*.PDF;*.htm;*.html;*.xls;*.xlsx;*.doc;*.docx;*.ppt;*.pptx;*.rar;*.zip|文本文件(*.txt)|*.txt|PDF文档(*.pdf)|*.pdf|网页文件(*.htm;*.html)|*.htm;*.html|EXCEL表格(*.xls;*.xlsx)|*.xls;*.xlsx|WORD文档(*.doc;*.docx)|*.doc;*.docx|POWERPOINT文档(*.ppt;*.pptx)|*.ppt;*.pptx|压缩包(*.rar;*.zip)|*.rar;*.zip"
        ' A cancelled dialog or an empty file name leaves the list unchanged.
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        If OpenFileDialog1.FileName = "" Then Exit Sub
        Dim Noi_Danh_Sach As String() = OpenFileDialog1.FileNames
        For Each i As String In Noi_Danh_Sach
            ShuaxinWjlist(i)
        Next
    End Sub

    ''' <summary>
    ''' Handles file drops on the form itself the same way the list does.
    ''' </summary>
    Sub RibbonIco_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim files As Object = e.Data.GetData(DataFormats.FileDrop)
            Dim i2 = UBound(files)
            Dim ttt = 0
            Do
                ShuaxinWjlist(files(ttt))
                ttt += 1
            Loop Until ttt >= i2 + 1

        End If
    End Sub

    Private Sub 添加文件夹ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加文件夹ToolStripMenuItem.Click
        With Me.FolderBrowserDialog1
            .ShowNewFolderButton = False
            .Description = "请选择添加的文件夹"
            If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
        End With

        ' False restricts the search to the chosen folder without subfolders; extensions are
        ' matched case-insensitively.
        Dim args = GetFilesInDir(FolderBrowserDialog1.SelectedPath, "txt;PDF;htm;html;xls;xlsx;doc;docx;ppt;pptx;rar;zip", False)


        进度.Show()
        With 进度
            .ProgressBar1.Value = 0
            ' Maximum equals the number of files found, because ShuaxinWjlist adds one step per
            ' file while 进度 is visible.
            .ProgressBar1.Maximum = args.Count() '设置任务总量
        End With
        进度.CheckForIllegalCrossThreadCalls = False

        For Each str As String In args
            ShuaxinWjlist(str)
        Next

        进度.Close()
    End Sub
#End Region

    Private Sub ListView1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.GotFocus
    End Sub

    Private Sub Label7_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Label7.LinkClicked
        System.Diagnostics.Process.Start("https://home.example/author")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关闭.Click
        Me.Close()
    End Sub

    Private Sub ComboBox1_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox1.DrawItem
        DrawImg(CType(sender, ComboBox), e)
    End Sub


    Public Enum CloudTypeForHook
        Close = 0
        Max = 1
        Min = 2
    End Enum

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 缩小.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.WindowState = FormWindowState.Normal Or FormWindowState.Minimized
    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.WindowState = FormWindowState.Normal Or FormWindowState.Minimized
    End Sub

#Region "Form tuoyong"

    Private Sub RibbonIco_KeyDown(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles Me.KeyDown
        ' Marking Enter as handled stops further handling of the key on the form.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            e.Handled = True
        End If
    End Sub

#End Region


    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ShowHelp(Me)
    End Sub

    ''' <summary>Adds a file to the list (its name shown, its path kept) and advances the progress form.</summary>
    Private Sub ShuaxinWjlist(ByVal path As String)
        ListView2.Items.Add(New ListViewItem(IO.Path.GetFileName(path)) With {.Tag = path, .ToolTipText = path})
        ' The bar moves only while 进度 is shown, so adds from the dialog or a drop leave it
        ' untouched.
        If 进度.Visible Then 进度.ProgressBar1.Increment(1)
    End Sub

    ''' <summary>The files of dir (and of its subfolders with subDirs) whose extension is one of exts ("txt;pdf", no dots).</summary>
    Private Function GetFilesInDir(ByVal dir As String, ByVal exts As String, ByVal subDirs As Boolean) As String()
        ' Both sides are lowercased, so a file such as "Report.PDF" gives ".PDF", then "PDF", then
        ' "pdf", and matches the "PDF" entry in exts.
        Dim kinds = exts.ToLower().Split(";"c)
        Return IO.Directory.GetFiles(dir, "*", If(subDirs, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly)).Where(Function(f) kinds.Contains(IO.Path.GetExtension(f).TrimStart("."c).ToLower())).ToArray()
    End Function

    Private Sub DrawImg(ByVal cb As ComboBox, ByVal e As DrawItemEventArgs)
        e.DrawBackground()
        ' Index is -1 when there is no item to draw, so only the background and the focus
        ' rectangle are painted.
        If e.Index >= 0 Then TextRenderer.DrawText(e.Graphics, cb.GetItemText(cb.Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left)
        e.DrawFocusRectangle()
    End Sub

    ''' <summary>Selects every item of the list (what 全部删除 then removes).</summary>
    Private Sub SubToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs)
        ' Only selects items; the caller decides what to do with the selection.
        For Each it As ListViewItem In ListView2.Items
            it.Selected = True
        Next
    End Sub

    Private Sub RibbonIco_KeyDown1(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ListView2.KeyDown
        ' Same Enter suppression as the form handler, applied to key presses in ListView2.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            e.Handled = True
        End If
    End Sub
End Class
