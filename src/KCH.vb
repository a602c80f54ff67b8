Public Class KCH
    Private UserUnLoad As Boolean = True

    Private Sub KCH_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.TopMost = False
            Dim STemp As Double
            Dim sValue As String
            Dim STemp2 As Double

            Me.Icon = GetFormIcon(Me)

            If ExcelVersion >= 15 Then
                FW2.Visible = True
                Label3.Visible = True
                Me.grpBK.Enabled = True
            Else
                Me.grpBK.Enabled = False
            End If

            STemp = Val(ReadSetting("KCH_tYS"))
            ' Val gives 0 for a missing or non-numeric setting, so 0 counts as a real colour only
            ' when the stored text is exactly "0"; anything else falls back to the default OLE
            ' colour.
            If STemp = 0 AndAlso ReadSetting("KCH_tYS") <> "0" Then
                STemp = 15853276
            End If
            tYS.BackColor = ColorTranslator.FromOle(CInt(STemp))

            ' A mode value that matches neither choice leaves the designer defaults (FW1 and
            ' Option2) checked.
            sValue = ReadSetting("KCH_Mode")
            If sValue = "排列" Then
                FW1.Checked = True
                Option1.Checked = True
            End If
            If sValue = "密封" Then
                FW2.Checked = True
                ' With no active workbook this call throws, and the outer Catch skips every
                ' setting below.
                If ExcelApp.ActiveWorkbook.BuiltinDocumentProperties("Author").Value = "密封" Then
                    Option1.Checked = True
                End If
            End If

            sValue = ReadSetting("KCH_FS")
            If sValue = "平铺" Then
                FS1.Checked = True
            End If
            If sValue = "艺术字" Then
                FS2.Checked = True
            End If
            If sValue = "未命名" Then
                FS3.Checked = True
            End If

            sValue = ReadSetting("KCH_BKstyle")
            If sValue = "" Then
                comBKstyle.SelectedIndex = 0
            Else
                comBKstyle.Text = sValue
            End If

            sValue = ReadSetting("KCH_HLBJS")
            ' Any non-empty stored value checks the box.
            If sValue = "" Then
                CheckHLBJS.Checked = False
            Else
                CheckHLBJS.Checked = True
            End If

            sValue = ReadSetting("KCH_DHBJS")
            ' Only the exact value "D" clears the box; a missing setting leaves it checked.
            If sValue <> "D" Then
                checkDHBJS.Checked = True
            Else
                checkDHBJS.Checked = False
            End If

            STemp2 = Val(ReadSetting("KCH_tBKS"))
            ' Same rule as the tYS colour, with its own default.
            If STemp2 = 0 AndAlso ReadSetting("KCH_tBKS") <> "0" Then
                STemp2 = 3394611
            End If
            tBKS.BackColor = ColorTranslator.FromOle(CInt(STemp2))

            ' UserUnLoad is still True here, so the CheckedChanged handler ignored the restore and
            ' this rule is applied by hand.
            If CheckHLBJS.Checked Then
                checkDHBJS.Enabled = False
            End If

            UserUnLoad = False
            Try
                TopMost = True
                MyBase.Show()
            Catch ex As Exception
            End Try
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    '窗口关闭
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
        Me.Tag = "Button1"
        CloseForm(Me)
    End Sub

    Private Sub grpBK_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grpBK.Enter
    End Sub

    Private Sub CheckHLBJS_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckHLBJS.CheckedChanged
        If UserUnLoad = True Then
            Exit Sub
        End If
        If CheckHLBJS.Checked = True Then
            checkDHBJS.Enabled = False
        Else
            checkDHBJS.Enabled = True
        End If
    End Sub
End Class
