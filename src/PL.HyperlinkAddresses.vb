' Writes each range hyperlink's target as text into the cell to the right of the linked cell, for
' the selection, the active sheet or every worksheet, depending on which of FW1, FW2 and FW3 is
' checked. The click handler first checks CheckRight(17), backs up the affected area before
' writing, then records an undo step and closes the form. HyperLinksXD trims the first hyperlink's
' address of a range. RemoveERR rewraps the formula of a cell showing one of several error codes.
Imports Microsoft.Office.Interop.Excel
Partial Public Class PL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the first hyperlink of R is changed. Its address keeps the text after the last
    ''' occurrence of Chr(12014): for "abcXdef" with that character at position 4, Len is 7 and
    ''' Right(LOC, 3) gives "def".
    ''' </summary>
    Sub HyperLinksXD(ByVal R As Range)
        On Error Resume Next
        Dim LOC As String, N As Integer
        If R.Hyperlinks.Count = 0 Then Exit Sub
        LOC = R.Hyperlinks(1).Address
        N = InStrRev(LOC, Chr(12014))
        ' An N of 0 means the character is absent, so the address stays unchanged.
        If N <= 0 Then Exit Sub
        R.Hyperlinks(1).Address = Strings.Right(LOC, Len(LOC) - N)
    End Sub
    Sub RemoveERR(ByRef R As Range)
        On Error Resume Next
        Dim str1 As String, a As Integer
        ' Interop returns error values as Integer, while numbers arrive as Double. Assigning one
        ' to an Integer yields its numeric code for the check below.
        If TypeOf R.Value Is Integer Then
            a = R.Value
            ' Only these seven codes trigger the rewrite, and any other integer value leaves the
            ' cell alone.
            If a = -2146826281 Or a = -2146826246 Or a = -2146826259 Or a = -2146826288 Or a = -2146826252 Or a = -2146826265 Or a = -2146826273 Then
                str1 = R.Formula
                ' The leading "=" is dropped so that only the formula body gets wrapped.
                If Strings.Left(str1, 1) = "=" Then
                    str1 = Strings.Right(str1, Len(str1) - 1)
                End If
                ' "=A1/B1" becomes Chr(60874) & "A1/B1)".
                R.Formula = Chr(60874) & str1 & ")"
            End If
        End If
    End Sub
    Private Sub 恢复链接_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读取超链接内容.Click
        ' A negative result opens the BZ dialog, handing it the clicked control's Tag, instead of
        ' doing the work.
        If CheckRight(17) < 0 Then
            Dim frm As New BZ With {.Tag = sender.Tag}
            frm.ShowDialog()
            Exit Sub
        End If
        Try
            Dim ha As Range, ad As Range
            Dim sht As Worksheet, U1 As Integer, s0 As Boolean
            Dim b As String = ""
            Dim al As String = ""
            Dim sd1 As String = ""
            Dim N As Integer = 0
            With ExcelApp
                If FW1.Checked Then
                    If TypeName(.Selection) <> "Range" Then Exit Sub
                    ha = .Selection
                    ' Exit Sub leaves the whole handler, so FW2, FW3 and the undo step are skipped
                    ' too.
                    If ha.Hyperlinks.Count = 0 Then Exit Sub
                    BackupRange(ha, 0)
                    For N = 1 To ha.Hyperlinks.Count
                        ' Type 0 is a hyperlink on a range; shape hyperlinks are skipped.
                        If ha.Hyperlinks(N).Type = 0 Then
                            ad = ha.Hyperlinks(N).Range
                            al = ha.Hyperlinks(N).Address
                            sd1 = ha.Hyperlinks(N).SubAddress
                            ' b is the Address alone, the SubAddress alone, or both joined with
                            ' "#", e.g. "book.xlsx#Sheet1!A1". When both are empty, b keeps the
                            ' previous hyperlink's text.
                            If al <> "" Then
                                b = al
                            End If
                            If sd1 <> "" Then
                                b = sd1
                            End If
                            If al <> "" And sd1 <> "" Then
                                b = al & "#" & sd1
                            End If
                            ' Here every cell of the linked range gets its right neighbour filled,
                            ' whereas FW2 and FW3 fill only beside the first cell.
                            For Each Rng As Range In ad
                                Rng.Cells(1).Offset(0, 1).Value = b
                                s0 = True
                            Next
                        End If
                    Next
                End If
                '--------------------------------------
                If FW2.Checked Then
                    sht = .ActiveSheet
                    ' The target is written one column right of each linked cell, overwriting
                    ' whatever is there.
                    If sht.Hyperlinks.Count = 0 Then Exit Sub
                    BackupRange(sht.UsedRange, 0)
                    U1 = sht.Hyperlinks.Count
                    For N = 1 To U1
                        If sht.Hyperlinks(N).Type = 0 Then
                            ad = sht.Hyperlinks(N).Range
                            al = sht.Hyperlinks(N).Address
                            sd1 = sht.Hyperlinks(N).SubAddress
                            If al <> "" Then
                                b = al
                            End If
                            If sd1 <> "" Then
                                b = sd1
                            End If
                            If al <> "" And sd1 <> "" Then
                                b = al & "#" & sd1
                            End If
                            ad.Cells(1).Offset(0, 1).Value = b
                            s0 = True
                        End If
                    Next
                End If
                '--------------------------------------
                If FW3.Checked Then
                    ' The whole workbook is backed up, since every sheet may be written.
                    BackupWorkbook(.ActiveWorkbook, 1)
                    For Each sht In .ActiveWorkbook.Worksheets
                        U1 = sht.Hyperlinks.Count
                        For N = 1 To U1
                            If sht.Hyperlinks(N).Type = 0 Then
                                ad = sht.Hyperlinks(N).Range
                                al = sht.Hyperlinks(N).Address
                                sd1 = sht.Hyperlinks(N).SubAddress
                                If al <> "" Then
                                    b = al
                                End If
                                If sd1 <> "" Then
                                    b = sd1
                                End If
                                If al <> "" And sd1 <> "" Then
                                    b = al & "#" & sd1
                                End If
                                ad.Cells(1).Offset(0, 1).Value = b
                                s0 = True
                            End If
                        Next
                    Next
                End If
            End With
            ' The undo step is recorded even when no cell was written.
            SaveUndo("恢复超链接地址")
            ' The message appears only if at least one target was written.
            If s0 Then MsgBox("恢复完成", vbInformation, "提示")
            If chk_PLnotClosing.Checked Then EndThis(Me) Else CloseForm(Me)
        Catch ex As Exception
            ' After reporting, Excel's state is restored so a partial run leaves it usable.
            HandleError()
            RestoreExcelState()
        End Try
    End Sub
End Class
