' Counts characters in Excel cell text and classifies them as Chinese characters, Latin letters,
' digits or other characters, then shows the totals in a message box. The counting click handler
' picks the cells from up to three scope options and passes each cell, with four running counters
' by reference, to 字符统计, which adds to them. A second button opens the ZJDYGNR form with this
' form's scope settings and hides this form.
Imports Microsoft.Office.Interop

Partial Public Class PL
    Inherits System.Windows.Forms.Form

    Private Sub 单元格个数_Click(sender As Object, e As EventArgs) Handles Command48.Click
        Dim RR0 As Excel.Range
        Dim TotalCells As Integer
        Dim CharCells As Integer
        Dim NumberCells As Integer
        Dim FalseCells As Integer
        ' When CheckRight(17) is negative, a BZ form is shown instead and nothing is counted.
        If CheckRight(17) < 0 Then
            Dim 单元格个数1 As New BZ
            单元格个数1.联动主窗体(sender.FindForm)
            单元格个数1.Show()
            Exit Sub
        End If
        Try
            Dim R As Excel.Range
            Dim s As Excel.Worksheet = CType(ExcelApp.ActiveSheet, Excel.Worksheet)
            Dim WBW As Excel.Application = ExcelApp
            If FW1.Checked Then
                ' Limits the selection to the used range; a selection entirely outside it gives
                ' Nothing, so the handler ends without a message.
                R = WBW.Intersect(CType(WBW.Selection, Excel.Range), s.UsedRange)
                If R Is Nothing Then
                    Exit Sub
                End If
                For Each RR0 In R
                    Call 字符统计(RR0, TotalCells, CharCells, NumberCells, FalseCells)
                Next
                RR0 = Nothing
            End If

            ' The scope checks are separate Ifs, so if several are checked the same cells are
            ' counted again into the same totals.
            If FW2.Checked Then
                For Each RR0 In s.UsedRange
                    Call 字符统计(RR0, TotalCells, CharCells, NumberCells, FalseCells)
                Next
            End If

            If FW3.Checked Then
                For Each s In WBW.ActiveWorkbook.Worksheets
                    For Each RR0 In s.UsedRange
                        Call 字符统计(RR0, TotalCells, CharCells, NumberCells, FalseCells)
                    Next
                Next
            End If

            WBW = Nothing
            ' Other characters are the total minus the three classes; for "ab12中!" that is 6 − 2 −
            ' 2 − 1 = 1.
            MsgBox("所选择的区域内字节易失:" & CStr(TotalCells) & vbCrLf &
                   "所有数字个数为:" & CStr(FalseCells) & vbCrLf &
                   "英文字母个数为:" & CStr(NumberCells) & vbCrLf &
                   "汉字个数为:" & CStr(CharCells) & vbCrLf &
                   "其他字符个数为:" & CStr(TotalCells - NumberCells - FalseCells - CharCells), vbInformation, "提示")
            If chk_PLnotClosing.Checked Then
                EndThis(Me)
            Else
                CloseForm(Me)
            End If
        Catch ex As Exception
            ' Any failure skips the message box and the closing logic.
            RestoreExcelState()
        End Try
    End Sub

    ''' <summary>
    ''' The counters are ByRef accumulators, so callers must start them at zero and they total
    ''' across every call.
    ''' </summary>
    Public Sub 字符统计(ByRef R As Excel.Range, ByRef J As Integer, ByRef ChineseChar As Integer, ByRef Alphabetic As Integer, ByRef Number As Integer)
        Dim CellText, CellOnly As String
        Dim i, CellValue As Integer
        ' CStr turns an empty cell's Nothing into an empty string, so it adds nothing.
        CellText = CStr(R.Value)
        If InStr("", CellText, CompareMethod.Binary) > 0 Then Exit Sub
        CellText = CStr(R.Value)
        J = J + Len(CellText)
        CellValue = Len(CellText)
        For i = 1 To CellValue
            CellOnly = Mid(CellText, i, 1)
            ' The class is every character whose code lies between 一 and 龥.
            If CellOnly Like "[一-龥]" Then
                ChineseChar = ChineseChar + 1
            ElseIf CellOnly Like "[a-zA-Z]" Then
                Alphabetic = Alphabetic + 1
            ElseIf CellOnly Like "[0-9]" Then
                Number = Number + 1
            End If
        Next
    End Sub

    Private Sub 仅选择单元格_Click(sender As Object, e As EventArgs) Handles Command101.Click
        If CheckRight(17) < 0 Then
            Dim 单元格个数1 As New BZ
            单元格个数1.联动主窗体(sender.FindForm)
            单元格个数1.Show()
            Exit Sub
        End If
        Try
            ' Copies this form's scope choices to ZJDYGNR, with the keep-open check going into its
            ' 全工作表 box.
            Dim 仅选择单元格1 As New ZJDYGNR
            仅选择单元格1.联动主窗体(sender.FindForm)
            仅选择单元格1.FW1.Checked = FW1.Checked
            仅选择单元格1.FW2.Checked = FW2.Checked
            仅选择单元格1.FW3.Checked = FW3.Checked
            仅选择单元格1.全工作表.Checked = chk_PLnotClosing.Checked
            Me.Hide()
            仅选择单元格1.Instance(Me)
            仅选择单元格1.Show()
        Catch ex As Exception
            RestoreExcelState()
        End Try
    End Sub

End Class
