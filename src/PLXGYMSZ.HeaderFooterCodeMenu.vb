' Runs a header/footer settings form whose context menu inserts fixed codes into the YMleft and
' YMright text boxes. Clicking the picture box opens MyContextMenu next to it, and each menu item
' passes one decoded string and a target box to 插入文本, which writes the string at the caret.
' MouseisUp is shared state: the first Paint sets it, checks Option1 and sets isSetting, and the
' double-click close path acts only once it is set. The link labels and the cWJJ check box show
' decoded messages, copy text to the clipboard or open an address through FTS.
Partial Public Class PLXGYMSZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' False until the first Paint sets it, so other handlers can tell whether the form has been
    ''' drawn once.
    ''' </summary>
    Dim MouseisUp As Boolean

    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents YMright As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label

    Private Sub lvTitle_DoubleClick(sender As Object, e As EventArgs)
        ' This acts only after the first paint; PLXGCLOSE_Click ignores both of its arguments and
        ' just closes the form.
        If MouseisUp Then PLXGCLOSE_Click(Me.Option3, True)
    End Sub

    Private Sub PLXGYMSZ_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Paint fires on every redraw, so this flag limits the setup to the first one, and later
        ' repaints leave Option1 as it is.
        If Not MouseisUp Then
            Me.Option1.Checked = True
            MouseisUp = True
            isSetting = True
        End If
    End Sub

    Private Sub PLXGYMSZ_button12_Click(sender As Object, e As EventArgs) Handles Button2.Click
        XGYMSZ_button12()
    End Sub

    Private Sub lbl_RFCR_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        MsgBox(StringDecoder.GetString(107016), MsgBoxStyle.Information, StringDecoder.GetString(760))
    End Sub

    Private Sub SCYMRFCR_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' The menu opens at x 0, with y set to a property of the sender that is read by name at
        ' run time and converted with CInt, so the menu's position is in the sender's own
        ' coordinates.
        MyContextMenu.Show(CType(sender, Control), New System.Drawing.Point(0, CInt(CallByName(sender, StringDecoder.GetString(107432), CallType.Get))))
    End Sub

    ''' <summary>
    ''' Items 1 to 3 write into YMright and items 4 to 7 into YMleft; items 1 and 4 insert the same
    ''' string, as do items 2 and 5.
    ''' </summary>
    Private Sub YMRG_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        插入文本(YMright, StringDecoder.GetString(107448))
    End Sub

    Private Sub YMRC_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        插入文本(YMright, StringDecoder.GetString(107470))
    End Sub

    Private Sub YMRnum_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        插入文本(YMright, StringDecoder.GetString(107514))
    End Sub

    Private Sub YMLG_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        插入文本(YMleft, StringDecoder.GetString(107448))
    End Sub

    Private Sub YMLC_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        插入文本(YMleft, StringDecoder.GetString(107470))
    End Sub

    Private Sub YMRLnum_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        插入文本(YMleft, StringDecoder.GetString(107580))
    End Sub

    Private Sub YMRLunm_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        插入文本(YMleft, StringDecoder.GetString(107644))
    End Sub

    Private Sub 启用计量单位_CheckedChanged(sender As Object, e As EventArgs) Handles cWJJ.CheckedChanged
        ' Czml can be used only while cWJJ is checked.
        If cWJJ.Checked Then
            Me.Czml.Enabled = True
        Else
            Me.Czml.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' cWJJ also raises Click, so a single click both toggles Czml through CheckedChanged and
    ''' copies a string to the clipboard with a message.
    ''' </summary>
    Private Sub cWJJ_Click(sender As Object, e As EventArgs) Handles cWJJ.Click
        Clipboard.SetText(CStr(StringDecoder.GetString(107746)))
        MsgBox(StringDecoder.GetString(107788), MsgBoxStyle.Information, StringDecoder.GetString(760))
    End Sub

    Private Sub LinkLabel2_Click(sender As Object, e As EventArgs) Handles LinkLabel2.Click
        FTS(StringDecoder.GetString(108008))
        MsgBox(StringDecoder.GetString(108040), MsgBoxStyle.Information, StringDecoder.GetString(760))
    End Sub

    Private Sub PLXGCLOSE_Click(sender As Object, e As Object)
        Me.Close()
    End Sub

    ''' <summary>Puts a header/footer code into a box at its caret.</summary>
    Private Sub 插入文本(ByVal box As TextBox, ByVal text As String)
        ' Setting SelectedText replaces any selected text, or inserts at the caret when nothing is
        ' selected, and leaves the caret after the new text. Focus then puts the user back in the
        ' box so they can keep typing.
        box.SelectedText = text
        box.Focus()
    End Sub

    ''' <summary>Opens an address (a page or a file) with its program.</summary>
    Private Sub FTS(ByVal address As String)
        ' Process.Start gets the string unchanged, and any exception it throws goes to the caller.
        Process.Start(address)
    End Sub

    Private Sub YMRbackground_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        MsgBox(StringDecoder.GetString(88602))
    End Sub
End Class
