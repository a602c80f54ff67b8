' Narrows a list of file paths by name keywords and extension lists taken from the form's text
' boxes, checks names for characters that Windows forbids in file names, and keeps option check
' boxes in step with their text boxes. Each filter text box turns its paired check box on while it
' has text, and 筛选文件 applies only the stages whose check box is checked. The pairs
' ChangeKZM/CheckBox1 and Check2/CheckBox2 are kept mutually exclusive by their CheckedChanged
' handlers, while the tKZM and EXT text handlers pick the first of each pair by default.
Partial Public Class PLXGWJM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Narrows hm in place through up to four stages run in order: keep names containing tBH's
    ''' text, drop names containing tBBH's text, keep listed extensions, drop listed extensions.
    ''' Each stage sees only what earlier stages left. If a checked stage has an empty box, it shows
    ''' a message and returns at once, leaving earlier removals in place and skipping later stages.
    ''' </summary>
    Private Sub 筛选文件(ByRef hm As List(Of String))
        Dim kzm As String = ""
        Dim gjc As String = ""
        Dim i As Integer
        If Cbh.Checked Then
            gjc = tBH.Text
            If gjc = "" Then
                MsgBox("", MsgBoxStyle.Information, "")
                tBH.Focus()
                Exit Sub
            End If
            ' Walks backwards so RemoveAt never shifts an index not yet visited. The match is
            ' case-sensitive and is made against the string FileNameFromPath returns, not the
            ' whole path.
            For i = hm.Count - 1 To 0 Step -1
                If InStr(AddInShared.SharedHelpers.FileNameFromPath(hm(i)), gjc, CompareMethod.Binary) = 0 Then
                    hm.RemoveAt(i)
                End If
            Next
        End If
        If Cbbh.Checked Then
            gjc = tBBH.Text
            If gjc = "" Then
                MsgBox("", MsgBoxStyle.Information, "")
                tBBH.Focus()
                Exit Sub
            End If
            For i = hm.Count - 1 To 0 Step -1
                If InStr(AddInShared.SharedHelpers.FileNameFromPath(hm(i)), gjc, CompareMethod.Binary) > 0 Then
                    hm.RemoveAt(i)
                End If
            Next
        End If
        If cKZMs.Checked Then
            gjc = tKZMs.Text
            ' Full-width commas are accepted as separators, and entries are uppercased to match
            ' the uppercased KZM result. Entries are not trimmed, so "jpg, png" yields "JPG" and "
            ' PNG", and the second only equals a value that starts with a space.
            gjc = gjc.Replace("，", ",")
            gjc = gjc.ToUpper
            Dim kzms() As String = gjc.Split(New Char() {","c})
            If gjc = "" Then
                MsgBox("", MsgBoxStyle.Information, "")
                tKZMs.Focus()
                Exit Sub
            End If
            For i = hm.Count - 1 To 0 Step -1
                kzm = Me.KZM(hm(i)).ToUpper
                ' Whole-entry equality, not substring: with the list "JPG,PNG", a KZM result of
                ' "JPEG" is removed.
                If Not kzms.Contains(kzm) Then
                    hm.RemoveAt(i)
                End If
            Next
        End If
        If cNoKZMs.Checked Then
            gjc = tNoKZMs.Text
            gjc = gjc.Replace("，", ",")
            gjc = gjc.ToUpper
            Dim noKzms() As String = gjc.Split(New Char() {","c})
            If gjc = "" Then
                MsgBox("", MsgBoxStyle.Information, "")
                tNoKZMs.Focus()
                Exit Sub
            End If
            For i = hm.Count - 1 To 0 Step -1
                kzm = Me.KZM(hm(i)).ToUpper
                If noKzms.Contains(kzm) Then
                    hm.RemoveAt(i)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns False as soon as any character is one of \ / : * ? " &lt; &gt; |, which Windows
    ''' disallows in file names; an empty string returns True because the loop never runs.
    ''' </summary>
    Private Function 名称合法(ByVal mc As String) As Boolean
        Dim i As Integer
        名称合法 = True
        For i = 1 To Len(mc)
            If InStr("\/:*?""<>|", Mid(mc, i, 1), CompareMethod.Binary) > 0 Then
                名称合法 = False
                Exit Function
            End If
        Next
    End Function

    Private Sub tKZM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tKZM.TextChanged
        ' Empty text clears both choices; otherwise ChangeKZM is checked only when neither is, so
        ' an earlier pick of CheckBox1 survives further typing.
        If tKZM.Text = "" Then
            ChangeKZM.Checked = False
            CheckBox1.Checked = False
        Else
            If Not ChangeKZM.Checked Then
                If Not CheckBox1.Checked Then
                    ChangeKZM.Checked = True
                End If
            End If
        End If
    End Sub

    Private Sub tBH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tBH.TextChanged
        ' The check box mirrors whether the box has text, but it can still be checked by hand with
        ' an empty box, which is why 筛选文件 tests for empty text.
        If sender.Text <> "" Then
            Cbh.Checked = True
        Else
            Cbh.Checked = False
        End If
    End Sub

    Private Sub tNoBH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tBBH.TextChanged
        If sender.Text <> "" Then
            Cbbh.Checked = True
        Else
            Cbbh.Checked = False
        End If
    End Sub

    Private Sub tKZMs_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tKZMs.TextChanged
        If sender.Text <> "" Then
            cKZMs.Checked = True
        Else
            cKZMs.Checked = False
        End If
    End Sub

    Private Sub tNoKZMs_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tNoKZMs.TextChanged
        If sender.Text <> "" Then
            cNoKZMs.Checked = True
        Else
            cNoKZMs.Checked = False
        End If
    End Sub

    Private Sub 备用1(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub 备用2(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Text2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EXT.TextChanged
        ' Same rule as tKZM_TextChanged, for EXT, with Check2 as the default over CheckBox2.
        If EXT.Text = "" Then
            Check2.Checked = False
            CheckBox2.Checked = False
        Else
            If Not Check2.Checked Then
                If Not CheckBox2.Checked Then
                    Check2.Checked = True
                End If
            End If
        End If
    End Sub

    Private Sub ChangeKZM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangeKZM.CheckedChanged
        ' Together with CheckBox1_CheckedChanged, this lets at most one of the pair be checked;
        ' unchecking one never checks the other.
        If ChangeKZM.Checked Then
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            ChangeKZM.Checked = False
        End If
    End Sub

    Private Sub Check2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check2.CheckedChanged
        ' Pairs with CheckBox2_CheckedChanged the same way, so Check2 and CheckBox2 are never both
        ' checked.
        If Check2.Checked Then
            CheckBox2.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            Check2.Checked = False
        End If
    End Sub
End Class
