Partial Public Class PLXGWJM
    Inherits System.Windows.Forms.Form

    Public WithEvents Label31 As Label
    Public WithEvents tDZB As TextBox
    Public WithEvents Label44 As Label
    Public WithEvents Button5 As Button
    Public WithEvents CheckBox1 As CheckBox
    Public WithEvents CheckBox2 As CheckBox

#Region "通用函数"
    Dim Cancel As Object
    Public Function WJM(ByRef FileName As String) As String
        Dim I As Integer

        WJM = ""
        I = Len(FileName)
        Do While I >= 1

            ' Scanning from the end finds the last dot, so "a.b.txt" gives "a.b" and "file." gives
            ' "file".
            If Mid$(FileName, I, 1) = "." Then
                WJM = Strings.Left(FileName, I - 1)
                Exit Do
            Else
                I = I - 1
            End If
        Loop

        ' With no dot the whole name is returned. A name whose only dot is its first character,
        ' such as ".cfg", also lands here, because the text before the dot is empty.
        If WJM = "" Then
            WJM = FileName
        End If
    End Function
    Public Function KZM(ByRef FileName As String) As String
        Dim I As Integer

        KZM = ""
        I = Len(FileName)
        Do While I >= 1
            ' Takes the text after the last dot: "a.b.txt" gives "txt", while "file." and a name
            ' without a dot give "".
            If Mid$(FileName, I, 1) = "." Then
                KZM = Strings.Right(FileName, Len(FileName) - I)
                Exit Do
            Else
                I = I - 1
            End If
        Loop
    End Function
#End Region

#Region "窗体程序"


    Private Sub PLXGWJM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim TempStr As String
        Me.Icon = GetFormIcon(Me)
        ' Val yields 0 for an empty or non-numeric setting, so the first tab is shown.
        Me.TabWJJ.SelectedIndex = CInt(Val(ReadSetting("356766")))
        TempStr = ReadSetting("8466")
        If TempStr <> "" Then
            ' A saved folder is restored only if it still exists.
            If AppGlobals.Helper.PathExists(TempStr) Then
                Me.tDZB.Text = TempStr
            End If
        End If
        Cancel = False
    End Sub

    Private Sub TabWJJ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Cancel = False Then

            WriteSetting("356766", CStr(Me.TabWJJ.SelectedIndex))

        End If

    End Sub

    Private Sub Achk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An indeterminate state leaves the panel as it was.
        If Me.Achk.CheckState = CheckState.Unchecked Then
            Me.Picture1.Visible = False
        End If
        If Me.Achk.CheckState = CheckState.Checked Then
            Me.Picture1.Visible = True
        End If
    End Sub

    Private Sub CloseMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub HelpMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowHelp(Me)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        StartRename(Me)
    End Sub

    Private Sub QuitMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Form_Click(sender As Object, e As EventArgs)

    End Sub


#End Region




End Class
