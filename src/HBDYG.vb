' A Windows Forms options dialog that collects settings through radio buttons, check boxes, combo
' boxes and numeric inputs, and starts a merge when Button3 is clicked. Radio-button handlers show
' or hide the group boxes Frame2 through Frame5 and force paired options into opposite states, so
' which panels are visible follows the current selection. Check1 works as a master switch that
' enables or disables a fixed set of dependent controls. On load the form sets its icon, opens a
' fixed tab and sets Isload to False.
Partial Public Class HBDYG
    Inherits System.Windows.Forms.Form

    Friend WithEvents Radio1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents nBCH As System.Windows.Forms.NumericUpDown
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nBCL As System.Windows.Forms.NumericUpDown
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Check2 As System.Windows.Forms.CheckBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Option7 As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Private Isload As Object

    Private Sub HBDYG_Load(ByVal a As System.Object, ByVal b As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
        ' Val("5") parses to 5.0 and CInt turns it into 5, so each load selects the zero-based tab
        ' index 5, the sixth page.
        TabControl1.SelectedIndex = CInt(Val(Trim("5")))
        ' Isload is declared As Object, so after load it holds a boxed Boolean False.
        Isload = False
    End Sub

    Private Sub CloseButton_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal a As System.Object, ByVal b As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Changing NumericUpDown1 selects Radio1, so editing the number also picks the option it
        ' goes with.
        Radio1.Checked = True
    End Sub

    ''' <summary>
    ''' The sender is typed Object, so a.Checked is resolved by late binding at run time, and a
    ''' sender with no Checked member would throw. The outer If ignores the event raised for the
    ''' button being cleared, so only the newly selected button drives Frame2.
    ''' </summary>
    Private Sub LayoutOption_CheckedChanged(ByVal a As System.Object, ByVal b As System.EventArgs)
        If a.Checked Then
            If Option3.Checked = True Then
                Me.Frame2.Visible = False
            Else
                Me.Frame2.Visible = True
            End If
        End If
    End Sub

    Private Sub Option7_CheckedChanged(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Option7.CheckedChanged
        If a.Checked Then
            ' This handler covers only Option7, so once the outer check passes Option7 is selected
            ' and Frame2 is shown.
            If Option7.Checked = True Then
                Me.Frame2.Visible = True
            Else
                Me.Frame2.Visible = False
            End If
        End If
    End Sub

    Private Sub ModeOption_CheckedChanged(ByVal a As System.Object, ByVal b As System.EventArgs)
        If a.Checked Then
            ' Option4 is set to the opposite of Option2, and this assignment can raise Option4's
            ' own CheckedChanged.
            Option4.Checked = Not Option2.Checked
            If Option3.Checked = True Then
                Me.Frame2.Visible = False
            Else
                Me.Frame2.Visible = True
            End If
            ' Later steps override earlier ones: for example, with Option2 cleared and Option5
            ' checked, Frame2 ends hidden while Frame4 is hidden and then shown again, and Frame5
            ' is shown.
            If Not Option2.Checked Then
                Me.Frame2.Visible = False
                Frame4.Visible = False
            End If
            If Option5.Checked = True Then
                Frame5.Visible = True
                Frame4.Visible = True
            End If
        End If
    End Sub

    Private Sub RangeOption_CheckedChanged(ByVal a As System.Object, ByVal b As System.EventArgs)
        If a.Checked Then
            ' Frame2 is shown first and hidden again only when Option4 is checked, so its final
            ' state here depends on Option4 alone.
            Me.Frame2.Visible = True
            ' Option5 is set to the inverse of Option1 before Option4 is tested.
            Option5.Checked = Not Option1.Checked
            If Option4.Checked = True Then
                Me.Frame2.Visible = False
                Me.Frame3.Visible = False
            Else
                Frame5.Visible = True
                Frame4.Visible = True
            End If
        End If
    End Sub

    Private Sub Check1_CheckedChanged(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Check1.CheckedChanged
        ' Both branches name the same seven controls, so they are always enabled or disabled
        ' together to match Check1.
        If Check1.Checked = True Then
            Check2.Enabled = True
            ComboBox1.Enabled = True
            HHF.Enabled = True
            CheckBox6.Enabled = True
            CheckBox7.Enabled = True
            ComboBox2.Enabled = True
            CheckBox5.Enabled = True
        Else
            Check2.Enabled = False
            HHF.Enabled = False
            CheckBox6.Enabled = False
            CheckBox7.Enabled = False
            ComboBox1.Enabled = False
            ComboBox2.Enabled = False
            CheckBox5.Enabled = False
        End If
    End Sub

    Private Sub RunButton_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Button3.Click
        ' The click handler only calls ExecuteMerge and reads no options itself.
        ExecuteMerge()
    End Sub
End Class
