' Highlights a search text inside cells of the active Excel sheet by recolouring those characters.
' On load, the colour saved under 高亮颜色 is restored into YS and FW defaults to index 1. On confirm,
' the colour is saved, a range is chosen from FW, and f1 scans each cell of that range after 取有效区域
' narrows it. Instance must set PL first, because closing the form then shows or closes PL.
Imports Microsoft.Office.Interop

Public Class GLXS
#Region "窗体声明"
    Dim PL As PL
    Public Function Instance(ByRef Frm As EXCEL必备工具箱.PL)
        PL = Frm
        Return Nothing
    End Function
#End Region

#Region "窗体语句"
    Private Sub f1(ByRef PA As Excel.Range, ByVal LK As String, ByVal IgnoreCase As Boolean)
        '查找
        Dim I As Integer
        Dim SC As Object
        Dim SC2 As String
        Dim COLORG As Integer
        Dim RG As Excel.Range

        I = 0
        ' Converts the colour to the integer form that Font.Color takes.
        COLORG = ColorTranslator.ToOle(YS.BackColor)
        RG = 取有效区域(PA, 7)

        If RG Is Nothing Then Exit Sub
        Dim ch As Excel.Range
        For Each ch In RG
            '获取表内容
            SC = ch.Value
            If Not (IsEmptyValue(SC)) And Not (SC Is Nothing) Then
                SC2 = CStr(SC)

                If IgnoreCase Then
                    ' Upper-casing both sides makes the match case-insensitive. InStr returns a
                    ' 1-based position, or 0 if the text is absent, so only the first hit per cell
                    ' is coloured: in "abcabc", "bc" gives I=2 and only characters 2–3 change.
                    I = InStr(SC2.ToUpper, LK.ToUpper)
                Else
                    I = InStr(SC2, LK)
                End If
                '判断条件
                If I > 0 Then
                    ch.Characters(I, Len(LK)).Font.Color = COLORG
                End If
            End If
        Next ch
    End Sub

    '窗体加载
    Private Sub GLXS_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim OGLYS As Integer
        Me.Icon = GetFormIcon(Me)
        OGLYS = CInt(Val(ReadSetting("高亮颜色")))
        ' Val yields 0 for a missing or non-numeric setting, so the default colour is used
        ' instead.
        If OGLYS = 0 Then
            OGLYS = 13382655
        End If
        YS.BackColor = ColorTranslator.FromOle(OGLYS)
        If FW.SelectedIndex < 0 Then
            FW.SelectedIndex = 1
        End If
    End Sub


    '窗体提交
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ConfirmForm(Me)
    End Sub

    '窗体取消
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
        If PL.chk_PLnotClosing.Checked Then
            PL.Show()
        Else
            PL.Close()
        End If
    End Sub
#End Region

    ''' <summary>Colours the text of TextBox1 in the column FW names (全部: the used range of the sheet), keeps the colour for next time, and goes back as Cancel does.</summary>
    Private Sub ConfirmForm(ByVal frm As GLXS)
        ' With empty search text nothing is saved and the form stays open.
        If frm.TextBox1.Text = "" Then Exit Sub
        WriteSetting("高亮颜色", CStr(ColorTranslator.ToOle(frm.YS.BackColor)))
        Dim ws As Excel.Worksheet = ExcelApp.ActiveSheet
        Dim PA As Excel.Range = If(frm.FW.SelectedIndex = 1, ws.Columns("J"), If(frm.FW.SelectedIndex = 2, ws.Columns("O"), ws.UsedRange))
        f1(PA, frm.TextBox1.Text, frm.CheckBox1.Checked)
        ' Reuses the Cancel handler to close the form and return to PL.
        Button1_Click(frm, EventArgs.Empty)
    End Sub
End Class
