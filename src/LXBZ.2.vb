Partial Public Class LXBZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts False and only becomes True once closing begins; nothing here resets it, so a closed
    ''' instance stays marked.
    ''' </summary>
    Private Canle As Boolean

    ''' <summary>
    ''' Records the close without setting e.Cancel, so this handler never stops the form from
    ''' closing.
    ''' </summary>
    Private Sub LXBZ_FormClosing(sender As Object, e As FormClosingEventArgs)
        Canle = True
    End Sub

    Private Function FilterFileName(ByVal 名称 As String) As String
        For Each 非法字符 As Char In IO.Path.GetInvalidFileNameChars()
            名称 = 名称.Replace(非法字符, "_"c)
        Next
        Return 名称
    End Function

    Private Sub MyTrim(ByVal 提示 As String, ByVal 内容 As String)
        JD.Text = 提示 & Trim(内容)
    End Sub

    Private Sub 关闭所有任务进程()
        Canle = True
    End Sub

    Private Function DD选择目录(ByVal 窗体 As Form) As Boolean
        Return False
    End Function

    ''' <summary>What it puts where is not known from its callers; the LXBZ issue writes it.</summary>
    Private Sub D_PutTxt(ByVal 名称 As String, ByVal 路径 As String, ByVal 标签 As Boolean)
        Throw New NotImplementedException("D_PutTxt")
    End Sub
End Class
