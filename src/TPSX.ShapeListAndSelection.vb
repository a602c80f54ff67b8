' Partial form class that lists shapes from Excel's active worksheet in PicListBox and manages
' which of them are checked. 刷新 rebuilds the list, filtering each shape by the GroupBox2 check box
' named for its type, by TextBox1's text, and optionally by visibility and by the current
' selection. The check-all and invert handlers change only the check marks, then write the total
' and the unchecked count to YXSL. Several handlers share one rule: C11 and C21 are never left
' checked together, and C21 is the one cleared.
Partial Public Class TPSX
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Maps only the listed keys to their numbers (1 to 13, 17, 21 and 24), so "类型17" gives 17 and
    ''' any other key, such as "类型14", gives -2.
    ''' </summary>
    Private Function 获取序号(key As String) As Integer
        Dim index As Integer = 0
        Select Case key
            Case "类型1"
                index = 1
            Case "类型2"
                index = 2
            Case "类型3"
                index = 3
            Case "类型4"
                index = 4
            Case "类型5"
                index = 5
            Case "类型6"
                index = 6
            Case "类型7"
                index = 7
            Case "类型8"
                index = 8
            Case "类型9"
                index = 9
            Case "类型10"
                index = 10
            Case "类型11"
                index = 11
            Case "类型12"
                index = 12
            Case "类型13"
                index = 13
            Case "类型17"
                index = 17
            Case "类型21"
                index = 21
            Case "类型24"
                index = 24
            Case Else
                index = -2
        End Select
        Return index
    End Function

    Private Sub 图片全选(a As Object, b As EventArgs)
        Dim total As Integer
        Dim n As Integer
        Dim i As Integer
        ' An empty list only shows the import prompt and returns before GetPicCount is called.
        If PicListBox.Items.Count = 0 Then
            YXSL.Text = "单击导入PDF"
            Exit Sub
        End If
        n = PicListBox.Items.Count - 1
        For i = 0 To n
            PicListBox.SetItemChecked(i, True)
        Next
        ' The count shown as removed is the value from GetPicCount minus the checked items, so 10
        ' with 7 checked shows 3.
        total = GetPicCount()
        YXSL.Text = total & "页，删除" & (total - PicListBox.CheckedItems.Count) & "页"
    End Sub

    ''' <summary>
    ''' Unchecks both the list items and the type boxes, and resets YXSL to the prompt even though
    ''' the list still holds items.
    ''' </summary>
    Private Sub 取消全选(a As Object, b As EventArgs) Handles Button2.Click
        Dim n As Integer
        Dim i As Integer
        If PicListBox.Items.Count = 0 Then
            Exit Sub
        End If
        n = PicListBox.Items.Count - 1
        For i = 0 To n
            PicListBox.SetItemChecked(i, False)
        Next
        ' Each control in GroupBox2 is cast to CheckBox, so the group must contain only check
        ' boxes.
        For Each chk As CheckBox In GroupBox2.Controls
            chk.Checked = False
        Next
        YXSL.Text = "单击导入PDF"
    End Sub

    ''' <summary>
    ''' Flips each item separately, so 10 items with 3 checked become 7 checked, and YXSL then shows
    ''' 10 and 3.
    ''' </summary>
    Private Sub 全选反选(a As Object, b As EventArgs)
        Dim total As Integer
        Dim j As Integer
        Dim i As Integer
        Dim sel As Boolean
        If PicListBox.Items.Count = 0 Then
            Exit Sub
        End If
        j = PicListBox.Items.Count - 1
        For i = 0 To j
            sel = PicListBox.GetItemChecked(i)
            PicListBox.SetItemChecked(i, Not sel)
        Next
        total = GetPicCount()
        YXSL.Text = total & "页，删除" & (total - PicListBox.CheckedItems.Count) & "页"
    End Sub

    Private Sub 恢复全选(a As Object, b As EventArgs)
        刷新(False)
    End Sub

    Private Sub 全部反选(a As Object, b As EventArgs) Handles Button11.Click
    End Sub

    Private Sub 关闭窗口(a As Object, b As EventArgs)
        Me.Close()
    End Sub

    Private Sub 选中TC1(a As Object, b As EventArgs)
        TC1.Checked = True
        If C11.Checked() And C21.Checked() Then
            C21.Checked = False
        End If
    End Sub

    Private Sub 选中TC2(a As Object, b As EventArgs)
        TC2.Checked = True
        If C11.Checked() And C21.Checked() Then
            C21.Checked = False
        End If
    End Sub

    Private Sub 偶数_Click(a As Object, b As EventArgs)
      If C11.Checked() And TC2.Checked() Then
        chkZHB.Checked() = False
    End If
    End Sub

    ''' <summary>
    ''' 选中TC1 sets TC1.Checked, which raises this handler whenever that changes the state, so the
    ''' same rule runs twice.
    ''' </summary>
    Private Sub 全部反选2(a As Object, b As EventArgs) Handles TC1.CheckedChanged
        If C11.Checked() And C21.Checked() Then
            C21.Checked = False
        End If
    End Sub

    Private Sub 反选11(a As Object, b As EventArgs)
       If C11.Checked() And C21.Checked() Then
            C21.Checked() = False
        End If
    End Sub

    ''' <summary>
    ''' C21 is set only after the user answers Yes, and only if it was not already checked.
    ''' </summary>
    Private Sub 手动全选_反选(a As Object, b As EventArgs)
        If C21.Checked Then
            Exit Sub
        End If
        If MsgBox("确定反选吗", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "提示") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        C21.Checked() = True
    End Sub

    Private Sub 非奇非偶(a As Object, b As EventArgs) Handles cOnlySelection.Click
        刷新(False)
    End Sub

    Private Sub 类型_Click(a As Object, b As EventArgs) Handles C2.Click, C3.Click, C8.Click, C9.Click, TextBox1.TextChanged
        刷新(False)
    End Sub

    ''' <summary>
    ''' Lists the active sheet's shapes whose type has its box ticked (C + the type number), whose names hold
    ''' TextBox1's text, only those in the selection or visible when asked; all checked unless keep, which
    ''' keeps the checks of the items listed before.
    ''' </summary>
    Private Sub 刷新(keep As Boolean)
        ' The checked names are copied first because Items.Clear discards the check states that
        ' the keep option needs.
        Dim kept = PicListBox.CheckedItems.Cast(Of Object)().ToList()
        PicListBox.Items.Clear()
        For Each shp As Excel.Shape In CType(ExcelApp.ActiveSheet, Excel.Worksheet).Shapes
            ' The box is looked up by name, so a shape whose Type is 13 needs a box named "C13"
            ' directly inside GroupBox2; with no such box the lookup gives Nothing and the shape
            ' is skipped.
            Dim chk = TryCast(GroupBox2.Controls("C" & CInt(shp.Type)), CheckBox)
            If chk Is Nothing OrElse Not chk.Checked OrElse Not shp.Name.Contains(TextBox1.Text) Then Continue For
            If cOnlyVisible.Checked AndAlso shp.Visible = Office.MsoTriState.msoFalse Then Continue For
            ' When the selection is not a Range, for example a selected shape, every shape is
            ' skipped. Otherwise a shape is listed only if its top-left cell lies within the
            ' selection.
            If cOnlySelection.Checked AndAlso (TypeName(ExcelApp.Selection) <> "Range" OrElse ExcelApp.Intersect(shp.TopLeftCell, ExcelApp.Selection) Is Nothing) Then Continue For
            ' Matching is by name, so with keep set, every listed shape that shares a previously
            ' checked name comes back checked.
            PicListBox.Items.Add(shp.Name, Not keep OrElse kept.Contains(shp.Name))
        Next
        YXSL.Text = GetPicCount() & "页，删除" & (GetPicCount() - PicListBox.CheckedItems.Count) & "页"
    End Sub

    ''' <summary>
    ''' Equals the item count, so the removal figure in YXSL is the number of unchecked items.
    ''' </summary>
    Private Function GetPicCount() As Integer
        Return PicListBox.Items.Count
    End Function
End Class
