' Handles a worksheet find-and-replace form and an add-in installer. The replace run walks the
' active workbook's sheets, filters them by the sheet option buttons and TextBox1's names, and
' replaces in the used range or in TextBox2's address. Each range is backed up before it is
' replaced, and undo is saved once after the loop. Hx locks the inputs for the run. Closing the
' form sets CancelRun, which the loop checks before each sheet.
Imports System.Management
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Partial Public Class DWDTH
    Inherits System.Windows.Forms.Form

    Public WithEvents RangeR1 As System.Windows.Forms.RadioButton
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Public WithEvents RangeR2 As System.Windows.Forms.RadioButton
    Public WithEvents TS2 As System.Windows.Forms.Label

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click

        Call CommandButton1()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Call RegisterXLAM(Me)

    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        ' Checking shows a notice and enables Text2; PP is enabled only if it is unchecked,
        ' otherwise its state is left alone. Unchecking disables both.
        If CheckBox4.Checked = True Then
            MsgBox(MsgLib(351346), MsgBoxStyle.Information, MsgLib(760))
            Me.Text2.Enabled = True
            If Me.PP.Checked = False Then
                Me.PP.Enabled = True
            End If
        Else
            Me.Text2.Enabled = False
            Me.PP.Enabled = False
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' The range choice follows the address box: any non-blank text selects RangeR2, and
        ' clearing it falls back to RangeR1.
        If Trim(Me.TextBox2.Text) <> "" Then
            Call HZYH(RangeR2, True)
        Else
            Me.RangeR1.Checked = True
        End If
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        If Trim(Me.TextBox1.Text) <> "" Then
            If Me.sheetR3.Checked Then
                Call HZYH(sheetR3, True)
            End If
        End If

    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        ' Focusing the address box selects sheetR1 when no sheet names are given, otherwise
        ' sheetR3.
        If Trim(Me.TextBox1.Text) = "" Then

            Call HZYH(sheetR1, True)
        Else
            Call HZYH(sheetR3, True)
        End If
    End Sub

    Private Sub yyzButton_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yyzButton.Enter
        Call HZYH(Me.yyzButton, True)

    End Sub

    ''' <summary>
    ''' Hx(True) disables the option groups and both buttons and shows the progress bar. Hx(False)
    ''' reverses this and clears both status labels.
    ''' </summary>
    Private Sub Hx(Optional ByVal ts As Boolean = False)
        Frame1.Enabled = Not ts
        Frame2.Enabled = Not ts
        GroupBox1.Enabled = Not ts
        GroupBox2.Enabled = Not ts
        THbutton.Enabled = Not ts
        CZbutton.Enabled = Not ts
        If Not ts Then
            TS1.Text = ""
            TS2.Text = ""
        End If
        ProgressBar1.Visible = ts
    End Sub

    Private Sub DWDTH_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The flag is read only at the top of each loop pass, so the sheet already being replaced
        ' still finishes.
        CancelRun = True
    End Sub

    Private CancelRun As Boolean

    ''' <summary>Checks the option button (or check box) given.</summary>
    Private Sub HZYH(ByVal x As Object, ByVal value As Boolean)
        ' This relies on late binding, so x must expose a Checked property at run time.
        x.Checked = value
    End Sub

    ''' <summary>
    ''' Replaces Text1 by Text2 (whole cells only with PP) in the chosen sheets (sheetR1 the active one, sheetR3
    ''' those named in TextBox1, separated by commas, otherwise all) and, in each, the used range or (RangeR2) the
    ''' address in TextBox2.
    ''' </summary>
    Private Sub CommandButton1()
        ' An empty search text does nothing, but the text is not trimmed, so a single space is
        ' still searched.
        If Text1.Text = "" Then Exit Sub
        CancelRun = False
        Hx(True)
        For Each ws As Excel.Worksheet In ExcelApp.ActiveWorkbook.Worksheets
            If CancelRun Then Exit For
            If sheetR1.Checked AndAlso ws IsNot ExcelApp.ActiveSheet Then Continue For
            ' Names are split on commas without trimming. With "Sheet1, Sheet2", the second entry
            ' is " Sheet2", so only Sheet1 matches.
            If sheetR3.Checked AndAlso Array.IndexOf(Split(TextBox1.Text, ","), ws.Name) < 0 Then Continue For
            ' The same TextBox2 address is applied on every selected sheet.
            Dim rng As Excel.Range = If(RangeR2.Checked, ws.Range(TextBox2.Text), ws.UsedRange)
            BackupRange(rng)
            rng.Replace(Text1.Text, Text2.Text, If(PP.Checked, Excel.XlLookAt.xlWhole, Excel.XlLookAt.xlPart))
        Next
        SaveUndo(Me.Text)
        Hx(False)
    End Sub

    ''' <summary>Registers an add-in file with Excel: its path goes into the first free OPENn value of Excel's options, which Excel opens at start.</summary>
    Private Sub RegisterXLAM(ByVal f As Form)
        Using d As New OpenFileDialog With {.Filter = "Excel 加载项|*.xlam;*.xla"}
            If d.ShowDialog(f) <> DialogResult.OK Then Exit Sub
            Using k = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Office\" & ExcelApp.Version & "\Excel\Options")
                Dim n = 0
                ' Probes OPEN, then OPEN1, OPEN2 and so on until a name is missing. If OPEN and
                ' OPEN1 exist, n ends at 2 and OPEN2 is written.
                Do While k.GetValue("OPEN" & If(n = 0, "", CStr(n))) IsNot Nothing
                    n += 1
                Loop
                ' The path is quoted so that spaces in it survive in the value.
                k.SetValue("OPEN" & If(n = 0, "", CStr(n)), "/R """ & d.FileName & """")
            End Using
        End Using
    End Sub

End Class
