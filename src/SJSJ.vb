Imports Microsoft.Office.Core

Partial Public Class SJSJ
    Inherits System.Windows.Forms.Form

    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Dim boolClose As Boolean

    Private Sub SJSJ_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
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

    Private Sub Csh_Click(sender As Object, e As EventArgs) Handles Csh.Click
        Call 初始化()
    End Sub

    Public Function V(ByVal R As Microsoft.Office.Interop.Excel.Range)
        ' Error cells read as blank, the same as empty ones. Interop gives an error value as an
        ' Integer, while numbers arrive as Double.
        If IsEmptyValue(R.Value) = True Or TypeOf R.Value Is Integer Then
            V = vbEmpty
        Else
            V = R.Value
        End If
    End Function

    Sub ErrSZ(ByRef R As Microsoft.Office.Interop.Excel.Range, ByRef S As String)
        R.Interior.ColorIndex = 4
        If GetCommentText(R) = "" Then
            R.AddComment()
            ' Only a newly added comment is resized: half height, double width, anchored at the
            ' top-left.
            R.Comment.Shape.ScaleHeight(0.5, MsoTriState.msoFalse, MsoScaleFrom.msoScaleFromTopLeft)
            R.Comment.Shape.ScaleWidth(2, MsoTriState.msoFalse, MsoScaleFrom.msoScaleFromTopLeft)
        End If

        ' Runs on every call, replacing any text the comment already holds.
        R.Comment.Text("常 转 字符串(时间戳)" & S)
    End Sub

    ''' <summary>The header row whose cells name what to collect (oSZrow).</summary>
    Private ReadOnly Property TitleRow As Integer
        Get
            Return CInt(oSZrow.Value)
        End Get
    End Property

    ''' <summary>The first collected column (oSZcol's letter); the columns before it hold book, sheet and path.</summary>
    Private ReadOnly Property StartCol As Integer
        Get
            Return oSZcol.SelectedIndex + 1
        End Get
    End Property

    ''' <summary>Puts the header row and the first collected column back to where a new form starts.</summary>
    Private Sub 初始化()
        oSZrow.Value = 1
        oSZcol.SelectedIndex = 2
    End Sub

    ''' <summary>True when the text is a cell address that a sheet can read.</summary>
    Private Function DzTEST(ByVal address As String) As Boolean
        Try
            Return CType(ExcelApp.ActiveSheet, Excel.Worksheet).Range(address) IsNot Nothing
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
