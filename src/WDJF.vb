' Cleans up Excel workbooks in one of two modes, chosen by the selected tab. On the first tab it
' works on the active workbook in the running Excel instance. It can delete custom styles and
' either all non-comment shapes or only hidden ones, then deletes the rows and columns beyond the
' last non-empty ones on every worksheet. On the second tab it lets the user pick a file and
' removes one named entry from its zip package. Long loops call DoEvents and poll the FCempty flag
' that FormClosing sets, so closing the form stops the work and turns Excel's screen updating and
' alerts back on.
Imports Excel = Microsoft.Office.Interop.Excel
Imports Office = Microsoft.Office.Core

Public Class WDJF
    Inherits Form


    Private Sub WDJFLoad(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.Icon = GetFormIcon(Me)
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub


    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ShowHelp(Me)
    End Sub

    ''' <summary>
    ''' Runs the operation for the selected tab; index 0 cleans the open workbook and index 1 edits
    ''' a file on disk.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim Finished, ShapesChecked, DelHiddenShapes, DelAllShapes As Boolean
        Dim Sp As Excel.Shape
        Dim FILENAME, InitialDir As String
        Dim FD As Office.FileDialog
        If TabControl1.SelectedIndex = 0 Then
            Finished = False
            ShapesChecked = False
            DelHiddenShapes = CheckBox1.Checked
            DelAllShapes = CheckBox2.Checked
            Dim Sht As Excel.Worksheet
            Dim EndCol, LastCol, LastRow, EndRow, I As Integer
            Dim StepText As String = ""
            Try
                Dim App As Excel.Application = ExcelApp
                ' With no workbook open, the handler returns without any message.
                If App.Workbooks.Count = 0 Then
                    Exit Sub
                End If
                Dim ShapeCells As Excel.Range
                Dim Wbook As Excel.Workbook = App.ActiveWorkbook
                Dim NEPO As Integer = 0
                Dim EPName As String = ""
                ' Any sheet with protected contents stops the whole run before anything changes.
                ' Only the first such sheet's name is kept for the message, e.g. three protected
                ' sheets give the first name plus a count of 3.
                For I = 1 To Wbook.Sheets.Count Step 1
                    If Wbook.Sheets(I).ProtectContents Then
                        NEPO += 1
                        If EPName = "" Then EPName = Wbook.Sheets(I).Name
                    End If
                Next
                If NEPO > 0 Then
                    Me.Close()
                    MsgBox(ChrW(8221) & EPName & ChrW(8220) & "等" & NEPO & "个工作表已启用" & ChrW(8220) & "保护工作表" & ChrW(8221) & "功能，无法进行删除操作。", vbInformation, "提示")
                    Exit Sub
                End If
                Dim vNEH As Integer = 0
                Dim XHsName As String = ""
                ' Hidden sheets are counted only when the workbook structure is protected, because
                ' the sheet loop below unhides sheets only when it is not. The count is appended
                ' to the confirmation prompt.
                If Wbook.ProtectStructure Then
                    For I = 1 To Wbook.Sheets.Count Step 1
                        If Wbook.Sheets(I).Visible <> Excel.XlSheetVisibility.xlSheetVisible Then
                            vNEH += 1
                            If XHsName = "" Then
                                XHsName = CStr(Wbook.Sheets(I).Name)
                            End If
                        End If
                    Next
                End If
                Dim NEPT As String = ""
                If vNEH > 0 Then
                    NEPT = ChrW(8221) & XHsName & ChrW(8220) & "等" & vNEH & "个隐藏工作表"
                End If
                If MsgBox("确定要进行表格样式" & ChrW(8220) & "最小化" & ChrW(8221) & "操作吗？" & vbNewLine & vbNewLine & NEPT, vbYesNo + vbQuestion, "提示") = vbNo Then
                    Exit Sub
                End If
                ' From here on, every exit path turns ScreenUpdating and DisplayAlerts back on.
                ' Turning alerts off keeps Excel from asking for confirmation on each delete.
                App.ScreenUpdating = False
                App.DisplayAlerts = False
                ' Locks the options and the run button and shows ProgressBar1 while the work runs.
                ChuanYeOpen(True)
                Dim J As Integer = 0
                If SCstytle.Checked Then
                    ProgressBar1.Value = 0
                    ProgressBar1.Maximum = Wbook.Styles.Count
                    ' Styles are walked from the last index down, so deleting one never shifts the
                    ' indexes still to be visited. Only styles that are not built in are deleted,
                    ' and J counts every style examined for the progress bar.
                    For I = App.ActiveWorkbook.Styles.Count To 1 Step -1
                        J += 1
                        ProgressBar1.Value = J
                        StepText = "正在处理" & ChrW(8220) & Wbook.Styles(I).Name & ChrW(8221) & "..."
                        If Wbook.Styles(I).BuiltIn = False Then Wbook.Styles(I).Delete()
                        ' Messages are pumped and the close flag checked only on every 20th style,
                        ' e.g. at 20 and 40 for 45 styles.
                        If (ProgressBar1.Value Mod 20) = 0 Then
                            Application.DoEvents()
                            If FCempty Then
                                ExcelApp.ScreenUpdating = True
                                ExcelApp.DisplayAlerts = True
                                Exit Sub
                            End If
                            Me.tGZB.Text = "已完成" & J & "个未使用样式的清理..."
                        End If
                    Next
                End If

                ProgressBar1.Value = 0
                ProgressBar1.Maximum = App.Worksheets.Count
                Dim ToDelete As Boolean = False
                ' ProgressBar1 now counts worksheets, with one step per sheet before that sheet is
                ' processed.
                For Each Sht In App.Worksheets
                    Me.tGZB.Text = Sht.Name
                    ProgressBar1.Value += 1
                    Me.Show()
                    StepText = "正在操作工作表" & ChrW(8220) & Sht.Name & ChrW(8221) & "..."
                    Application.DoEvents()
                    If FCempty Then
                        ExcelApp.ScreenUpdating = True
                        ExcelApp.DisplayAlerts = True
                        Exit Sub
                    End If
                    ' Hidden sheets are made visible unless the structure is protected. Sheets
                    ' that stay hidden skip the empty-sheet shortcut below and are trimmed
                    ' instead.
                    If Sht.Visible <> Excel.XlSheetVisibility.xlSheetVisible AndAlso Not Wbook.ProtectStructure Then
                        Sht.Visible = Excel.XlSheetVisibility.xlSheetVisible
                    End If
                    If DelAllShapes Then
                        Me.ProgressBar2.Visible = True
                        Me.ProgressBar2.Value = 0
                        ProgressBar2.Maximum = Sht.Shapes.Count
                        For Each Sp In Sht.Shapes
                            StepText = "正在处理" & ChrW(8220) & Sht.Name & ChrW(8221) & "的对象" & ChrW(8221) & Sp.Name & ChrW(8220) & "..."
                            ProgressBar2.Value += 1
                            Application.DoEvents()
                            If FCempty Then
                                ExcelApp.ScreenUpdating = True
                                ExcelApp.DisplayAlerts = True
                                Exit Sub
                            End If
                            ' Shapes of type msoComment are kept, so cell comments survive even
                            ' when all objects are deleted.
                            If Sp.Type <> Office.MsoShapeType.msoComment Then
                                Sp.Delete()
                            End If
                        Next
                        Me.ProgressBar2.Visible = False
                    End If

                    ShapeCells = Nothing
                    If DelHiddenShapes Then
                        ProgressBar2.Visible = True
                        ProgressBar2.Value = 0
                        ProgressBar2.Maximum = Sht.Shapes.Count
                        ' Indexes run from Count - 1 down to 0 over the collection enumerated as a
                        ' sequence, so deleting the current shape leaves the unvisited ones at
                        ' their indexes.
                        For I = Sht.Shapes.Count - 1 To 0 Step -1
                            Dim Shp As Excel.Shape = CType(CType(Sht.Shapes, IEnumerable).Cast(Of Object)().ElementAtOrDefault(I), Excel.Shape)
                            StepText = "正在处理" & ChrW(8220) & Sht.Name & ChrW(8221) & "的对象" & ChrW(8221) & Shp.Name & ChrW(8220) & "..."
                            ProgressBar2.Value += 1
                            Application.DoEvents()
                            If FCempty Then
                                ExcelApp.ScreenUpdating = True
                                ExcelApp.DisplayAlerts = True
                                Exit Sub
                            End If
                            ' Set once any shape has been examined; it adds the sentence about
                            ' deleted objects to the final message.
                            ShapesChecked = True
                            If ShapeCells Is Nothing Then
                                ShapeCells = Shp.TopLeftCell
                            Else
                                ShapeCells = ExcelApp.Union(ShapeCells, Shp.TopLeftCell)
                            End If
                            ToDelete = False
                            ' A non-comment shape is deleted if it is invisible. A move-and-size
                            ' shape is also deleted if all rows it spans are hidden, or failing
                            ' that all columns it spans. For example, a shape on rows 5 to 7 with
                            ' all three rows hidden is deleted even if its columns are visible; if
                            ' row 6 is visible, its columns decide.
                            If Shp.Type <> Office.MsoShapeType.msoComment Then
                                If Shp.Visible = Office.MsoTriState.msoFalse Then
                                    ToDelete = True
                                End If
                                If Shp.Placement = Excel.XlPlacement.xlMoveAndSize Then
                                    Dim TopCell As Excel.Range = Shp.TopLeftCell
                                    Dim BottomCell As Excel.Range = Shp.BottomRightCell
                                    Dim StartIndex As Integer = TopCell.Row
                                    Dim AllHidden As Boolean = True
                                    For K As Integer = StartIndex To BottomCell.Row
                                        If Sht.Rows(K).Hidden = False Then
                                            AllHidden = False
                                            Exit For
                                        End If
                                    Next
                                    If Not AllHidden Then
                                        AllHidden = True
                                        StartIndex = TopCell.Column
                                        For K As Integer = StartIndex To BottomCell.Column
                                            If Sht.Columns(K).Hidden = False Then
                                                AllHidden = False
                                                Exit For
                                            End If
                                        Next
                                    End If
                                    If AllHidden Then
                                        ToDelete = True
                                    End If
                                End If
                                If ToDelete Then
                                    Shp.Delete()
                                End If
                            End If
                        Next
                        ProgressBar2.Visible = False
                    End If

                    StepText = "正在操作工作表" & ChrW(8220) & Sht.Name & ChrW(8221) & "..."
                    ' A visible sheet with no non-empty cells has all its rows deleted in a single
                    ' call.
                    If Sht.Visible = Excel.XlSheetVisibility.xlSheetVisible AndAlso App.WorksheetFunction.CountA(Sht.Cells) = 0 Then
                        Sht.Rows.Delete()
                    Else
                        ' EndRow and EndCol are the full grid size of the sheet, the upper bound
                        ' of the ranges to delete.
                        EndRow = Sht.Cells.Rows.Count
                        EndCol = Sht.Cells.Columns.Count
                        StepText = "正在操作工作表" & ChrW(8220) & Sht.Name & ChrW(8221) & "不含数据的行"
                        ' Starting from GetLastRow, the loop walks upward to the first row with
                        ' any content. For example, if it returns 50 and only row 40 and above
                        ' hold data, LastRow becomes 40 and rows 41 to EndRow are deleted. If no
                        ' row has content, LastRow keeps its starting value.
                        LastRow = GetLastRow(Sht, 0)
                        For I = LastRow To 1 Step -1
                            If ExcelApp.WorksheetFunction.CountA(Sht.Rows(I)) > 0 Then
                                LastRow = I
                                Exit For
                            End If
                        Next
                        StepText = "正在操作工作表" & ChrW(8220) & Sht.Name & ChrW(8221) & "未使用的行"
                        ' When the last used row is already the grid's last row, there is nothing
                        ' to delete.
                        If LastRow + 1 <= EndRow Then
                            Sht.Rows((LastRow + 1) & ":" & EndRow).Delete()
                        End If
                        StepText = "正在操作工作表" & ChrW(8220) & Sht.Name & ChrW(8221) & "不含数据的列"
                        LastCol = GetLastColumn(Sht)
                        For I = LastCol To 1 Step -1
                            If ExcelApp.WorksheetFunction.CountA(Sht.Columns(I)) > 0 Then
                                LastCol = I
                                Exit For
                            End If
                        Next
                        StepText = "正在操作工作表" & ChrW(8220) & Sht.Name & ChrW(8221) & "未使用的列"
                        If LastCol + 1 <= EndCol Then
                            ' Columns are addressed through a one-row range from LastCol + 1 to
                            ' EndCol and expanded to entire columns.
                            Sht.Range(Sht.Cells(1, LastCol + 1), Sht.Cells(1, EndCol)).EntireColumn.Delete()
                        End If
                    End If
                Next
                ' Called without an argument, it restores the controls to their idle state.
                ChuanYeOpen()
                Me.ProgressBar2.Visible = False
                App.DisplayAlerts = True
                App.ScreenUpdating = True

                Dim Msg As String = "已完成"
                If ShapesChecked Then Msg &= "已删除隐藏或无效的对象。"
                ' The form closes before the summary is shown, so the message box has no owner
                ' form.
                Me.Close()

                MsgBox(Msg, vbInformation, "提示")
                Finished = True
                App = Nothing
            Catch ex As Exception
                ' Err is filled from the caught exception. Errors numbered 1004 are reported with
                ' StepText so the user sees which step on which sheet failed; other numbers get a
                ' generic message.
                If Err.Number = 1004 Then
                    If Not Finished Then
                        MsgBox("在" & ChrW(8220) & StepText & ChrW(8221) & "时出现下列错误，该工作表处理未完成。" & vbNewLine & vbNewLine & "错误号：" & Err.Number & vbNewLine & "错误信息：" & Err.Description & "。", vbInformation, "提示")
                    End If
                    ExcelApp.ScreenUpdating = True
                    ExcelApp.DisplayAlerts = True
                Else
                    MsgBox("未定义的错误(" & Err.Number & ")：" & Err.Description)
                    ExcelApp.ScreenUpdating = True
                    ExcelApp.DisplayAlerts = True
                End If
                ' The failure may come after the form has closed, so the controls are reset only
                ' when the form still exists.
                If Not Me.IsDisposed Then ChuanYeOpen()
            End Try
        End If
        If TabControl1.SelectedIndex = 1 Then
            FILENAME = ""
            ' The folder last used for this dialog is offered as the starting folder, but only if
            ' it still exists.
            InitialDir = ReadSetting("WDJFPath")
            FD = ExcelApp.FileDialog(Office.MsoFileDialogType.msoFileDialogFilePicker)
            If My.Computer.FileSystem.DirectoryExists(InitialDir) Then
                FD.InitialFileName = InitialDir
            End If
            FD.Filters.Add("Excel文档", "*.xlsx;*.xlsm;*.xlsb;*.xls;*.xla;*.xlam;*.xll", 1)
            ' The form is hidden while Excel's file picker is open and shown again after it
            ' returns, whether or not a file was chosen.
            Me.Hide()
            FD.Show()
            MyBase.Show()
            If FD.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            FILENAME = FD.SelectedItems.Item(1)
            ' Stores the chosen file's folder so the next run starts there.
            WriteSetting("WDJFPath", IO.Path.GetDirectoryName(FD.SelectedItems.Item(1)))
            FD = Nothing
            If MsgBox("确定要处理文件" & ChrW(8220) & IO.Path.GetFileName(FILENAME) & ChrW(8221) & "吗？", vbYesNo + vbQuestion, "提示") <> vbYes Then
                Exit Sub
            End If
            ' The workbook is opened as a zip package, with entry names read in the system default
            ' encoding. The entry is removed and the archive saved in place. Any failure is
            ' reported and ends the handler, and Finally releases the archive on every path.
            Dim Zip As New Ionic.Zip.ZipFile(FILENAME, System.Text.Encoding.Default)
            Try
                Zip.RemoveEntry("ENTRY_NAME")
                Zip.Save()
            Catch ex As Exception
                MsgBox("未定义的错误：" & ex.Message)
                Exit Sub
            Finally
                Zip.Dispose()
            End Try
            Me.Close()
            MsgBox("文件" & ChrW(8220) & IO.Path.GetFileName(FILENAME) & ChrW(8221) & "处理完成。", vbInformation, "提示")
        End If

    End Sub

    '控件状态
    Private Sub ChuanYeOpen(Optional ByVal ZeishengOpen As Boolean = False)
        ' True locks the options and run button and shows the main progress bar; False, the
        ' default, reverses this. Both clear the status text.
        Me.GroupBox1.Enabled = Not ZeishengOpen
        Me.ProgressBar1.Visible = ZeishengOpen
        Me.Button1.Enabled = Not ZeishengOpen
        Me.tGZB.Text = ""
    End Sub

    ''' <summary>
    ''' Set by FormClosing and polled after each DoEvents call in the cleanup loops so they can stop
    ''' early.
    ''' </summary>
    Dim FCempty As Boolean

    Private Sub WDJFClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FCempty = True
    End Sub

    ''' <summary>
    ''' Checking "all objects" unchecks and disables the hidden-objects box, so at most one shape
    ''' mode is active.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            CheckBox1.Checked = False
            CheckBox1.Enabled = False
        Else
            CheckBox1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of CheckBox2_CheckedChanged: checking the hidden-objects box unchecks and disables
    ''' the "all objects" box.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            CheckBox2.Checked = False
            CheckBox2.Enabled = False
        Else
            CheckBox2.Enabled = True
        End If
    End Sub

    Private Sub Label3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label3.Click
    End Sub
End Class
