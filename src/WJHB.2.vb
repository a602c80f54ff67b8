Imports EXCEL必备工具箱.Module1
Partial Public Class WJHB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ticking Check2 clears CheckBox1, but unticking it restores nothing, so the two can never
    ''' both stay ticked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Check2.CheckedChanged
        If Check2.Checked Then
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged_1(sender As System.Object, e As System.EventArgs)
        ' The guard on the ticked state stops the cleared boxes' own handlers from clearing
        ' CheckBox1 back in a loop.
        If CheckBox1.Checked Then
            cWJJ.Checked = False
            Check2.Checked = False
        End If
    End Sub

    Private Sub Command1_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        MsgBox(Msg(88862), MsgBoxStyle.Information, Msg(760))
    End Sub

    Private Sub FW1_CheckedChanged(sender As System.Object, e As System.EventArgs)
        If FW1.Checked Then
            Combo1.Visible = False
            FW2combo.Visible = False
            AreaCombo.Visible = False
            Label4.Visible = False
        Else
            FW2ts.Visible = True
            Panel2.Visible = True
            AreaCombo.Visible = True
            Label4.Visible = True
        End If
    End Sub

    Private Sub FW2_Click(sender As System.Object, e As System.EventArgs) Handles FW2.Click
        ' The hide step runs first so that a ticked FW2 below can show the controls again and win
        ' over it.
        If Not Option6.Checked Then
            Combo1.Visible = False
            Panel2.Visible = False
            BCSZ.Visible = False
            Label4.Visible = False
        End If
        If FW2.Checked Then
            Combo1.Visible = True
            Panel2.Visible = True
            AreaCombo.Visible = True
            Label6.Visible = True
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        daoru.daoe(Me)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        daochu.daochu(Me)
    End Sub

    Private Sub Check3_Click(sender As System.Object, e As System.EventArgs) Handles Check3.Click
        ' Click also fires when the box is unticked, so CheckBox4 is cleared on every click of
        ' Check3.
        CheckBox4.Checked = False
    End Sub

    Private Sub CheckBox4_Click(sender As System.Object, e As System.EventArgs)
        Check3.Checked = False
    End Sub

    Private Sub cWJJ_CheckedChanged(sender As System.Object, e As System.EventArgs)
        ' Czml is usable only while cWJJ is ticked.
        If cWJJ.Checked Then
            Czml.Enabled = True
        Else
            Czml.Enabled = False
        End If
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        MsgBox(Msg(88602))
    End Sub

    Private Sub Check1_CheckedChanged(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub cWJJ2_CheckedChanged(sender As System.Object, e As System.EventArgs)
        If cWJJ2.Checked Then
            Czml2.Enabled = True
        Else
            Czml2.Enabled = False
        End If
    End Sub

    Private Sub LinkLabel2_LinkClicked_1(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        MsgBox(Msg(88602))
    End Sub
End Class
