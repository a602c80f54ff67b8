Imports System.Windows.Forms.DragDropEffects '表格对比代码  
Imports System.Reflection.Assembly
Imports System.Drawing.Color '表格对比代码  
Imports Microsoft.Office.Interop
Partial Public Class BGBJ

    Private 比较方式 As Integer
    Private 工作簿1 As Excel.Workbook
    Private 工作簿2 As Excel.Workbook
    Private 文件路径 As String
    Private 区域1 As Excel.Range
    Private 区域2 As Excel.Range

    ''' <summary>
    ''' Command3 is also the form's CancelButton, so pressing Esc closes the dialog too.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command3.Click
        Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        CloseForm(Me)
    End Sub

    ''' <summary>
    ''' Choosing the browse option clears 文件路径, so a file picked earlier is not reused.
    ''' </summary>
    Private Sub Option3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option3.Click
        文件路径 = ""
    End Sub

    Private Sub BGBJ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each ws As Excel.Worksheet In ExcelApp.ActiveWorkbook.Worksheets
            C1.Items.Add(ws.Name)
            C2.Items.Add(ws.Name)
        Next
        C1.Text = ExcelApp.ActiveSheet.Name
        C2.SelectedIndex = C2.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Compares table 1 with table 2 as the tab says: two ranges, two sheets (C1 of the active workbook with C2 of
    ''' it, or of a chosen file with Option3), or each sheet of the active workbook with the same-named sheet of a
    ''' chosen file. The differences are shown in table 1.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command2.Click
        Dim 结果 As Integer
        Dim openBooks = GetOpenWorkbookNames()
        比较方式 = SSTab1.SelectedIndex
        工作簿1 = ExcelApp.ActiveWorkbook
        工作簿2 = 工作簿1
        If 比较方式 = 0 Then
            If 区域1 Is Nothing Then 区域1 = 选择区域(XZQY1, "1")
            If 区域2 Is Nothing Then 区域2 = 选择区域(XZQY2, Frame5.Text)
            If 区域1 Is Nothing OrElse 区域2 Is Nothing Then Exit Sub
            结果 = 比较(区域1, 区域2)
        Else
            If 比较方式 = 2 OrElse Option3.Checked Then
                If 文件路径 = "" Then
                    SelectFiles(False, False, True, "", Label10.Text)
                    If TypeName(FileNames) = "Boolean" OrElse UBound(FileNames) < 1 Then Exit Sub
                    文件路径 = FileNames(1)
                End If
                工作簿2 = ExcelApp.Workbooks.Open(文件路径)
                工作簿1.Activate()
            End If
            For Each ws As Excel.Worksheet In 工作簿1.Worksheets
                If 比较方式 = 1 AndAlso ws.Name <> C1.Text Then Continue For
                Dim other As Excel.Worksheet = Nothing
                For Each s As Excel.Worksheet In 工作簿2.Worksheets
                    If s.Name = If(比较方式 = 1, C2.Text, ws.Name) Then other = s
                Next
                If other Is Nothing AndAlso 比较方式 = 1 Then other = 工作簿2.Worksheets(1)
                If other IsNot Nothing Then 结果 += 比较(ws.UsedRange, other.UsedRange)
            Next
            If 工作簿2 IsNot 工作簿1 AndAlso Not openBooks.Contains(工作簿2.Name) Then 工作簿2.Close(False)
        End If
        If Check1.Checked Then
            For Each c In 配置项()
                WriteSetting(Name & "." & c.Name, CStr(c.Checked))
            Next
        End If
        MsgBox(结果, MsgBoxStyle.Information, Text)
    End Sub

    ''' <summary>
    ''' Rows below the title rows (Check2 for table 1, Check4 for table 2) are paired by position (Option1) or by
    ''' the key in the first column (Option2). Each cell of table 1 that differs gets a comment with table 2's
    ''' value and, with Check3, a fill; a row whose key table 2 lacks is filled whole. Answers the count.
    ''' </summary>
    Private Function 比较(ByVal r1 As Excel.Range, ByVal r2 As Excel.Range) As Integer
        Dim top1 = If(Check2.Checked, 2, 1), top2 = If(Check4.Checked, 2, 1)
        Dim keys As New Dictionary(Of String, Integer)
        For r As Integer = r2.Rows.Count To top2 Step -1
            keys(CStr(r2.Cells(r, 1).Value)) = r
        Next
        Dim n = 0
        For r As Integer = top1 To r1.Rows.Count
            Dim other As Integer = r - top1 + top2
            If Option2.Checked AndAlso Not keys.TryGetValue(CStr(r1.Cells(r, 1).Value), other) Then
                If Check3.Checked Then r1.Rows(r).Interior.ColorIndex = 3
                n += 1
                Continue For
            End If
            For c As Integer = 1 To r1.Columns.Count
                Dim v2 = If(other <= r2.Rows.Count, r2.Cells(other, c).Value, Nothing)
                If CStr(r1.Cells(r, c).Value) = CStr(v2) Then Continue For
                n += 1
                If Check3.Checked Then r1.Cells(r, c).Interior.ColorIndex = 6
                r1.Cells(r, c).ClearComments()
                r1.Cells(r, c).AddComment(Label5.Text & "：" & CStr(v2))
            Next
        Next
        Return n
    End Function

    ''' <summary>Asks for a table's range and shows its address on the label; Nothing when cancelled.</summary>
    Private Function 选择区域(ByVal label As Label, ByVal title As String) As Excel.Range
        Dim r = ExcelApp.InputBox(title, Text, Type:=8)
        If Not TypeOf r Is Excel.Range Then Return Nothing
        label.Text = r.Address(External:=True)
        Return r
    End Function

    Private Function 配置项() As Object()
        Return New Object() {Option1, Option2, Check2, Check3, Check4}
    End Function

    Private Sub Command1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command1.Click
        For Each c In 配置项()
            Dim v = ReadSetting(Name & "." & c.Name)
            If v <> "" Then c.Checked = CBool(v)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowHelp(Me)
    End Sub

End Class
