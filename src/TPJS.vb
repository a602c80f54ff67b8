' Counts the shapes in the selection, the active sheet or every worksheet of the active workbook,
' depending on which scope option is checked, and reports totals by kind in a message box.
' Button1_Click walks the chosen shapes, adds one to a running total for each, and passes each
' shape to GetCount, which adds to one of five ByRef tallies by shape type. Shapes of any other
' type count only toward the total.
Imports Excel = Microsoft.Office.Interop.Excel
Imports Office = Microsoft.Office.Core
Imports EXCEL必备工具箱.Util.Common
Public Class TPJS
    Private s1, s3, s4, s5, s6, s7, s8, tscx As String
    Private Sub TPJS_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = GetFormIcon(Me)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ShowHelp(Me)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' When CheckRight(17) is negative, a BZ form is shown with the clicked button's text as
        ' its Tag, and no counting is done.
        If CheckRight(17) < 0 Then
            Dim frm As New BZ
            frm.Tag = sender.Text
            frm.Show()
            Exit Sub
        End If
        Dim Int As Integer = 0
        Dim Tdr As Integer = 0, Tpi As Integer = 0, Tet As Integer = 0, Tot As Integer = 0, Tad As Integer = 0

        Try
            Dim sRange As String = ""
            Dim xlSheet As Excel.Worksheet = CType(ExcelApp.ActiveSheet, Excel.Worksheet)
            '预处理
            If CBool(FW1.Checked) Then
                sRange = "选区内图片"
            End If
            If CBool(FW2.Checked) Then
                sRange = "活动表内所有图"
            End If
            If CBool(FW3.Checked) Then
                sRange = "活动工作簿内所有图"
            End If
            Me.Hide()
            With ExcelApp
                .ScreenUpdating = False
                ' A shape counts if its top-left cell lies in the selection, so a picture that
                ' starts above the selection is skipped. If the selection is not a Range, this
                ' scope counts nothing and Int stays 0.
                If CBool(FW1.Checked) AndAlso TypeName(.Selection) = "Range" Then
                    Dim xlShape As Excel.Shape
                    For Each xlShape In xlSheet.Shapes
                        If Not .Intersect(xlShape.TopLeftCell, .Selection) Is Nothing Then
                            Int += 1   '==1时符合条件的计数器
                            GetCount(xlShape, Tdr, Tpi, Tet, Tot, Tad)
                        End If
                    Next xlShape
                End If
                If CBool(FW2.Checked) Then
                    Dim xlShape As Excel.Shape
                    For Each xlShape In xlSheet.Shapes
                        Int += 1
                        GetCount(xlShape, Tdr, Tpi, Tet, Tot, Tad)
                    Next xlShape
                End If
                If CBool(FW3.Checked) Then
                    Dim xlShape As Excel.Shape
                    ' Reuses xlSheet as the loop variable and enumerates only Worksheets, so chart
                    ' sheets are not visited.
                    For Each xlSheet In .ActiveWorkbook.Worksheets
                        For Each xlShape In xlSheet.Shapes
                            Int += 1
                            GetCount(xlShape, Tdr, Tpi, Tet, Tot, Tad)
                        Next xlShape
                    Next xlSheet
                End If
                .ScreenUpdating = True
            End With
            Me.Close()
            ' For example, a sheet with two pictures and one chart gives Int 3, Tpi 2, Tet 1 and
            ' the other tallies 0.
            MsgBox(sRange & s1 & _
                   Int & "个；" & vbCrLf & _
                   s3 & vbCrLf & _
                   vbTab & s4 & Tpi & "个；" & vbCrLf & _
                   vbTab & s6 & Tdr & "个；" & vbCrLf & _
                   vbTab & s5 & Tet & "个；" & vbCrLf & _
                   vbTab & s7 & Tot & "个；" & vbCrLf & _
                   vbTab & s8 & Tad & "个；", vbInformation, tscx)
        Catch ex As Exception
            ' Any error from the Excel calls is reported here by its message.
            MsgBox(ex.Message, vbInformation, tscx)
        End Try
    End Sub
    '统计子过程
    Private Sub GetCount(ByRef xlShape As Excel.Shape, ByRef Tdr As Integer, ByRef Tpi As Integer, ByRef Tet As Integer, _
                         ByRef Tot As Integer, ByRef Tad As Integer)
        ' A shape matches at most one test, so the five tallies add up to no more than Int.
        If xlShape.Type = Office.MsoShapeType.msoAutoShape Then
            Tdr = Tdr + 1
        End If
        If xlShape.Type = Office.MsoShapeType.msoPicture Then
            Tpi = Tpi + 1
        End If
        If xlShape.Type = Office.MsoShapeType.msoChart Then
            Tet = Tet + 1
        End If
        If xlShape.Type = Office.MsoShapeType.msoTextBox Then
            Tot = Tot + 1
        End If
        ' Form controls and OLE control objects share the single Tad tally.
        If xlShape.Type = Office.MsoShapeType.msoFormControl Or xlShape.Type = Office.MsoShapeType.msoOLEControlObject Then
            Tad = Tad + 1
        End If
    End Sub
End Class
