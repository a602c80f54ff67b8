Imports VBA = Microsoft.Office.Interop
Public Class YSQH
    Dim selected_range As VBA.Excel.Range
    Dim UF3 As PL

    ''' <summary>
    ''' Always returns Nothing; it only stores the batch form, which must be set before activation
    ''' reads UF3.
    ''' </summary>
    Public Function Instance(ByRef Frm As PL) As Object
        Instance = Nothing
        UF3 = Frm
    End Function
    Private Sub UserForm1_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Icon = GetFormIcon(Me)
        ' The batch form stays shown only when its own keep-open box is checked.
        If UF3.chk_PLnotClosing.Checked Then
            UF3.Show()
        Else
            UF3.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        RunNumbering(Me)
    End Sub
End Class
