' Splits a run of rows on the active Excel sheet into pages, each holding several side-by-side
' bands of those rows. On load, the scroll bars are sized from the sheet and the text boxes get
' default values. Each text box's TextChanged handler parses its number into a field; when the
' number is in range it also syncs the scroll bar and selects the matching cells, and each scroll
' bar writes its value back into its text box. The buttons call SplitPages, which takes the layout
' numbers from those fields and the options from the check boxes.
Imports Microsoft.Office.Interop

Partial Public Class FL


    Dim yshu As Integer
    ''' <summary>
    ''' lshu, sindex, rshu, eindex and sheetindex are written only by their text boxes' TextChanged
    ''' handlers, and they keep the parsed number even when it fails that handler's range check.
    ''' </summary>
    Dim lshu As Integer
    Dim sindex As Integer
    Dim rshu As Integer
    Dim eindex As Integer
    Dim sheetindex As Integer
    Dim fenshu As Integer
    ''' <summary>
    ''' Bounds the inputs by the active sheet (rows up to its last used row, columns up to the sheet's width) and
    ''' proposes its used columns, two bands a page, and its rows below the first as the span to split.
    ''' </summary>
    Private Sub FL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ws As Excel.Worksheet = ExcelApp.ActiveSheet
        ' yshu and fenshu must be set before any text box below is filled, because filling a text
        ' box fires its handler, which range-checks against these two fields.
        yshu = GetLastRow(ws, 0)
        fenshu = ws.Columns.Count
        Scroll每栏列数.Maximum = fenshu \ 2
        Scroll每页栏数.Maximum = fenshu
        Scroll每页行数.Maximum = yshu
        Scroll起始行号.Maximum = yshu
        Scroll终止行号.Maximum = yshu
        ' Filled before the start and end rows, so sindex is already known when their handlers
        ' select a band-wide strip of the row.
        Text每栏列数.Text = CStr(GetLastColumn(ws))
        Text每页栏数.Text = "2"
        Text每页行数.Text = "50"
        ' If the used range starts at row 1, the proposed start row is 2, which leaves row 1 to
        ' serve as a repeated header.
        Text起始行号.Text = CStr(ws.UsedRange.Row + 1)
        Text终止行号.Text = CStr(yshu)
    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        SplitPages(True)
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        SplitPages(False)
        MsgBox("完成！", MsgBoxStyle.Information, "提示")
    End Sub

    ''' <summary>
    ''' Lays the rows 起始行号 to 终止行号 of the active sheet's first 每栏列数 columns out in pages of 每页栏数 bands side by
    ''' side, 每页行数 rows each (with 每页独立表头 the rows above the start row head each band): a new sheet for each
    ''' page, or one new sheet with a page break before each page. A trial run lays out the first page only.
    ''' </summary>
    Private Sub SplitPages(ByVal trial As Boolean)
        Dim src As Excel.Worksheet = ExcelApp.ActiveSheet
        Dim wb As Excel.Workbook = src.Parent
        ' The header is every row above the start row; for example, start row 3 gives a two-row
        ' header.
        Dim head = If(Check每页独立表头.Checked, lshu - 1, 0)
        ' Each page holds rshu*eindex rows; for example, rows 2 to 201 with 2 bands of 50 give
        ' 199\100+1 = 2 pages.
        Dim pages = If(trial, 1, (sheetindex - lshu) \ (rshu * eindex) + 1)
        Dim dst As Excel.Worksheet = Nothing
        ExcelApp.ScreenUpdating = False
        If Check分页符.Checked Then src.ResetAllPageBreaks()
        For p = 0 To pages - 1
            ' In single-sheet mode one sheet is added on the first page and reused; otherwise
            ' every page appends its own sheet after the last one.
            If dst Is Nothing OrElse Check新增工作表.Checked Then dst = wb.Worksheets.Add(After:=wb.Worksheets(wb.Worksheets.Count))
            ' On a shared sheet, pages stack with a header plus eindex rows each; for example,
            ' head 1 and eindex 50 put page 1 at row 52, where a page break is added.
            Dim top = If(Check新增工作表.Checked, 1, p * (head + eindex) + 1)
            If top > 1 Then dst.HPageBreaks.Add(dst.Cells(top, 1))
            For b = 0 To rshu - 1
                ' Bands are consecutive eindex-row slices; for example, start 2 and eindex 50 give
                ' page 1, band 1 rows 152 onward. The last page stops early once a band would
                ' begin past the end row.
                Dim first = lshu + (p * rshu + b) * eindex
                If first > sheetindex Then Exit For
                ' The last band is clipped to the rows remaining up to the end row, and band b
                ' starts b*sindex columns to the right; for example, sindex 3 puts band 1 at
                ' column 4.
                Dim rows = Math.Min(eindex, sheetindex - first + 1), left = b * sindex + 1
                If head > 0 Then src.Range(src.Cells(1, 1), src.Cells(head, sindex)).Copy(dst.Cells(top, left))
                Dim target As Excel.Range = dst.Range(dst.Cells(top + head, left), dst.Cells(top + head + rows - 1, left + sindex - 1))
                If 链接方式.Checked Then
                    For Each cell As Excel.Range In target.Cells
                        ' Each target cell maps back by its offset within the band to the source
                        ' row and column, written as a relative address after the quoted sheet
                        ' name.
                        cell.Formula = "='" & src.Name & "'!" & src.Cells(first + cell.Row - target.Row, cell.Column - left + 1).Address(False, False)
                    Next
                Else
                    src.Range(src.Cells(first, 1), src.Cells(first + rows - 1, sindex)).Copy(target)
                    ' Assigning Value to itself replaces the copied formulas with their current
                    ' results.
                    If Check清除公式.Checked Then target.Value = target.Value
                End If
            Next
            If Check缩放.Checked Then
                ' Zoom is set to False so the FitToPages settings take effect. On a shared sheet
                ' the tall count is rewritten on every page and ends equal to the page count.
                dst.PageSetup.Zoom = False
                dst.PageSetup.FitToPagesWide = 1
                dst.PageSetup.FitToPagesTall = If(Check新增工作表.Checked, 1, p + 1)
            End If
        Next
        ExcelApp.ScreenUpdating = True
        src.Activate()
        ' dst is the last sheet written, which on a trial run is the one holding the first page.
        If trial AndAlso DYYL.Checked Then dst.PrintPreview()
    End Sub

    ''' <summary>
    ''' Enabling of 链接方式 is toggled rather than derived from Check新增工作表, so the two stay in step
    ''' only if they start in step.
    ''' </summary>
    Private Sub Check新增工作表_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check新增工作表.CheckStateChanged

        链接方式.Enabled = Not 链接方式.Enabled

        If 链接方式.Enabled = False Then
            链接方式.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' Formula clearing is locked off only when both options are on; any other combination
        ' re-enables it and re-checks it.
        If Check新增工作表.CheckState = System.Windows.Forms.CheckState.Checked And 链接方式.CheckState = System.Windows.Forms.CheckState.Checked Then
            Check清除公式.Enabled = False
            Check清除公式.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            Check清除公式.Enabled = True
            Check清除公式.CheckState = System.Windows.Forms.CheckState.Checked
        End If
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Text每栏列数_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text每栏列数.TextChanged
        ' Val reads leading digits, so "12a" gives 12 and an empty box gives 0.
        sindex = CInt(Val(Text每栏列数.Text))
        If sindex < 1 Or sindex > fenshu \ 2 Then Exit Sub
        Scroll每栏列数.Value = CInt(Val(Text每栏列数.Text))
        ' Selecting the column on the sheet shows how wide each band will be.
        ExcelApp.Columns(sindex).Select()

    End Sub



    Private Sub Text每页栏数_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text每页栏数.TextChanged
        '每页栏数 
        rshu = CInt(Val(Text每页栏数.Text))
        If rshu < 1 Or rshu > fenshu Then Exit Sub
        Scroll每页栏数.Value = CInt(Val(Text每页栏数.Text))

    End Sub


    Private Sub Text每页行数_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text每页行数.TextChanged
        eindex = CInt(Val(Text每页行数.Text))
        ' The text is accepted up to half of yshu, while the scroll bar allows up to yshu.
        If eindex < 1 Or eindex > yshu \ 2 Then Exit Sub
        Scroll每页行数.Value = CInt(Val(Text每页行数.Text))

    End Sub

    Private Sub Text起始行号_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text起始行号.TextChanged
        Dim objexc As Excel.Application

        lshu = CInt(Val(Text起始行号.Text))
        If lshu < 1 Or lshu > yshu Then Exit Sub
        Scroll起始行号.Value = CInt(Val(Text起始行号.Text))
        objexc = ExcelApp
        ' The row is highlighted across the band width only when sindex is itself valid.
        If sindex >= 1 And sindex <= fenshu \ 2 Then objexc.Range(objexc.Cells(lshu, 1), objexc.Cells(lshu, sindex)).Select()
        objexc = Nothing
    End Sub

    Private Sub Text终止行号_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text终止行号.TextChanged
        Dim objexc As Excel.Application

        sheetindex = CInt(Val(Text终止行号.Text))
        If sheetindex < 1 Or sheetindex > yshu Then Exit Sub
        Scroll终止行号.Value = CInt(Val(Text终止行号.Text))
        objexc = ExcelApp
        If sindex >= 1 And sindex <= fenshu \ 2 Then objexc.Range(objexc.Cells(sheetindex, 1), objexc.Cells(sheetindex, sindex)).Select()
        objexc = Nothing

    End Sub

    Private Sub Text每页栏数_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text每页栏数.KeyPress
        Dim key As Short

        key = Asc(e.KeyChar)
        ' Only digits and control keys such as Backspace reach the box.
        If (key < 48 Or key > 57) And Not Char.IsControl(e.KeyChar) Then e.Handled = True

    End Sub

    Private Sub Text每栏列数_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text每栏列数.KeyPress
        Dim key As Short

        key = Asc(e.KeyChar)
        If (key < Asc("0") Or key > Asc("9")) And Not Char.IsControl(e.KeyChar) Then e.Handled = True

    End Sub

    Private Sub Text每页行数_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text每页行数.KeyPress
        Dim key As Short

        key = Asc(e.KeyChar)
        If (key < 48 Or key > 57) And Not Char.IsControl(e.KeyChar) Then e.Handled = True

    End Sub

    Private Sub Text起始行号_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text起始行号.KeyPress
        Dim key As Short

        key = Asc(e.KeyChar)
        If (key < 48 Or key > 57) And Not Char.IsControl(e.KeyChar) Then e.Handled = True

    End Sub

    Private Sub Text终止行号_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text终止行号.KeyPress
        Dim key As Short

        key = Asc(e.KeyChar)
        If (key < Asc("0") Or key > Asc("9")) And Not Char.IsControl(e.KeyChar) Then e.Handled = True

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ShowHelp(Me)

    End Sub

    Private Sub Frame1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame1.Enter

    End Sub


    ''' <summary>
    ''' Also runs when Check新增工作表's handler unchecks this box, which repeats the same rule.
    ''' </summary>
    Private Sub 链接方式_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 链接方式.CheckStateChanged
        If 链接方式.Enabled = False Then
            链接方式.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If Check新增工作表.CheckState = System.Windows.Forms.CheckState.Checked And 链接方式.CheckState = System.Windows.Forms.CheckState.Checked Then
            Check清除公式.Enabled = False
            Check清除公式.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            Check清除公式.Enabled = True
            Check清除公式.CheckState = System.Windows.Forms.CheckState.Checked
        End If

    End Sub

    Private Sub Scroll每栏列数_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Scroll每栏列数.Scroll
        ' Setting the text fires TextChanged, which stores the field and writes this value back
        ' into the scroll bar.
        Text每栏列数.Text = CStr(sender.Value)
    End Sub

    Private Sub Scroll每页栏数_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Scroll每页栏数.Scroll
        Text每页栏数.Text = CStr(sender.Value)
    End Sub

    Private Sub Scroll每页行数_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Scroll每页行数.Scroll
        Text每页行数.Text = CStr(sender.Value)
    End Sub

    Private Sub Scroll起始行号_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Scroll起始行号.Scroll
        Text起始行号.Text = CStr(sender.Value)
    End Sub

    Private Sub Scroll终止行号_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Scroll终止行号.Scroll
        Text终止行号.Text = CStr(sender.Value)
    End Sub

End Class
