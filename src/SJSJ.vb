Imports Microsoft.Office.Core

Partial Public Class SJSJ
    Inherits System.Windows.Forms.Form

    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Dim boolClose As Boolean

    Private Sub SJSJ_FormClosing(sender As Object, e As FormClosingEventArgs)
        boolClose = True
    End Sub

    ''' <summary>
    ''' True locks the controls while a task runs; the default unlocks them.
    ''' </summary>
    Private Sub TglzEnable(Optional boolStart As Boolean = False)
        Me.Enabled = Not boolStart
        ContextMenuStrip1.Enabled = Not boolStart
        Me.Frame1.Enabled = Not boolStart
    End Sub

    Private Sub Csh_Click(sender As Object, e As EventArgs)
        Call 初始化()
    End Sub

    Public Function V(ByVal R As Microsoft.Office.Interop.Excel.Range)
        ' Error cells read as blank, the same as empty ones.
        If IsEmptyValue(R.Value) = True Or TypeName(R.Value) = "Error" Then
            V = vbEmpty
        Else
            V = R.Value
        End If
    End Function

    Sub ErrSZ(ByRef R As Microsoft.Office.Interop.Excel.Range, ByRef S As String)
        R.Interior.ColorIndex = 4
        If void(R) = "" Then
            R.AddComment()
            ' Only a newly added comment is resized: half height, double width, anchored at the
            ' top-left.
            R.Comment.Shape.ScaleHeight(0.5, MsoTriState.msoFalse, MsoScaleFrom.msoScaleFromTopLeft)
            R.Comment.Shape.ScaleWidth(2, MsoTriState.msoFalse, MsoScaleFrom.msoScaleFromTopLeft)
        End If

        ' Runs on every call, replacing any text the comment already holds.
        R.Comment.Text("常 转 字符串(时间戳)" & S)
    End Sub

End Class
