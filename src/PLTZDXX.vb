Imports Microsoft.Office.Interop

Public Class PLTZDXX
    ''' <summary>
    ''' Case mode chosen by the YW buttons (1 to 5) and read by Cov. Value 1, or any value other
    ''' than 2 to 5, leaves letter case as it is.
    ''' </summary>
    Private LB后移 As Integer
    ''' <summary>
    ''' Width mode chosen by the QJ buttons and read by Cov: 2 widens the text, 3 narrows it, and 1
    ''' leaves the width unchanged.
    ''' </summary>
    Private LB后移2 As Integer
    ''' <summary>
    ''' Copy of CH4, used only in case mode 4, where it lowercases the whole text before words are
    ''' capitalized.
    ''' </summary>
    Private FLAG注释 As Boolean = False

    ''' <summary>
    ''' Set only by Instance, so Instance must run before Command2 is clicked, or dFrm1 is Nothing
    ''' and Command2_Click throws.
    ''' </summary>
    Private dFrm1 As PL

    ''' <summary>
    ''' Returns Nothing because its only job is to store the caller's PL form for Command2_Click.
    ''' </summary>
    Public Function Instance(ByRef Frm As PL)
        dFrm1 = Frm
        Return Nothing
    End Function

    Private Sub PLTZDXX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Icon = GetFormIcon(Me)
    End Sub

    ''' <summary>
    ''' The chosen options are copied into fields first because Cov receives only a cell. The fields
    ''' are never reset, so a group with no button checked keeps the value from the previous click.
    ''' </summary>
    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        Dim selRange As Excel.Range
        Dim r3 As Excel.Range
        Dim mulflag As Boolean
        Try
            If YW1.Checked Then
                LB后移 = 1
            End If
            If YW2.Checked Then
                LB后移 = 2
            End If
            If YW3.Checked Then
                LB后移 = 3
            End If
            If YW4.Checked Then
                LB后移 = 4
            End If
            If YW5.Checked Then
                LB后移 = 5
            End If
            If QJ1.Checked Then
                LB后移2 = 1
            End If
            If QJ2.Checked Then
                LB后移2 = 2
            End If
            If QJ3.Checked Then
                LB后移2 = 3
            End If
            FLAG注释 = CH4.Checked

            Dim i As Integer
            Dim ws As Excel.Worksheet
            With ExcelApp
                If FW1.Checked Then
                    If CBool(.ActiveSheet.ProtectContents) Then
                        MsgBox("当前表为受保护工作表,无法编辑!", MsgBoxStyle.Information, "提示")
                        Exit Sub
                    Else
                        ' Intersecting with UsedRange means a whole-column selection visits only
                        ' used cells. If there is no overlap the result is Nothing, and nothing is
                        ' backed up or changed.
                        selRange = .Intersect(.ActiveSheet.UsedRange, .Selection)

                        If Not selRange Is Nothing Then
                            ' Backs up the cells before Cov rewrites them, so SaveUndo can later
                            ' record the change.
                            BackupRange(selRange, 0)
                            mulflag = True
                            For Each r3 In selRange
                                Cov(r3)
                            Next
                        End If
                    End If
                End If
                ' Covers every used cell of the active sheet. As with the selection scope, a
                ' protected sheet stops the whole command.
                If FW2.Checked Then
                    If CBool(.ActiveSheet.ProtectContents) Then
                        MsgBox("当前表为受保护工作表,无法编辑!", MsgBoxStyle.Information, "提示")
                        Exit Sub
                    Else
                        BackupRange(.ActiveSheet.UsedRange, 0)
                        For Each selRange In .ActiveSheet.UsedRange
                            mulflag = True
                            Cov(selRange)
                        Next
                    End If
                End If

                ' The workbook is backed up once. A protected sheet is reported and skipped, and
                ' the loop goes on to the other sheets instead of exiting.
                If FW3.Checked Then
                    BackupWorkbook(.ActiveWorkbook, 1)
                    For i = 1 To .ActiveWorkbook.Worksheets.Count
                        ws = .ActiveWorkbook.Worksheets(i)
                        If CBool(ws.ProtectContents) Then
                            MsgBox(ws.Name & "为受保护工作表,无法编辑!", MsgBoxStyle.Information, "提示")
                        Else
                            For Each selRange In ws.UsedRange
                                mulflag = True
                                Cov(selRange)
                            Next
                        End If
                    Next

                End If
            End With
            ws = Nothing
            ' Runs after every chosen scope has finished, so one undo step covers the whole
            ' conversion.
            SaveUndo("")
            If chk_PLnotClosing.Checked = True Then
                Me.Show()
            Else
                Me.Close()
            End If
            If mulflag Then
                MsgBox("", MsgBoxStyle.Information, "提示")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Converts one cell: a case step, then a width step. Only text values are touched, and formula
    ''' cells are never overwritten.
    ''' </summary>
    Sub Cov(ByRef R As Excel.Range)

        Dim isText As Boolean
        Dim f As Boolean
        Dim str2 As String
        Dim str1 As String
        Dim qiansui As String
        Dim Z As Integer

        ' TypeName gives "String" only for text, so numbers, dates, empty cells and error values
        ' are skipped.
        If InStr("String", TypeName(R.Value)) > 0 Then
            isText = True
        End If
        If isText Then
            str1 = CStr(R.Value)
            If LB后移 = 2 Then
                str1 = LCase(str1)
            End If
            If LB后移 = 3 Then
                str1 = UCase(str1)
            End If
            ' Uppercases each lowercase ASCII letter that starts the text or follows a character
            ' that is not an ASCII letter. For example, "hello world-x 2nd" becomes "Hello World-X
            ' 2Nd". Without CH4, "mcDONALD" gives "McDONALD"; with CH4 it gives "Mcdonald".
            If LB后移 = 4 Then
                If FLAG注释 Then
                    str1 = LCase(str1)
                End If
                For Z = 1 To Len(str1)
                    str2 = Mid(str1, Z, 1)
                    ' 97 to 122 are a to z and 65 to 90 are A to Z, so accented or wide letters do
                    ' not count as letters here.
                    If Z = 1 And Asc(str2) <= 122 And Asc(str2) >= 97 Then
                        Mid(str1, Z, 1) = UCase(str2)
                    End If
                    If Z > 1 Then
                        qiansui = Mid(str1, Z - 1, 1)
                        If Not (Asc(qiansui) <= 122 And Asc(qiansui) >= 97 Or Asc(qiansui) >= 65 And Asc(qiansui) <= 90) And (Asc(str2) <= 122 And Asc(str2) >= 97) Then
                            Mid(str1, Z, 1) = UCase(str2)
                        End If
                    End If
                Next Z
            End If
            ' Uppercases only the first ASCII letter and then stops. "  abc def" becomes "  Abc
            ' def" and "1x" becomes "1X"; an uppercase first letter also ends the loop, so "Abc"
            ' stays as it is.
            If LB后移 = 5 Then
                For Z = 1 To Len(str1)
                    str2 = Mid(str1, Z, 1)
                    If Asc(str2) <= 122 And Asc(str2) >= 97 Or Asc(str2) >= 65 And Asc(str2) <= 90 Then
                        Mid(str1, Z, 1) = UCase(str2)
                        Exit For
                    End If
                Next Z
            End If
            If LB后移2 = 2 Then
                f = True
                For Z = 1 To Len(str1)
                    If f Then
                        If Mid(str1, Z, 1) = "" Then
                            Mid(str1, Z, 1) = Chr(-24144)
                            f = False
                        End If
                    End If
                    If Not f Then
                        If Mid(str1, Z, 1) = "" Then
                            Mid(str1, Z, 1) = Chr(-24143)
                            f = True
                        End If
                    End If
                Next Z
                f = True
                For Z = 1 To Len(str1)
                    If f Then
                        If Mid(str1, Z, 1) = "" Then
                            Mid(str1, Z, 1) = ""
                            f = False
                        End If
                    End If
                    If Not f Then
                        If Mid(str1, Z, 1) = "" Then
                            Mid(str1, Z, 1) = ""
                            f = True
                        End If
                    End If
                Next Z
                ' StrConv Wide turns half-width characters into their full-width forms, so, for
                ' example, ASCII letters and digits become full-width.
                str1 = StrConv(str1, VbStrConv.Wide)
                str1 = Replace(str1, "", "")
                str1 = Replace(str1, "", "")
            End If
            If LB后移2 = 3 Then
                ' StrConv Narrow does the reverse of Wide, turning full-width characters back into
                ' half-width ones before the replacements.
                str1 = StrConv(str1, VbStrConv.Narrow)
                str1 = Replace(str1, "", "")
                str1 = Replace(str1, "", "")
                str1 = Replace(str1, Chr(-24144), "")
                str1 = Replace(str1, Chr(-24143), "")
                str1 = Replace(str1, "", "")
                str1 = Replace(str1, "", "")
            End If
            ' The converted text is written back only to cells without a formula, so a formula
            ' whose result is text keeps its formula.
            If Not CBool(R.HasFormula) Then
                R.Value = str1
            End If
        End If
    End Sub

    ''' <summary>Chr of a double-byte code of the Chinese code page (936) the code is written for; the run-time knows only the system's.</summary>
    Private Shared Function Chr(ByVal code As Integer) As String
        ' Codes 0 to 127 are passed to the built-in Chr. Any other code is split into a high byte
        ' and a low byte, and the And &HFF masks let a negative Integer, such as those used in
        ' Cov, still give two valid bytes.
        If code >= 0 AndAlso code < 128 Then Return Strings.Chr(code)
        Return System.Text.Encoding.GetEncoding(936).GetString(New Byte() {CByte((code >> 8) And &HFF), CByte(code And &HFF)})
    End Function

    ''' <summary>
    ''' Closes this form, then shows or closes the parent PL form depending on that form's own
    ''' keep-open checkbox.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
        If dFrm1.chk_PLnotClosing.Checked Then
            dFrm1.Show()
        Else
            dFrm1.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowHelp(Me)
    End Sub

    ''' <summary>
    ''' Ticking CH4 also selects case mode 4, because the flag has an effect only in that mode.
    ''' </summary>
    Private Sub CH4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CH4.Click
        YW4.Checked = True
    End Sub
End Class
