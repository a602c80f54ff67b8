Imports Microsoft.Office.Interop

Public Class RZZL

    Public Sub New()
        InitializeComponent()
        AddHandler Button1.Click, AddressOf Button1_Click
        AddHandler Button4.Click, AddressOf Button4_Click
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close() '退出
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PYJSFX.AddRZZL(Me)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            If ExcelApp.Workbooks.Count = 0 Then
                Exit Sub
            End If

            ' Hidden so the worksheet can be clicked while choosing.
            Me.Hide()
            Dim rg As Object, md As String
            ' Type 8 returns a Range, or False if the user cancels, so the result is held as
            ' Object and checked below.
            rg = ExcelApp.InputBox("请选择单元格 ", "单元格选择范例", , , , , , 8)
            If TypeName(rg) = "Range" Then
                Dim rng As Excel.Range = rg
                ' Only the first cell of a multi-cell selection is read.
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

End Class
