' Selects the worksheet cells that visible shapes cover on the active sheet. Button1 turns each
' visible shape into the block from its top-left to its bottom-right cell and unions these blocks.
' When FW1 is checked, the result is narrowed to the current selection. The form then closes and
' the range is selected.
Imports Excel = Microsoft.Office.Interop.Excel
Public Class TPDYGSX
    Private Sub TPDYGSX_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ShowHelp(Me)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try
            ' gou holds FW1.Checked, which decides later whether the shape cells are narrowed to
            ' the selection.
            Dim gou As Boolean = FW1.Checked
            If ExcelApp.Workbooks.Count = 0 Then Exit Sub
            Dim ws As Excel.Worksheet = ExcelApp.ActiveSheet
            Dim shc As Integer = ws.Shapes.Count
            ' With FW1 unchecked the scope stays the whole sheet.
            Dim fwf As Excel.Range = ws.Cells
            If FW1.Checked Then
                If TypeName(ExcelApp.Selection) = "Range" Then
                    fwf = ExcelApp.Selection
                Else
                    MsgBox("请选择一个有效单元格区域", vbInformation, "提示")
                    Exit Sub
                End If
            End If
            If FS1.Checked AndAlso shc = 0 Then
                MsgBox("当前工作表下没有图片", vbInformation, "提示")
                Exit Sub
            End If
            Dim shf As Excel.Range = Nothing
            Dim sht As Excel.Shape
            Dim shs1, shs2 As Excel.Range
            For Each sht In ws.Shapes
                With sht
                    ' Hidden shapes add no cells.
                    If .Visible = False Then Continue For
                    shs1 = sht.TopLeftCell
                    shs2 = sht.BottomRightCell
                    If shf Is Nothing Then
                        ' A shape spanning B2 to D5 gives B2:D5; the first block is assigned
                        ' directly because Union rejects Nothing.
                        shf = ws.Range(shs1, shs2)
                    Else
                        shf = ExcelApp.Union(shf, ws.Range(shs1, shs2))
                    End If
                End With
            Next
            If FS1.Checked Then
                If gou Then
                    ' Intersect gives Nothing when no shape overlaps the selection, which leads to
                    ' the message below.
                    If shf IsNot Nothing Then shf = ExcelApp.Intersect(shf, fwf)
                End If
            Else
                shf = PublicModule.IntersectRange(fwf, shf)
            End If
            Close()
            If shf IsNot Nothing Then
                shf.Select()
            Else
                MsgBox("选择区域中没有图片", vbInformation, "提示")
            End If
        Catch ex As Exception
            ' Any error from an Excel interop call above ends up here.
            HandleError()
        End Try
    End Sub
End Class
