Imports Microsoft.Office.Interop

Partial Public Class FL


    ''' <summary>
    ''' yshu bounds the row inputs, and fenshu bounds the band inputs.
    ''' </summary>
    Dim yshu As Integer
    Dim lshu As Integer
    Dim sindex As Integer
    Dim rshu As Integer
    Dim eindex As Integer
    Dim sheetindex As Integer
    Dim fenshu As Integer
    Private Sub Check新增工作表_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check新增工作表.CheckStateChanged

        链接方式.Enabled = Not 链接方式.Enabled

        ' Disabling the link option also clears it, so a hidden checked state cannot reach the
        ' formula rule below.
        If 链接方式.Enabled = False Then
            链接方式.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' Clear-formulas is locked off only while both new-sheet and link are checked. Any other
        ' combination re-enables it and turns it back on, overriding the user's earlier choice.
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
        ' Val returns 0 for empty or non-numeric text. The field is stored before the range check,
        ' so it can hold a value the guard rejects.
        sindex = CInt(Val(Text每栏列数.Text))
        ' Integer division caps columns per band at half of fenshu, e.g. fenshu 9 gives at most 4.
        If sindex < 1 Or sindex > fenshu \ 2 Then Exit Sub
        ' The guard runs first because assigning Value outside the scrollbar's Minimum..Maximum
        ' throws.
        Scroll每栏列数.Value = CInt(Val(Text每栏列数.Text))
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
        If eindex < 1 Or eindex > yshu \ 2 Then Exit Sub
        Scroll每页行数.Value = CInt(Val(Text每页行数.Text))

    End Sub

    Private Sub Text起始行号_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text起始行号.TextChanged
        Dim objexc As Excel.Application

        lshu = CInt(Val(Text起始行号.Text))
        If lshu < 1 Or lshu > yshu Then Exit Sub
        Scroll起始行号.Value = CInt(Val(Text起始行号.Text))
        objexc = ExcelApp
        ' The highlighted width is the current columns-per-band value, so the preview follows that
        ' box.
        objexc.Range(objexc.Cells(lshu, 1), objexc.Cells(lshu, sindex)).Select()
        objexc = Nothing
    End Sub

    Private Sub Text终止行号_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text终止行号.TextChanged
        Dim objexc As Excel.Application

        sheetindex = CInt(Val(Text终止行号.Text))
        If sheetindex < 1 Or sheetindex > yshu Then Exit Sub
        Scroll终止行号.Value = CInt(Val(Text终止行号.Text))
        objexc = ExcelApp
        objexc.Range(objexc.Cells(sheetindex, 1), objexc.Cells(sheetindex, sindex)).Select()
        objexc = Nothing

    End Sub

    Private Sub Text每页栏数_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text每页栏数.KeyPress
        Dim key As Short

        key = Asc(e.KeyChar)
        If key < 48 Or key > 57 Then key = 0

    End Sub

    Private Sub Text每栏列数_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text每栏列数.KeyPress
        Dim key As Short

        key = Asc(e.KeyChar)
        If key < Asc("0") Or key > Asc("9") Then key = 0

    End Sub

    Private Sub Text每页行数_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text每页行数.KeyPress
        Dim key As Short

        key = Asc(e.KeyChar)
        If key < 48 Or key > 57 Then key = 0

    End Sub

    Private Sub Text起始行号_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text起始行号.KeyPress
        Dim key As Short

        key = Asc(e.KeyChar)
        If key < 48 Or key > 57 Then key = 0

    End Sub

    Private Sub Text终止行号_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text终止行号.KeyPress
        Dim key As Short

        key = Asc(e.KeyChar)
        If key < Asc("0") Or key > Asc("9") Then key = 0

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ShowHelp(Me)

    End Sub

    Private Sub Frame1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame1.Enter

    End Sub


    Private Sub 链接方式_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 链接方式.CheckStateChanged
        ' Setting CheckState here re-raises this handler once, and that second pass changes
        ' nothing.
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
        ' Writing the text runs TextChanged, which sets Value back. A programmatic Value change
        ' does not raise Scroll, so this does not loop.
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
