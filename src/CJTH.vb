' Find-and-replace for Excel cell text, with two tabs. The first tab takes one search text, a
' comma-separated list, or a regular expression. The second takes a two-column table of
' find/replace pairs. Button1_Click builds either a regex or an ordered list of pairs, gets the
' ranges chosen in FW from 处理区域, and rewrites only the cells whose text changes. While that runs,
' 超级导入页面 locks the controls and shows progress, and the 可以关闭 flag set on FormClosing ends the loop
' between ranges.
Imports System.Text.RegularExpressions
Imports Microsoft.VisualBasic.Strings

Public Class CJTH

    Dim 列号 As String
    Dim 最后单元格 As String
    Dim 处理 As Boolean
    ''' <summary>
    ''' When this is set, Button1_Click ignores the pairs and replaces every match with TH.Text. It
    ''' is rebuilt or cleared on each run.
    ''' </summary>
    Dim 多文本组合 As System.Text.RegularExpressions.Regex
    ''' <summary>
    ''' Application.DoEvents in the replace loop lets FormClosing run mid-run, so this flag is
    ''' checked after each range to stop work on a closing form.
    ''' </summary>
    Dim 可以关闭 As Boolean

    Public Sub New()
        InitializeComponent()
        AddHandler Button1.Click, AddressOf Button1_Click
        AddHandler Button3.Click, AddressOf Button3_Click
        AddHandler RadioButton2.Click, AddressOf RadioButton_Click
        AddHandler RadioButton1.Click, AddressOf RadioButton_Click
        AddHandler 增加行ToolStripMenuItem.Click, AddressOf 增加行ToolStripMenuItem_Click
        AddHandler 删除当前行ToolStripMenuItem.Click, AddressOf 删除当前行ToolStripMenuItem_Click
    End Sub

    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        可以关闭 = True
    End Sub

    ''' <summary>
    ''' Called with True before the replace loop and with no argument after it. This disables input
    ''' and shows the progress bar for the length of the run.
    ''' </summary>
    Private Sub 超级导入页面(Optional TF As Boolean = False)
        TabControl1.Enabled = Not TF
        FW.Enabled = Not TF
        ProgressBar1.Visible = TF
        Button1.Enabled = Not TF
    End Sub

    Private Sub 对照表_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
        DataGridView1.AllowUserToAddRows = True
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.RowHeadersWidth = 20
        DataGridView1.AllowUserToOrderColumns = False

        FW.SelectedIndex = 0
    End Sub

    Private Sub 重定向XLS(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(TypeName(ExcelApp.ActiveCell.Value))
    End Sub

    Private Sub 多文本处理(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

    End Sub

    ''' <summary>
    ''' FW's fourth option "按列" (whole columns) exists only while a tab other than the first is
    ''' open. For example, if index 3 is selected and the user switches to tab 0, the item is
    ''' removed and FW falls back to index 0, the selection.
    ''' </summary>
    Private Sub 多文本组合_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim index As Integer
        If TabControl1.SelectedIndex = 0 Then
            index = FW.SelectedIndex
            If index = 3 Then
                index = 0
            End If
            If FW.Items.Count = 4 Then
                FW.Items.Remove("按列")
                FW.SelectedIndex = index
            End If
        Else
            If FW.Items.Count = 3 Then
                FW.Items.Add("按列")
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub ZenZi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZenZi.Click
        If ZenZi.Checked Then
            cDYG.Checked = False
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ShowHelp(Me)
    End Sub

    ''' <summary>
    ''' A whole-cell match and a regular expression exclude each other. Whole-cell matching is also
    ''' refused in multi-text mode.
    ''' </summary>
    Private Sub cDYG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cDYG.Click
        If RadioButton2.Checked Then
            MsgBox("在主界面，请您选择【连续类型】", vbInformation, "提示")
            cDYG.Checked = False
        End If
        If cDYG.Checked Then
            ZenZi.Checked = False
        End If
    End Sub

    ''' <summary>Runs the replace of the open tab over the cells FW names, then reports how many cells changed.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim pairs As New List(Of String())
        Dim whole As Boolean
        If TabControl1.SelectedIndex = 0 Then
            If CZ.Text = "" Then Exit Sub
            whole = cDYG.Checked
            If RadioButton2.Checked Then
                ' Both the ASCII and the full-width comma split the list, and empty pieces are
                ' dropped. For example, "a,，b" gives the pattern "a|b", with each piece escaped
                ' unless ZenZi asks for regex syntax.
                Dim parts = CZ.Text.Split({",", "，"}, StringSplitOptions.RemoveEmptyEntries)
                多文本组合 = New Regex(String.Join("|", parts.Select(Function(t) If(ZenZi.Checked, t, Regex.Escape(t)))))
            Else
                多文本组合 = If(ZenZi.Checked, New Regex(CZ.Text), Nothing)
                ' Without ZenZi, the single text goes through the pairs loop, so the cDYG
                ' whole-cell rule still applies to it.
                pairs.Add({CZ.Text, TH.Text})
            End If
        Else
            多文本组合 = Nothing
            whole = DZBdyg.Checked
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' Table rows with an empty find cell are skipped, and the uncommitted new row is
                ' never read.
                If Not row.IsNewRow AndAlso CStr(row.Cells(0).Value) <> "" Then pairs.Add({CStr(row.Cells(0).Value), CStr(row.Cells(1).Value)})
            Next
        End If
        Dim areas = 处理区域()
        Dim changed As Integer
        超级导入页面(True)
        ' The bar counts ranges rather than cells. The minimum of 1 keeps Maximum valid when 处理区域
        ' returns no ranges.
        ProgressBar1.Maximum = Math.Max(1, areas.Count)
        ProgressBar1.Value = 0
        For Each area In areas
            For Each cell As Excel.Range In area.Cells
                ' Cells holding formulas are left alone, so a replace never overwrites a formula
                ' with plain text.
                If cell.HasFormula OrElse IsEmptyValue(cell.Value) Then Continue For
                Dim old = CStr(cell.Value), text = old
                If 多文本组合 IsNot Nothing Then
                    text = 多文本组合.Replace(text, TH.Text)
                Else
                    ' Pairs run in table order, and each one sees the previous result. For
                    ' example, pairs a→b then b→c turn "a" into "c" in both whole-cell and
                    ' substring mode.
                    For Each pair In pairs
                        If whole Then
                            If text = pair(0) Then text = pair(1)
                        Else
                            text = text.Replace(pair(0), pair(1))
                        End If
                    Next
                End If
                ' Only changed cells are written back, and only those are counted in the final
                ' message.
                If text <> old Then cell.Value = text : changed += 1
            Next
            ProgressBar1.Value += 1
            Application.DoEvents()
            If 可以关闭 Then Exit For
        Next
        超级导入页面()
        MsgBox("替换完成：" & changed, vbInformation, "提示")
    End Sub

    ''' <summary>The cells FW names: the selection, the active sheet, every sheet of the workbook, or the selection's whole columns (按列).</summary>
    Private Function 处理区域() As List(Of Excel.Range)
        Dim list As New List(Of Excel.Range)
        Select Case FW.SelectedIndex
            ' Case 3 exists only while "按列" is in FW, that is, outside the first tab.
            Case 0 : list.Add(取有效区域(GetSelection(Nothing)))
            Case 1 : list.Add(ExcelApp.ActiveSheet.UsedRange)
            Case 2
                For Each ws As Excel.Worksheet In ExcelApp.ActiveWorkbook.Worksheets
                    list.Add(ws.UsedRange)
                Next
            Case 3 : list.Add(取有效区域(GetSelection(Nothing).EntireColumn))
        End Select
        ' Null ranges, such as a selection that 取有效区域 rejects, are dropped here so the replace
        ' loop never touches Nothing.
        list.RemoveAll(Function(r) r Is Nothing)
        Return list
    End Function

    ''' <summary>Fills the table from the selection: its first column is what is found, its second what is put in.</summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sel = 取有效区域(GetSelection(Nothing))
        If sel Is Nothing Then Exit Sub
        DataGridView1.Rows.Clear()
        ' Each selection row becomes one table row. With a single-column selection, the
        ' replacement cell is left empty.
        For r = 1 To sel.Rows.Count
            DataGridView1.Rows.Add(CStr(sel.Cells(r, 1).Value), If(sel.Columns.Count > 1, CStr(sel.Cells(r, 2).Value), ""))
        Next
    End Sub

    ''' <summary>Several texts (RadioButton2) are never matched as a whole cell (cDYG).</summary>
    Private Sub RadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RadioButton2.Checked Then cDYG.Checked = False
    End Sub

    Private Sub 增加行ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataGridView1.Rows.Add()
    End Sub

    Private Sub 删除当前行ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim row = DataGridView1.CurrentRow
        ' The grid's placeholder row for new input cannot be removed, so it is skipped.
        If row IsNot Nothing AndAlso Not row.IsNewRow Then DataGridView1.Rows.Remove(row)
    End Sub
End Class
