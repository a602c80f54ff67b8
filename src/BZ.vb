' Form whose tree view contents can be copied into the ExcelApp sheet, plus a helper that pulls
' text out of a file after a given marker. HQ walks every root node of TreeView1 and HQsub
' recurses into each node's children. Each node's text goes into column A, one row below the
' currently active cell, and that cell then becomes the active one. As a result the tree is
' written in pre-order, one node per row, with no indentation by depth.
Partial Public Class BZ
    Inherits System.Windows.Forms.Form

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel

    Private Function 获取行数据(ByVal 行 As String, ByVal 前缀 As String, ByVal 文件 As String) As String
        Dim result As String, str As String
        result = ""
        str = ""
        ' Uses the fixed file number 1, so no other file may be open under that number during this
        ' call.
        FileOpen(1, 文件, OpenMode.Input)
        ' LineInput drops line terminators, so all lines are joined into one string with no
        ' separators.
        Do While Not EOF(1)
            str = str & LineInput(1)
        Loop
        FileClose(1)
        If InStr(str, 行) > 0 Then
            ' Keeps what follows the first match of 行. Example: str "abXYcd" with 行 "XY" gives
            ' InStr 3, and 6-3-2=1 keeps only "d".
            str = Strings.Right(str, Len(str) - InStr(str, 行) - Len(行))
            str = Strings.Left(str, InStr(str, "") - 1)
            str = Strings.Right(str, Len(str) - InStr(str, "") - Len("") + 1)
            ' 前缀 is added only when 行 was found; otherwise the result stays empty.
            result = 前缀 & str
        End If
        Return result
    End Function

    Public Sub HQ()
        Dim 计数 As Integer
        Dim treenode As Object
        For Each treenode In TreeView1.Nodes
            计数 = ExcelApp.ActiveCell.Row
            ' Selecting through CallByName is late-bound, so a wrong member name fails only at run
            ' time.
            CallByName(ExcelApp.Cells(计数 + 1, 1), "Select", CallType.Method)
            ExcelApp.ActiveCell.Value = treenode.Text
            HQsub(treenode)
        Next
    End Sub

    Private Sub HQsub(ByVal treenode As Object)
        Dim 计数 As Integer
        Dim 子节点 As Object
        For Each 子节点 In treenode.Nodes
            计数 = ExcelApp.ActiveCell.Row
            CallByName(ExcelApp.Cells(计数 + 1, 1), "Select", CallType.Method)
            ExcelApp.ActiveCell.Value = 子节点.Text
            HQsub(子节点)
        Next
    End Sub

End Class
