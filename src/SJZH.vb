' Rescales the numbers in the active Excel workbook and sets their number format, driven by the
' option controls on this form. Command1_Click chooses a multiplier into ntoN and a format into
' SWXS. It also chooses a target (the selection within the used range, the used range, or every
' worksheet), backs the target up, then passes each cell to ZH. ZH multiplies the value,
' optionally writes it into the cell to its right, rounds it and formats it; ntoN, SWXS and
' arrRangeTcAddress carry state from the click handler into ZH. When XS is checked the cells only
' receive SWXS as their format and ZH is not called.
Imports Microsoft.Office.Interop

Public Class SJZH
    ''' <summary>
    ''' Multiplier ZH applies to every numeric cell, set on each run from the chosen option; for
    ''' example 0.001 turns 12346 into 12.346.
    ''' </summary>
    Dim ntoN As Decimal
    ''' <summary>
    ''' Format text chosen on each run; ZH also appends it to rewritten "=TO" formulas.
    ''' </summary>
    Dim SWXS As String
    ''' <summary>
    ''' Stays True while SJZH_Load sets controls, so the XG and XS CheckedChanged handlers ignore
    ''' those changes; it is cleared at the end of loading.
    ''' </summary>
    Dim YesORNot As Boolean = True
    ''' <summary>
    ''' Sheet-qualified addresses of right-hand cells that ZH has already written in right-side
    ''' mode, so ZH does not treat them as source cells later.
    ''' </summary>
    Dim arrRangeTcAddress As New List(Of String)
    Private Sub SJZH_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            '此代码设置自定义的窗体图标
            Me.Icon = GetFormIcon(Me)
            '判断所选单元格是否只有一个
            If ExcelApp.Selection.Rows.Count * ExcelApp.Selection.Columns.Count > 1 Then
                FW1.Checked = True
            End If
            ' Selects the fourth rounding entry by default; any handler it triggers still sees
            ' YesORNot as True.
            Combo1.SelectedIndex = 3
            YesORNot = False
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        Try
            If ExcelApp.Workbooks.Count = 0 Then Exit Sub
            Dim CurrentSheet As Excel.Worksheet = ExcelApp.ActiveSheet
            Dim IsRightSave As Boolean = CheckBox1.Checked
            Dim Is9999 As Boolean = RadioButton7.Checked
            Dim StrXSW As String = Combo1.Text
            ' Emptied on every run, so addresses left from an earlier run cannot block cells now.
            arrRangeTcAddress.Clear()
            Dim ApExcel As Excel.Application = ExcelApp
            Dim RSave As Excel.Range
            Dim ET As Excel.Range

            ' Format-only mode: scope and protection checks as below, but values stay unchanged.
            If XS.Checked = True Then
                If QY.Checked = True Then
                    SWXS = ""
                End If
                If WY.Checked Then
                    SWXS = ""
                End If

                If FW1.Checked = True Then
                    If CurrentSheet.ProtectContents Then
                        MsgBox("工作表已被保护，请取消后再试。", MsgBoxStyle.Information, "罗兄EX")
                        Exit Sub
                    End If
                    ' Intersect limits the work to used cells and yields Nothing when the
                    ' selection lies outside the used range, hence the check below.
                    RSave = ApExcel.Intersect(ApExcel.Selection, ApExcel.ActiveSheet.UsedRange)

                    '判断是否右对齐
                    If IsRightSave Then
                        RSave = 右对齐(RSave)
                    End If

                    If RSave IsNot Nothing Then
                        BackupRange(RSave, 0)
                        RSave.NumberFormatLocal = SWXS
                    End If
                End If

                If FW2.Checked = True Then
                    If CurrentSheet.ProtectContents Then
                        MsgBox("工作表已被保护，请取消后再试。", MsgBoxStyle.Information, "罗兄EX")
                        Exit Sub
                    End If
                    RSave = ApExcel.ActiveSheet.UsedRange
                    If IsRightSave Then
                        RSave = 右对齐(RSave)
                    End If

                    If RSave IsNot Nothing Then
                        BackupRange(RSave, 0)
                        RSave.NumberFormatLocal = SWXS
                    End If
                End If

                '判断是否是整个工作薄
                If FW3.Checked Then
                    BackupWorkbook(ExcelApp.ActiveWorkbook, 1)
                    For Each CurrentSheet In ApExcel.Worksheets
                        If CurrentSheet.ProtectContents Then
                            MsgBox("工作表" + CurrentSheet.Name + "已被保护，请取消后再试。", MsgBoxStyle.Information, "罗兄EX")
                            Exit Sub
                        End If
                        RSave = CurrentSheet.UsedRange
                        If IsRightSave Then
                            RSave = 右对齐(RSave)
                        End If
                        RSave.NumberFormatLocal = SWXS
                    Next CurrentSheet
                End If
                ' Skips the conversion branches and goes straight to closing the form.
                GoTo x2000006
            End If

            If QY.Checked = True Then
                ' Divides by one thousand, for example 12346 becomes 12.346 with format "0".
                ntoN = 0.001D
                SWXS = "0"
            End If

            If WY.Checked = True Then
                ' Divides by ten thousand, for example 123456 becomes 12.3456 with format "0.00".
                ntoN = 0.0001D
                SWXS = "0.00"
            End If
            If XSZH.Checked = True Then
                ' Val reads only the leading number of the text, so "0.01" scales 500 to 5, and
                ' text that does not start with a number gives 0.
                ntoN = CDec(Val(sXS.Text))
                SWXS = "" & sXS.Text
            End If

            If FW1.Checked = True Then
                If CurrentSheet.ProtectContents Then
                    MsgBox("工作表已被保护，请取消后再试。", MsgBoxStyle.Information, "罗兄EX")
                    Exit Sub
                End If
                RSave = ApExcel.Intersect(ApExcel.Selection, ApExcel.ActiveSheet.UsedRange)

                If IsRightSave Then
                    RSave = 右对齐(RSave)
                End If

                If RSave IsNot Nothing Then
                    BackupRange(RSave, 0)
                    ' Each cell goes to ZH, which skips non-numeric cells itself.
                    For Each ET In RSave
                        Call ZH(ET, IsRightSave, StrXSW, "")
                    Next
                End If
            End If

            If FW2.Checked = True Then
                If CurrentSheet.ProtectContents Then
                    MsgBox("工作表已被保护，请取消后再试。", MsgBoxStyle.Information, "罗兄EX")
                    Exit Sub
                End If
                RSave = ApExcel.ActiveSheet.UsedRange

                If IsRightSave Then
                    RSave = 右对齐(RSave)
                End If

                If RSave IsNot Nothing Then
                    BackupRange(RSave, 0)
                    For Each ET In RSave
                        Call ZH(ET, IsRightSave, StrXSW, "")
                    Next
                End If
            End If

            If FW3.Checked = True Then
                Dim CSName As String = Nothing '对应的工作表名
                ' The whole workbook is backed up once before any sheet is touched.
                BackupWorkbook(ExcelApp.ActiveWorkbook, 1)
                For Each CurrentSheet In ApExcel.Worksheets
                    If CurrentSheet.ProtectContents Then
                        MsgBox("工作表" + CurrentSheet.Name + "已被保护，请取消后再试。", MsgBoxStyle.Information, "罗兄EX")
                        Exit Sub
                    End If
                    CSName = CurrentSheet.Name
                    RSave = CurrentSheet.UsedRange

                    If IsRightSave Then
                        RSave = 右对齐(RSave)
                    End If

                    If RSave IsNot Nothing Then
                        For Each ET In RSave
                            ' The sheet name makes the keys in arrRangeTcAddress unique across
                            ' sheets; single-sheet scopes pass an empty prefix instead.
                            Call ZH(ET, IsRightSave, StrXSW, CSName)
                        Next
                    End If
                Next
            End If
' Both modes end here: the form closes, then the completion tip is shown.
x2000006:
            ApExcel = Nothing
            Me.Close()
            ShowTip("软件运行完毕。")
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    '改格式和把数字转成数值
    Sub ZH(ByRef R As Excel.Range, IsRightSave As Boolean, ByRef StrXSW As String, ByRef SHname As String)
        ' Converts one cell in place, or into its right-hand neighbour A when IsRightSave is set;
        ' errors are caught here, per cell.
        Try
            Dim A As Excel.Range = R
            Dim Str As String
            Dim StrR As String
            Dim StrA As String
            Dim StrX As String
            Dim value As Object
            Str = ""

            value = R.Value
            ' Text and empty cells are left alone, so scaling and formatting only touch numbers.
            If Not IsNumeric(value) OrElse value Is Nothing Then Exit Sub

            ' Example: a run over B1:C1 writes B1's result into C1 and records "!C1"; when the
            ' loop reaches C1 its own key is found and it is skipped, so the written value is not
            ' scaled twice.
            If IsRightSave Then '判断是否靠右显示
                A = R.Offset(0, 1)
                StrR = SHname + "!" + R.Address(False, False, Excel.XlReferenceStyle.xlA1)
                StrA = SHname + "!" + A.Address(False, False, Excel.XlReferenceStyle.xlA1)
                If arrRangeTcAddress.Contains(StrR) Then Exit Sub
                arrRangeTcAddress.Add(StrA)
            End If

            Str = R.Formula
            ' A formula beginning "=TO" loses its leading "=" and gets SWXS appended, and the
            ' result is written as A's formula; scaling and rounding are skipped.
            If Str.StartsWith("=TO") Then
                Str = Strings.Right(Str, Len(Str) - 1)
                A.Formula = "" + Str + "" + SWXS
                GoTo x300007
            End If

            '把字符型的数字转换成数值。
            value = value * ntoN

            ' After scaling, any rounding text except "0" is rounded with Excel's ROUND to Val of
            ' that text in digits; for example "2" turns 12.346 into 12.35.
            If StrXSW = "0" Then
            Else
                '四舍五入到指定位数。这里直接用ROUND函数。
                value = ExcelApp.WorksheetFunction.Round(value, Val(StrXSW))
            End If

            ' A is R itself unless right-side mode redirected it to the neighbour.
            A.Value = value

x300007:
            StrX = StrXSW
            ' Sets the display format from the rounding text; any text not listed leaves A's
            ' format as it was.
            Select Case StrX
                Case "0" '保留整数
                    A.NumberFormatLocal = "0"
                Case "0.00"
                    A.NumberFormatLocal = "0.00"
                Case "wr"
                    A.NumberFormatLocal = "0.0000"
                Case "保留小数位数"
                    A.NumberFormatLocal = ""
                Case ""
                    A.NumberFormatLocal = ""
                Case ""
                    A.NumberFormatLocal = ""
            End Select
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    ''' <summary>Right-aligns the cells a run writes; the range itself is handed back (Nothing stays Nothing).</summary>
    Private Function 右对齐(ByVal rng As Excel.Range) As Excel.Range
        If rng IsNot Nothing Then rng.HorizontalAlignment = Excel.XlHAlign.xlHAlignRight
        Return rng
    End Function

    Private Sub XG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XG.CheckedChanged
        If YesORNot Then Exit Sub
        ' The rounding controls are shown only while XG is checked.
        If XG.Checked Then
            Label2.Visible = True
            Combo1.Visible = True
            RadioButton7.Enabled = True
        Else
            Label2.Visible = False
            Combo1.Visible = False
            RadioButton7.Enabled = False
            ' RadioButton7 is disabled here, so RadioButton6 becomes the checked option.
            RadioButton6.Checked = True
        End If
    End Sub

    Private Sub XSZH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XSZH.CheckedChanged
        If XSZH.Checked Then
            ' Checking XG also runs its handler, which brings back the rounding controls that the
            ' custom factor needs.
            XG.Checked = True
        End If
    End Sub

    Private Sub XS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XS.CheckedChanged
        If YesORNot Then Exit Sub

        If XS.Checked Then
            If XSZH.Checked Then
                ' XS and XSZH conflict, so after the message XG is checked instead.
                MsgBox("", MsgBoxStyle.Critical, "罗兄EX")
                XG.Checked = True
            End If
        End If

        If XS.Checked Then
            ' Format-only mode never rounds, so the rounding controls are hidden and RadioButton6
            ' is selected.
            Label2.Visible = False
            Combo1.Visible = False
            RadioButton7.Enabled = False
            RadioButton6.Checked = True
        Else
            Label2.Visible = True
            Combo1.Visible = True
            RadioButton7.Enabled = True
        End If
    End Sub

    Private Sub sXS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sXS.Click
        ' Clicking or focusing the factor box selects the custom-factor option, so the typed text
        ' is used.
        XSZH.Checked = True
    End Sub

    Private Sub sXS_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles sXS.GotFocus
        XSZH.Checked = True
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        撤销上一步操作()
    End Sub

End Class
