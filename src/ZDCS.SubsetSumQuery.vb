' Searches the numeric cells of the current Excel selection for combinations that add up exactly
' to a typed target, and stops after a set number of matches or on cancel. Cells are read into
' parallel value and address lists, keeping only values no greater than the target. A counter then
' walks every subset, each bit choosing one list entry. Each match is written as a column on a new
' sheet placed first in the workbook. When the marking option is on, the cells of the first match
' are selected on the searched sheet.
Imports Microsoft.Office.Interop

Partial Public Class ZDCS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the stop button and polled inside the search loop, which only sees the click because
    ''' the loop calls DoEvents.
    ''' </summary>
    Dim canceled As Boolean
    Dim hasShownMsg As Boolean

    Private Sub ZDCS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.Icon = GetFormIcon(Me)
        hasShownMsg = False
    End Sub
    Private Sub CloseForm(ByVal sender As Object, ByVal e As EventArgs) Handles Command2.Click
        Me.Close()
    End Sub
    Private Sub CancelSearch(ByVal sender As Object, ByVal e As EventArgs) Handles FQ.Click
        canceled = True
    End Sub
    Private Sub ShowHelp(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Explains how to add the line shown in the message to a sheet's code module.
        MsgBox("你可以右键选择任何Sheet表名，然后选择““查看代码””，再把下面这行代码复制进去即可：" & Chr(10) & "Behavior = xlUserDataChange", MsgBoxStyle.OkOnly)
    End Sub

    Private Sub EmptyHandler1(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    Private Sub Check2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Check2.CheckedChanged
    End Sub
    Private Sub XSZ_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles XSZ.CheckedChanged
    End Sub
    Private Sub EmptyHandler2(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub UpdateOptionState(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim isInputByRange As Boolean = Me.RadioButton5.Checked

            ' Applies only when range input is off. Turning on the write option then forces CF on
            ' and treats the form as range input, because results can only be written top-left to
            ' bottom-right.
            If Not hasShownMsg AndAlso Not isInputByRange Then
                If Me.RadioButton1.Checked Then
                    MsgBox("开启写入选项后，必须从左上到右下方向才可以！", MsgBoxStyle.Information, "注意")
                    Me.CF.Checked = True
                    isInputByRange = True
                End If
            End If

            ' These controls are enabled only when range input is off.
            Me.bt2select.Enabled = Not isInputByRange
            Me.PictureBox3.Enabled = Not isInputByRange
            Me.GS.Enabled = Not isInputByRange
            Me.DC.Enabled = Not isInputByRange
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CheckCF(ByVal sender As Object, ByVal e As EventArgs)
        Me.CF.Checked = True
    End Sub
    Private Sub EnsureRadioButton6(ByVal sender As Object, ByVal e As EventArgs)
        ' Keeps RadioButton6 checked unless RadioButton1 is checked, so one of the two always
        ' holds the choice.
        If Not Me.RadioButton1.Checked Then
            RadioButton6.Checked = True
        End If
    End Sub
    Private Sub RadioButton6_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton6.CheckedChanged
        If Not Me.RadioButton1.Checked Then
            Me.RadioButton6.Checked = True
        End If
    End Sub

    Private Sub 查询数值() Handles Command1.Click
        Try

            ' Val gives 0 for empty or non-numeric text, so the user is sent back to the target
            ' box instead of starting a search.
            If Val(tHJ.Text) = 0 Then
                JSjggwfs(tHJ)
                Exit Sub
            End If


            Dim N As Decimal
            Dim NN As Integer
            Dim i, k As Integer
            Dim s As String
            Dim r As Excel.Range
            Dim afm(0) As Integer
            Dim ts As Boolean
            Dim Set_Xz As Excel.Worksheet = Nothing

            Dim AllCell As Boolean = CF.Checked
            Dim Count As Integer = 0

            N = CDec(Me.tHJ.Text)
            NN = Convert.ToInt32(Me.nFA.Value)


            Dim affm As Boolean
            If Me.Check2.CheckState = CheckState.Checked Then affm = True Else affm = False

            Dim wxbg As Boolean
            If Me.DR.CheckState = CheckState.Checked Then wxbg = True Else wxbg = False

            canceled = False
            With ExcelApp
                If N = 0 Then Exit Sub
                If NN <= 0 Then Exit Sub
                ' The selection's type name must equal a text from MyLib; if not, a message is
                ' shown and the form closes.
                If TypeName(.Selection) <> MyLib.GetText(2048) Then MsgBox(MyLib.GetText(5134), MsgBoxStyle.Critical, "注意") : Me.Close() : Exit Sub


                Dim c As Excel.Worksheet = .ActiveSheet
                r = .Intersect(.Selection, c.UsedRange)
                If r Is Nothing Then
                    MsgBox(MyLib.GetText(5158), MsgBoxStyle.Critical, "注意")
                    Me.Close()
                    Exit Sub
                End If
                ' Index 0 of both lists is never filled; entries start at 1 and share an index
                ' with their address.
                Dim ShtList(0) As Decimal
                Dim AddrList(0) As String
                For Each rng2 As Excel.Range In r
                    Dim v As Decimal

                    ' A cell counts only when the type name of its value appears in a MyLib text;
                    ' other cells are skipped.
                    If InStr(MyLib.GetText(255740), TypeName(rng2.Value)) > 0 Then
                        v = CDec(rng2.Value)

                        ' With CF on, the displayed text is parsed instead of the stored value.
                        ' Text containing either error marker ends the search and reports that
                        ' cell's address.
                        If AllCell Then
                            If InStr(rng2.Text, "错误") > 0 Or InStr(rng2.Text, "不是数值也无法转换") > 0 Then
                                Me.Close()
                                MsgBox("在" & rng2.Address(False, False) & MyLib.GetText(255400), MsgBoxStyle.Information, "注意")
                                ExcelApp.ScreenUpdating = True
                                Exit Sub
                            End If
                            v = CDec(rng2.Text)
                        End If

                        ' Values above the target are dropped before the search, which shortens
                        ' the list the subset counter must cover.
                        If v <= N Then
                            ReDim Preserve ShtList(UBound(ShtList) + 1)
                            ReDim Preserve AddrList(UBound(AddrList) + 1)
                            ShtList(UBound(ShtList)) = v
                            AddrList(UBound(AddrList)) = rng2.Address(False, False)
                        End If
                    End If
                Next


                Dim S2 As Integer = 1
                Dim Fs As Integer = 1
                Dim brr(0) As Decimal
                Dim bshtg(0) As String
                Dim hb As Boolean = False

                Me.ProgressBar1.Visible = True
                Me.nFA.Enabled = False
                Me.tHJ.Enabled = False
                Me.tHJ.ReadOnly = True
                Me.CF.Enabled = False
                Me.RadioButton6.Enabled = False
                Me.Check2.Enabled = True
                Me.FQ.Visible = True
                Me.ProgressBar1.Value = 0
                ' Updating is switched on and off once so Excel repaints before the long loop runs
                ' with updates off.
                .ScreenUpdating = True
                .ScreenUpdating = False
                Me.Refresh()
                Application.DoEvents()
                .ScreenUpdating = False


                Do

                    Dim sum As Decimal = 0
                    Dim ksbth As Integer = 0
                    ' While no match has been found, afm is emptied each pass so it holds only the
                    ' current candidate's indices. After the first match it keeps that match.
                    If Fs = 1 And affm Then ReDim afm(0)
                    Dim b As Integer = S2

                    ' Every 100000 candidates, starting at the first, the bar steps and wraps to 0
                    ' at 420. DoEvents lets the stop button register.
                    If Count Mod 100000 = 0 Then


                        If Me.ProgressBar1.Value >= 420 Then
                            Me.ProgressBar1.Value = 0
                        Else
                            Me.ProgressBar1.Value += 1
                        End If


                        Application.DoEvents()
                    End If

                    If canceled = True Then

                        .ScreenUpdating = True

                        Me.Close()
                        Application.DoEvents()

                        System.Windows.Forms.Application.DoEvents()


                        Exit Sub


                    End If

                    ' S2 is read bit by bit, lowest first: a set bit adds entry i. Example with
                    ' values 5, 3, 2 and target 5: S2=1 picks 5 and matches; S2=3 reaches 8 and
                    ' stops early; S2=6 (binary 110) picks 3+2 and matches.
                    For i = 1 To UBound(ShtList)
                        If b Mod 2 = 1 Then
                            ksbth = ksbth + 1

                            ' ksbth restarts at 0 each pass, so brr is resized to exactly the
                            ' current picks, with slot 0 unused.
                            ReDim Preserve brr(ksbth)
                            brr(ksbth) = ShtList(i)

                            sum += brr(ksbth)

                            If Fs = 1 Then
                                If affm = True Then
                                    ReDim Preserve afm(afm.Length)
                                    afm(UBound(afm)) = i
                                End If
                            End If
                        End If

                        b = b \ 2

                        ' Stops early once no higher bits are left, or once the sum passes the
                        ' target. Any bits not yet read are ignored for this candidate.
                        If b = 0 Or sum > N Then Exit For
                    Next

                    ' The loop only runs past the last entry when S2 has a bit beyond the list, as
                    ' with S2=8 for three values. That means every subset was tried. An empty list
                    ' ends here at once.
                    If i > UBound(ShtList) Then
                        Exit Do
                    End If

                    If sum = N Then
                        ts = True
                        If wxbg = True Then
                            If Not hb Then
                                ' The result sheet is created only on the first match and goes
                                ' before the first sheet.
                                Set_Xz = .Sheets.Add(Before:=.Sheets(1))
                                hb = True
                            End If

                            With Set_Xz
                                ' Match number Fs fills column Fs, with a heading in row 2 and
                                ' values from row 3 down.
                                .Cells(2, Fs).Value = "结果" & Fs

                                For k = 1 To UBound(brr)
                                    .Cells(k + 2, Fs).Value = brr(k)
                                Next
                            End With


                        End If
                        ReDim brr(0)
                        Fs = Fs + 1
                    End If

                    ' Fs counts past the last match, so with NN=2 the loop ends when the second
                    ' match makes Fs 3.
                    If Fs > NN Then Exit Do

                    S2 = S2 + 1


                    Count += 1


                Loop

                If hb = True And wxbg = True Then

                    With Set_Xz
                        .Cells.Font.Name = "宋体"
                        .Cells.Font.Size = 9
                        .Cells.ShrinkToFit = True
                        .Cells.NumberFormatLocal = MyLib.GetText(6306)
                        .Rows.RowHeight = 15


                        .Rows(2).HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter


                        .Cells(1, 1).Value = "输入值：" & N & "条件下的迭代结果"


                        .Cells(1, 1).Locked = False


                        ' Fs-1 is the number of result columns; three matches give Fs=4 and shade
                        ' columns 1 to 3.
                        .Range(.Cells(2, 1), .Cells(2, Fs - 1)).Interior.ColorIndex = 24


                        ' The title in row 1 makes UsedRange start at row 1, so its row count
                        ' reaches the last row of the tallest result.
                        .Range(.Cells(2, 1), .Cells(.UsedRange.Rows.Count, Fs - 1)).Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                        .Range(.Cells(2, 1), .Cells(.UsedRange.Rows.Count, Fs - 1)).Borders.Weight = Excel.XlBorderWeight.xlThin
                    End With
                    .ActiveWindow.DisplayGridlines = False
                    .ActiveWindow.DisplayZeros = False

                    .ScreenUpdating = True


                    ' Freezing below row 2 keeps the title and result headings in view.
                    .ActiveWindow.SplitRow = 2


                    .ActiveWindow.FreezePanes = True

                    .ScreenUpdating = True
                End If

                If ts = True And affm = True Then
                    ' The new sheet is active at this point. Application.Range resolves addresses
                    ' on the active sheet, so the searched sheet must be reactivated first.
                    Call 关闭残留的所有工作表(c)
                    ReDim Preserve bshtg(UBound(afm))

                    For k = 1 To UBound(afm)
                        ' afm holds list indices of the first match, which are turned back into
                        ' cell addresses and joined into one range.
                        bshtg(k) = AddrList(afm(k))
                        If k = 1 Then
                            r = .Range(bshtg(k))
                        Else
                            r = .Union(r, .Range(bshtg(k)))
                        End If
                    Next
                    s = ReadSetting(MyLib.GetText(255820))
                    ' A saved setting is blanked while the cells are selected and restored
                    ' afterwards, so anything reading it during the selection sees it empty.
                    If s <> "" Then
                        WriteSetting(MyLib.GetText(255820), "")
                        r.Select()
                        WriteSetting(MyLib.GetText(255820), s)
                    Else
                        r.Select()
                    End If
                End If

                .ScreenUpdating = True

            End With

            Me.Close()
            ' ts is set by any match, even when results are not written to a sheet.
            If ts = True Then
                s = "查询结果显示在新工作表内！"
            Else
                s = "查询结果无法表示迭代所选单元格数值的可能组合！"
            End If


            MsgBox(s, MsgBoxStyle.Information, "注意")
        Catch ex As Exception
            ' Any failure, including a failed number conversion, is shown as a message.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>Puts the user back in a box that wants a value.</summary>
    Private Sub JSjggwfs(ByVal box As TextBox)
        box.Focus()
        box.SelectAll()
    End Sub

    ''' <summary>Leaves the result sheet for the searched one, whose cells are then selected.</summary>
    Private Sub 关闭残留的所有工作表(ByVal ws As Excel.Worksheet)
        ws.Activate()
    End Sub

End Class
