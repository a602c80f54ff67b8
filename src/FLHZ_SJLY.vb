' Lists every cell of a chosen worksheet's used range in a checkbox list, lets the user tick cells
' by tests, and copies the ticked cells from many workbooks into one summary sheet. On load,
' Combo1 gets the workbook's sheet names. Picking a sheet rebuilds List1 and selectedItems
' together, so the same index refers to the same cell in both. The tooltip, label and tick helpers
' turn a selectedItems entry back into a live Range through 单元格. FQ_QKDISJY then reads the ticked
' addresses from each file the user picks.
Imports Microsoft.Office.Interop

Public Class FLHZ_SJLY
    Public Option1_Checked As Boolean
    Public Option2_Checked As Boolean
    Public SelectedCount As Integer
    ''' <summary>
    ''' Its entries follow List1 index by index, but they also carry the sheet name.
    ''' </summary>
    Private selectedItems As New List(Of String) ' 声明一个类级别的变量

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf FLHZ_SJLY_Load
        AddHandler Command3.Click, AddressOf Command3_Click
        AddHandler VScroll1.Scroll, AddressOf VScroll1_Scroll
        AddHandler Combo1.SelectedIndexChanged, AddressOf Combo1_SelectedIndexChanged
        AddHandler Command5.Click, AddressOf Command5_Click
        AddHandler Command4.Click, AddressOf Command4_Click
        AddHandler List1.SelectedIndexChanged, AddressOf List1_SelectedIndexChanged
        AddHandler Button1.Click, AddressOf Button1_Click
        AddHandler Button3.Click, AddressOf Button3_Click
    End Sub

    Private Sub Command2_Click(sender As System.Object, e As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Command1_Click(sender As System.Object, e As System.EventArgs) Handles Command1.Click
        Call FQ_QKDISJY()
    End Sub

    Private Sub Text1_TextChanged(sender As System.Object, e As System.EventArgs) Handles Text1.TextChanged
        Dim count As Integer
        Dim nn As Integer
        Dim sr As String
        ' Text1 holds a 1-based position in List1, converted from text implicitly; position 0 or
        ' one past the list end is ignored.
        count = Text1.Text
        If count <> 0 AndAlso count <= List1.Items.Count Then
            sr = List1.Items(count - 1)
            nn = InStr(sr, "$")
            If nn = 0 Then nn = InStr(sr, "!") + 3
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        LocateItem()
    End Sub

    Private Sub XH_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles XH.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                LocateItem()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub List1_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles List1.MouseMove
        Try
            Dim i As Integer
            Dim 数据 As String
            i = List1.IndexFromPoint(e.Location)
            ' The tooltip is cleared when the pointer is left of x = 12 or is not over an item.
            If e.X < 12 OrElse i < 0 OrElse i >= List1.Items.Count Then
                ToolTip1.SetToolTip(List1, "") : Exit Sub
            End If
            数据 = "所在行列：" & List1.Items(i).ToString & "   内容为：" & GetContentText(selectedItems(i)) & "" & GetContentDetail(selectedItems(i))
            ' The tooltip is not reset while the pointer stays on an item whose text is unchanged.
            If ToolTip1.GetToolTip(List1) = 数据 Then Exit Sub
            ToolTip1.RemoveAll()
            ToolTip1.SetToolTip(List1, 数据)
        Catch err As Exception
        End Try
    End Sub

    Private Sub FLHZ_SJLY_Load(sender As Object, e As EventArgs)
        For Each ws As Excel.Worksheet In ExcelApp.ActiveWorkbook.Worksheets
            Combo1.Items.Add(ws.Name)
        Next
        Combo1.Text = ExcelApp.ActiveSheet.Name
    End Sub

    ''' <summary>Lists the cells of the chosen sheet's used range; selectedItems keeps each one as sheet!address.</summary>
    Private Sub Combo1_SelectedIndexChanged(sender As Object, e As EventArgs)
        List1.Items.Clear()
        selectedItems.Clear()
        ' The sheet is looked up by its name in Combo1.Text.
        Dim ws As Excel.Worksheet = ExcelApp.ActiveWorkbook.Worksheets(Combo1.Text)
        For Each cell As Excel.Range In ws.UsedRange.Cells
            List1.Items.Add(cell.Address)
            selectedItems.Add(ws.Name & "!" & cell.Address)
        Next
        ' Keeps the maximum at least 1, even for an empty list.
        VScroll1.Maximum = Math.Max(1, List1.Items.Count)
    End Sub

    Private Function 单元格(ByVal item As String) As Excel.Range
        ' InStrRev finds the last "!", so "Sheet1!$A$1" gives i = 7, sheet "Sheet1" and address
        ' "$A$1".
        Dim i = InStrRev(item, "!")
        Return CType(ExcelApp.ActiveWorkbook.Worksheets(Strings.Left(item, i - 1)), Excel.Worksheet).Range(Mid(item, i + 1))
    End Function

    Private Function GetContentText(ByVal item As String) As String
        Return CStr(单元格(item).Text)
    End Function

    ''' <summary>The formula behind the cell, if it has one.</summary>
    Private Function GetContentDetail(ByVal item As String) As String
        Dim cell = 单元格(item)
        ' Cells without a formula give an empty string.
        Return If(cell.HasFormula, CStr(cell.Formula), "")
    End Function

    ''' <summary>Ticks (or, with tick False, unticks) the listed cells whose value passes the test.</summary>
    Private Sub 勾选(ByVal test As Func(Of Excel.Range, Boolean), Optional ByVal tick As Boolean = True)
        For i = 0 To List1.Items.Count - 1
            ' Only passing cells are changed; the others keep their current state, so several tick
            ' buttons add up.
            If test(单元格(selectedItems(i))) Then List1.SetItemChecked(i, tick)
        Next
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        勾选(Function(c) Not IsEmptyValue(c.Value))
    End Sub

    Private Sub Command3_Click(sender As Object, e As EventArgs)
        勾选(Function(c) ExcelApp.WorksheetFunction.IsError(c.Value))
    End Sub

    Private Sub Command5_Click(sender As Object, e As EventArgs)
        勾选(Function(c) ExcelApp.WorksheetFunction.IsError(c.Value), False)
    End Sub

    Private Sub Command4_Click(sender As Object, e As EventArgs)
        勾选(Function(c) c.HasFormula)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' An empty MH does nothing; the match uses the cell's displayed text and is
        ' case-sensitive.
        If MH.Text <> "" Then 勾选(Function(c) CStr(c.Text).Contains(MH.Text))
    End Sub

    Private Sub VScroll1_Scroll(sender As Object, e As ScrollEventArgs)
        ' Writing Text1 raises Text1_TextChanged with the scroll position.
        Text1.Text = VScroll1.Value
    End Sub

    Private Sub List1_SelectedIndexChanged(sender As Object, e As EventArgs)
        If List1.SelectedIndex >= 0 Then Label5.Text = GetContentText(selectedItems(List1.SelectedIndex))
    End Sub

    ''' <summary>Selects the item whose number (from 1) XH holds.</summary>
    Private Sub LocateItem()
        ' Val reads the leading number, so "3abc" gives index 2 and blank text gives -1, which is
        ' ignored.
        Dim i = CInt(Val(XH.Text)) - 1
        If i >= 0 AndAlso i < List1.Items.Count Then List1.SelectedIndex = i
    End Sub

    ''' <summary>
    ''' Extracts the ticked cells from each chosen workbook (its sheet named as in Combo1, else its first sheet) into a
    ''' new sheet of the active workbook: one row per file, its name first, then one column per ticked cell.
    ''' </summary>
    Private Sub FQ_QKDISJY()
        ' Ticked indices come in ascending order, which sets the column order of the output.
        Dim picked = List1.CheckedIndices.Cast(Of Integer)().ToList()
        If picked.Count = 0 Then Exit Sub
        SelectFiles(cWJJ.Checked, Czml.Checked, True, "", Text)
        ' When FileNames holds a Boolean instead of a list of files, nothing is extracted.
        If TypeName(FileNames) = "Boolean" Then Exit Sub
        ' Taken before any file is opened, so the loop can tell which books it opened itself.
        Dim openBooks = GetOpenWorkbookNames()
        Dim result As Excel.Worksheet = ExcelApp.ActiveWorkbook.Worksheets.Add()
        For k = 0 To picked.Count - 1
            ' Row 1 is the header: column 2 onward holds each ticked address.
            result.Cells(1, k + 2).Value = List1.Items(picked(k))
        Next
        ' FileNames starts at index 1, so file i writes row i + 1.
        For i = 1 To UBound(FileNames)
            Dim wb As Excel.Workbook = ExcelApp.Workbooks.Open(CStr(FileNames(i)))
            Dim ws As Excel.Worksheet = wb.Worksheets(1)
            For Each s As Excel.Worksheet In wb.Worksheets
                If s.Name = Combo1.Text Then ws = s
            Next
            result.Cells(i + 1, 1).Value = wb.Name
            For k = 0 To picked.Count - 1
                ' Only the address is used, not the sheet stored in selectedItems, so each
                ' workbook's own sheet supplies the value.
                result.Cells(i + 1, k + 2).Value = ws.Range(List1.Items(picked(k))).Value
            Next
            ' Books that were open beforehand stay open; the others are closed without saving.
            If Not openBooks.Contains(wb.Name) Then wb.Close(False)
        Next
        result.Activate()
    End Sub
End Class
