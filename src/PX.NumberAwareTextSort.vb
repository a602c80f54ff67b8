' Holds a form's event handlers and a shared routine that sorts a string array in ascending order,
' ranking embedded numbers by value rather than character by character. The sort compares each
' pair with Val on the whole strings. It then compares the parts after a shared non-digit prefix,
' found by 非数字前缀长度, and finally falls back to plain string comparison. Other handlers toggle
' Text1, show a help box on range syntax, close the form, or retitle it and keep it topmost on
' double-click.
Partial Public Class PX
    Inherits System.Windows.Forms.Form

    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Command5 As System.Windows.Forms.Button

    Private Sub Option2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option2.CheckedChanged
        ' sender is read late-bound. Text1 follows Option1 only when Option2 becomes checked, and
        ' unchecking changes nothing.
        If sender.Checked Then
            If Option1.Checked Then
                Text1.Enabled = True
            Else
                Text1.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Exchange sort in place: each pair with i&lt;J swaps when SZ(i) should follow SZ(J). For
    ''' "a10" and "a9", Val gives 0 for both, so the shared prefix "a" is stripped; then 10&gt;9, so
    ''' they swap.
    ''' </summary>
    Public Shared Sub 支持带数字的文本数组升序排序(ByRef SZ() As String)
        Dim 临时变量1 As String = ""
        Dim 临时变量2 As String = ""
        Dim 临时变量3 As String = ""
        Dim T1 As Boolean = False
        Dim i&, J&, m&
        For i = 0 To UBound(SZ, 1)
            For J = i + 1 To UBound(SZ, 1)
                T1 = False
                临时变量2 = SZ(i)
                临时变量3 = SZ(J)
                ' Val reads only a leading number, so this step puts "12b" after "3a". Text
                ' without a leading number scores 0.
                If Val(临时变量2) > 0 Or Val(临时变量3) > 0 Then
                    If Val(临时变量2) > Val(临时变量3) Then T1 = True
                End If
                If Not T1 Then
                    m = 非数字前缀长度(临时变量2)
                    If m > 0 Then
                        If Strings.Left(临时变量2, m) = Strings.Left(临时变量3, m) Then '比较前面的非数字部分
                            临时变量2 = Strings.Right(临时变量2, Len(临时变量2) - m)
                            临时变量3 = Strings.Right(临时变量3, Len(临时变量3) - m)
                            If Val(临时变量2) > Val(临时变量3) Then T1 = True
                        End If
                    End If
                End If
                ' Equal values fall back to string comparison, made on the stripped remainders
                ' when a prefix matched.
                If Not T1 AndAlso Val(临时变量2) = Val(临时变量3) AndAlso 临时变量2 > 临时变量3 Then T1 = True
                If T1 Then
                    临时变量1 = SZ(i)
                    SZ(i) = SZ(J)
                    SZ(J) = 临时变量1
                End If
            Next
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    Private Sub Option1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Option1.Checked = True

    End Sub


    Private Sub Option3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        option4.Checked = True

    End Sub


    Private Sub Command6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        MsgBox("自定义区域输入格式：" & vbLf & _
        " A1:A2      范围区域（从A1到A2）" & vbLf & _
        "A1:C2,B6:M9 不连续的多个区域" & vbLf & _
      "A:A         A列 A:C A至C列 " & vbLf & _
      "1:1 1:125   第1行 第1至1:125行" & vbLf & _
      "A1          单元格A1" & vbLf & _
      "B3：E8      矩形 " & vbLf & _
"1:2         1至2行 (表示输入命令后A1和A2自动选取到整行)", MsgBoxStyle.OkOnly)
    End Sub

    Private Sub PX_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        ' Double-clicking retitles the window and, through set_, keeps it above other windows.
        Me.Text = "Microsoft Excel"
        set_(Me)
    End Sub

    ''' <summary>Length of the text before its first digit.</summary>
    Private Shared Function 非数字前缀长度(ByVal s As String) As Integer
        Dim i As Integer = 0
        ' Returns Len(s) when there is no digit, so "abc" gives 3 and "ab12" gives 2.
        Do While i < Len(s) AndAlso Not Char.IsDigit(s(i))
            i += 1
        Loop
        Return i
    End Function

    Private Sub set_(ByVal f As Form)
        f.TopMost = True
    End Sub
End Class
