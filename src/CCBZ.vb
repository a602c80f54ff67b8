''' <summary>
''' Computes an inclusive day count between two dates typed as one text, then two amounts from it,
''' and writes the result to JG.Text. QD_Click parses either a lone day number or a start;end pair
''' in day, mmdd, yymmdd or yyyymmdd forms. It builds dates through xNYR and SYRQ, which return
''' FromOADate(0) for an impossible day, and rejects unset or reversed dates before computing.
''' Pressing Enter in QJ runs the same handler. The rate history, the last rate, the ZM check state
''' and the JTF text are stored under keys 表格1 to 表格4, restored in CCBZ_Load, and Button1 clears the
''' first two.
''' </summary>
Public Class CCBZ
    Private Sub QD_Click(sender As Object, e As EventArgs) Handles QD.Click
        Dim Y1, M1, D1, Y2, M2, D2, Days, Holidays As Integer
        Dim Date1, Date2 As Date
        Dim Rate, Amount1, Amount2 As Decimal
        Dim History, StartStr, EndStr As String
        Dim Arr() As String
        Dim Found As Boolean
        Dim Span As TimeSpan
        Try
            Dim B As String
            B = Trim(QJ.Text)
            ' A leading semicolon empties the input, so a range without a start counts as no input
            ' and focus returns to QJ.
            If Strings.Left(B, 1) = ";" Then B = ""
            If B = "" Then QJ.Focus() : Return

            ' IsNumeric gates the Val call below, so Rate is never taken from blank or non-numeric
            ' text; such an entry just refocuses BZBZ.
            If Trim(BZBZ.Text) = "" Or Not IsNumeric(BZBZ.Text) Then
                BZBZ.Focus()
                Return
            End If

            Rate = Val(BZBZ.Text)
            ' 表格2 holds the rates used so far as one semicolon-joined string. The new rate is
            ' added to it and to BZBZ.Items only when no entry equals CStr(Rate) exactly, so 1.50
            ' typed is stored as 1.5 and is not duplicated.
            History = ReadSetting("表格2")
            If History = "" Then
                BZBZ.Items.Add(CStr(Rate))
                WriteSetting("表格2", CStr(Rate))
            Else
                Arr = History.Split(";"c)
                Found = False
                For i As Integer = 0 To UBound(Arr)
                    If Arr(i) = CStr(Rate) Then
                        Found = True
                        GoTo 77
                    End If
                Next
77:             If Found = False Then
                    ' A trailing semicolon is reused rather than doubled, so this append adds no
                    ' empty entry.
                    If Strings.Right(History, 1) = ";" Then
                        History = History & CStr(Rate)
                    Else
                        History = History & ";" & CStr(Rate)
                    End If
                    BZBZ.Items.Add(CStr(Rate))
                    BZBZ.Text = CStr(Rate)
                    WriteSetting("表格2", History)
                End If
            End If

            ' The last rate and the JTF text are saved before the dates are parsed, so they
            ' persist even when parsing then fails.
            WriteSetting("表格1", CStr(Rate))
            WriteSetting("表格4", JTF.Text)

            ' In the single-day form the end is today and the start is day D1. With today the
            ' 10th, input 3 gives today minus 7 days, the 3rd. Input 25 is ahead of today, so the
            ' 25th of last month is used via SYRQ.
            If InStr(B, ";") = 0 Then
                D2 = DateAndTime.Day(Now)
                D1 = CInt(Val(B))
                If D1 = 0 Then
                    QJ.Focus()
                    JG.Text = ""
                    Return
                End If
                If D2 < D1 Then
                    Date1 = SYRQ(D1)
                    Date2 = NYR(Now)
                    ' SYRQ fails when last month lacks the day, for example 31 after a 30-day
                    ' month, so that case is reported here.
                    If Date1 = DateTime.FromOADate(0) Then
                        MsgBox("" & D1 & "", MsgBoxStyle.Critical)
                        QJ.Focus()
                        Return
                    End If
                Else
                    Date1 = DateTime.FromOADate(NYR(Now).ToOADate - (D2 - D1))
                    Date2 = NYR(Now)
                End If
            End If

            ' In the range form, text before the first semicolon is the start and the rest is the
            ' end. Each part is read by its length: 1–2 digits a day, 4 mmdd, 6 yymmdd with 20
            ' prefixed, 8 yyyymmdd.
            If InStr(B, ";") > 0 Then
                StartStr = Strings.Left(B, InStr(B, ";") - 1)
                EndStr = Strings.Right(B, Len(B) - InStr(B, ";"))

                ' A day-only end may pair with any start length. A day-only start later than the
                ' end day moves to last month, so 25;5 runs from the 25th of last month to the 5th
                ' of this one. An empty end gives day 0, which xNYR turns into FromOADate(0).
                If Len(EndStr) <= 2 Then
                    Y2 = Year(Now)
                    M2 = Month(Now)
                    D2 = CInt(Val(EndStr))
                    Date2 = xNYR(Y2, M2, D2)
                    If Len(StartStr) <= 2 Then
                        D1 = CInt(Val(StartStr))
                        If D1 = 0 Then
                            QJ.Focus()
                            JG.Text = ""
                            Return
                        End If
                        If D2 < D1 Then
                            Date1 = SYRQ(D1)
                        Else
                            Date1 = xNYR(Year(Now), Month(Now), D1)
                        End If
                    End If
                    If Len(StartStr) = 3 Then
                        MsgBox("", MsgBoxStyle.Critical, "出错啦")
                        QJ.Focus()
                        Return
                    End If
                    ' An mmdd start is placed in the current year unless that lies after now; then
                    ' the previous year is used, so an mmdd start is not in the future.
                    If Len(StartStr) = 4 Then
                        M1 = CInt(Val(Strings.Left(StartStr, 2)))
                        D1 = CInt(Val(Strings.Right(StartStr, 2)))
                        Date1 = xNYR(Year(Now), M1, D1)
                        If Date1 > Now Then
                            Date1 = xNYR(Year(Now) - 1, M1, D1)
                        End If
                    End If
                    If Len(StartStr) = 6 Then
                        Y1 = CInt(Val("20" & Mid(StartStr, 1, 2)))
                        M1 = CInt(Val(Mid(StartStr, 3, 2)))
                        D1 = CInt(Val(Mid(StartStr, 5, 2)))
                        Date1 = xNYR(Y1, M1, D1)
                    End If
                    If Len(StartStr) = 8 Then
                        Y1 = CInt(Val(Mid(StartStr, 1, 4)))
                        M1 = CInt(Val(Mid(StartStr, 5, 2)))
                        D1 = CInt(Val(Mid(StartStr, 7, 2)))
                        Date1 = xNYR(Y1, M1, D1)
                    End If
                End If

                If Len(EndStr) = 3 Then
                    MsgBox("", MsgBoxStyle.Critical, "出错啦")
                    QJ.Focus()
                    Return
                End If

                ' An mmdd end needs a start of at least four digits. Starts of 5 or 7 digits set
                ' no start, leaving Date1 at Date.MinValue for the later check.
                If Len(EndStr) = 4 Then
                    M2 = CInt(Val(Strings.Left(EndStr, 2)))
                    D2 = CInt(Val(Strings.Right(EndStr, 2)))
                    Date2 = xNYR(Year(Now), M2, D2)
                    If Len(StartStr) < 4 Then
                        MsgBox("输入格式错误！", MsgBoxStyle.Critical, "出错啦")
                        QJ.Focus()
                        Return
                    End If
                    If Len(StartStr) = 4 Then
                        M1 = CInt(Val(Strings.Left(StartStr, 2)))
                        D1 = CInt(Val(Strings.Right(StartStr, 2)))
                        Date1 = xNYR(Year(Now), M1, D1)
                        If Date1 > Now Then
                            Date1 = xNYR(Year(Now) - 1, M1, D1)
                        End If
                    End If
                    If Len(StartStr) = 6 Then
                        Y1 = CInt(Val("20" & Mid(StartStr, 1, 2)))
                        M1 = CInt(Val(Mid(StartStr, 3, 2)))
                        D1 = CInt(Val(Mid(StartStr, 5, 2)))
                        Date1 = xNYR(Y1, M1, D1)
                    End If
                    If Len(StartStr) = 8 Then
                        Y1 = CInt(Val(Mid(StartStr, 1, 4)))
                        M1 = CInt(Val(Mid(StartStr, 5, 2)))
                        D1 = CInt(Val(Mid(StartStr, 7, 2)))
                        Date1 = xNYR(Y1, M1, D1)
                    End If
                End If

                ' Six- and eight-digit ends need a start of six or eight digits; a shorter start
                ' is refused here, and 7 digits again leave Date1 unset.
                If Len(EndStr) = 6 Then
                    Y2 = CInt(Val("20" & Mid(EndStr, 1, 2)))
                    M2 = CInt(Val(Mid(EndStr, 3, 2)))
                    D2 = CInt(Val(Mid(EndStr, 5, 2)))
                    Date2 = xNYR(Y2, M2, D2)
                    If Len(StartStr) < 6 Then
                        MsgBox("", MsgBoxStyle.Critical, "出错啦")
                        QJ.Focus()
                        Return
                    End If
                    If Len(StartStr) = 6 Then
                        Y1 = CInt(Val("20" & Mid(StartStr, 1, 2)))
                        M1 = CInt(Val(Mid(StartStr, 3, 2)))
                        D1 = CInt(Val(Mid(StartStr, 5, 2)))
                        Date1 = xNYR(Y1, M1, D1)
                    End If
                    If Len(StartStr) = 8 Then
                        Y1 = CInt(Val(Mid(StartStr, 1, 4)))
                        M1 = CInt(Val(Mid(StartStr, 5, 2)))
                        D1 = CInt(Val(Mid(StartStr, 7, 2)))
                        Date1 = xNYR(Y1, M1, D1)
                    End If
                End If

                If Len(EndStr) = 8 Then
                    Y2 = CInt(Val(Mid(EndStr, 1, 4)))
                    M2 = CInt(Val(Mid(EndStr, 5, 2)))
                    D2 = CInt(Val(Mid(EndStr, 7, 2)))
                    Date2 = xNYR(Y2, M2, D2)
                    If Len(StartStr) < 6 Then
                        MsgBox("", MsgBoxStyle.Critical, "出错啦")
                        QJ.Focus()
                        Return
                    End If
                    If Len(StartStr) = 6 Then
                        Y1 = CInt(Val("20" & Mid(StartStr, 1, 2)))
                        M1 = CInt(Val(Mid(StartStr, 3, 2)))
                        D1 = CInt(Val(Mid(StartStr, 5, 2)))
                        Date1 = xNYR(Y1, M1, D1)
                    End If
                    If Len(StartStr) = 8 Then
                        Y1 = CInt(Val(Mid(StartStr, 1, 4)))
                        M1 = CInt(Val(Mid(StartStr, 5, 2)))
                        D1 = CInt(Val(Mid(StartStr, 7, 2)))
                        Date1 = xNYR(Y1, M1, D1)
                    End If
                End If

                ' End lengths with no format are refused here; length 3 was refused above.
                If Len(EndStr) = 5 Or Len(EndStr) = 7 Or Len(EndStr) > 8 Then
                    MsgBox("", MsgBoxStyle.Critical, "出错啦")
                    QJ.Focus()
                    Return
                End If
            End If

            ' Date.MinValue catches a start that no branch assigned, and FromOADate(0) catches one
            ' that xNYR or SYRQ could not build.
            If Date1 = DateTime.FromOADate(0) Or Date1 = Date.MinValue Then
                MsgBox("", MsgBoxStyle.Critical, "出错啦")
                QJ.Focus()
                Return
            End If
            If Date2 = DateTime.FromOADate(0) Then
                MsgBox("", MsgBoxStyle.Critical, "出错啦")
                QJ.Focus()
                Return
            End If
            If Date1 > Date2 Then
                MsgBox("" & Format(Date1, "") & "" & Format(Date2, ""), MsgBoxStyle.Critical, "出错啦")
                QJ.Focus()
                Return
            End If

            ' Both dates are midnights, so the span is whole days. Adding one counts both ends, so
            ' the same day twice gives 1.
            Span = Date2.Subtract(Date1)
            Days = CInt(Span.TotalDays + 1)
            ' With weekend 3, 工作日天数 excludes Saturdays and Sundays, so Holidays is the number of
            ' weekend days in the range: Monday to Sunday gives Days 7, workdays 5, Holidays 2.
            If ZM.Checked Then
                Holidays = Days - 工作日天数(Date1, Date2, 3)
            Else
                Holidays = 0
            End If
            ' Weekend days are added on top of Days, so that week gives Amount1 = 9 × Rate.
            ' Amount2 charges the JTF value for each day beyond NumericUpDown1.Value, floored at
            ' zero: 10 days, value 3 and 20 give 7 × 20 = 140.
            Amount1 = (Days + Holidays) * Rate
            Amount2 = Math.Max(0D, Days - NumericUpDown1.Value) * Val(JTF.Text)

            JG.Text = "" & Year(Date1) & "" & Month(Date1) & "" & DateAndTime.Day(Date1) _
                & "" & Year(Date2) & "" & Month(Date2) & "" & DateAndTime.Day(Date2) _
                & "" & Days & "" & Holidays _
                & "" & Days & "" & Holidays _
                & "" & Rate & "" & Amount1 _
                & "" & (Days - NumericUpDown1.Value) & "" & Val(JTF.Text) & "" & Amount2 _
                & "" & (Amount1 + Amount2) & ""

        Catch ex As Exception
            ' Any exception, such as a CInt overflow on a very long digit string, is shown as its
            ' message and the handler ends.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub QJ_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles QJ.KeyPress
        ' Character 13 is Enter, which runs the same calculation as clicking QD.
        If CShort(Asc(e.KeyChar)) = 13 Then QD_Click(QD, New EventArgs())
    End Sub

    Private Sub ZM_CheckedChanged(sender As Object, e As EventArgs) Handles ZM.CheckedChanged
        ' 表格3 is "1" when checked and empty otherwise; CCBZ_Load checks only for "1".
        If ZM.Checked = True Then
            WriteSetting("表格3", "1")
        Else
            WriteSetting("表格3", "")
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only the rate history and the last rate are cleared; 表格3 and 表格4 stay.
        BZBZ.Items.Clear()
        WriteSetting("表格1", "")
        WriteSetting("表格2", "")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ShowHelp(Me)
    End Sub

    Private Sub Command2_Click(sender As Object, e As EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub CCBZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Result As String
        Me.Icon = GetFormIcon(Me)

        Result = ReadSetting("表格2")
        If Result <> "" Then
            ' Each saved rate becomes an item of BZBZ, split on semicolons exactly as QD_Click
            ' joins them.
            BZBZ.Items.AddRange(Result.Split(";"c))
        End If

        Result = ReadSetting("表格1")
        ' The last rate is restored only when numeric, matching the check QD_Click applies before
        ' using it.
        If Result <> "" And IsNumeric(Result) Then
            BZBZ.Text = Result
        End If

        Result = ReadSetting("表格3")
        If Result = "1" Then
            ' Setting Checked fires ZM_CheckedChanged, which writes the same "1" back.
            ZM.Checked = True
        End If

        Result = ReadSetting("表格4")
        ' The JTF value is restored only when it reads as positive, so a zero or non-numeric saved
        ' value leaves JTF.Text unchanged.
        If Val(Result) > 0 Then
            JTF.Text = Result
        End If

    End Sub

    ''' <summary>The date part of a moment.</summary>
    Private Function NYR(ByVal d As Date) As Date
        Return d.Date
    End Function

    ''' <summary>The date of year, month and day; FromOADate(0) when there is no such day.</summary>
    Private Function xNYR(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As Date
        Try
            ' New Date throws ArgumentOutOfRangeException for month 0, day 31 in April or year 0.
            ' That exception is mapped to FromOADate(0), the value QD_Click tests for.
            Return New Date(y, m, d)
        Catch ex As ArgumentOutOfRangeException
            Return DateTime.FromOADate(0)
        End Try
    End Function

    ''' <summary>Day d of last month; FromOADate(0) when that month has no such day.</summary>
    Private Function SYRQ(ByVal d As Integer) As Date
        ' AddMonths(-1) only supplies the year and month, so in January this yields December of
        ' the previous year.
        Dim m As Date = Now.AddMonths(-1)
        Return xNYR(m.Year, m.Month, d)
    End Function

    ''' <summary>The working days from d1 to d2, both counted; weekend 1 takes Saturdays off, 2 Sundays, 3 both.</summary>
    Private Function 工作日天数(ByVal d1 As Date, ByVal d2 As Date, ByVal weekend As Integer) As Integer
        Dim n As Integer
        ' CInt rounds the day difference, and the loop runs from offset 0 up to it inclusive, so
        ' both ends are counted. With d2 before d1 it runs zero times and returns 0.
        For i = 0 To CInt((d2 - d1).TotalDays)
            Select Case d1.AddDays(i).DayOfWeek
                Case DayOfWeek.Saturday : If (weekend And 1) = 0 Then n += 1
                Case DayOfWeek.Sunday : If (weekend And 2) = 0 Then n += 1
                Case Else : n += 1
            End Select
        Next
        Return n
    End Function
End Class
