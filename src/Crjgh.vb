Partial Public Class Crjgh
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents FLchk As System.Windows.Forms.CheckBox
    Friend WithEvents cHLYCH As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Runs only while isLoaded is False, so tab changes after loading show nothing.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal a As System.Object, ByVal b As System.EventArgs)
        If isLoaded = False Then
            ' The selected tab index goes in as the caption argument and is converted to text.
            MessageBox.Show("", TabControl1.SelectedIndex)
        End If
    End Sub
#Region "控件设置为默认值事件"
    ''' <summary>
    ''' This button and the two other reset buttons reset the whole form, not only one tab.
    ''' </summary>
    Private Sub Command2_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Command2.Click
        使用系统默认值(Me)
    End Sub

    Private Sub Button13_Click(ByVal a As System.Object, ByVal b As System.EventArgs)
        使用系统默认值(Me)
    End Sub
#End Region
#Region "帮助按钮"
    Private Sub Button14_Click(ByVal a As System.Object, ByVal b As System.EventArgs)
        MsgBox("", vbInformation, "")
    End Sub

    Private Sub Command1_Click(ByVal a As System.Object, ByVal b As System.EventArgs)
        MsgBox("", vbInformation, "")
    End Sub

    Private Sub Label6_Click(ByVal a As System.Object, ByVal b As System.EventArgs)
        MsgBox("", vbInformation, "")
    End Sub
#End Region

    Private Sub Button11_Click(ByVal a As System.Object, ByVal b As System.EventArgs)
        使用系统默认值(Me)
    End Sub
#Region "退出"
    Private Sub Button8_Click(ByVal a As System.Object, ByVal b As System.EventArgs)
        Me.Close()
    End Sub
#End Region

    Private Sub Label13_Click(ByVal a As System.Object, ByVal b As System.EventArgs)
        MsgBox("", vbInformation, "")
    End Sub

    ''' <summary>
    ''' Every Deactivate handler passes the whole form, so leaving any one tab saves all tabs'
    ''' settings.
    ''' </summary>
    Private Sub 插入间隔空行_Deactivate(ByVal a As System.Object, ByVal b As System.EventArgs)
        保存控件设置(Me)
    End Sub

    Private Sub 分类补充空行_Deactivate(ByVal a As System.Object, ByVal b As System.EventArgs)
        保存控件设置(Me)
    End Sub

    ''' <summary>
    ''' Reads back what the Deactivate handlers saved.
    ''' </summary>
    Private Sub Crjgh_Load(ByVal a As System.Object, ByVal b As System.EventArgs)
        控件设置.读取控件设置(Me)
    End Sub

    Private Sub 插入间隔空列_Deactivate(ByVal a As System.Object, ByVal b As System.EventArgs)
        保存控件设置(Me)
    End Sub
End Class
