' Handlers for an options form that keep its controls consistent with one another. On load, IPInfo
' re-enables the option frames, hides the progress bar and selects the first Combo1 entry; that
' selection drives the start value of NumericUpDown1. The radio buttons decide whether the two
' numeric boxes can be edited and what Label2 fills into the description label and checkboxes.
' CheckBox1 and cQCGS are kept mutually exclusive, and closing the form sets a flag and releases
' two held objects.
Partial Public Class BGHB
    Inherits System.Windows.Forms.Form

    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents Check3 As System.Windows.Forms.CheckBox
    Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Option4 As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents cQCGS As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Set to True as soon as the form starts closing, whatever the reason for the close.
    ''' </summary>
    Private canClose As Boolean
    ''' <summary>
    ''' Released in FormClosed, after the form has finished closing.
    ''' </summary>
    Private First, Second As Object

    Private Sub BGHB_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        canClose = True
    End Sub

    ''' <summary>
    ''' Pass True while work runs: this locks both frames and the panel and shows the progress bar.
    ''' A call with no argument undoes all four changes.
    ''' </summary>
    Private Sub ControlsEnable(Optional ByVal busy As Boolean = False)
        Frame3.Enabled = Not (busy)
        Frame1.Enabled = Not (busy)
        Panel1.Enabled = Not (busy)
        ProgressBar1.Visible = busy
    End Sub

    Private Sub BGHB_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        First = Nothing : Second = Nothing
    End Sub

    Private Sub BGHB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.IPInfo()
    End Sub

    Private Sub Combo1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo1.SelectedIndexChanged
        ' Index 0 restarts the count at 1. Index 1 starts one past NumericUpDown2, so 5 there
        ' gives 6. Any other index leaves the value alone, and a result outside NumericUpDown1's
        ' Minimum..Maximum range makes the assignment throw.
        If Combo1.SelectedIndex = 0 Then
            NumericUpDown1.Value = 1
        ElseIf Combo1.SelectedIndex = 1 Then
            NumericUpDown1.Value = (NumericUpDown2.Value + 1)
        End If
    End Sub

    Private Sub Frame3_Click(sender As Object, e As EventArgs) Handles Frame3.Click
        ' The four numbered lines are joined with vbCrLf so each one shows on its own line of the
        ' message box.
        MsgBox("1ˇ˘ĂżÖÖËłĐň°´ÓŇĎÂ˝Ç·˝Ę˝ŇÔĐĐÁĐ˝řĐĐ·Ö×é·˝Ę˝¶ÔĹúşĹ˛éŐŇ˛˘±ęş×ˇŁ" _
               + vbCrLf + "2ˇ˘ŇÔĂżŇ»ŔŕµÄ×îşóÎ»ÖĂ×÷ÎŞµąÂĽÖ´ĐĐ˛âĘÔµĂ·Ö·Ö×é·˝Ę˝˛˘ÖŘĐÂ˛âÁżÎ»ÖĂ˛éŐŇˇŁ" _
               + vbCrLf + "3ˇ˘µČĐÎ°´×îşóŇ»¸öŔŕĐÍŔŕąéĎŕµČŇ»Ńů˝áąűŇ»Ńů˛Ůă˛éŐŇˁ" _
               + vbCrLf + "4ˇ˘ÇżÖÎ·˝Ę˝˛»ÄÜ˝â¶¨Ň»˝¨˙É졂", MsgBoxStyle.Information, "ÇżÖÎÂßĽ­")
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        ' The two checks are independent. If neither radio is checked, Label3, Label5, Check4 and
        ' Check5 keep their current state.
        If Option1.Checked Then
            Label3.Text = ""
            Label5.Text = "ÓĂÓÚÇżÖÎŁşż×ÄżÂäˇ˘Óółľˇ˘ÂĚłÇ˘ÂĚłÇżŞĘĽĐĐşÍÁĐşĹ˛łÉ˛ÎÓë˛éŐŇŁ¨ĎÂÁĐ)ˇŁ"
            Check4.Checked = True
            Check5.Text = "ÇżÖÎÎ޿ŐžŘµÄµĄÔŞ¸ńˇŁ"
        End If
        If Option2.Checked Then
            Label3.Text = ""
            Label5.Text = "ÓĂÓÚÇżÖÎŁşżŐ°×ˇ˘ĘýľÝµçŔŕ˙ˁ"
            Check4.Checked = False
            Check5.Text = "ÇżÖÎÎ޿ŐžŘµÄ×Ö·ű´®ˇŁ"
        End If
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        MsgBox("ĘÚČ¨ÂëµÄÖ´ĐĐÎÄĽţʹÓĂ - _07QQBox.exe˙󶨵Ľ˙ ˛Â˛Â˛ÂˁłÉą¦şó´Îżł»áÖÜÎĺ˙ˁ", MsgBoxStyle.Information, "˙ ˛˛ç˛ç˛ç˙ٶߡŁĽÇµĂłÉą¦ĘÚČ¨şÍµŘÖ·")
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        MsgBox("", MsgBoxStyle.OkOnly)
    End Sub

    Private Sub Option1_CheckedChanged(sender As Object, e As EventArgs) Handles Option1.CheckedChanged
        ' The numeric range applies only when Option1 is off.
        If Option1.Checked Then
            NumericUpDown1.Enabled = False
            NumericUpDown2.Enabled = False
        Else
            NumericUpDown1.Enabled = True
            NumericUpDown2.Enabled = True
        End If
    End Sub

    Private Sub cWJJ_CheckedChanged(sender As Object, e As EventArgs) Handles cWJJ.CheckedChanged
        ' Czml is editable only while cWJJ is checked.
        If cWJJ.Checked Then
            Czml.Enabled = True
        Else
            Czml.Enabled = False
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        MsgBox("", MsgBoxStyle.Information, "˙ ˛˛ç˛ç˛ç˙ٶߡŁĽÇµĂłÉą¦ĘÚČ¨şÍµŘÖ·")
    End Sub

    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click
        ' Setting Checked in code does not raise Click, so these paired handlers cannot trigger
        ' each other in a loop.
        cQCGS.Checked = False
    End Sub

    Private Sub cQCGS_Click(sender As Object, e As EventArgs) Handles cQCGS.Click
        CheckBox1.Checked = False
    End Sub

    ''' <summary>The form's starting state: controls free, progress hidden, rows counted from row 1.</summary>
    Private Sub IPInfo()
        ControlsEnable()
        Combo1.SelectedIndex = 0
    End Sub

End Class
