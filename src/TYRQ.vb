' Converts date-like values in the selected Excel cells (limited to the sheet's used range) into
' real dates, or into apostrophe-prefixed text, in one chosen layout. Button1_Click copies every
' option from the form's controls into locals and closes the form. It then walks each cell: it may
' reorder day/month/year parts, normalizes Chinese and full-width characters, and tries several
' parse patterns. Each recognized date goes to YY, which writes the cell and sets its number
' format. The other click handlers keep related options consistent, since some of them only affect
' text output.
Imports Microsoft.Office.Interop
Public Class TYRQ
    ''' <summary>
    ''' Guard read by chkYS_CheckedChanged; Load sets it to False and no shown code sets it to True.
    ''' </summary>
    Dim Close2quit As Boolean

    Private Sub TYRQ_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = GetFormIcon(Me)
        Close2quit = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim MRange As Excel.Range = Nothing
            Dim the_Sheet As Excel.Worksheet

            ' Both guards return silently: a non-cell selection or no open workbook ends the
            ' handler before any option is read.
            If TypeName(ExcelApp.Selection) <> "Range" Then Exit Sub
            If ExcelApp.Workbooks.Count = 0 Then Exit Sub

            MRange = CType(ExcelApp.Selection, Excel.Range)
            the_Sheet = MRange.Parent

            ' Clipping to UsedRange keeps a whole-column selection from iterating millions of
            ' empty cells; Intersect gives Nothing when they don't overlap, which is handled after
            ' the form closes.
            MRange = ExcelApp.Intersect(MRange, the_Sheet.UsedRange)

            Dim M As String = ""
            Dim IsStr As Boolean = WB.Checked
            Dim IsCheckChk As Boolean = cLWZF.Checked
            Dim IsAutoText As Boolean = chkXS.Checked
            Dim IsZeroBY As Boolean = cSJ.Checked
            ' Separator used to split day/month/year parts, or empty when that option is off; the
            ' literal "无" selects the bare-digit path instead of splitting.
            Dim chkYSDY As String = IIf(chkYS.Checked = True, ComboYS.Text, "")
            ' When set, separated or bare-digit parts are read day first, then month; otherwise
            ' month first, then day.
            Dim WBbzlw As Boolean = YS1.Checked
            Dim iYY, iMM, iDD As Integer

            ' GeShi becomes the Excel number format and BLDM the layout code passed to YY; if no
            ' radio button is checked they stay "" and 0, and 0 matches no Case in YY.
            Dim GeShi As String = ""
            Dim BLDM As Integer = 0
            If RadioButton1.Checked Then GeShi = "yyyymmdd" : BLDM = 1
            If RadioButton2.Checked Then GeShi = "yyyy-mm-dd" : BLDM = 2
            If RadioButton3.Checked Then GeShi = "mm/dd/yyyy" : BLDM = 3
            If RadioButton4.Checked Then GeShi = "yyyy/mm/dd" : BLDM = 4
            If RadioButton5.Checked Then GeShi = "yyyy/mm/dd h:mm" : BLDM = 5
            If RadioButton6.Checked Then GeShi = "yyyy-m-d h:mm" : BLDM = 6
            If RadioButton7.Checked Then GeShi = "yyyymm" : BLDM = 7
            If RadioButton8.Checked Then GeShi = "yyyymmdd" : BLDM = 8

            ' All options are already copied into locals, so closing the form here does not affect
            ' the loop below.
            Me.Close()

            Dim strx As String = ""
            If MRange Is Nothing Then
                MsgBox("没有选定任何单元格", MsgBoxStyle.Information, "提示")
                Return
            End If
            ' Called with the clipped range before any cell is written.
            BackupRange(MRange, 0)

            ' Turned back on after the loop; on an exception RestoreExcelState is called instead.
            ExcelApp.ScreenUpdating = False
            Dim blCheck As Boolean = False

            '2018.6.9
            For Each rg As Excel.Range In MRange
                Dim cValue = rg.Value
                If IsEmptyValue(cValue) Or (TypeName(cValue) = "DBNull") Then Continue For
                If chkYSDY <> "" Then
                    ' Reset for each cell, so a previous cell's Y-M-D result can't leak into this
                    ' one.
                    blCheck = False
                    If TypeName(cValue) = "String" Then
                        Dim x = Len(cValue)
                        ' Removing the separator must shorten the text by exactly two characters,
                        ' e.g. a one-character separator appearing twice; such strings jump to TS
                        ' even though the next condition requires "无".
                        If x - Len(cValue.Replace(chkYSDY, "")) = 2 Then
                            GoTo TS
                        End If
                    End If
                    ' Bare-digit path: a numeric value six or eight characters long, read as
                    ' two-digit, two-digit, then year.
                    If chkYSDY = "无" AndAlso IsNumeric(cValue) AndAlso (Len(cValue) = 6 Or Len(cValue) = 8) Then
TS:
                        Try
                            If chkYSDY <> "无" Then
                                ' If the parts already form a plausible year-month-day, blCheck is
                                ' set and cValue stays unchanged for the generic parsing below.
                                Dim x() As String = cValue.Split(chkYSDY)
                                '2023.11.24
                                iYY = CInt(x(0))
                                iMM = CInt(x(1))
                                iDD = CInt(x(2))
                                If iYY > 1000 AndAlso iYY < 9999 AndAlso iMM > 0 AndAlso iMM < 13 AndAlso iDD > 0 AndAlso iDD < 32 Then
                                    blCheck = True
                                End If
                            Else
                                ' Example: "251223" gives iYY=25, iMM=12, iDD=2000+23=2023;
                                ' "12252023" gives 12, 25, 2023. Here iYY and iMM hold the two
                                ' leading pairs and iDD the year.
                                iYY = CInt(Mid(cValue, 1, 2))
                                iMM = CInt(Mid(cValue, 3, 2))
                                If Len(cValue) = 6 Then iDD = CInt(2000 + CDbl(Strings.Right(cValue, 2)))
                                If Len(cValue) = 8 Then iDD = CInt(Strings.Right(cValue, 4))
                            End If
                            ' Only reached when the value was not year-first: iDD must then be a
                            ' four-digit year. Example "25.12.2023" with day-first set gives New
                            ' Date(2023,12,25); with it unset, 25 fails the month check and the
                            ' cell is skipped.
                            If Not blCheck Then
                                If iDD > 1000 AndAlso iDD < 9999 Then
                                    If WBbzlw Then
                                        If iMM >= 1 AndAlso iMM <= 12 AndAlso iYY >= 1 AndAlso iYY <= 31 Then
                                            cValue = New Date(iDD, iMM, iYY)
                                        Else
                                            Continue For
                                        End If
                                    ElseIf iYY >= 1 AndAlso iYY <= 12 AndAlso iMM >= 1 AndAlso iMM <= 31 Then
                                        cValue = New Date(iDD, iYY, iMM)
                                    Else
                                        Continue For
                                    End If
                                Else
                                    Continue For
                                End If
                            End If
                        Catch ex As Exception
                            RestoreExcelState()
                            Continue For
                        End Try
                    End If
                End If
                '==========
                If IsAutoText AndAlso (TypeName(cValue) <> "String") AndAlso IsNumeric(cValue) AndAlso Len(CStr(cValue)) = 6 AndAlso Strings.Right(CStr(cValue), 2) = "年" Then
                    cValue = CStr(cValue) & ""
                End If

                ' Values Excel already returns as dates, or strings IsDate accepts, are written
                ' directly; everything else is normalized first.
                If IsDate(cValue) Then
                    YY(rg, GeShi, BLDM, IsStr, CDate(cValue), IsCheckChk, IsZeroBY)
                Else
                    strx = CStr(cValue)
                    ' 年 and 月 become slashes and 日 is dropped, so "2023年5月7日" becomes "2023/5/7".
                    strx = strx.Replace("年", "/")
                    strx = strx.Replace("月", "/")
                    strx = strx.Replace("日", "") '2017.06.13

                    ' Full-width digits and Chinese numerals are mapped to ASCII digits so IsDate
                    ' and the digit patterns below can match them.
                    strx = strx.Replace("１", 1)
                    strx = strx.Replace("２", 2)
                    strx = strx.Replace("３", 3)
                    strx = strx.Replace("４", 4)
                    strx = strx.Replace("５", 5)
                    strx = strx.Replace("６", 6)
                    strx = strx.Replace("７", 7)
                    strx = strx.Replace("８", 8)
                    strx = strx.Replace("９", 9)
                    strx = strx.Replace("０", 0)

                    strx = strx.Replace("一", 1)
                    strx = strx.Replace("二", 2)
                    strx = strx.Replace("三", 3)
                    strx = strx.Replace("四", 4)
                    strx = strx.Replace("五", 5)
                    strx = strx.Replace("六", 6)
                    strx = strx.Replace("七", 7)
                    strx = strx.Replace("八", 8)
                    strx = strx.Replace("九", 9)
                    strx = strx.Replace("〇", 0)

                    If IsDate(strx) Then
                        YY(rg, GeShi, BLDM, IsStr, CDate(strx), IsCheckChk, IsZeroBY)
                    ElseIf Len(strx) = 8 AndAlso IsNumeric(strx) AndAlso strx.IndexOf("/") <= 0 AndAlso IsDate(Mid(strx, 1, 4) & "/" & Mid(strx, 5, 2) & "/" & Mid(strx, 7, 2)) Then
                        YY(rg, GeShi, BLDM, IsStr, CDate(Mid(strx, 1, 4) & "/" & Mid(strx, 5, 2) & "/" & Mid(strx, 7, 2)), IsCheckChk, IsZeroBY)
                    ElseIf Len(strx) = 6 AndAlso IsNumeric(strx) AndAlso Val(Mid(strx, 1, 4)) > 1000 AndAlso Val(Mid(strx, 1, 4)) < 9999 AndAlso Val(Mid(strx, 5, 2)) >= 1 AndAlso Val(Mid(strx, 5, 2)) <= 12 Then
                        YY(rg, GeShi, BLDM, IsStr, CDate(Mid(strx, 1, 4) & "/" & Mid(strx, 5, 2) & "/01"), IsCheckChk, IsZeroBY)
                    ElseIf strx.IndexOf(".") > 0 AndAlso strx.IndexOf("/") > 0 Then
                        strx = strx.Replace(".", "/")
                        If Len(strx) >= 6 And Len(strx) <= 8 Then
                            M = Strings.Right(strx, 2)
                            If IsNumeric(M) Then
                                If Val(M) < 70 Then
                                    M = "20" & M
                                Else
                                    M = "19" & M
                                End If
                                strx = Strings.Left(strx, Len(strx) - 2) & M
                            End If
                            If IsDate(strx) Then YY(rg, GeShi, BLDM, IsStr, CDate(strx), IsCheckChk, IsZeroBY)
                        End If
                    End If
                End If
            Next

            ExcelApp.ScreenUpdating = True
            ShowTip("未发现日期")
        Catch ex As Exception
            RestoreExcelState()
        End Try
    End Sub

    ''' <param name="GS">格式</param>
    ''' <param name="XH">显示项目</param>
    ''' <param name="IsStr">为True时，转为文本</param>
    ''' <param name="D">值</param>
    Public Sub YY(ByRef Rx As Excel.Range, GS As String, XH As Integer, IsStr As Boolean,
                  D As Date, WBbzlw As Boolean, IsBLtime As Boolean)
        Dim strx As String = ""

        If IsStr Then
            If WBbzlw Then
                Select Case XH
                    Case 7
                        ' The leading apostrophe makes Excel store the result as text instead of
                        ' converting it back to a date.
                        strx = "'" & Year(D) & Format(Month(D), "00") & Format(DateAndTime.Day(D), "00")
                    Case 8
                        strx = "'" & Year(D) & Format(Month(D), "00")
                    Case 1
                        strx = "'" & Year(D) & "/" & Format(Month(D), "00") & "/" & Format(DateAndTime.Day(D), "00")
                    Case 3
                        strx = "'" & Year(D) & "年" & Format(Month(D), "00") & "月" & Format(DateAndTime.Day(D), "00") & "日"
                    Case 4
                        strx = "'" & Year(D) & "-" & Format(Month(D), "00") & "-" & Format(DateAndTime.Day(D), "00")
                    Case 5
                        strx = "'" & Year(D) & "年" & Format(Month(D), "00") & "月"
                    Case 6
                        strx = "'" & Year(D) & "-" & Format(Month(D), "00")
                    Case 2
                        strx = "'" & Year(D) & "." & Format(Month(D), "00") & "." & Format(DateAndTime.Day(D), "00")
                End Select
            Else
                Select Case XH
                    Case 1
                        strx = "'" & Year(D) & "/" & Month(D) & "/" & DateAndTime.Day(D)
                    Case 2
                        strx = "'" & Year(D) & "." & Month(D) & "." & DateAndTime.Day(D)
                    Case 3
                        strx = "'" & Year(D) & "年" & Month(D) & "月" & DateAndTime.Day(D) & "日"
                    Case 4
                        strx = "'" & Year(D) & "-" & Month(D) & "-" & DateAndTime.Day(D)
                    Case 5
                        strx = "'" & Year(D) & "年" & Month(D) & "月"
                    Case 6
                        strx = "'" & Year(D) & "-" & Month(D)
                    Case 7
                        strx = "'" & Year(D) & Format(Month(D), "00") & Format(DateAndTime.Day(D), "00")
                    Case 8
                        strx = "'" & Year(D) & Format(Month(D), "00")
                End Select
            End If

            If IsBLtime Then
                Select Case XH
                    ' Layouts 3 and 5 use the Chinese-character layouts, so their time uses 时/分/秒
                    ' to match; the others use colons.
                    Case 3, 5
                        strx &= " " & Format(Hour(D), "00") & "时" & Format(Minute(D), "00") & "分" &
                        Format(Second(D), "00") & "秒"
                    Case Else
                        strx &= " " & Format(Hour(D), "00") & ":" & Format(Minute(D), "00") & ":" & Format(Second(D), "00")
                End Select
            End If
            Rx.Value = strx
        Else
            ' The invariant culture keeps the separators and digits in this string independent of
            ' the current thread culture.
            Rx.Formula = D.ToString("yyyy/MM/dd HH:mm:ss", System.Globalization.DateTimeFormatInfo.InvariantInfo)
        End If
        Rx.NumberFormatLocal = GS
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ShowHelp(Me)
    End Sub

    ''' <summary>
    ''' Shared by both output-mode buttons: date mode checks chkXS and disables the padding and time
    ''' options, which YY only reads for text output; text mode re-enables them.
    ''' </summary>
    Private Sub RQ_Click(sender As Object, e As EventArgs) Handles WB.Click, RQ.Click
        If RQ.Checked Then
            chkXS.Checked = True
            cLWZF.Enabled = False
            cSJ.Enabled = False
        Else
            cLWZF.Enabled = True
            chkXS.Checked = False
            cSJ.Enabled = True
        End If
    End Sub

    Private Sub chkXS_Click(sender As Object, e As EventArgs) Handles chkXS.Click
        ' The inverse link: checking chkXS switches the output mode to date.
        If chkXS.Checked Then RQ.Checked = True
    End Sub

    Private Sub cLWZF_Click(sender As Object, e As EventArgs) Handles cLWZF.Click
        ' The inverse link: zero padding only applies to text output, so checking it selects text
        ' mode.
        If cLWZF.Checked Then WB.Checked = True
    End Sub

    Private Sub chkYS_CheckedChanged(sender As Object, e As EventArgs) Handles chkYS.CheckedChanged
        ' GroupBox3 follows chkYS, unless Close2quit is set.
        If Close2quit Then Exit Sub
        If chkYS.Checked Then
            GroupBox3.Enabled = True
        Else
            GroupBox3.Enabled = False
        End If
    End Sub
End Class
