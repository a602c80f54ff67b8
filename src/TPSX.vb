' A Windows Forms dialog whose WithEvents controls are wired to handlers through Handles clauses:
' Button8 closes the form, Button9 calls 刷新 with False, and a lookup function turns a colour index
' number into a Chinese colour label for display.
Partial Public Class TPSX
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkZHB As System.Windows.Forms.CheckBox
    Friend WithEvents TT2 As System.Windows.Forms.TextBox
    Friend WithEvents TC2 As System.Windows.Forms.CheckBox
    Friend WithEvents TT1 As System.Windows.Forms.TextBox
    Friend WithEvents TC1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents cOnlySelection As System.Windows.Forms.CheckBox
    Friend WithEvents cOnlyVisible As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Me.Close raises the form's closing events before it goes away.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.Close()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        刷新(False)
    End Sub

    ''' <summary>
    ''' Maps a colour index to its label with a single Select Case, covering 1 through 16 plus 18,
    ''' 47, 48 and 56; for example 18 yields the 25% grey label.
    ''' </summary>
    Private Function InteriorColorNumToString(ByVal num As Integer) As String
        Dim result As String

        Select Case num
            Case 1
                result = "黑"
            Case 2
                result = "白"
            Case 3
                result = "红"
            Case 4
                result = "亮绿"
            Case 5
                result = "深蓝"
            Case 6
                result = "黄"
            Case 7
                result = "棕红"
            Case 8
                result = "绿"
            Case 9
                result = "蓝"
            Case 10
                result = "深黄"
            Case 11
                result = "紫红"
            Case 12
                result = "青"
            Case 13
                result = "深红"
            Case 14
                result = "深绿"
            Case 15
                result = "紫"
            Case 16
                result = "水鸭"
            Case 18
                result = "灰25%"
            Case 47
                result = "自定义-非标准色"
            Case 48
                result = "显示详细"
            Case 56
                result = "灰50%"
            ' Every other value, including 0, 17 and negative numbers, falls here, so callers get
            ' an empty string rather than an error for an unmapped index.
            Case Else
                result = ""
        End Select

        Return result
    End Function
End Class
