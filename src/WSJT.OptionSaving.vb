' Saves option choices from the form's controls through WriteSetting each time a selection or
' check state changes. Every handler first checks IsInitializing, so values loaded into the
' controls while that flag is set are not written back.
Imports System.Math
Imports Microsoft.Win32
Imports Microsoft.Office.Interop.Excel
Imports vb = Microsoft.VisualBasic
Partial Public Class WSJT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While this is True, the change handlers below write nothing.
    ''' </summary>
    Dim IsInitializing As Boolean


    Private Sub CX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX.SelectedIndexChanged
        If Not IsInitializing Then
            ' The text is compared as a number, so a selection reading 0 is not saved.
            If CX.Text <> 0 Then
                WriteSetting("", CX.Text)
            End If
        End If
    End Sub

    Private Sub ZT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZT.SelectedIndexChanged

        ' Unlike CX and DX, any ZT text is saved, including 0.
        If Not IsInitializing Then WriteSetting("实时消息", ZT.Text)
    End Sub

    Private Sub DX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DX.SelectedIndexChanged
        If Not IsInitializing Then
            ' A selection reading 0 is not saved under 启动.
            If DX.Text <> 0 Then
                WriteSetting("启动", DX.Text)
            End If
        End If
    End Sub

    Private Sub JTMS_MinExcel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WSJT_JTMS_MinExcel.CheckedChanged
        If Not IsInitializing Then
            If WSJT_JTMS_MinExcel.Checked Then
                WriteSetting("", "")
            Else
                WriteSetting("", "")
            End If
        End If
    End Sub

    Private Sub JTMS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JTMS.CheckedChanged
        If Not IsInitializing Then
            ' Each toggle writes the 热键JT setting, whether the box is checked or cleared.
            If JTMS.Checked Then
                WriteSetting("热键JT", "")
            Else
                WriteSetting("热键JT", "")
            End If
        End If
    End Sub


End Class
