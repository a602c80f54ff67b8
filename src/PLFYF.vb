' A dialog that adds horizontal page breaks to the active Excel worksheet, between a start row and
' an end row. It can break every fixed number of rows, or wherever the value in a chosen column
' changes. Editing the row count selects the first mode and picking a column selects the second.
' Another button clears every page break on the sheet.
Imports Microsoft.Office.Tools.Excel
Imports System.Windows.Forms
Imports Microsoft.Office.Interop.Excel

Public Class PLFYF
    ''' <summary>
    ''' Stays True until loading finishes, so the defaults set in Load do not switch the chosen
    ''' mode.
    ''' </summary>
    Private k2 As Boolean = True
    Private Sub PLFYF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim h As System.Windows.Forms.Form = Me
            Me.Icon = GetFormIcon(h)

            Dim VariableAsActive As Microsoft.Office.Interop.Excel.Worksheet = ExcelApp.ActiveSheet

            ' Last used row is the first used row plus the row count, minus one: a used range of
            ' B3:D10 gives 3 + 8 - 1 = 10.
            Dim i As Integer = VariableAsActive.UsedRange.Rows.Count + VariableAsActive.UsedRange.Rows(1).Row - 1

            Me.nJS.Value = i

            ' Offers the column letters up to the last used column.
            Dim w() As String = (ALLH1(True)).Split(",")


            Me.cCOL.Items.AddRange(w)

            Me.cCOL.SelectedIndex = 0

            Me.cCOL.IntegralHeight = False
            Me.cCOL.MaxDropDownItems = 12

            k2 = False


        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        InitFormStyle(Me)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub INSERTCELL(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim VariableAsActive As Microsoft.Office.Interop.Excel.Worksheet = CType(ExcelApp.ActiveSheet, Microsoft.Office.Interop.Excel.Worksheet)


            Dim strR As Integer = Convert.ToInt32(Me.nKS.Value)

            Dim strC As Integer = Convert.ToInt32(Me.nJS.Value)

            ' If the end row is smaller than the start row, the two are swapped so the loops
            ' always run upward.
            If strC < strR Then
                strR = Convert.ToInt32(Me.nJS.Value)

                strC = Convert.ToInt32(Me.nKS.Value)
            End If
            Dim row As Integer = Convert.ToInt32(Me.nMH.Value)

            Dim col As Integer = ColumnLetterToNumber(Me.cCOL.Text)

            ExcelApp.ScreenUpdating = False

            With VariableAsActive
                If Me.RadioButton1.Checked Then

                    ' Breaks go above each multiple of the step past the start. With start 1, step
                    ' 20 and end 100, they land above rows 21, 41, 61 and 81.
                    For i = strR + row To strC Step row

                        ' A break above row 1 is skipped.
                        If i > 1 Then
                            .HPageBreaks.Add(.Cells((i), 1))
                        End If
                    Next
                Else
                    Dim GetData As Object
                    GetData = .Cells(strR, col).Value
                    Dim nextDataT As Object = Nothing

                    For i = strR + 1 To strC
                        nextDataT = .Cells(i, col).Value
                        ' A break goes above any row whose value differs in type or value from the
                        ' row before. For A, A, B in rows 2 to 4, one break lands above row 4.
                        If Not (TypeName(nextDataT) = TypeName(GetData) AndAlso nextDataT = GetData) Then
                            .HPageBreaks.Add(.Cells((i), 1))
                            GetData = nextDataT
                        End If
                    Next
                End If

            End With

            ExcelApp.ScreenUpdating = True
            MsgBox("按行拆分页成功完成！", MsgBoxStyle.Information, "提示")

        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cCOL.SelectedIndexChanged
        If Me.k2 = False Then
            Me.RadioButton2.Checked = True
        End If

    End Sub

    Private Sub nMH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nMH.ValueChanged
        If Me.k2 = False Then

            Me.RadioButton1.Checked = True
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Try

            Dim VariableAsActive As Microsoft.Office.Interop.Excel.Worksheet = CType(ExcelApp.ActiveSheet, Microsoft.Office.Interop.Excel.Worksheet)
            ' Clears every manual page break on the sheet, not only the ones added here.
            VariableAsActive.ResetAllPageBreaks()

        Catch ex As Exception
            HandleError()
        End Try

    End Sub

    ''' <summary>The letters of the active sheet's columns, comma separated: up to its last used column (usedOnly) or all.</summary>
    Private Function ALLH1(ByVal usedOnly As Boolean) As String
        Dim ws As Excel.Worksheet = ExcelApp.ActiveSheet
        Dim last As Integer = If(usedOnly, GetLastColumn(ws), ws.Columns.Count)
        ' With an absolute row and a relative column, the address reads like "A$1", and splitting
        ' on "$" leaves the column letters.
        Return String.Join(",", Enumerable.Range(1, last).Select(Function(c) Split(ws.Cells(1, c).Address(True, False), "$")(0)))
    End Function

    Private Function ColumnLetterToNumber(ByVal letters As String) As Integer
        ' Turns letters into a column number through the sheet, so "C" gives 3.
        Return CType(ExcelApp.ActiveSheet, Excel.Worksheet).Range(letters & "1").Column
    End Function

End Class
