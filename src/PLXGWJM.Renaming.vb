' A form that batch-renames the files of a chosen folder, or its subfolders when the folder tab is
' selected, optionally including deeper levels. Load restores the selected tab and the last folder
' from settings, and the tab handler and folder button write them back. Both DC_Click and
' StartRename get their items from 列出. StartRename splits each name with WJM and KZM, builds the
' new name from the selected SSTAB2 page, and moves the item within its own directory.
Partial Public Class PLXGWJM
    Inherits System.Windows.Forms.Form

    Public WithEvents Label31 As Label
    Public WithEvents tDZB As TextBox
    Public WithEvents Label44 As Label
    Public WithEvents Button5 As Button
    Public WithEvents CheckBox1 As CheckBox
    Public WithEvents CheckBox2 As CheckBox

#Region "通用函数"
    ''' <summary>
    ''' The tab handler saves the selection only while this compares equal to False; Load sets it to
    ''' False after restoring settings.
    ''' </summary>
    Dim Cancel As Object
    ''' <summary>
    ''' Scans back to the last dot and returns what precedes it: "a.b.txt" gives "a.b". If there is
    ''' no dot, or the dot is the first character (".txt"), the whole name is returned.
    ''' </summary>
    Public Function WJM(ByRef FileName As String) As String
        Dim I As Integer

        WJM = ""
        I = Len(FileName)
        Do While I >= 1

            If Mid$(FileName, I, 1) = "." Then
                WJM = Strings.Left(FileName, I - 1)
                Exit Do
            Else
                I = I - 1
            End If
        Loop

        If WJM = "" Then
            WJM = FileName
        End If
    End Function
    ''' <summary>
    ''' Returns the text after the last dot ("a.b.txt" gives "txt"), or "" when there is no dot or
    ''' the name ends with one.
    ''' </summary>
    Public Function KZM(ByRef FileName As String) As String
        Dim I As Integer

        KZM = ""
        I = Len(FileName)
        Do While I >= 1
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


    Private Sub PLXGWJM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim TempStr As String
        Me.Icon = GetFormIcon(Me)
        ' Val turns a missing or empty setting into 0, so the first tab is selected.
        Me.TabWJJ.SelectedIndex = CInt(Val(ReadSetting("356766")))
        TempStr = ReadSetting("8466")
        If TempStr <> "" Then
            ' A stored folder that no longer exists is ignored, leaving the box unchanged.
            If IO.Directory.Exists(TempStr) Then
                Me.tDZB.Text = TempStr
            End If
        End If
        Cancel = False
    End Sub

    Private Sub TabWJJ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabWJJ.SelectedIndexChanged
        If Cancel = False Then

            WriteSetting("356766", CStr(Me.TabWJJ.SelectedIndex))

        End If

    End Sub

    Private Sub Achk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Achk.CheckStateChanged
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

    ''' <summary>Picks the folder whose files (or folders) are renamed; it is kept for the next time.</summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        Dim ml As String = GetFolder("", tDZB.Text)
        ' An empty result leaves both the box and the stored setting untouched.
        If ml = "" Then Exit Sub
        tDZB.Text = ml
        WriteSetting("8466", ml)
    End Sub

    ''' <summary>The selected cells become the 对照表 (old name, new name per row).</summary>
    Private Sub Command4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Command4.Click
        ' The address has no $ signs and carries no sheet, so StartRename resolves it on whatever
        ' sheet is active then.
        DZBqy.Text = GetSelection(Me).Address(False, False)
    End Sub

    ''' <summary>Writes the names that 列出 gives down from the active cell and takes them with the next column as the 对照表.</summary>
    Private Sub DC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DC.Click
        Dim hm = 列出()
        Dim rng As Excel.Range = ExcelApp.ActiveCell
        For i = 0 To hm.Count - 1
            ' Old names go down the active cell's column. The column to its right is not written,
            ' so whatever it holds is read as the new names.
            rng.Offset(i, 0).Value = AddInShared.SharedHelpers.FileNameFromPath(hm(i))
        Next
        DZBqy.Text = rng.Resize(hm.Count, 2).Address(False, False)
    End Sub

    ''' <summary>The files of tDZB's folder (the folders on the folder tab), with chkZML those below it too, that 筛选文件 keeps.</summary>
    Private Function 列出() As List(Of String)
        Dim fw = If(chkZML.Checked, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly)
        ' Index 1 is the folder tab.
        Dim hm As New List(Of String)(If(TabWJJ.SelectedIndex = 1, IO.Directory.GetDirectories(tDZB.Text, "*", fw), IO.Directory.GetFiles(tDZB.Text, "*", fw)))
        筛选文件(hm)
        Return hm
    End Function

    ''' <summary>
    ''' Renames what 列出 gives by the page of SSTAB2: add text before/after, remove or keep a number of characters
    ''' at the front/end, replace, cut before/after a mark, or the 对照表 in DZBqy; ChangeKZM sets the extension.
    ''' Names that stay the same or are not valid are skipped; deeper folders go first.
    ''' </summary>
    Private Sub StartRename(ByVal f As PLXGWJM)
        Try
            With f
                Dim dzb As New Dictionary(Of String, String)
                If .SSTAB2.SelectedTab Is .TabPage2 Then
                    ' Column 1 of each row is the full old name with extension, and column 2 is
                    ' the new name. A repeated old name keeps the later row.
                    For Each r As Excel.Range In ExcelApp.ActiveSheet.Range(.DZBqy.Text).Rows
                        dzb(CStr(r.Cells(1, 1).Value)) = CStr(r.Cells(1, 2).Value)
                    Next
                End If
                Dim hm = .列出()
                ' Sorting and then reversing puts "C:\a\b" before "C:\a", so children are renamed
                ' before their parent and their listed paths stay valid.
                hm.Sort()
                hm.Reverse()
                For Each lj As String In hm
                    Dim mc As String = AddInShared.SharedHelpers.FileNameFromPath(lj)
                    ' Folder names are used whole, with no extension split.
                    Dim wj As String = If(.TabWJJ.SelectedIndex = 1, mc, .WJM(mc))
                    Dim kz As String = If(.TabWJJ.SelectedIndex = 1, "", .KZM(mc))
                    Dim n As Integer
                    Select Case .SSTAB2.SelectedTab.Name
                        Case "TabPage5"
                            wj = If(.RzjQD.Checked, .tZJZF.Text & wj, wj & .tZJZF.Text)
                        Case "TabPage6"
                            ' n is capped at the name length: "report" with 2 gives "port" from
                            ' the front or "repo" from the end, and with 10 gives "".
                            n = Math.Min(CInt(.nQC.Value), Len(wj))
                            wj = If(.RqcQD.Checked, Mid(wj, n + 1), Strings.Left(wj, Len(wj) - n))
                        Case "TabPage7"
                            wj = Replace(wj, .tTH1.Text, .tTH2.Text)
                        Case "TabPage8"
                            ' Left and Right return the whole name when the count exceeds its
                            ' length.
                            wj = If(.RblQD.Checked, Strings.Left(wj, CInt(.nBL.Value)), Strings.Right(wj, CInt(.nBL.Value)))
                        Case "TabPage9"
                            ' For "ab-cd" with mark "-", n is 3. Keeping from the mark gives
                            ' "-cd", otherwise Left(wj, 3) gives "ab-". If the mark is missing,
                            ' the name is unchanged.
                            n = InStr(wj, .tDW.Text)
                            If n > 0 Then wj = If(.rDWqm.Checked, Mid(wj, n), Strings.Left(wj, n + Len(.tDW.Text) - 1))
                        Case "TabPage2"
                            ' Table lookups use the full name with extension. The table value is
                            ' the complete new name, so the extension is dropped unless ChangeKZM
                            ' adds one.
                            If dzb.ContainsKey(mc) Then wj = dzb(mc) : kz = ""
                    End Select
                    If .ChangeKZM.Checked Then kz = .tKZM.Text
                    Dim xm As String = wj & If(kz = "", "", "." & kz)
                    ' Skips unchanged names, empty names and names that 名称合法 rejects.
                    If xm = mc OrElse xm = "" OrElse Not .名称合法(xm) Then Continue For
                    Dim xlj As String = IO.Path.Combine(IO.Path.GetDirectoryName(lj), xm)
                    If .TabWJJ.SelectedIndex = 1 Then IO.Directory.Move(lj, xlj) Else IO.File.Move(lj, xlj)
                Next
            End With
        Catch ex As Exception
            ' Any failure ends the whole loop, and items moved before it keep their new names.
            HandleError()
        End Try
    End Sub


#End Region




End Class
