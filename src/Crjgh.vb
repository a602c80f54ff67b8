' A settings form that treats every NumericUpDown and CheckBox nested at any depth as one group,
' found by a recursive walk of the control tree. Load restores each control from a setting keyed
' "FormName.ControlName", then sets isLoaded. Leaving certain controls writes every control's
' value back under the same keys. Several buttons reset the whole group, so a control added
' anywhere on the form is restored, saved and reset alike.
Partial Public Class Crjgh
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents FLchk As System.Windows.Forms.CheckBox
    Friend WithEvents cHLYCH As System.Windows.Forms.CheckBox

    Private Sub TabControl1_SelectedIndexChanged(ByVal a As System.Object, ByVal b As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If isLoaded = False Then
            MessageBox.Show("", CStr(TabControl1.SelectedIndex))
        End If
    End Sub
#Region "控件设置为默认值事件"
    Private Sub Command2_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Command2.Click
        使用系统默认值(Me)
    End Sub

    Private Sub Button13_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Button13.Click
        使用系统默认值(Me)
    End Sub
#End Region
#Region "帮助按钮"
    Private Sub Button14_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Button14.Click
        MsgBox("", vbInformation, "")
    End Sub

    Private Sub Command1_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Command1.Click
        MsgBox("", vbInformation, "")
    End Sub

    Private Sub Label6_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Label6.Click
        MsgBox("", vbInformation, "")
    End Sub
#End Region

    Private Sub Button11_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Button11.Click
        使用系统默认值(Me)
    End Sub
#Region "退出"
    Private Sub Button8_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Button8.Click
        Me.Close()
    End Sub
#End Region

    Private Sub Label13_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Label13.Click
        MsgBox("", vbInformation, "")
    End Sub

    ''' <summary>
    ''' Leaving this one control saves the value of every control in the group, not just its own.
    ''' </summary>
    Private Sub 插入间隔空行_Deactivate(ByVal a As System.Object, ByVal b As System.EventArgs) Handles 插入间隔空行.Leave
        保存控件设置(Me)
    End Sub

    Private Sub 分类补充空行_Deactivate(ByVal a As System.Object, ByVal b As System.EventArgs) Handles 分类补充空行.Leave
        保存控件设置(Me)
    End Sub

    Private Sub Crjgh_Load(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Me.Load
        控件设置.读取控件设置(Me)
        ' Set only after restoring, so the tab handler sees False for any selection change raised
        ' before or during loading.
        isLoaded = True
    End Sub

    Private Sub 插入间隔空列_Deactivate(ByVal a As System.Object, ByVal b As System.EventArgs) Handles 插入间隔空列.Leave
        保存控件设置(Me)
    End Sub

    Dim isLoaded As Boolean

    ''' <summary>The number boxes and check boxes of the form, in all its tabs.</summary>
    Private Shared Iterator Function 设置控件(ByVal c As Control) As IEnumerable(Of Control)
        ' Depth-first walk. A match is yielded before its children, and containers such as tab
        ' pages are searched even though they are not yielded themselves.
        For Each x As Control In c.Controls
            If TypeOf x Is NumericUpDown OrElse TypeOf x Is CheckBox Then Yield x
            For Each y In 设置控件(x)
                Yield y
            Next
        Next
    End Function

    Private Sub 使用系统默认值(ByVal f As Form)
        For Each c In 设置控件(f)
            ' Every number box gets 1 and every check box is cleared; if 1 lies outside a box's
            ' Minimum..Maximum, the assignment throws.
            If TypeOf c Is NumericUpDown Then CType(c, NumericUpDown).Value = 1 Else CType(c, CheckBox).Checked = False
        Next
    End Sub

    Private Sub 保存控件设置(ByVal f As Form)
        For Each c In 设置控件(f)
            ' For example, FLchk on this form is stored under "Crjgh.FLchk" as "True" or "False".
            ' Numbers are stored as CStr of their Decimal value.
            WriteSetting(f.Name & "." & c.Name, If(TypeOf c Is NumericUpDown, CStr(CType(c, NumericUpDown).Value), CStr(CType(c, CheckBox).Checked)))
        Next
    End Sub

    Private Class 控件设置
        Shared Sub 读取控件设置(ByVal f As Form)
            For Each c In 设置控件(f)
                Dim v = ReadSetting(f.Name & "." & c.Name)
                ' When nothing is read back, the control keeps its current value.
                If v = "" Then Continue For
                ' Parses the text written by 保存控件设置. Text that CDec or CBool can't convert throws
                ' InvalidCastException, and a number outside the box's range throws on assignment.
                If TypeOf c Is NumericUpDown Then CType(c, NumericUpDown).Value = CDec(v) Else CType(c, CheckBox).Checked = CBool(v)
            Next
        End Sub
    End Class
End Class
