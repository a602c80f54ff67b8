' A form that shows values read from this machine and its drives, then handles a registration
' request. The constructor builds the controls and fills them through UpdateDisplay. Button3 and
' ComboBox1 selection changes refresh through the same routine, the latter only while Mula is
' False. Button4 runs ExecuteMainAction, which reads the chosen USB drive through GetUSLetter and
' then reports failure. Button2 closes the form through CloseForm.
Partial Public Class EF
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Ydriver As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Yxlh As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' While Mula is True, ComboBox1 selection changes skip UpdateDisplay, so the drive lists and
    ''' serial boxes keep their current contents.
    ''' </summary>
    Dim Mula As Boolean

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, because UpdateDisplay reads and writes the controls it
        ' creates.
        UpdateDisplay()
    End Sub

    ''' <summary>Shows this computer's id, the drives to bind to, and the serial of the chosen disk.</summary>
    Private Sub UpdateDisplay()
        TextBox13.Text = SharedHelpers.eVRTexOOhp8()
        ' The drive lists are filled only when empty, so each refresh from Button3 or ComboBox1
        ' keeps the existing entries and selection instead of appending duplicates.
        If Udriver.Items.Count = 0 Then Udriver.Items.AddRange(New USClass().GetAllUsbDrive())
        ' A trailing backslash is trimmed from each drive name, so "C:\" becomes "C:", and that is
        ' the form GetYDLetter receives.
        If Ydriver.Items.Count = 0 Then Ydriver.Items.AddRange(IO.DriveInfo.GetDrives().Select(Function(d) d.Name.TrimEnd("\"c)).ToArray())
        ' With no drive chosen, Yxlh keeps its old text; otherwise the result of GetYDLetter is
        ' turned into a string with CStr.
        If Ydriver.Text <> "" Then Yxlh.Text = CStr(GetYDLetter(Ydriver.Text))
    End Sub

    ''' <summary>Registration bound to the chosen USB drive: reads its serial, then refuses (no key is made).</summary>
    Private Sub ExecuteMainAction()
        ' Uxlh changes only when a USB drive is selected, but the failure message that follows is
        ' shown whether or not the read ran and whatever it returned.
        If Udriver.Text <> "" Then Uxlh.Text = CStr(GetUSLetter(New USClass, Udriver.Text))
        MsgBox("注册失败。", MsgBoxStyle.Exclamation, Me.Text)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        CloseForm(Me)
    End Sub

    Private Sub LinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ExecuteMainAction()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        UpdateDisplay()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If Not Mula Then
            UpdateDisplay()
        End If
    End Sub

End Class
