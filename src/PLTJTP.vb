' A settings form for importing pictures into slides, where each option is saved through
' WriteSetting as soon as it changes. The start button can ask for confirmation before handing off
' through qkdy_Click to HzkToolStripMenuItem_Click. The bq flag, shared by both settings handlers,
' makes them return before saving anything. The helper bIbox tests whether a control is both
' visible and enabled, and that result decides which branches run.
Partial Public Class PLTJTP
    Inherits System.Windows.Forms.Form

    Friend WithEvents bClearML As System.Windows.Forms.Button
    Public WithEvents DRTP_TPWZ As System.Windows.Forms.ComboBox
    Public WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents tML As System.Windows.Forms.ComboBox
    Friend WithEvents DRTP_cZML As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 清除所有文件夹记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DRTP_DBDR As System.Windows.Forms.CheckBox
    Friend WithEvents DRTP_ZBDR As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button

    Dim Had_Sort_Pic As Boolean
    ''' <summary>
    ''' While bq is True, both settings handlers exit at once, so changes made to their controls are
    ''' not saved. bC decides whether the start button asks its question first.
    ''' </summary>
    Dim bC, bq As Boolean


    Private Sub DRTP_ZSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If bC Then
            ' Only a Yes answer changes anything. A No answer still goes on to start the import,
            ' because qkdy_Click runs either way.
            If MsgBox("", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "提示") = MsgBoxResult.Yes Then
                Had_Sort_Pic = True
            End If
        End If
        qkdy_Click(Me)
    End Sub


    ''' <summary>
    ''' The text after the last backslash. For example, "C:\pic\a.jpg" gives "a.jpg".
    ''' </summary>
    Public Shared Function GetFileName(ByRef sFileName As String)
        Dim k As Integer
        Dim s As String
        s = ""
        k = Len(sFileName)
        ' The scan runs from the end, so the last backslash is found first: "C:\a\b.jpg" gives
        ' "b.jpg", not "a\b.jpg".
        Do While k >= 1
            If Mid(sFileName, k, 1) = "\" Then
                s = Mid(sFileName, k + 1)
                Exit Do
            End If
            k = k - 1
        Loop
        ' With no backslash, or only a trailing one, the whole input comes back unchanged. Empty
        ' input returns "".
        If s = "" Then
            s = sFileName
        End If
        Return s
    End Function

    Private Sub OrderHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        MsgBox("'横向顺序'是指幻灯片的序号是从左到右横向增加、移动的。例如拼EXCEL必备工具箱2012Plus+，先拼第一行，再转到第二行最左边，接着从左往右一次拼好，这就是EXCEL必备工具箱2012Plus+，-高级选项-横向顺序的整理方式。""纵向顺序""是指幻灯片的序号是从上到下纵向增加、移动的。", MsgBoxStyle.Information, "提示")
    End Sub


    Private Sub ShowPictureFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The folder opens only while this form is visible and enabled.
        If bIbox(Me) Then
            OpenPictureFolder(DRTP_ICO.Text, 0)
        End If
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub DRTP_DTML(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTP_TPWZ.SelectedIndexChanged
        If bq Then Exit Sub
        ' The icon path is cleared only when DRTP_MHPP is usable, Option5 is checked and the path
        ' is not empty. The position text is saved on the next lines in every case.
        If bIbox(DRTP_MHPP) And Option5.Checked Then
            If DRTP_ICO.Text <> "" Then
                MsgBox("受幻灯片内无边框图片的影响，""贴边缘""功能已禁用。如果想要启用，请将已设置为""无边框""的图片全部撤消设置。", MsgBoxStyle.Information, "提示")
                DRTP_ICO.Text = ""
            End If
        End If
        WriteSetting("DRTP_TPWZ", DRTP_TPWZ.Text)
    End Sub

    Private Sub DRTP_BCSZML_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tUpDownBlank.TextChanged
        If bq Then Exit Sub
        Dim s1 As String
        s1 = CStr(tUpDownBlank.Text)
        ' Negative numbers are saved as "", so "-3" is stored as "" and "5" as "5". Text that is
        ' not a number, such as "abc", is saved as typed.
        If IsNumeric(s1) AndAlso CDbl(s1) < 0 Then
            s1 = ""
        End If
        WriteSetting("DRTP_XSFBL", s1)

    End Sub

    ''' <summary>Starts the import: the batch picture import dialog takes over from these settings.</summary>
    Private Sub qkdy_Click(ByVal f As Form)
        ' The form is passed as the sender, with empty event arguments.
        HzkToolStripMenuItem_Click(f, EventArgs.Empty)
    End Sub

    ''' <summary>Whether a control (or this form) is shown and usable.</summary>
    Private Function bIbox(ByVal c As Control) As Boolean
        Return c.Visible AndAlso c.Enabled
    End Function

    ''' <summary>Opens the picture folder.</summary>
    Private Sub OpenPictureFolder(ByVal folder As String, ByVal mode As Integer)
        ' Explorer gets the folder text as its argument and opens that location.
        Process.Start("explorer.exe", folder)
    End Sub
End Class
