' Enables or disables the form's controls as a group from one Boolean flag, and records when the
' form starts closing. SetControlsEnabled reaches Button5, Button6 and FY_EXIT through shared
' helpers that take the form and controls as Object and cast them back to FJQH and Control. The
' FormClosing handler sets IsClosing.
Partial Class FJQH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True (default False) disables TabControl1, Button5 and FY_EXIT and enables Button6; False
    ''' reverses each one. Button6 is therefore always opposite to the rest:
    ''' SetControlsEnabled(True) gives TabControl1.Enabled = False and Button6.Enabled = True.
    ''' </summary>
    Private Sub SetControlsEnabled(Optional ByVal 工作表存在个数 As Boolean = False)
        Me.TabControl1.Enabled = Not 工作表存在个数
        SetControlEnabled(GetButton5(Me), Not 工作表存在个数)
        SetEnabledState(GetButton6(Me), 工作表存在个数)
        SetControlEnabled(GetExitButton(Me), Not 工作表存在个数)
    End Sub

    ''' <summary>
    ''' Starts False and becomes True on FormClosing; nothing here resets it.
    ''' </summary>
    Private IsClosing As Boolean

    ' Obfuscated shims of SetControlsEnabled, in the style of PLDYword.DesignerAccessors.vb: an Enabled setter and the
    ' controls it reached (which ones is lost; the buttons beside the tab control are taken).
    Friend Shared Sub SetControlEnabled(a As Object, b As Boolean)
        DirectCast(a, Control).Enabled = b
    End Sub

    ''' <summary>
    ''' Same body as SetControlEnabled; here it is applied only to Button6.
    ''' </summary>
    Friend Shared Sub SetEnabledState(a As Object, b As Boolean)
        DirectCast(a, Control).Enabled = b
    End Sub

    ''' <summary>
    ''' Throws InvalidCastException if the argument is not an FJQH.
    ''' </summary>
    Friend Shared Function GetButton5(a As Object) As Object
        Return DirectCast(a, FJQH).Button5
    End Function

    Friend Shared Function GetButton6(a As Object) As Object
        Return DirectCast(a, FJQH).Button6
    End Function

    Friend Shared Function GetExitButton(a As Object) As Object
        Return DirectCast(a, FJQH).FY_EXIT
    End Function

    Private Sub FJQH_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' e.Cancel is not read, so every FormClosing event sets the flag.
        IsClosing = True
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses bind these controls' events.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents R11 As System.Windows.Forms.RadioButton
    Friend WithEvents R13 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents R22 As System.Windows.Forms.RadioButton
    Friend WithEvents R21 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tQH As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tFJ As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
End Class
