' Stand-in for the Excel window: a plain WinForms form with a File menu, the add-in's ribbon, a grid of the active
' sheet, sheet tabs and docked custom task panes, all kept in step with the in-memory workbook model.
Imports Microsoft.Office.Tools
Imports Microsoft.Office.Tools.Ribbon

Namespace Microsoft.Office.Interop.Excel

    Public Class ExcelWindow
        Inherits Form

        Private WithEvents App As Application
        Private ReadOnly AddIn As AddInBase
        Public ReadOnly MenuBar As New MenuStrip With {.Name = "MenuBar"}
        Public ReadOnly Ribbon As New TabControl With {.Name = "Ribbon", .Dock = DockStyle.Top, .Height = 136}
        Public ReadOnly Grid As DataGridView = New SheetGrid With {.Name = "Grid", .Dock = DockStyle.Fill, .VirtualMode = True, .RowHeadersWidth = 56,
            .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False, .SelectionMode = DataGridViewSelectionMode.CellSelect}
        Public ReadOnly SheetTabs As New ToolStrip With {.Name = "SheetTabs", .Dock = DockStyle.Bottom, .GripStyle = ToolStripGripStyle.Hidden}
        Private ReadOnly Body As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly WindowMenu As New ToolStripMenuItem("窗口(&W)") With {.Name = "MenuWindow"}
        Private ReadOnly Panes As New Dictionary(Of CustomTaskPane, Panel)
        Private ReadOnly Hooked As New List(Of CustomTaskPaneCollection)
        Private ReadOnly Busy As New HashSet(Of RibbonControl)
        Private WithEvents Ticker As New System.Windows.Forms.Timer With {.Interval = 500}
        Private BuiltRibbons As IRibbonExtension()
        Private Syncing As Boolean          ' the grid and the model selection are being matched: ignore the echoes
        Private PendingView, PendingSelection, PendingPush As Boolean
        Private TabsShown As String

        ''' <summary>A DataGridView with what Mono's lacks: dragging selects a range, a click focuses it, the focus comes back
        ''' after a cancelled edit, and the Delete key (which raises no KeyDown there) clears the selection.</summary>
        Private Class SheetGrid
            Inherits DataGridView
            Public DeleteKey As Action
            Private DragFrom, DragTo As Point?
            Protected Overrides Sub OnCellMouseDown(e As DataGridViewCellMouseEventArgs)
                MyBase.OnCellMouseDown(e)
                Focus()
                DragTo = Nothing
                DragFrom = If(e.Button = MouseButtons.Left AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso ModifierKeys = Keys.None, New Point(e.ColumnIndex, e.RowIndex), CType(Nothing, Point?))
            End Sub
            Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
                MyBase.OnMouseUp(e)
                DragFrom = Nothing
            End Sub
            Protected Overrides Sub OnCellMouseMove(e As DataGridViewCellMouseEventArgs)
                MyBase.OnCellMouseMove(e)
                Dim a = DragFrom, b = New Point(e.ColumnIndex, e.RowIndex)
                If a Is Nothing OrElse MouseButtons <> MouseButtons.Left OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse b = DragTo Then Return
                DragTo = b
                ClearSelection()
                For r = Math.Min(a.Value.Y, b.Y) To Math.Max(a.Value.Y, b.Y)
                    For c = Math.Min(a.Value.X, b.X) To Math.Max(a.Value.X, b.X)
                        Item(c, r).Selected = True
                    Next
                Next
            End Sub
            Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
                MyBase.OnCellEndEdit(e)
                BeginInvoke(New MethodInvoker(Sub() If Visible AndAlso Not FindForm().ContainsFocus Then Focus()))
            End Sub
            Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
                If e.KeyCode <> Keys.Delete OrElse IsCurrentCellInEditMode OrElse DeleteKey Is Nothing Then Return MyBase.ProcessDataGridViewKey(e)
                DeleteKey()
                Return True
            End Function
        End Class

        ''' <summary>One ribbon control of a group and the WinForms control that shows it (none for a RibbonBox).</summary>
        Private Class Slot
            Public Item As RibbonControl, View As Control, Parent As Slot
            Public ReadOnly Property Shown As Boolean
                Get
                    Return Item.Visible AndAlso (Parent Is Nothing OrElse Parent.Shown)
                End Get
            End Property
        End Class

        Public Sub New(app As Application, addIn As AddInBase)
            Me.AddIn = addIn
            Text = "Microsoft Excel"
            Size = New Size(1024, 720)
            StartPosition = FormStartPosition.CenterScreen
            BuildMenu()
            AddHandler Grid.CellValueNeeded, AddressOf Grid_CellValueNeeded
            AddHandler Grid.CellValuePushed, AddressOf Grid_CellValuePushed
            AddHandler Grid.SelectionChanged, Sub() PushSelection()
            AddHandler Grid.CellStateChanged, AddressOf Grid_CellStateChanged
            AddHandler Grid.RowPostPaint, AddressOf Grid_RowPostPaint
            AddHandler Grid.EditingControlShowing, AddressOf Grid_EditingControlShowing
            AddHandler Grid.ColumnHeaderMouseClick, Sub(s, e) SelectInModel(ColumnLetter(e.ColumnIndex + 1) & ":" & ColumnLetter(e.ColumnIndex + 1), True)
            AddHandler Grid.RowHeaderMouseClick, Sub(s, e) SelectInModel((e.RowIndex + 1) & ":" & (e.RowIndex + 1), True)
            DirectCast(Grid, SheetGrid).DeleteKey = Sub() If TypeOf Me.App?.Selection Is Range Then Guarded(Sub() DirectCast(Me.App.Selection, Range).ClearContents())
            Body.Controls.Add(Grid)
            Body.Controls.Add(SheetTabs)
            Controls.AddRange({Body, Ribbon, MenuBar})
            MainMenuStrip = MenuBar
            Me.App = app
            CreateHandle()
            BuildRibbon()
            SyncPanes()
            RefreshAll(True)
            If app.Visible Then Show()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If App IsNot Nothing Then App.Hwnd = Handle.ToInt32()
        End Sub

        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            App?.RaiseWindowActivate()
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            Ticker.Enabled = Visible
        End Sub

        ''' <summary>Closing asks nothing about unsaved workbooks: the add-in is unloaded, as when Excel quits.</summary>
        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            Ticker.Stop()
            App = Nothing
            MyBase.OnFormClosed(e)
            AddIn.Unload()
        End Sub

        ''' <summary>Runs a UI update on the window's thread (model and ribbon events may come from elsewhere).</summary>
        Private Sub OnUi(a As Action)
            If IsDisposed Then Return
            If InvokeRequired Then BeginInvoke(a) Else a()
        End Sub

        ''' <summary>Runs a user command; its error is shown as Excel would show it.</summary>
        Private Shared Sub Guarded(a As Action)
            Try
                a()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Microsoft Excel")
            End Try
        End Sub

        ' ---- the application's events ----

        Private Sub App_VisibleChanged() Handles App.VisibleChanged
            OnUi(Sub()
                     If App Is Nothing Then Return
                     If Not App.Visible Then Hide() : Return
                     Show()
                     Activate()
                 End Sub)
        End Sub

        Private Sub App_SheetChange() Handles App.SheetChange
            ScheduleRefresh(False)
        End Sub

        Private Sub App_Moved() Handles App.SheetSelectionChange, App.SheetActivate, App.WorkbookActivate, App.WorkbookOpen, App.NewWorkbook, App.WorkbookClosed
            If Not Syncing Then ScheduleRefresh(True)
        End Sub

        ''' <summary>Coalesces the model's events into one refresh after the current handler or macro is done.</summary>
        Private Sub ScheduleRefresh(withSelection As Boolean)
            If IsDisposed OrElse Not IsHandleCreated Then Return
            PendingSelection = PendingSelection OrElse withSelection
            If PendingView Then Return
            PendingView = True
            BeginInvoke(New MethodInvoker(Sub() RefreshAll(PendingSelection)))
        End Sub

        ''' <summary>Some model edits raise no event (a renamed sheet, a ribbon made late): look twice a second.</summary>
        Private Sub Ticker_Tick() Handles Ticker.Tick
            If App Is Nothing Then Return
            If AddIn.RibbonObjects IsNot BuiltRibbons Then BuildRibbon()
            If AddIn.TaskPaneCollections.Count <> Hooked.Count Then SyncPanes()
            If TabsSignature() <> TabsShown Then RefreshAll(False) Else Grid.Invalidate()
        End Sub

        Private Function ActiveWs() As Worksheet
            Return If(App Is Nothing, Nothing, TryCast(App.ActiveSheet, Worksheet))
        End Function

        Private Function TabsSignature() As String
            Dim wb = App.ActiveWorkbook
            If wb Is Nothing Then Return ""
            Return wb.Name & "|" & String.Join("|", wb.SheetList.Select(Function(s) s.Name & CStr(s.Visible) & (s Is wb.ActiveSheetValue)))
        End Function

        ''' <summary>Caption, sheet tabs, Window menu and grid size; with withSelection also the model's selection.</summary>
        Private Sub RefreshAll(withSelection As Boolean)
            PendingView = False : PendingSelection = False
            If IsDisposed OrElse App Is Nothing Then Return
            Dim wb = App.ActiveWorkbook, ws = ActiveWs()
            Text = If(wb Is Nothing, "", wb.Name & " - ") & "Microsoft Excel"
            If TabsSignature() <> TabsShown Then ShowSheetTabs()
            BuildWindowMenu()
            Syncing = True
            Try
                If ws Is Nothing Then Grid.RowCount = 0 : Return
                Dim used = ws.UsedRect(), act = ws.ActiveCellPos
                ' The grid covers only the used area plus a margin, not Excel's full sheet. It has
                ' at least 26 columns and 100 rows, plus five columns and twenty rows beyond the
                ' used range or the active cell, whichever reaches further, and the row count is
                ' capped at MaxRows. Data reaching column 30 and row 200 gives 35 columns and 220
                ' rows. Cells past that cannot be scrolled to until a refresh grows the grid.
                Dim cols = Math.Max(26, Math.Max(used.C2, act.C1) + 5)
                Dim rows = Math.Min(MaxRows, Math.Max(100, Math.Max(used.R2, act.R1) + 20))
                If Grid.ColumnCount <> cols Then Grid.ColumnCount = cols
                For Each col As DataGridViewColumn In Grid.Columns
                    col.HeaderText = ColumnLetter(col.Index + 1)
                    col.SortMode = DataGridViewColumnSortMode.NotSortable
                    col.ValueType = GetType(String)           ' Mono's grid cannot commit an edit to a column without one
                    col.Visible = Not ws.HiddenCols.Contains(col.Index + 1)
                    ' Widths in character units become pixels as width × 7 + 5, a fixed
                    ' approximation rather than Excel's conversion from the default font; a width
                    ' of 8.43 gives CInt(64.01) = 64 px.
                    If col.Visible Then col.Width = CInt(ws.ColumnWidthOf(col.Index + 1) * 7 + 5)
                Next
                If rows < Grid.RowCount Then Grid.Rows.Clear() : withSelection = True   ' Mono drops rows one by one, slowly
                If Grid.RowCount <> rows Then Grid.RowCount = rows
                If withSelection Then ShowModelSelection(ws)
                Grid.Invalidate()
            Finally
                Syncing = False
            End Try
        End Sub

        ' ---- the grid ----

        Private Sub ShowModelSelection(ws As Worksheet)
            Dim act = ws.ActiveCellPos, budget = 200000
            If act.R1 <= Grid.RowCount AndAlso act.C1 <= Grid.ColumnCount AndAlso Grid.Columns(act.C1 - 1).Visible Then Grid.CurrentCell = Grid(act.C1 - 1, act.R1 - 1)
            Grid.ClearSelection()
            Dim areas = If(ws.SelectionRange Is Nothing, New List(Of Rect) From {act}, ws.SelectionRange.AreaList)
            For Each a In areas
                For r = a.R1 To Math.Min(a.R2, Grid.RowCount)
                    For c = a.C1 To Math.Min(a.C2, Grid.ColumnCount)
                        Grid(c - 1, r - 1).Selected = True
                        budget -= 1
                        If budget = 0 Then Return         ' a whole big sheet: the grid shows the start of it
                    Next
                Next
            Next
        End Sub

        Private Shared Function CellAt(ws As Worksheet, row As Integer, col As Integer) As Range
            Return New Range(ws, New Rect(row + 1, col + 1, row + 1, col + 1))
        End Function

        Private Sub Grid_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim ws = ActiveWs()
            If ws IsNot Nothing Then e.Value = CellAt(ws, e.RowIndex, e.ColumnIndex).Text
        End Sub

        Private Sub Grid_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim ws = ActiveWs(), s = If(e.Value Is Nothing, "", e.Value.ToString())
            If ws IsNot Nothing Then Guarded(Sub() CellAt(ws, e.RowIndex, e.ColumnIndex).Value = If(s = "", Nothing, CObj(s)))
        End Sub

        ''' <summary>A cell with a formula is edited as its formula, as in Excel.</summary>
        Private Sub Grid_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            Dim ws = ActiveWs(), cell = Grid.CurrentCell
            If ws Is Nothing OrElse cell Is Nothing Then Return
            Dim d = ws.GetCell(cell.RowIndex + 1, cell.ColumnIndex + 1, False)
            If d IsNot Nothing AndAlso d.Formula IsNot Nothing Then e.Control.Text = d.Formula
        End Sub

        Private Sub Grid_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            Dim box As New Rectangle(e.RowBounds.Left, e.RowBounds.Top, Grid.RowHeadersWidth - 4, e.RowBounds.Height)
            TextRenderer.DrawText(e.Graphics, CStr(e.RowIndex + 1), Grid.Font, box, SystemColors.ControlText, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
        End Sub

        ''' <summary>Mono raises no SelectionChanged when a cell's Selected is set (by code or by a drag): push once per batch.</summary>
        Private Sub Grid_CellStateChanged(sender As Object, e As DataGridViewCellStateChangedEventArgs)
            If Syncing OrElse PendingPush OrElse e.StateChanged <> DataGridViewElementStates.Selected OrElse Not IsHandleCreated Then Return
            PendingPush = True
            BeginInvoke(New MethodInvoker(Sub()
                                              PendingPush = False
                                              PushSelection()
                                          End Sub))
        End Sub

        ''' <summary>The grid's selection becomes the sheet's: each selected rectangle is an area, the current cell's first.</summary>
        Private Sub PushSelection()
            Dim ws = ActiveWs()
            If Syncing OrElse ws Is Nothing OrElse Grid.SelectedCells.Count = 0 Then Return
            Dim cells As New HashSet(Of Long)
            For Each c As DataGridViewCell In Grid.SelectedCells
                cells.Add(Key(c.RowIndex + 1, c.ColumnIndex + 1))
            Next
            Dim rects As New List(Of Rect)
            For Each k In cells.OrderBy(Function(x) x).ToList()
                If Not cells.Contains(k) Then Continue For
                Dim r1 = KeyRow(k), c1 = KeyCol(k), r2 = r1, c2 = c1
                Do While cells.Contains(Key(r1, c2 + 1)) : c2 += 1 : Loop
                Do While Enumerable.Range(c1, c2 - c1 + 1).All(Function(c) cells.Contains(Key(r2 + 1, c))) : r2 += 1 : Loop
                Dim area As New Rect(r1, c1, r2, c2)
                cells.RemoveWhere(Function(x) area.Contains(KeyRow(x), KeyCol(x)))
                rects.Add(area)
            Next
            Dim cur = Grid.CurrentCell
            If cur IsNot Nothing Then rects = rects.OrderBy(Function(a) If(a.Contains(cur.RowIndex + 1, cur.ColumnIndex + 1), 0, 1)).ToList()
            Dim address = String.Join(",", rects.Select(Function(a) AreaAddress(a, False, False)))
            If ws.SelectionRange Is Nothing OrElse address <> String.Join(",", ws.SelectionRange.AreaList.Select(Function(a) AreaAddress(a, False, False))) Then SelectInModel(address)
        End Sub

        Private Sub SelectInModel(address As String, Optional showAfter As Boolean = False)
            Dim ws = ActiveWs(), cur = Grid.CurrentCell
            If ws Is Nothing Then Return
            Syncing = True
            Try
                Dim target = ws.Range(address)
                target.Select()
                If ws.SelectionRange IsNot target Then
                    showAfter = True                         ' an event handler moved the selection elsewhere
                ElseIf cur IsNot Nothing AndAlso target.AreaList.Any(Function(a) a.Contains(cur.RowIndex + 1, cur.ColumnIndex + 1)) Then
                    ws.ActiveCellPos = New Rect(cur.RowIndex + 1, cur.ColumnIndex + 1, cur.RowIndex + 1, cur.ColumnIndex + 1)
                End If
            Finally
                Syncing = False
            End Try
            If showAfter Then ScheduleRefresh(True)
        End Sub

        ' ---- menu and sheet tabs ----

        Private Sub BuildMenu()
            Dim file As New ToolStripMenuItem("文件(&F)") With {.Name = "MenuFile"}
            file.DropDownItems.AddRange({MenuCommand("打开(&O)...", "MenuOpen", AddressOf OpenBook),
                                         MenuCommand("新建(&N)", "MenuNew", Sub() App.Workbooks.Add()),
                                         MenuCommand("保存(&S)", "MenuSave", Sub() SaveBook(False)),
                                         MenuCommand("另存为(&A)...", "MenuSaveAs", Sub() SaveBook(True)),
                                         MenuCommand("关闭(&C)", "MenuClose", Sub() If App.ActiveWorkbook IsNot Nothing Then App.ActiveWorkbook.Close()),
                                         New ToolStripSeparator,
                                         MenuCommand("退出(&X)", "MenuExit", Sub() Close())})
            AddHandler WindowMenu.DropDownOpening, Sub() BuildWindowMenu()
            MenuBar.Items.AddRange({file, WindowMenu})
        End Sub

        Private Shared Function MenuCommand(text As String, name As String, action As Action) As ToolStripMenuItem
            Dim item As New ToolStripMenuItem(text) With {.Name = name}
            AddHandler item.Click, Sub() Guarded(action)
            Return item
        End Function

        Private Sub OpenBook()
            Using d As New OpenFileDialog With {.Filter = "Excel files|*.xlsx;*.xlsm;*.xls;*.csv|All files|*.*"}
                If d.ShowDialog(Me) = DialogResult.OK Then App.Workbooks.Open(d.FileName)
            End Using
        End Sub

        Private Sub SaveBook(askName As Boolean)
            Dim wb = App.ActiveWorkbook
            If wb Is Nothing Then Return
            If Not askName AndAlso wb.Path <> "" Then
                wb.Save()
            Else
                Using d As New SaveFileDialog With {.FileName = wb.Name, .OverwritePrompt = False, .Filter = "Excel workbook|*.xlsx|Excel 97-2003|*.xls|CSV|*.csv|All files|*.*"}
                    If d.ShowDialog(Me) = DialogResult.OK Then wb.SaveAs(d.FileName)
                End Using
            End If
            RefreshAll(False)
        End Sub

        Private Sub BuildWindowMenu()
            WindowMenu.DropDownItems.Clear()
            For Each wb As Workbook In App.Workbooks
                Dim item As New ToolStripMenuItem(wb.Name) With {.Checked = wb Is App.ActiveWorkbook}
                AddHandler item.Click, Sub() wb.Activate()
                WindowMenu.DropDownItems.Add(item)
            Next
        End Sub

        Private Sub ShowSheetTabs()
            TabsShown = TabsSignature()
            SheetTabs.Items.Clear()
            Dim wb = App.ActiveWorkbook
            If wb Is Nothing Then Return
            For Each ws In wb.SheetList.Where(Function(s) s.Visible Is Nothing OrElse CInt(s.Visible) = XlSheetVisibility.xlSheetVisible)
                Dim tab As New ToolStripButton(ws.Name) With {.Name = "SheetTab_" & ws.Name, .Checked = ws Is wb.ActiveSheetValue, .Tag = ws}
                AddHandler tab.Click, Sub() Guarded(AddressOf ws.Activate)
                SheetTabs.Items.Add(tab)
            Next
        End Sub

        ' ---- the ribbon ----

        Private Sub BuildRibbon()
            BuiltRibbons = AddIn.RibbonObjects
            Ribbon.TabPages.Clear()
            ' Tabs are read once per build. A tab hidden, shown or relabelled later shows no
            ' change until the add-in's ribbon objects are replaced, whereas Office updates a tab
            ' at once.
            For Each t In BuiltRibbons.OfType(Of RibbonBase)().SelectMany(Function(rb) rb.Tabs).Where(Function(x) x.Visible)
                Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .WrapContents = False}
                flow.Controls.AddRange(t.Groups.Select(Function(g) MakeGroup(g)).ToArray())
                Dim page As New TabPage(t.Label) With {.Name = t.Name}
                page.Controls.Add(flow)
                Ribbon.TabPages.Add(page)
            Next
            Ribbon.Visible = Ribbon.TabPages.Count > 0
        End Sub

        Private Function MakeGroup(g As RibbonGroup) As GroupBox
            Dim box As New GroupBox With {.Text = g.Label, .Name = g.Name, .Visible = g.Visible, .Height = 86, .Tag = g}
            Dim slots As New List(Of Slot)
            For Each rc In g.Items
                AddSlot(box, slots, rc, Nothing)
            Next
            For Each s In slots
                AddHandler s.Item.Changed, Sub() OnUi(Sub()
                                                         If s.View IsNot Nothing Then ShowItem(s)
                                                         LayoutGroup(box, slots)
                                                     End Sub)
            Next
            AddHandler g.Changed, Sub() OnUi(Sub()
                                                 box.Text = g.Label
                                                 box.Visible = g.Visible
                                                 LayoutGroup(box, slots)
                                             End Sub)
            LayoutGroup(box, slots)
            Return box
        End Function

        Private Sub AddSlot(box As GroupBox, slots As List(Of Slot), rc As RibbonControl, parent As Slot)
            Dim s As New Slot With {.Item = rc, .Parent = parent}
            slots.Add(s)
            If TypeOf rc Is RibbonBox Then
                For Each child In DirectCast(rc, RibbonBox).Items
                    AddSlot(box, slots, child, s)
                Next
                Return
            ElseIf TypeOf rc Is RibbonButton Then
                s.View = New Button
                AddHandler s.View.Click, Sub() Fire(rc)
            ElseIf TypeOf rc Is RibbonToggleButton OrElse TypeOf rc Is RibbonCheckBox Then
                Dim cb As New CheckBox With {.Appearance = If(TypeOf rc Is RibbonToggleButton, Appearance.Button, Appearance.Normal)}
                ' a user click (or code setting Checked) clicks the ribbon control once; its Changed event sets the box back
                AddHandler cb.CheckedChanged, Sub()
                                                  If cb.Checked = IsChecked(rc) Then Return
                                                  Fire(rc)
                                                  cb.Checked = IsChecked(rc)
                                              End Sub
                s.View = cb
            ElseIf TypeOf rc Is RibbonMenu Then
                Dim menu As New ContextMenuStrip
                menu.Items.AddRange(MenuItems(DirectCast(rc, RibbonMenu).Items))
                AddHandler menu.Opening, Sub()
                                             menu.Items.Clear()          ' a dynamic menu may have new items
                                             menu.Items.AddRange(MenuItems(DirectCast(rc, RibbonMenu).Items))
                                         End Sub
                s.View = New Button With {.ContextMenuStrip = menu}
                AddHandler s.View.Click, Sub() menu.Show(s.View, 0, s.View.Height)
            Else
                ' Any other ribbon control type, such as a drop-down, gallery, combo box or edit
                ' box, is shown only as a text label that does nothing when clicked, unlike
                ' Office's ribbon, where those controls can be used.
                s.View = New Label With {.TextAlign = ContentAlignment.MiddleLeft, .BorderStyle = If(TypeOf rc Is RibbonSeparator, BorderStyle.Fixed3D, BorderStyle.None)}
            End If
            s.View.Name = rc.Name
            s.View.Tag = rc
            ShowItem(s)
            box.Controls.Add(s.View)
        End Sub

        Private Shared Sub ShowItem(s As Slot)
            Dim rc = s.Item
            If TypeOf rc Is RibbonSeparator Then Return
            ' Only the label is shown: a control's image and large size, which Office's ribbon can
            ' display, are not used here, so every control takes one small row.
            s.View.Text = If(TypeOf rc Is RibbonMenu, rc.Label & " ▾", rc.Label)
            s.View.Enabled = rc.Enabled
            If TypeOf s.View Is CheckBox Then DirectCast(s.View, CheckBox).Checked = IsChecked(rc)
        End Sub

        ''' <summary>Ribbon-style layout: columns of three small controls; a separator is a thin line between columns.</summary>
        Private Shared Sub LayoutGroup(box As GroupBox, slots As List(Of Slot))
            Const Top = 16, RowHeight = 22, RowsPerColumn = 3   ' Mono draws no button text below 22 px
            Dim x = 6, y = Top, columnWidth = 0
            For Each s In slots.Where(Function(q) q.View IsNot Nothing)
                s.View.Visible = s.Shown
                If Not s.Shown Then Continue For
                Dim separator = TypeOf s.Item Is RibbonSeparator
                If (separator AndAlso y > Top) OrElse y + RowHeight > Top + RowsPerColumn * RowHeight Then
                    x += columnWidth + 4 : y = Top : columnWidth = 0
                End If
                If separator Then
                    s.View.SetBounds(x, Top, 2, RowsPerColumn * RowHeight)
                    x += 6
                    Continue For
                End If
                Dim pad = If(TypeOf s.View Is Label, 4, If(TypeOf s.View Is CheckBox AndAlso DirectCast(s.View, CheckBox).Appearance = Appearance.Normal, 24, 16))
                Dim w = Math.Max(24, TextRenderer.MeasureText(s.View.Text, s.View.Font).Width + pad)
                s.View.SetBounds(x, y, w, RowHeight)
                columnWidth = Math.Max(columnWidth, w)
                y += RowHeight
            Next
            box.Width = Math.Max(x + columnWidth + 6, TextRenderer.MeasureText(box.Text, box.Font).Width + 16)
        End Sub

        Private Function MenuItems(items As List(Of RibbonControl)) As ToolStripItem()
            Return items.Select(Function(rc) MenuItem(rc)).ToArray()
        End Function

        Private Function MenuItem(rc As RibbonControl) As ToolStripItem
            If TypeOf rc Is RibbonSeparator Then Return New ToolStripSeparator With {.Name = rc.Name, .Available = rc.Visible}
            Dim item As New ToolStripMenuItem(rc.Label) With {.Name = rc.Name, .Enabled = rc.Enabled, .Available = rc.Visible, .Checked = IsChecked(rc), .Tag = rc}
            If TypeOf rc Is RibbonMenu Then
                item.DropDownItems.AddRange(MenuItems(DirectCast(rc, RibbonMenu).Items))
            Else
                AddHandler item.Click, Sub() Fire(rc)
            End If
            Return item
        End Function

        Private Shared Function IsChecked(rc As RibbonControl) As Boolean
            If TypeOf rc Is RibbonToggleButton Then Return DirectCast(rc, RibbonToggleButton).Checked
            Return TypeOf rc Is RibbonCheckBox AndAlso DirectCast(rc, RibbonCheckBox).Checked
        End Function

        ''' <summary>Clicks a ribbon control once; a click that arrives while its own handler still runs is dropped.</summary>
        Private Sub Fire(rc As RibbonControl)
            If Not Busy.Add(rc) Then Return
            Try
                If TypeOf rc Is RibbonButton Then DirectCast(rc, RibbonButton).PerformClick()
                If TypeOf rc Is RibbonToggleButton Then DirectCast(rc, RibbonToggleButton).PerformClick()
                If TypeOf rc Is RibbonCheckBox Then DirectCast(rc, RibbonCheckBox).PerformClick()
            Finally
                Busy.Remove(rc)
            End Try
        End Sub

        ' ---- task panes ----

        ''' <summary>Docks a panel for every pane of every collection and drops the panels of removed panes.</summary>
        Private Sub SyncPanes()
            For Each c In AddIn.TaskPaneCollections.Except(Hooked).ToList()
                Hooked.Add(c)
                AddHandler c.PanesChanged, Sub() OnUi(AddressOf SyncPanes)
            Next
            Dim all = Hooked.SelectMany(Function(c) c.Cast(Of CustomTaskPane)()).ToList()
            For Each p In Panes.Keys.Except(all).ToList()
                Panes(p).Controls.Remove(p.Control)
                Body.Controls.Remove(Panes(p))
                Panes(p).Dispose()
                Panes.Remove(p)
            Next
            For Each p In all.Where(Function(x) Not Panes.ContainsKey(x))
                Dim holder As New Panel With {.Name = "TaskPane_" & p.Title, .BorderStyle = BorderStyle.FixedSingle, .Tag = p}
                Dim bar As New Panel With {.Dock = DockStyle.Top, .Height = 22, .BackColor = SystemColors.ControlLight}
                Dim closer As New Button With {.Text = "×", .Name = "TaskPaneClose", .Dock = DockStyle.Right, .Width = 24, .FlatStyle = FlatStyle.Flat}
                AddHandler closer.Click, Sub() p.Visible = False
                bar.Controls.Add(New Label With {.Text = p.Title, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft})
                bar.Controls.Add(closer)
                p.Control.Dock = DockStyle.Fill
                holder.Controls.AddRange({p.Control, bar})
                Body.Controls.Add(holder)
                Grid.BringToFront()           ' docked last, the grid fills what the panes and the sheet tabs leave
                Panes(p) = holder
                AddHandler p.VisibleChanged, AddressOf OnPaneChanged
                AddHandler p.DockPositionChanged, AddressOf OnPaneChanged
                PlacePane(p)
            Next
        End Sub

        Private Sub OnPaneChanged(sender As Object, e As EventArgs)
            OnUi(Sub() PlacePane(DirectCast(sender, CustomTaskPane)))
        End Sub

        Private Sub PlacePane(p As CustomTaskPane)
            Dim holder = PanelOf(p)
            If holder Is Nothing Then Return
            Select Case p.DockPosition
                Case Core.MsoCTPDockPosition.msoCTPDockPositionLeft : holder.Dock = DockStyle.Left : holder.Width = p.Width
                Case Core.MsoCTPDockPosition.msoCTPDockPositionTop : holder.Dock = DockStyle.Top : holder.Height = p.Height
                Case Core.MsoCTPDockPosition.msoCTPDockPositionBottom : holder.Dock = DockStyle.Bottom : holder.Height = p.Height
                ' A floating pane, which Office shows in its own window, stays docked at the right
                ' here and keeps its width.
                Case Else : holder.Dock = DockStyle.Right : holder.Width = p.Width        ' right, and floating too
            End Select
            holder.Visible = p.Visible
        End Sub

        ''' <summary>The docked panel that shows a task pane (Nothing if it has none), for tests.</summary>
        Public Function PanelOf(pane As CustomTaskPane) As Panel
            Return If(Panes.ContainsKey(pane), Panes(pane), Nothing)
        End Function
    End Class
End Namespace
