' Rounds the numbers in a selected Excel range, either in place or into the cell to the right, and
' previews the same rounding on two sample text boxes. The radio buttons and numeric boxes feed
' 刷新结果, which stores the digit mode, digit count and rounding mode in three shared fields. 取舍
' reads those fields for every value, both for the preview labels and for Button1_Click's constant
' cells. 初始化中 stays True until Load ends, so value and text events raised while the form is being
' built do nothing.
Imports Excel = Microsoft.Office.Interop.Excel

Public Class SSWR
    ''' <summary>
    ''' Cleared at the end of SSWR_Load. The N*_ValueChanged and TextChanged handlers check it, but
    ''' 选项_CheckedChanged does not.
    ''' </summary>
    Dim 初始化中 As Boolean = True
    ''' <summary>
    ''' "FW1" rounds to 前置位数 decimal places, "FW2" to a multiple of 10^前置位数, and "FW3" keeps 前置位数
    ''' leading integer digits. 刷新结果 sets this together with 前置位数 and 取舍方式.
    ''' </summary>
    Dim 位数方式 As String = ""
    Dim 前置位数 As Integer = 0
    Dim 取舍方式 As String = ""

    Private Sub SSWR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
        初始化中 = False
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If ExcelApp.Workbooks.Count = 0 Then
                MsgBox("请先打开一个需要粘贴的表格，再进行粘贴", MsgBoxStyle.Critical, "友情提示")
                Exit Sub
            End If
            Dim 值 As Object = Nothing
            Dim 公式 As String = ""
            Dim app As Excel.Application = ExcelApp
            If TypeName(app.Selection) <> "Range" Then
                MsgBox("请选择要粘贴的内容再执行({单元格})!", MsgBoxStyle.Critical, "友情提示")
                Exit Sub
            End If
            ' A Nothing result is treated as nothing to process.
            Dim 区域 As Excel.Range = 取有效区域(CType(app.Selection, Excel.Range), 7)
            If 区域 Is Nothing Then
                MsgBox("所选区域中所有单元格均为空白，没有可粘贴的内容!", MsgBoxStyle.Critical, "友情提示")
                Exit Sub
            End If
            app.ScreenUpdating = False
            ' The range goes to BackupRange before any cell is changed, and SaveUndo follows the
            ' loop.
            BackupRange(区域, 0)

            Dim 已用地址 As New List(Of String)
            Dim 目标 As Excel.Range = Nothing
            Dim 右侧输出 As Boolean = RadioButton7.Checked
            For Each 单元格 As Excel.Range In 区域
                值 = 单元格.Value
                公式 = CStr(单元格.Formula)
                ' Text and 是错误值 cells are left untouched.
                If IsNumeric(值) AndAlso Not 是错误值(值) Then
                    目标 = 单元格
                    If 右侧输出 Then
                        目标 = 单元格.Offset(0, 1)
                        Dim 地址 As String = 单元格.Address(False, False, Excel.XlReferenceStyle.xlA1)
                        Dim 目标地址 As String = 目标.Address(False, False, Excel.XlReferenceStyle.xlA1)
                        ' 已用地址 holds cells already written as results. With A1:B1 selected, A1
                        ' writes B1, and then B1 is skipped so its new result is not rounded
                        ' again.
                        If 已用地址.Contains(地址) Then Continue For
                        已用地址.Add(目标地址)
                    End If

                    ' A constant is replaced by its rounded value. With "FS3" even a formula cell
                    ' becomes a constant, because the ROUND wrapping below only applies to "FS1"
                    ' and "FS2".
                    If 取舍方式 = "FS3" OrElse Strings.Left(公式, 1) <> "=" Then
                        目标.Formula = 取舍(CDec(值))
                    End If

                    ' The formula text without its leading "=" is wrapped. For FW1/FS1 with 2
                    ' digits, "=A1*3" becomes "=ROUND(A1*3,2)". FW2 passes the digit count
                    ' negated, so 2 rounds to hundreds.
                    If 取舍方式 <> "FS3" AndAlso Strings.Left(公式, 1) = "=" Then
                        公式 = Strings.Right(公式, Len(公式) - 1)
                        Select Case 位数方式
                            Case "FW1"
                                Select Case 取舍方式
                                    Case "FS1"
                                        目标.Formula = "=ROUND(" & 公式 & "," & 前置位数 & ")"
                                    Case "FS2"
                                        目标.Formula = "" & 公式 & "," & 前置位数 & ")"
                                End Select
                            Case "FW2"
                                Select Case 取舍方式
                                    Case "FS1"
                                        目标.Formula = "=ROUND(" & 公式 & "," & -前置位数 & ")"
                                    Case "FS2"
                                        目标.Formula = "" & 公式 & "," & -前置位数 & ")"
                                End Select
                            Case "FW3"
                                Select Case 取舍方式
                                    Case "FS1"
                                        目标.Formula = "" & 公式 & "," & 前置位数 & "" & 公式 & ""
                                    Case "FS2"
                                        目标.Formula = "" & 公式 & "," & 前置位数 & "" & 公式 & ""
                                End Select
                        End Select
                    End If

                    ' For FW1 with a positive count, the format is built from a run of 前置位数 zeros.
                    If 位数方式 = "FW1" AndAlso 前置位数 > 0 Then
                        公式 = New String("0"c, 前置位数)
                        目标.NumberFormatLocal = "" & 公式
                    Else
                        目标.NumberFormatLocal = ""
                    End If
                End If
            Next
            app.ScreenUpdating = True
            app = Nothing
            SaveUndo("")
            MsgBox("", MsgBoxStyle.Information, "友情提示")
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    Private Function 取舍(ByVal 值 As Decimal) As Decimal
        Try
            Dim 位数 As Integer = 0
            Dim 结果 As Decimal
            Dim app As Excel.Application = ExcelApp
            ' FS3 uses .NET Math.Round, which rounds halves to even (2.5 gives 2). FS1 uses
            ' Excel's ROUND, and FS2 truncates toward zero.
            If 取舍方式 = "FS3" Then
                Select Case 位数方式
                    Case "FW1"
                        结果 = Math.Round(值, 前置位数)
                    Case "FW2"
                        结果 = CDec(Math.Round(CDbl(值) / 10 ^ 前置位数, 0) * 10 ^ 前置位数)
                    Case "FW3"
                        位数 = Len(CStr(Math.Abs(Math.Truncate(值)))) - 前置位数
                        If 位数 < 0 Then 位数 = 0
                        结果 = CDec(Math.Round(CDbl(值) / 10 ^ 位数, 0) * 10 ^ 位数)
                End Select
            Else
                ' If no FS option has ever been checked, 取舍方式 is "" and no case matches, so 结果
                ' stays 0. After an exception, HandleError runs and the function also ends with 0.
                Select Case 位数方式
                    Case "FW1"
                        Select Case 取舍方式
                            Case "FS1"
                                结果 = CDec(app.WorksheetFunction.Round(CDbl(值), 前置位数))
                            Case "FS2"
                                结果 = Math.Truncate(值 * CDec(10 ^ 前置位数)) / CDec(10 ^ 前置位数)
                        End Select
                    Case "FW2"
                        Select Case 取舍方式
                            Case "FS1"
                                结果 = CDec(app.WorksheetFunction.Round(CDbl(值), -前置位数))
                            Case "FS2"
                                结果 = CDec(Math.Truncate(CDbl(值) / 10 ^ 前置位数) * 10 ^ 前置位数)
                        End Select
                    Case "FW3"
                        Select Case 取舍方式
                            Case "FS1"
                                位数 = 前置位数 - Len(CStr(Math.Abs(Math.Truncate(值))))
                                If 位数 > 0 Then 位数 = 0
                                结果 = CDec(app.WorksheetFunction.Round(CDbl(值), 位数))
                            Case "FS2"
                                位数 = Len(CStr(Math.Abs(Math.Truncate(值)))) - 前置位数
                                If 位数 < 0 Then 位数 = 0
                                结果 = CDec(Math.Truncate(CDbl(值) / 10 ^ 位数) * 10 ^ 位数)
                        End Select
                End Select
            End If
            app = Nothing
            Return 结果
        Catch ex As Exception
            HandleError()
        End Try
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        选择数据(Me)
    End Sub

    ''' <summary>Lets the user pick the cells to work on (the dialog steps aside meanwhile) and selects them.</summary>
    Private Sub 选择数据(ByVal f As Form)
        ' The form is hidden so the user can click on the sheet. Type:=8 makes Excel's InputBox
        ' return a Range, and a cancel returns False, which the TypeOf check filters out.
        f.Hide()
        Dim picked = ExcelApp.InputBox("选择数据", Type:=8)
        If TypeOf picked Is Excel.Range Then CType(picked, Excel.Range).Select()
        f.Show()
    End Sub

    Private Sub N1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N1.ValueChanged
        If 初始化中 Then Exit Sub
        ' Checking the matching option ties the edited box to its mode. If this changes the
        ' checked state, 选项_CheckedChanged refreshes as well.
        FW1.Checked = True
        刷新结果()
    End Sub

    Private Sub N2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N2.ValueChanged
        If 初始化中 Then Exit Sub
        FW2.Checked = True
        刷新结果()
    End Sub

    Private Sub N3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N3.ValueChanged
        If 初始化中 Then Exit Sub
        FW3.Checked = True
        刷新结果()
    End Sub

    Private Sub 刷新结果()
        If FW1.Checked Then 位数方式 = "FW1"
        If FW2.Checked Then 位数方式 = "FW2"
        If FW3.Checked Then 位数方式 = "FW3"
        ' The count comes only from the box that belongs to the checked FW option, so the other
        ' boxes' values are ignored.
        If FW1.Checked Then 前置位数 = CInt(N1.Value)
        If FW2.Checked Then 前置位数 = CInt(N2.Value)
        If FW3.Checked Then 前置位数 = CInt(N3.Value)
        If FS1.Checked Then 取舍方式 = "FS1"
        If FS2.Checked Then 取舍方式 = "FS2"
        If FS3.Checked Then 取舍方式 = "FS3"
        Dim 数据 As String
        数据 = TextBox1.Text
        数据 = 数据.Replace("，", ",")
        If IsNumeric(数据) Then
            JG1.Text = CStr(取舍(CDec(数据)))
        Else
            JG1.Text = ""
        End If
        数据 = TextBox2.Text
        数据 = 数据.Replace("，", ",")
        If IsNumeric(数据) Then
            JG2.Text = CStr(取舍(CDec(数据)))
        Else
            JG2.Text = ""
        End If
    End Sub

    Private Sub 选项_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FW1.CheckedChanged, FW2.CheckedChanged, FS2.CheckedChanged, FS1.CheckedChanged, FW3.CheckedChanged, FS3.CheckedChanged
        刷新结果()
    End Sub

    Private Sub 数据更改代码(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged
        If Not 初始化中 Then
            Try
                ' sender is read late-bound through .Text and .Name, and any error is swallowed by
                ' the empty Catch.
                Dim 数据 As String = CStr(sender.Text)
                数据 = 数据.Replace("，", ",")
                If sender.Name = "TextBox1" Then
                    If IsNumeric(数据) Then
                        JG1.Text = CStr(取舍(CDec(数据)))
                    Else
                        JG1.Text = ""
                    End If
                End If
                If sender.Name = "textBox2" Then
                    If IsNumeric(数据) Then
                        JG2.Text = CStr(取舍(CDec(数据)))
                    Else
                        JG2.Text = ""
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
End Class
