''' <summary>
''' Form that reads five numbers, computes a linear interpolation from them and shows it to two
''' decimals, with two buttons that close it.
''' </summary>
Public Class CZJS
    Private Sub CZJS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
    End Sub
    Private Sub Frame2_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Frame2.Enter
    End Sub
    Private Sub Command2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Command2.Click
        Me.Close()
    End Sub
    Private Sub Command1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Command1.Click
        Try
            ' Val turns blank or non-numeric text into 0, so empty boxes count as zero.
            Dim Bvalue As Object = Val(text1.Text)
            Dim c, Aa, Azz, Bb
            Dim Bzz As Double
            Aa = Val(Text2.Text)
            Azz = Val(Text3.Text)
            Bb = Val(Text4.Text)
            Bzz = Val(Text5.Text)
            ' Equal Text3 and Text5 would make the divisor below zero, so the user is warned and
            ' nothing is written.
            If Azz - Bzz = 0 Then
                MsgBox("格数相加不等于总尺寸。", vbCritical, "错误h:")
                Exit Sub
            End If
            ' Example: text1=10, Text2=4, Text3=8, Text4=6, Text5=2 gives 10 - 2/6*6 = 8, shown as
            ' "8.00".
            c = Bvalue - (Azz - Bb) / (Azz - Bzz) * (Bvalue - Aa)
            Text6.Text = Format(c, "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Frame1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Frame1.Enter
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        CloseForm(Me)
    End Sub
End Class
