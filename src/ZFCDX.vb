Partial Public Class ZFCDX
    Dim PL As PL
    Public Function Instance(ByRef Frm As PL)
        PL = Frm
    End Function

    Private Sub ZFCDX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
    End Sub

    ''' <summary>
    ''' Also fires on Escape, as this is the CancelButton. PL must already be set through Instance.
    ''' The parent's own checkbox decides whether the parent is shown again or closed.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
        If PL.chk_PLnotClosing.Checked Then
            PL.Show()
        Else
            PL.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowHelp(Me)
    End Sub

    ''' <summary>
    ''' Changing any field of a rule checks that rule's radio button, so the selected rule follows
    ''' the field last edited.
    ''' </summary>
    Private Sub R2_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles R2N1.ValueChanged, R2N2.ValueChanged
        R2.Checked = True
    End Sub
    Private Sub R4_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles R4N1.ValueChanged, R4N2.ValueChanged
        R4.Checked = True
    End Sub
    Private Sub R5_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles R5S1.TextChanged, R5N1.ValueChanged
        R5.Checked = True
    End Sub
    Private Sub R6_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles R6S1.TextChanged, R6N1.ValueChanged
        R6.Checked = True
    End Sub
    Private Sub R7_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles R7S1.TextChanged, R7S2.TextChanged
        R7.Checked = True
    End Sub
    Private Sub R8_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles R8S1.TextChanged
        R8.Checked = True
    End Sub


End Class
