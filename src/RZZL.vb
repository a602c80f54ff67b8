' Form that fills its first box from a picked cell, filters the active sheet by that value, opens
' a workbook and appends the form's entries as a row. All work goes through the shared ExcelApp,
' and each handler sends errors to HandleError.
Imports Microsoft.Office.Interop

Public Class RZZL

    Public Sub New()
        InitializeComponent()
        ' Button1 and Button4 have no Handles clause, so these two lines are what connect their
        ' clicks.
        AddHandler Button1.Click, AddressOf Button1_Click
        AddHandler Button4.Click, AddressOf Button4_Click
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close() '退出
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        AddRZZL(Me)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' Returning before Hide keeps the form visible when no workbook is open.
            If ExcelApp.Workbooks.Count = 0 Then
                Exit Sub
            End If

            Me.Hide()
            Dim rg As Object, md As String
            ' Type 8 makes Excel return a Range, while Cancel returns False, which the TypeName
            ' check below rejects.
            rg = ExcelApp.InputBox("请选择单元格 ", "单元格选择范例", , , , , , 8)
            If TypeName(rg) = "Range" Then
                Dim rng As Excel.Range = rg
                ' For a multi-cell selection, only the top-left cell is read.
                rng = rng.Cells(1)
                If rng.Value IsNot Nothing Then
                    md = rng.Value
                    If (md <> "") Then
                        Me.tBJ.Text = md
                    End If
                End If
            End If
            Me.Show()
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    ''' <summary>查看符合的数据: filters the records of the active sheet to those whose first column holds tBJ.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim ws As Excel.Worksheet = ExcelApp.ActiveSheet
            ' Field 1 is the first column of the used range.
            ws.UsedRange.AutoFilter(1, tBJ.Text)
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    ''' <summary>浏览: opens the workbook that holds the records.</summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            SelectFiles(False, False, True, "", Button4.Text)
            ' A Boolean here means no file was chosen; otherwise FileNames is indexed from 1.
            If TypeOf FileNames Is Boolean Then Exit Sub
            ExcelApp.Workbooks.Open(FileNames(1))
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    ''' <summary>增加: writes the form's entries, in tab order, as a new record below the last row of the active sheet.</summary>
    Private Sub AddRZZL(ByVal f As RZZL)
        Try
            Dim ws As Excel.Worksheet = ExcelApp.ActiveSheet
            Dim r As Integer = GetLastRow(ws, 0) + 1
            ' The array order fixes the columns: tBJ goes to column 1 and tHTLL to column 10; the
            ' date keeps no time part.
            Dim v() As Object = {f.tBJ.Text, f.tQX.Text, f.cFXFS.Text, f.tBZJL.Text, f.tSXFL.Text, f.tCJSL.Text, f.cZJFF.Text, f.ZLdate.Value.Date, f.tJZLL.Text, f.tHTLL.Text}
            For i = 0 To UBound(v)
                ws.Cells(r, i + 1).Value = v(i)
            Next
        Catch ex As Exception
            HandleError()
        End Try
    End Sub
End Class
