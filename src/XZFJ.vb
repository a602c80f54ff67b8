' Restores the checked state of eight option controls from settings keyed "XZFJ_" plus the control
' name when the form loads, and writes them back before closing. The nolayerfrom flag is set
' during the restore so the chkMH and chkFX handlers leave FS3 and chkFX untouched.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices.Marshal
Partial Public Class XZFJ
    Inherits System.Windows.Forms.Form
    Dim nolayerfrom As Boolean

    Private Sub XZFJ_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim frm As System.Windows.Forms.Form = Me
        Me.Icon = GetFormIcon(frm)
        ' While this is set, the CheckedChanged handlers do nothing.
        nolayerfrom = True
        For Each c In Options()
            ' An empty stored value keeps the designer default; otherwise CBool reads text such as
            ' "True" written by CStr.
            If ReadSetting("XZFJ_" & c.Name) <> "" Then c.Checked = CBool(ReadSetting("XZFJ_" & c.Name))
        Next
        nolayerfrom = False
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    ''' <summary>Keeps the chosen options (restored on the next Load) and closes.</summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        For Each c In Options()
            WriteSetting("XZFJ_" & c.Name, CStr(c.Checked))
        Next
        Me.Close()
    End Sub

    Private Function Options() As Object()
        ' Object entries bind Name and Checked late under Option Strict Off.
        Return {FS1, FS2, FS3, FS4, chkMH, chkFX, FG, ZJ}
    End Function

    Private Sub CBS_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMH.CheckedChanged

        If Not nolayerfrom Then
            ' Any change to chkMH selects FS3, and chkFX is enabled only while chkMH is checked.
            FS3.Checked = True
            chkFX.Enabled = chkMH.Checked
        End If
    End Sub

    Private Sub FS3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFX.CheckedChanged

        If Not nolayerfrom Then
            FS3.Checked = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm As New BZ
        frm.Tag = ""
        frm.Show()
    End Sub
End Class
