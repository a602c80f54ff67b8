' Reorders the sheets of Excel's active workbook, using the form's radio buttons to pick where the
' order comes from: a cell value on each sheet, the sheet names, a "|"-separated list in XL, or
' sheet names read from a range the user picked. SheetPX builds an ordered array of sheet names,
' then PXaction moves each sheet into place, walking the array forwards or backwards. Button2
' stores the picked range in 选择区域 for the range mode. After a sort or an error, 更新 refills List1
' with the workbook's worksheet names.
Imports Microsoft.Office.Interop.Excel
Imports Excel = Microsoft.Office.Interop.Excel

Partial Class PX
    Inherits System.Windows.Forms.Form

    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents option4 As System.Windows.Forms.RadioButton
    Public WithEvents QYDZ As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' Set only by Button2_Click. Read by the Option2 branch of SheetPX, which stops with a message
    ''' while it is still Nothing.
    ''' </summary>
    Dim 选择区域 As Excel.Range
    Public WithEvents XL As System.Windows.Forms.ComboBox
    Public WithEvents Option3 As System.Windows.Forms.RadioButton
    Public WithEvents Option1 As System.Windows.Forms.RadioButton

    Private Sub ListView1_ItemDrag(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ListView1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)

    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        Call 取消颜色()
    End Sub

    Private Sub Command4_Click(ByVal a0 As System.Object, ByVal a1 As System.EventArgs) Handles Command4.Click
        SheetPX(True)
    End Sub

    Private Sub Command5_Click(ByVal a0 As System.Object, ByVal a1 As System.EventArgs) Handles Command5.Click
        SheetPX(False)
    End Sub
    '对工作表排序
    Public Sub SheetPX(ByVal Is升序 As Boolean)
        Try
            Dim sheetNo As Integer
            Dim newvalue As String = Trim(QYDZ.Text)
            Dim 定位原sheet名 As String

            定位原sheet名 = ""
            Dim xlApp As Excel.Application = ExcelApp
            If (xlApp.Workbooks.Count = 0) Then Exit Sub
            If (xlApp.Sheets.Count <= 1) Then
                Exit Sub
            End If
            Dim 当前阅读工作表 As Workbook = xlApp.ActiveWorkbook
            xlApp.ScreenUpdating = False
            Dim d As New Dictionary(Of String, String)

            ' Sized to one slot per sheet. The Option2 branch fills it with every sheet name
            ' before using it as a lookup list.
            Dim keys(xlApp.Sheets.Count - 1) As String
            Dim 任务表名 As List(Of String)

            If Me.Option1.Checked Or option4.Checked Then
                If Option1.Checked Then

                    For sheetNo = 1 To xlApp.Sheets.Count
                        ' Keyed by sheet name, so each sheet adds exactly one entry. The value is
                        ' the upper-cased text of the cell at the address typed in QYDZ, which
                        ' becomes the sort key.
                        d.Add(xlApp.Sheets(sheetNo).Name.ToString, UCase(xlApp.Sheets(sheetNo).Range(newvalue).Value.ToString))
                    Next
                End If

                If option4.Checked Then

                    For sheetNo = 1 To xlApp.Sheets.Count
                        d.Add(xlApp.Sheets(sheetNo).Name, UCase(xlApp.Sheets(sheetNo).Name))
                    Next
                End If


                ' Only the values are sorted. The names are recovered from them in the loop below.
                keys = d.Values.ToArray
                支持带数字的文本数组升序排序(keys)
                任务表名 = New List(Of String)
                For Each item As String In keys
                    定位原sheet名 = item
                    ' Two sheets can have the same key value, so every name with that value is
                    ' collected. The Contains check stops a name from being added twice when that
                    ' value comes up again.
                    For Each kv As KeyValuePair(Of String, String) In d.Where(Function(k) k.Value = 定位原sheet名).Select(Function(k) k)
                        If Not 任务表名.Contains(kv.Key) Then 任务表名.Add(kv.Key)
                    Next
                Next
                keys = 任务表名.ToArray
            End If

            If Me.Option3.Checked Then
                If XL.Text = "" Then
                    MsgBox("请先选择排序方式！", vbInformation, "提示")
                    ExcelApp.ScreenUpdating = True
                    Exit Sub
                End If
                keys = Split(XL.Text, "|")
            End If

            If Option2.Checked Then
                If Me.XL.Text = "" Or 选择区域 Is Nothing Then
                    MsgBox("请先选择排序的数据区域！", vbInformation, "提示")
                    xlApp.ScreenUpdating = True
                    Exit Sub
                End If

                Dim ui As Worksheet = 选择区域.Parent

                Dim xz1 As Excel.Range = CType(xlApp, Microsoft.Office.Interop.Excel._Application).Intersect(ui.UsedRange, 选择区域)
                If xz1 Is Nothing Then
                    MsgBox("排序的数据区域超出了表格有效区域！", vbInformation, "提示")
                    xlApp.ScreenUpdating = True
                    Exit Sub
                End If
                定位原sheet名 = ""
                For sheetNo = 1 To xlApp.Sheets.Count
                    keys(sheetNo - 1) = xlApp.Sheets(sheetNo).Name
                Next
                ' Only cells that hold an existing sheet name are kept, in the range's own cell
                ' order, so those cells set the new sheet order.
                For Each rc1 As Excel.Range In xz1
                    Dim n1 As Object = rc1.Value

                    If Not IsNothing(n1) AndAlso n1.ToString <> "" Then
                        If keys.Contains(CStr(n1)) Then
                            If 定位原sheet名 = "" Then
                                定位原sheet名 = n1.ToString
                            Else
                                定位原sheet名 = 定位原sheet名 & "|" & CStr(n1)
                            End If
                        End If
                    End If
                Next
                If Strings.Right(定位原sheet名, 1) = "|" Then 定位原sheet名 = Strings.Left(定位原sheet名, Len(定位原sheet名) - 1)
                If Len(定位原sheet名) = 0 Then
                    MsgBox("排序的数据区域超出了表格有效区域！", vbInformation, "提示")
                    xlApp.ScreenUpdating = True
                    Exit Sub
                End If


                keys = Split(定位原sheet名, "|")
                ' Repeated names in the range can make the list longer than the sheet count. The
                ' list is then cut to the first Sheets.Count entries.
                If UBound(keys) + 1 > xlApp.Sheets.Count Then
                    ReDim Preserve keys(xlApp.Sheets.Count - 1)
                End If

            End If
            '将工作薄按所选方式排序
            Dim nn As Integer
            nn = 0
            If Is升序 = True Then
                ' Each key goes in front of whatever sheet is at position nn. For keys {A,B,C}, A
                ' lands at 1, B at 2 and C at 3. Sheets not in keys keep their relative order
                ' after them.
                For sheetNo = 0 To UBound(keys)
                    nn += 1
                    PXaction(当前阅读工作表, keys(sheetNo), nn)
                Next
            End If
            nn = 0
            If Is升序 = False Then
                ' Walking from the end reverses the result. For {A,B,C}, C goes to 1, then B, then
                ' A.
                For sheetNo = UBound(keys) To 0 Step -1
                    nn += 1
                    PXaction(当前阅读工作表, keys(sheetNo), nn)
                Next
            End If
            xlApp.ScreenUpdating = True
            xlApp = Nothing
            Call 取消颜色()
        Catch ex As Exception
            ' Screen updating is turned back on here because an error can stop the sort partway,
            ' after it was turned off.
            ExcelApp.ScreenUpdating = True
            MsgBox(ex.Message)
            Call 更新()

        End Try
    End Sub
    Private Sub Command2_Click(ByVal a0 As System.Object, ByVal a1 As System.EventArgs) Handles Command2.Click
        Call 取消颜色()
    End Sub

    Private Sub List1_DoubleClick(ByVal a0 As System.Object, ByVal a1 As System.EventArgs) Handles List1.DoubleClick
        Call 取消颜色()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ' With Type 8, Excel's InputBox returns a Range when cells are selected and a non-Range
        ' value when cancelled, which the TypeOf test filters out.
        Dim r As Object = ExcelApp.InputBox("", Type:=8)
        If TypeOf r Is Excel.Range Then
            选择区域 = r
            XL.Text = 选择区域.Address
        End If
    End Sub

    ''' <summary>Moves the sheet named name to position pos (1-based) of wb.</summary>
    Private Sub PXaction(ByVal wb As Workbook, ByVal name As String, ByVal pos As Integer)
        ' pos is read against the current order. Because earlier calls have already filled
        ' positions 1 to pos-1, the sheet ends up exactly at pos.
        wb.Sheets(name).Move(Before:=wb.Sheets(pos))
    End Sub

    Private Sub 更新()
        List1.Items.Clear()
        ' Only Worksheets are listed, so any other kind of sheet in the workbook does not appear
        ' in List1.
        For Each sh As Worksheet In ExcelApp.ActiveWorkbook.Worksheets
            List1.Items.Add(sh.Name)
        Next
    End Sub

    Private Sub 取消颜色()
        ' The selection is cleared before 更新 rebuilds the list from the workbook.
        List1.ClearSelected()
        更新()
    End Sub

End Class
