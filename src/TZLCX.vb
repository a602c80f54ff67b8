''' <summary>调整表格列次序: lists the columns of the active sheet's used range (by their first-row title) and puts them in the order chosen.</summary>
Public Class TZLCX

    Private Sub TZLCX_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim rg As Excel.Range = CType(ExcelApp.ActiveSheet, Excel.Worksheet).UsedRange
        For i = 1 To rg.Columns.Count
            ' Col keeps the column's original position in the used range, and Button3 reads it
            ' back later to know which source column each item stands for.
            ListBox1.Items.Add(New With {.Col = i, .Text = i & ": " & CStr(rg.Cells(1, i).Value)})
        Next
    End Sub

    Private Sub MoveItem(ByVal d As Integer)
        Dim i = ListBox1.SelectedIndex
        ' Nothing moves when no item is selected or when the move would go past either end, so the
        ' first item can't move up.
        If i < 0 OrElse i + d < 0 OrElse i + d >= ListBox1.Items.Count Then Exit Sub
        Dim it = ListBox1.Items(i)
        ListBox1.Items.RemoveAt(i)
        ListBox1.Items.Insert(i + d, it)
        ListBox1.SelectedIndex = i + d
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MoveItem(-1)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        MoveItem(1)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim rg As Excel.Range = CType(ExcelApp.ActiveSheet, Excel.Worksheet).UsedRange
        Dim v = rg.Formula, w = rg.Formula
        For j = 1 To ListBox1.Items.Count
            For i = 1 To rg.Rows.Count
                ' Excel's formula arrays are 1-based, so new column j takes the original column of
                ' the item at list position j-1; if that item's Col is 3, column 1 gets column 3's
                ' formulas.
                w(i, j) = v(i, ListBox1.Items(j - 1).Col)
            Next
        Next
        rg.Formula = w
        Me.Close()
    End Sub
End Class
