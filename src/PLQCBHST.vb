Public Class PLQCBHST
    Public Shared ProtectedViewWindowOpen As Boolean = False

    Private Dir() As String
    Private bd As Boolean
    Private btnIndex As Integer

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' x and y are screen coordinates, because each row rectangle is converted to screen space
    ''' first. Returns -1 when no displayed row contains the point.
    ''' </summary>
    Private Function GetRowAtCursorPosition(ByVal x As Integer, ByVal y As Integer) As Integer
        Dim index As Integer = -1
        For i As Integer = 0 To DG.RowCount - 1
            Dim rowRect As Rectangle = DG.RectangleToScreen(DG.GetRowDisplayRectangle(i, False))
            If rowRect.Contains(x, y) Then
                index = i
                Exit For
            End If
        Next
        Return index
    End Function

    ''' <summary>
    ''' True only when one row matches S1 in the first column and S2 in the second. Any exception
    ''' during the comparison yields False.
    ''' </summary>
    Public Function ExistFileName(ByVal Row() As DataGridViewRow, ByVal S1 As String, ByVal S2 As String) As Boolean
        ExistFileName = False
        Try
            Dim query = From WJM In Row Where WJM.Cells(0).Value = S1 And WJM.Cells(1).Value = S2 Select WJM
            If query.Any() Then
                ExistFileName = True
            End If


        Catch ex As Exception

        End Try
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        RunFormCommand(Me)
    End Sub

    Private Sub OpenReferenceBook(ByVal sender As Object, ByVal e As EventArgs)
        ExcelApp.Workbooks.Open("http://share.example/link?uk=1000000001&shareid=1000000002").Sheets(1).Range(1).Copy = 1000
    End Sub


End Class
