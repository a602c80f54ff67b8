' Extracts or removes classes of characters from the text of selected Excel cells. Button2_Click
' takes the class from the first checked of RadioButton1-5 and backs up the selection. It then
' rewrites each non-formula cell with 字符处理 and records an undo step. 字符处理 walks the text one
' character at a time, tests each character with Like patterns, and inserts the separator between
' runs. The form also restores and saves its selected tab through ReadSetting and WriteSetting,
' and 未重复 decides whether a tab change is saved.
Imports Microsoft.Office.Interop
Partial Public Class QZFQZF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While False, each tab change is written to the settings; Load sets it False.
    ''' </summary>
    Dim 未重复 As Boolean

    ''' <summary>The classes of characters 字符处理 keeps or removes (its LX).</summary>
    Private NotInheritable Class 具体操作
        Public Const 数字全角 As String = "数字全角", 汉字全角 As String = "汉字全角", 数字和汉字全角 As String = "数字和汉字全角", 替换 As String = "替换", 斜体 As String = "斜体"
    End Class

    Private NotInheritable Class 页码
        Public Const 前缀后缀 As String = "前缀后缀"
    End Class

    ' Like patterns of the classes: half-width digits, Chinese characters, digits; a minus sign or decimal point
    ' counts with the number it stands before.
    Private Const 半角数字 As String = "[0-9]", 半角汉字 As String = "[一-龥]", 模式4 As String = "#", 模式5 As String = "#"
    Private Const 符号1 As String = "-", 符号2 As String = "."

    ''' <summary>Where the dialog opens: the middle of the screen's working area.</summary>
    Private Function 窗口位置(ByVal f As Form) As Point
        Dim area = Screen.PrimaryScreen.WorkingArea
        ' Integer division centres the form; for example, a 1920-wide area at Left 0 and a
        ' 400-wide form give X = 760.
        Return New Point(area.Left + (area.Width - f.Width) \ 2, area.Top + (area.Height - f.Height) \ 2)
    End Function

    ''' <summary>Runs 字符处理 on each text of the selection: the class picked by RadioButton1-5, kept (RadioButton6) or removed, runs joined by ComboBox1's text.</summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim i = Array.FindIndex({RadioButton1, RadioButton2, RadioButton3, RadioButton4, RadioButton5}, Function(b) b.Checked)
        ' With none of the five checked, LX is empty and no character matches, so keep mode yields
        ' an empty string and remove mode returns the text unchanged.
        Dim LX = If(i < 0, "", {具体操作.数字全角, 具体操作.汉字全角, 具体操作.数字和汉字全角, 具体操作.替换, 具体操作.斜体}(i))
        Dim rng As Excel.Range = 取有效区域(GetSelection(Nothing))
        If rng Is Nothing Then Exit Sub
        ' The backup is taken before any cell is written; formula cells are skipped by the loop.
        BackupRange(rng, 0)
        For Each R As Excel.Range In rng
            If Not R.HasFormula Then R.Value = 字符处理(R, LX, RadioButton6.Checked, ComboBox1.Text)
        Next
        SaveUndo("QZFQZF")
    End Sub
    Private Sub QZFQZF_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Location = 窗口位置(Me)
        ' Val gives 0 for an empty or non-numeric setting, so the first tab is the default.
        TabControl1.SelectedIndex = CInt(Val(ReadSetting(页码.前缀后缀)))

        未重复 = False

    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Close()
    End Sub
    Function 字符处理(R As Excel.Range, LX As String, IsQZF As Boolean, JGF As String) As String
        Dim ss, t, 字符, t600 As String
        Dim n As Integer
        Dim 重复, rsFSed As Boolean
        Dim ZF As String
        Dim CDS As Integer
        ss = ""
        t = ""
        字符 = ""
        t600 = ""
        rsFSed = False
        ' An empty cell or a lone minus sign becomes an empty string.
        If IsNothing(R.Value) Or CStr(R.Value) = "-" Then
            Return ""
        End If
        ss = CStr(R.Value)
        ZF = LX
        Select Case ZF
            Case 具体操作.数字全角
                t600 = 半角数字
            Case 具体操作.汉字全角
                t600 = 半角汉字
            Case 具体操作.数字和汉字全角
                t600 = 半角汉字
            Case 具体操作.替换
                t600 = 模式4
            Case 具体操作.斜体
                t600 = 模式5
        End Select
        CDS = Len(ss)
        For n = 1 To CDS
            重复 = False
            字符 = Mid(ss, n, 1)
            ' For 数字和汉字全角 the pattern covers Chinese characters and the second test adds digits.
            If 字符 Like t600 Or (LX = 具体操作.数字和汉字全角 And 字符 Like 半角数字) Then
                重复 = True
            End If
            ' A minus sign or decimal point joins the run only when the next character is a digit,
            ' and never at the end of the text; in "x-3.5" both signs count, so keeping gives
            ' "-3.5".
            If LX = 具体操作.斜体 And (字符 = 符号1 Or 字符 = 符号2) Then
                If n = 1 Then
                    If Len(ss) = 1 Then
                        重复 = False
                    Else
                        If Mid(ss, 2, 1) Like 模式4 Then
                            重复 = True
                        Else
                            重复 = False
                        End If
                    End If
                ElseIf n = Len(ss) Then
                    重复 = False
                Else
                    If Mid(ss, n + 1, 1) Like 模式4 Then
                        重复 = True
                    Else
                        重复 = False
                    End If
                End If
            End If
            ' The previous-state flag starts as the first character's own state, so no separator
            ' is written before position 1.
            If n = 1 Then
                rsFSed = 重复
            End If
            If IsQZF Then
                If 重复 Then t = t & 字符
                ' In keep mode one separator follows each matching run that ends; "ab12cd3"
                ' keeping digits with "," gives "12,3".
                If n > 1 Then If Not 重复 Then If rsFSed Then t = t & JGF
            Else
                If Not 重复 Then t = t & 字符
                ' In remove mode a separator marks the start of each matching run; "ab12cd3"
                ' removing digits with "," gives "ab,cd,", which is trimmed below to "ab,cd".
                If n > 1 Then If 重复 Then If Not rsFSed Then t = t & JGF
            End If
            rsFSed = 重复
        Next
        ' Drops one trailing separator left by a run that closed the text, but only when text
        ' comes before it.
        If Len(JGF) > 0 AndAlso Len(t) > Len(JGF) AndAlso Strings.Right(t, Len(JGF)) = JGF Then
            t = Strings.Left(t, Len(t) - Len(JGF))
        End If

        Return t

    End Function
    ''' <summary>
    ''' Runs when R2 changes but tests R3: a checked R3 turns CheckBox1 on and enables its groups,
    ''' otherwise related options are disabled and CheckBox2 cleared.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles R2.CheckedChanged
        If R3.Checked Then
            CheckBox1.Checked = True
            cAllBlank.Enabled = True
            GroupBox5.Enabled = True
            GroupBox1.Enabled = True
            Exit Sub
        End If
        cHLGS.Enabled = False
        ChkBlankStr.Enabled = False
        CheckBox2.Checked = False
        GroupBox1.Enabled = False
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

        If Not 未重复 Then
            ' The index is stored as text, which Load reads back with Val.
            WriteSetting(页码.前缀后缀, CStr(TabControl1.SelectedIndex))
        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Close()

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Close()
    End Sub
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click

        Close()

    End Sub
    ''' <summary>
    ''' Changing either number box selects R2_2.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles R2N1.ValueChanged, R2N2.ValueChanged
        R2_2.Checked = True
    End Sub
    Private Sub R2M2_ValueChanged(sender As Object, e As EventArgs) Handles R4N1.ValueChanged

        R4.Checked = True

    End Sub
    Private Sub R4N1_ValueChanged(sender As Object, e As EventArgs) Handles R4N1.ValueChanged
        R4.Checked = True
    End Sub
    ''' <summary>
    ''' Typing in R6S1 selects R6.
    ''' </summary>
    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles R6S1.TextChanged

        R6.Checked = True

    End Sub
    Private Sub RadioButton10_选中(sender As Object, e As EventArgs) Handles RadioButton10.Click
        RadioButton10.Checked = True
    End Sub
    Private Sub RadioButton11_选中(sender As Object, e As EventArgs) Handles RadioButton11.Click
        RadioButton11.Checked = True
    End Sub
End Class
