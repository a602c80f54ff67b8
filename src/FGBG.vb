' A Windows Forms dialog that shows or enables its option controls based on the state of its check
' boxes. Check1 shows CheckBox1 and CheckBox2 and enables Label2, and Frame6 is enabled only while
' both Check1 and CheckBox1 are checked. DISABLED turns the main controls off and shows
' ProgressBar1, and calling it with no argument reverses both changes. Changing DDbth2 keeps
' nSJQSH one above it. ClickClose records that the form has started closing.
Partial Public Class FGBG
    Inherits System.Windows.Forms.Form

    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents ZDBZ As System.Windows.Forms.Button
    Friend WithEvents DDbth1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DDbth2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSJQSH As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ND21 As System.Windows.Forms.NumericUpDown
    Public WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Public WithEvents ChkYXX As System.Windows.Forms.CheckBox
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' Set to True by FORMHIDE once the form begins closing; nothing shown here resets it to False.
    ''' </summary>
    Dim ClickClose As Boolean
    Private Sub FORMHIDE(ByVal a As Object, ByVal b As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ClickClose = True
    End Sub

    ''' <summary>
    ''' True disables the frames and buttons and shows the progress bar, and the default False
    ''' reverses this, so a call with True is undone by a call with no argument.
    ''' </summary>
    Private Sub DISABLED(Optional ByVal a As Boolean = False) '禁用起来
        Frame6.Enabled = Not a
        Command1.Enabled = Not a
        Frame3.Enabled = Not a
        Frame2.Enabled = Not a
        Me.Button1.Enabled = Not a
        Me.ProgressBar1.Visible = a
    End Sub

    Private Sub Check1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check1.CheckStateChanged

        If Check1.CheckState = CheckState.Checked Then
            CheckBox2.Visible = True '显示起来
            CheckBox1.Visible = True

            ' Frame6 follows CheckBox1 only while Check1 is checked, the same rule
            ' CheckBox1_CheckedChanged applies.
            If CheckBox1.CheckState = CheckState.Checked Then
                Frame6.Enabled = True
            Else
                Me.Frame6.Enabled = False
            End If
            Label2.Enabled = True
        Else
            ' Label3 and Label22 are hidden here, while the checked branch leaves their visibility
            ' unchanged.
            Me.CheckBox2.Visible = False
            Me.CheckBox1.Visible = False
            Me.Label2.Enabled = False
            Me.Frame6.Enabled = False
            Me.Label3.Visible = False
            Me.Label22.Visible = False
        End If
    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        MsgBox("帮助文档正在编写中.....", MsgBoxStyle.Information, "帮助")
    End Sub

    Private Sub QUXIAO(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZDBZ.Click
        ' Close raises FormClosing, so FORMHIDE sets ClickClose on this path too.
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' For example, with Check1 unchecked and CheckBox1 checked, this gives False and Frame6
        ' stays disabled.
        Frame6.Enabled = Check1.Checked AndAlso CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' The data start just below the last header row.
    ''' </summary>
    Private Sub DDbth2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DDbth2.ValueChanged
        ' For example, DDbth2 = 3 sets nSJQSH to 4; NumericUpDown throws
        ' ArgumentOutOfRangeException if DDbth2 + 1 exceeds nSJQSH.Maximum.
        nSJQSH.Value = DDbth2.Value + 1
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ShowHelp(Me)
    End Sub

End Class
