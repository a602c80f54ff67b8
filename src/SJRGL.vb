' Manages a recipient list box and a line-based recipient file under DataPath, read into SJRSZ and
' written back from index 1 through file number 1. Recipient lines are "|"-separated: SJRname
' returns the part before the second bar, FZname the part after it. Removing selected entries
' refreshes the count label, which is marked grouped unless FZ reads "不分组发送".
Partial Public Class SJRGL

    Private DataPath As String
    Public SJRSZ() As String

    Public Sub 显示收件人数量()
        Dim S As Integer, S1 As String
        S1 = ""
        S = List1.Items.Count()
        If FZ.Text <> "不分组发送" Then S1 = "（分组）"
        Label2.Text = S1 & "收件人：" & S & "人"
    End Sub
    Public Function FZname(ByVal S As String) As String
        Dim X As String
        FZname = ""
        If InStr(S, "|") = 0 Then Exit Function
        ' For "A|B|C", X becomes "B|C" and the result is "C".
        X = Strings.Right(S, Len(S) - InStr(S, "|"))
        If InStr(X, "|") = 0 Then Exit Function
        FZname = Strings.Right(X, Len(X) - InStr(X, "|"))
    End Function
#Disable Warning IDE1006 ' 命名样式
    Public Function SJRname(ByRef S As String) As String
#Enable Warning IDE1006 ' 命名样式
        Dim Y As String, X As String
        Y = ""
        If Strings.Left(S, 4) <> "收件人：" Then
            If InStr(S, "|") <> 0 Then
                X = Strings.Right(S, Len(S) - InStr(S, "|"))
                If InStr(X, "|") = 0 Then
                    Y = S
                Else
                    ' For "A|B|C", the length is 2 + 2 - 1 = 3, giving "A|B"; with a single bar
                    ' the whole line is kept.
                    Y = Strings.Left(S, InStr(S, "|") + InStr(X, "|") - 1)
                End If
            End If
        End If
        SJRname = Y
    End Function
    Public Sub FileToSJRSZ()
        ' Slot 0 stays empty, so lines start at index 1; a missing file leaves just that slot.
        ReDim SJRSZ(0)
        If Dir(DataPath & "\无障碍发短信.txt", vbNormal) = "" Then Exit Sub
        FileOpen(1, DataPath & "\无障碍发短信.txt", OpenMode.Input)
        Do While Not EOF(1)
            ReDim Preserve SJRSZ(UBound(SJRSZ) + 1)
            SJRSZ(UBound(SJRSZ)) = LineInput(1)
        Loop
        FileClose(1)
    End Sub
    Public Sub SJRSZtoFile()
        Dim UP As Integer, i As Integer
        FileOpen(1, DataPath & "\无障碍发短信.txt", OpenMode.Output)
        UP = UBound(SJRSZ)
        ' Starts at 1 to match FileToSJRSZ; the file is overwritten.
        For i = 1 To UP
            PrintLine(1, SJRSZ(i))
        Next
        FileClose(1)
    End Sub

    Private Sub Command2_Click(ByVal a As Object, ByVal B As EventArgs) Handles Command2.Click
        Dim A1 As New SJRFZ
        A1.Instance(Me)
        A1.Show()
        Me.Visible = False
    End Sub

    Private Sub Command8_Click(ByVal a As Object, ByVal B As EventArgs) Handles Command8.Click
        Me.Close()
    End Sub

    Private Sub List1_DoubleClick(ByVal a As Object, ByVal B As EventArgs) Handles List1.DoubleClick
        Command1_Click(Command1, New EventArgs())
    End Sub

    Private Sub Command1_Click(ByVal a As Object, ByVal B As EventArgs) Handles Command1.Click
        ' Walking backwards keeps the remaining indices valid after each RemoveAt.
        For i = List1.Items.Count - 1 To 0 Step -1
            If List1.GetSelected(i) Then List1.Items.RemoveAt(i)
        Next
        显示收件人数量()
    End Sub

    Private Sub Button1_Click(ByVal a As Object, ByVal B As EventArgs) Handles Button1.Click
        AddInShared.SharedHelpers.SelectAllListItems(Me)
    End Sub

End Class
