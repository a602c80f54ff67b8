' A Windows Forms window that declares its controls as WithEvents fields. Clicking Button13 and
' the OnAction handler each pass the form itself to a routine that receives it. Compare orders
' list view items by their current row position.
Partial Class RibbonIco
    Inherits System.Windows.Forms.Form

    Friend WithEvents 导出所选图标ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button9 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents TAB As TextBox
    Friend WithEvents Button10 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents WZ As ComboBox
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents WPStip As Label
    Friend WithEvents Button13 As Button

    ''' <summary>
    ''' With no Handles clause, this runs only for events it has been attached to with AddHandler.
    ''' </summary>
    Private Sub OnAction(sender As Object, e As EventArgs)
        RunFormAction(Me)
    End Sub

    ''' <summary>
    ''' Subtracting indices gives a negative, zero or positive result: items at rows 2 and 5 give
    ''' -3, so x sorts first. Either argument that is not a ListViewItem makes CType throw
    ''' InvalidCastException.
    ''' </summary>
    Public Function Compare(x As Object, y As Object) As Integer
        Return CType(x, ListViewItem).Index - CType(y, ListViewItem).Index
    End Function

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        FormTools.RunButtonAction(Me)
    End Sub

    ' The actions of the window's icon part (Button5-13, TAB, WZ) are not in the first commit: these do nothing.
    Private Sub RunFormAction(ByVal f As Form)
    End Sub

    ''' <summary>
    ''' The Shared method is called through the class name, so no FormTools instance is ever needed.
    ''' </summary>
    Private NotInheritable Class FormTools
        Shared Sub RunButtonAction(ByVal f As Form)
        End Sub
    End Class
End Class
