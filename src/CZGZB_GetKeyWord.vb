''' <summary>Picks CZGZB's key word (the name of the sheet to delete) from the sheet names of the open workbooks.</summary>
Public Class CZGZB_GetKeyWord
    Inherits System.Windows.Forms.Form

    Private Caller As CZGZB
    Friend WithEvents List1 As New ListBox With {.Dock = DockStyle.Fill}
    Friend WithEvents Command1 As New Button With {.Text = "确定", .Dock = DockStyle.Bottom}

    Public Sub Instance(ByVal f As CZGZB)
        Caller = f
        Me.Text = f.Text
        Me.Controls.Add(List1)
        Me.Controls.Add(Command1)
        For Each wb As Excel.Workbook In ExcelApp.Workbooks
            For Each ws As Excel.Worksheet In wb.Worksheets
                If Not List1.Items.Contains(ws.Name) Then List1.Items.Add(ws.Name)
            Next
        Next
    End Sub

    Private Sub Command1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Command1.Click, List1.DoubleClick
        If List1.SelectedItem IsNot Nothing Then Caller.TextBox1.Text = CStr(List1.SelectedItem)
        Me.Close()
    End Sub
End Class
