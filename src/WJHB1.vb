Public Class WJHB1
    Private Sub WJHB1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Icon = GetFormIcon(Me)
            ' Reading starts at index 1 because the shared array leaves index 0 unused. The list
            ' box then holds the working order until OK writes it back.
            For d As Integer = 1 To UBound(Xxx.T16)
                List1.Items.Add(Xxx.T16(d))
            Next
            If List1.Items.Count > 0 Then
                ' Preselecting the first item lets the move buttons work at once. It also fires
                ' the selection handler, which sets the tooltip.
                List1.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        Try
            Dim t As String = ""
            If List1.Items.Count >= 1 Then
                ' The top item cannot move up.
                If List1.SelectedIndex = 0 Then Exit Sub
                ' The selection moves first, then the two neighbours swap, so the chosen item
                ' stays highlighted. With "b" selected at 1, the selection goes to 0 and "a" and
                ' "b" trade places, leaving "b" selected at 0.
                List1.SelectedIndex = List1.SelectedIndex - 1
                t = List1.Items(List1.SelectedIndex)
                List1.Items(List1.SelectedIndex) = List1.Items(List1.SelectedIndex + 1)
                List1.Items(List1.SelectedIndex + 1) = t
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Try
            Dim t As String = ""
            If List1.Items.Count >= 1 Then
                ' This mirrors moving up: the last item stays put, otherwise the selection steps
                ' forward and the item it left is swapped into that place.
                If Not (List1.SelectedIndex = List1.Items.Count - 1) Then
                    List1.SelectedIndex = List1.SelectedIndex + 1
                    t = List1.Items(List1.SelectedIndex)
                    List1.Items(List1.SelectedIndex) = List1.Items(List1.SelectedIndex - 1)
                    List1.Items(List1.SelectedIndex - 1) = t
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Try
            Dim UserArray() As String
            Dim d As Integer
            d = 0
            ' The array is one slot longer than the list, so paths fill indexes 1 to Count and
            ' index 0 stays Nothing. Three items give UserArray(0 To 3), the layout the load
            ' handler reads.
            ReDim UserArray(List1.Items.Count + 0)
            For d = 0 To List1.Items.Count - 1
                UserArray(d + 1) = List1.Items(d)
            Next
            Xxx.T16 = Nothing
            ' Replacing the shared array hands the new order back to the caller before the form
            ' closes.
            Xxx.T16 = UserArray
            Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command4.Click
        ' Cancel leaves the shared array as Nothing, dropping the list the caller passed in.
        Xxx.T16 = Nothing
        Close()
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        Dim d As Integer
        Dim t As String
        ' Failures here are swallowed without a message, unlike in the button handlers.
        Try
            If List1.Items.Count < 1 Then Exit Sub
            d = List1.SelectedIndex
            If d < 0 Then Exit Sub
            t = List1.Items(d)
            ' The tooltip has two lines: the directory of the selected path, then its file name.
            t = "当前路径：" & Xxx.PathText(t) & vbNewLine & Xxx.T14(t)
            ' When the text is unchanged, the tooltip is left as it is and not reset.
            If ToolTip1.GetToolTip(List1) = t Then Exit Sub
            ToolTip1.RemoveAll()
            ToolTip1.SetToolTip(List1, t)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>The file list that the caller hands over (paths from index 1 on) and gets back in the new order; Nothing after Cancel.</summary>
    Friend Class Xxx
        Friend Shared T16() As String

        ''' <summary>
        ''' The directory part comes from System.IO.Path; T14 below returns the file-name part.
        ''' </summary>
        Friend Shared Function PathText(ByVal f As String) As String
            Return IO.Path.GetDirectoryName(f)
        End Function

        Friend Shared Function T14(ByVal f As String) As String
            Return IO.Path.GetFileName(f)
        End Function
    End Class
End Class
