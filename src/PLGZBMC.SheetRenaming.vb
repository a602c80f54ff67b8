' Holds the form's sheet-renaming tools for the Excel instance in ExcelApp. Each page of SSTab1
' holds one kind of name change. Command1 applies the open page's change to every sheet, or, with
' Option2, only to sheets that YXZ finds in the active window's selection. The chosen page index
' is saved through WriteSetting unless 视频窗体显示中 is set. Command2 closes the form, while Button1
' only hides it.
Partial Public Class PLGZBMC
    Inherits System.Windows.Forms.Form

    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents SSTab1 As System.Windows.Forms.TabControl
    Public WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Picture2 As System.Windows.Forms.Panel
    Public WithEvents Asx As System.Windows.Forms.RadioButton
    Public WithEvents Ajx As System.Windows.Forms.RadioButton
    Public WithEvents Azx As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Button1 As System.Windows.Forms.Button
    Dim 视频窗体显示中 As Boolean
    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        ' An indeterminate state matches neither test, so Picture1 keeps its current visibility.
        If Check1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Picture1.Visible = False
        End If
        If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
            Picture1.Visible = True
        End If
    End Sub
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub
    Public Function YXZ(ByVal I As Integer) As Boolean '返回：布尔型;;; 应用程序;;I.整数型,
        Dim excel应 As Microsoft.Office.Interop.Excel.Application
        excel应 = ExcelApp
        ' A sheet counts as selected when its name matches the name of any sheet in the active
        ' window's selection. When nothing matches, the function returns the Boolean default,
        ' False.
        For Each 表 As Microsoft.Office.Interop.Excel.Worksheet In excel应.ActiveWindow.SelectedSheets
            If 表.Name = excel应.Sheets(I).Name Then
                YXZ = True
                Exit For
            End If
        Next
        excel应 = Nothing
    End Function
    ''' <summary>
    ''' Renames the sheets (all, or with Option2 the selected ones) by the open tab: add text in front or behind,
    ''' number them from Bdz, strip a leading or trailing text, cut characters off the front or back, replace.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' k counts only the sheets actually processed. With Option2 on, skipped sheets don't use
        ' up numbers: if Bdz is "10" and the second of three sheets is unselected, the first sheet
        ' gets 10 and the third gets 11.
        Dim k As Integer = 0
        For I = 1 To ExcelApp.Sheets.Count
            If Option2.Checked AndAlso Not YXZ(I) Then Continue For
            Dim sh = ExcelApp.Sheets(I)
            Dim n As String = sh.Name
            Select Case SSTab1.SelectedIndex
                Case 0
                    n = If(Aqd.Checked, Azf.Text & n, n & Azf.Text)
                Case 1
                    n = If(Bxx1.Checked, CStr(Val(Bdz.Text) + k) & n, n & CStr(Val(Bdz.Text) + k))
                Case 2
                    ' When both boxes are checked, the trailing strip is tested against the name
                    ' after the leading text has already been removed.
                    If Cqiandiao.Checked AndAlso n.StartsWith(Czf.Text) Then n = n.Substring(Czf.Text.Length)
                    If Chz.Checked AndAlso n.EndsWith(Czf.Text) Then n = n.Substring(0, n.Length - Czf.Text.Length)
                Case 3
                    ' Clamping to the name length keeps Substring in range. For example, cutting 5
                    ' from the front of "Sheet1" leaves "1", and a non-numeric Dzf gives 0, which
                    ' leaves the name unchanged.
                    Dim m = Math.Min(CInt(Val(Dzf.Text)), n.Length)
                    n = If(Dqd.Checked, n.Substring(m), n.Substring(0, n.Length - m))
                Case 4
                    n = Replace(n, Ecz.Text, Eth.Text)
            End Select
            ' The name is written back even when no change applies.
            sh.Name = n
            k += 1
        Next
    End Sub
    Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub
    Private Sub SSTab1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SSTab1.SelectedIndexChanged
        ' While 视频窗体显示中 is set, page changes are not saved.
        If 视频窗体显示中 Then Exit Sub
        WriteSetting("SSTab1", CStr(SSTab1.SelectedIndex))
    End Sub
End Class
