' Settings dialog for the tab bar. When it opens, it loads the stored tab page, the behaviour
' check boxes and the tab colours, and it writes them back through WriteSetting. Colours and
' choices are saved at different times. Each colour picture box, or its link, opens the colour
' dialog through PickColor, and SetControlColor stores the new ARGB value at once. The check boxes
' are stored only when one of the two action buttons runs RunSetupAction, which then closes the
' form. The IsLoading flag, shared by the load handler and the tab-change handler, keeps load-time
' changes from being written back.
Partial Class TabSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays True until the load handler ends, so the SelectedIndexChanged raised by restoring the
    ''' tab page is not written straight back to the settings.
    ''' </summary>
    Private IsLoading As Object = True

    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton

    Private Sub FormAction1_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Both action buttons do the same thing: they store the choices and close the form.
        RunSetupAction(Me)
    End Sub

    Private Sub FormInit_Handler(sender As Object, e As EventArgs) Handles MyBase.Load
        InitFormStyle(Me)
        ' Val yields 0 for text that isn't a number, so a missing or damaged value opens the first
        ' page.
        TabControl1.SelectedIndex = CInt(Val(ReadSetting("")))
        ' The boxes are held as Object, so Name and Checked are resolved at run time. Setting
        ' Checked on a mode radio button can raise its CheckedChanged and so restore the enabled
        ' state of the colour boxes.
        For Each Box In ChoiceBoxes()
            If ReadSetting(Box.Name) <> "" Then Box.Checked = CBool(ReadSetting(Box.Name))
        Next
        For Each Box In ColorBoxes()
            ' A stored 0 is treated as no colour and leaves the designer colour. Any other number,
            ' such as -1 from opaque white's ToArgb, is applied as it is.
            If Val(ReadSetting(ColorKey(Box))) <> 0 Then Box.BackColor = Color.FromArgb(CInt(Val(ReadSetting(ColorKey(Box)))))
        Next
        IsLoading = False
    End Sub

    Private Sub FormAction2_Click(sender As Object, e As EventArgs) Handles Button5.Click
        RunSetupAction(Me)
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If IsLoading = False Then
            WriteSetting("", CStr(TabControl1.SelectedIndex))
        End If
    End Sub

    Private Sub TabBackColorReset_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles TabBackColorTip.LinkClicked
        ' Resetting goes through SetControlColor, so the default colour is stored as well as
        ' shown.
        SetControlColor(TabBackColor, GetDefaultTabColor())
    End Sub

    Private Sub Picture1_Click(sender As Object, e As EventArgs) Handles TabFontColor.Click
        ' Each picture box forwards to its link handler. The handlers ignore sender and e, so
        ' passing Nothing is enough.
        ColorLink1_LinkClicked(Me, Nothing)
    End Sub

    Private Sub Picture2_Click(sender As Object, e As EventArgs) Handles TabBorderColor.Click
        ColorLink2_LinkClicked(Me, Nothing)
    End Sub

    Private Sub Picture3_Click(sender As Object, e As EventArgs) Handles TabWinLineColor.Click
        ColorLink3_LinkClicked(Me, Nothing)
    End Sub

    Private Sub Picture4_Click(sender As Object, e As EventArgs) Handles TabBackColor.Click
        ColorLink4_LinkClicked(Me, Nothing)
    End Sub

    Private Sub TabBackColorMode_CheckedChanged(sender As Object, e As EventArgs) Handles TabBackColorMode2.CheckedChanged
        ' Only Mode2's change is handled, but the state is read from Mode1, so it stays right when
        ' the two buttons flip together. Single mode enables the one background box; the other
        ' mode enables the active, inactive and hover boxes.
        Dim singleMode As Boolean = TabBackColorMode1.Checked
        TabBackColor.Enabled = singleMode
        TabBackColorLink.Enabled = singleMode
        TabBackColorTip.Enabled = singleMode
        TabBackColorActive.Enabled = Not singleMode
        TabBackColorActiveLink.Enabled = Not singleMode
        TabBackColorActive.Enabled = Not singleMode
        TabBackColorActiveLink.Enabled = Not singleMode
        TabBackColorDeActive.Enabled = Not singleMode
        TabBackColorDeActiveLink.Enabled = Not singleMode
        TabBackColorHove.Enabled = Not singleMode
        TabBackColorHoveLink.Enabled = Not singleMode
    End Sub

    Private Sub Picture5_Click(sender As Object, e As EventArgs) Handles TabBackColorActive.Click
        ColorLink5_LinkClicked(Me, Nothing)
    End Sub

    Private Sub Picture6_Click(sender As Object, e As EventArgs) Handles TabBackColorDeActive.Click
        ColorLink6_LinkClicked(Me, Nothing)
    End Sub

    Private Sub Picture7_Click(sender As Object, e As EventArgs) Handles TabBackColorHove.Click
        ColorLink7_LinkClicked(Me, Nothing)
    End Sub
    ''' <summary>The behaviour choices that the settings keep, each under its own name.</summary>
    Private Function ChoiceBoxes() As Object()
        Return {MBQ_TIP, MBQ_SZQY, MBQ_SJ, MBQ_Print, MBQ_AddStar, MBQ_CanDrag, MBQ_OneExcel, TabBackColorMode1, TabBackColorMode2}
    End Function

    Private Function ColorBoxes() As PictureBox()
        Return {TabFontColor, TabBorderColor, TabWinLineColor, TabBackColor, TabBackColorActive, TabBackColorDeActive, TabBackColorHove}
    End Function

    ''' <summary>The setting that keeps a box's colour: the border colour is the one the tab bar reads.</summary>
    Private Function ColorKey(ByVal Box As PictureBox) As String
        Return If(Box Is TabBorderColor, "标签边框颜色", Box.Name)
    End Function

    Private Sub SetControlColor(ByVal Box As PictureBox, ByVal NewColor As Color)
        Box.BackColor = NewColor
        ' The colour is stored at once as its ARGB integer, so it is kept even if the dialog
        ' closes without RunSetupAction. The load handler reads it back with Color.FromArgb.
        WriteSetting(ColorKey(Box), CStr(NewColor.ToArgb()))
    End Sub

    ''' <summary>The colour of a tab that is not marked (ButtonEX).</summary>
    Private Function GetDefaultTabColor() As Color
        Return SystemColors.Control
    End Function

    Private Sub PickColor(ByVal Box As PictureBox)
        ColorDialog1.Color = Box.BackColor
        ' The dialog opens on the box's current colour. Cancel leaves both the box and the stored
        ' value unchanged.
        If ColorDialog1.ShowDialog() = DialogResult.OK Then SetControlColor(Box, ColorDialog1.Color)
    End Sub

    Private Sub ColorLink1_LinkClicked(sender As Object, e As EventArgs) Handles FontYSlink.LinkClicked, Button2.Click
        PickColor(TabFontColor)
    End Sub

    Private Sub ColorLink2_LinkClicked(sender As Object, e As EventArgs) Handles TabBorderColorLink.LinkClicked
        PickColor(TabBorderColor)
    End Sub

    Private Sub ColorLink3_LinkClicked(sender As Object, e As EventArgs) Handles TabWinLineColorLink.LinkClicked
        PickColor(TabWinLineColor)
    End Sub

    Private Sub ColorLink4_LinkClicked(sender As Object, e As EventArgs) Handles TabBackColorLink.LinkClicked
        PickColor(TabBackColor)
    End Sub

    Private Sub ColorLink5_LinkClicked(sender As Object, e As EventArgs) Handles TabBackColorActiveLink.LinkClicked
        PickColor(TabBackColorActive)
    End Sub

    Private Sub ColorLink6_LinkClicked(sender As Object, e As EventArgs) Handles TabBackColorDeActiveLink.LinkClicked
        PickColor(TabBackColorDeActive)
    End Sub

    Private Sub ColorLink7_LinkClicked(sender As Object, e As EventArgs) Handles TabBackColorHoveLink.LinkClicked
        PickColor(TabBackColorHove)
    End Sub

    ''' <summary>Keeps the behaviour choices in the settings (colours are kept as they are picked) and closes the dialog.</summary>
    Private Sub RunSetupAction(ByVal f As Form)
        For Each Box In ChoiceBoxes()
            ' CStr gives "True" or "False", which CBool turns back into the same checked state
            ' when the form loads.
            WriteSetting(Box.Name, CStr(Box.Checked))
        Next
        CloseForm(f)
    End Sub
End Class
