' Appends the data of every worksheet in a set of chosen workbooks into one new sheet, and keeps
' the form's option controls consistent with each other. The tick handlers keep some boxes
' mutually exclusive, and they enable Czml and Czml2 only while cWJJ and cWJJ2 are ticked. The
' nested daochu and daoru classes save and restore the option state. Both use one recursive walk
' over the form's check boxes, radio buttons and number boxes, so each control gets the same key
' when saved and when restored.
Imports EXCEL必备工具箱.Module1
Partial Public Class WJHB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ticking Check2 unticks CheckBox1, and CheckBox1's handler unticks Check2 in turn, so at most
    ''' one of the two stays ticked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Check2.CheckedChanged
        If Check2.Checked Then
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Besides Check2, a tick here also clears cWJJ, and cWJJ's handler then disables Czml.
        If CheckBox1.Checked Then
            cWJJ.Checked = False
            Check2.Checked = False
        End If
    End Sub

    Private Sub Command1_Click(sender As System.Object, e As System.EventArgs) Handles Command1.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        MsgBox(Msg(88862), MsgBoxStyle.Information, Msg(760))
    End Sub

    Private Sub FW1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles FW1.CheckedChanged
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
        ' When Option6 is unticked the first block hides these controls. If FW2 is ticked, the
        ' second block then shows Combo1 and Panel2 again, so the later block wins.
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

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Restores the saved options into this form's controls, while Button2 writes them.
        daoru.daoe(Me)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        daochu.daochu(Me)
    End Sub

    Private Sub Check3_Click(sender As System.Object, e As System.EventArgs) Handles Check3.Click
        ' Check3 and CheckBox4 clear each other on click, so at most one stays ticked.
        CheckBox4.Checked = False
    End Sub

    Private Sub CheckBox4_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox4.Click
        Check3.Checked = False
    End Sub

    Private Sub cWJJ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cWJJ.CheckedChanged
        If cWJJ.Checked Then
            Czml.Enabled = True
        Else
            Czml.Enabled = False
        End If
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        MsgBox(Msg(88602))
    End Sub

    Private Sub Check1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Check1.CheckedChanged
    End Sub

    Private Sub cWJJ2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cWJJ2.CheckedChanged
        If cWJJ2.Checked Then
            Czml2.Enabled = True
        Else
            Czml2.Enabled = False
        End If
    End Sub

    Private Sub InitializeFormState()
        ' Does the same restore as Button1, reading the stored value of each control.
        daoru.daoe(Me)
    End Sub

    ''' <summary>
    ''' Appends the data of every sheet of the chosen files into a new sheet of the active workbook: each sheet's
    ''' rows from N1 and columns from N2 on. With CheckBox2 the row above N1 holds the field names, written once at
    ''' the top; with Check3 (字段收集) columns go under the field of the same name. Without CheckBox3 the first
    ''' column names the file each row came from.
    ''' </summary>
    Private Sub 执行追加合并_Click(sender As System.Object, e As System.EventArgs) Handles 执行追加合并.Click
        ' File selection follows the cWJJ2 and Czml2 ticks. A Boolean left in FileNames ends the
        ' handler before any sheet is added.
        SelectFiles(cWJJ2.Checked, Czml2.Checked, True, "", Me.Text)
        If TypeName(FileNames) = "Boolean" Then Exit Sub
        Dim total As Excel.Worksheet = ExcelApp.ActiveWorkbook.Worksheets.Add()
        Dim top As Integer = CInt(N1.Value), left As Integer = CInt(N2.Value)
        ' lead is 1 when the first column of the result holds the source workbook name, which
        ' shifts all data one column right.
        Dim lead As Integer = If(CheckBox3.Checked, 0, 1)
        ' Field names are read from row top-1, so a header needs top to be at least 2.
        Dim head As Boolean = CheckBox2.Checked AndAlso top > 1
        Dim fields As New List(Of String), done As New List(Of ItemInfo)
        ' With a header, row 1 is kept for field names and data starts at row 2.
        Dim row As Integer = If(head, 1, 0)
        ' Workbooks that were already open before the run stay open; the others are closed without
        ' saving once their sheets are read.
        Dim openBooks = GetOpenWorkbookNames()
        ExcelApp.ScreenUpdating = False
        For i = 1 To UBound(FileNames)
            Dim wb As Excel.Workbook = ExcelApp.Workbooks.Open(CStr(FileNames(i)))
            For Each ws As Excel.Worksheet In wb.Worksheets
                Dim lastRow = GetLastRow(ws, 0), lastCol = GetLastColumn(ws)
                ' Skips empty sheets and sheets whose data ends above row top or left of column
                ' left.
                If ws.UsedRange.Value Is Nothing OrElse lastRow < top OrElse lastCol < left Then Continue For
                ' target maps each source column, indexed by its column number, to its column in
                ' the result.
                Dim target(lastCol) As Integer
                For c = left To lastCol
                    Dim name = If(head, CStr(ws.Cells(top - 1, c).Text), "")
                    ' With field collection, columns of the same name share one result column in
                    ' first-seen order. For example, a sheet with A,B and then one with B,C give
                    ' A→1, B→2, C→3.
                    If head AndAlso Check3.Checked Then
                        If Not fields.Contains(name) Then fields.Add(name)
                        target(c) = fields.IndexOf(name) + 1
                    Else
                        ' Otherwise columns keep their position relative to left: with left 2,
                        ' source column 4 goes to column 3, or to 4 when lead is 1. The first
                        ' sheet to reach a position supplies its field name.
                        target(c) = c - left + 1
                        If head AndAlso fields.Count < target(c) Then fields.Add(name)
                    End If
                Next
                For r = top To lastRow
                    row += 1
                    If lead = 1 Then total.Cells(row, 1).Value = wb.Name
                    For c = left To lastCol
                        total.Cells(row, lead + target(c)).Value = ws.Cells(r, c).Value
                    Next
                Next
                done.Add(New ItemInfo With {.FileName = wb.Name, .SheetName = ws.Name})
            Next
            If Not openBooks.Contains(wb.Name) Then wb.Close(False)
        Next
        ' Field names are written last, because the full list is known only after every sheet has
        ' been read.
        For c = 1 To fields.Count
            total.Cells(1, lead + c).Value = fields(c - 1)
        Next
        ' items receives one file and sheet pair for each appended sheet.
        items = done.ToArray()
        ExcelApp.ScreenUpdating = True
        total.Activate()
    End Sub

    ''' <summary>Puts back the options (ticks, choices, numbers) that daochu saved for this form.</summary>
    Private Class daoru
        Friend Shared Sub daoe(ByVal f As Form)
            For Each c As Object In daochu.Options(f)
                Dim v = ReadSetting(f.Name & "." & c.Name)
                ' Controls with no stored value keep their current state.
                If v = "" Then Continue For
                ' Number boxes read the text as a Decimal, while check boxes and radio buttons
                ' read it as a Boolean.
                If TypeOf c Is NumericUpDown Then c.Value = CDec(v) Else c.Checked = CBool(v)
            Next
        End Sub
    End Class

    ''' <summary>Saves the form's options in the settings store, one key per control.</summary>
    Private Class daochu
        Friend Shared Sub daochu(ByVal f As Form)
            For Each c As Object In Options(f)
                ' The key is the form name, a dot and the control name, and the value is the
                ' number or the tick as text.
                WriteSetting(f.Name & "." & c.Name, CStr(If(TypeOf c Is NumericUpDown, c.Value, c.Checked)))
            Next
        End Sub

        Friend Shared Iterator Function Options(ByVal parent As Control) As IEnumerable(Of Control)
            ' Walks the control tree depth-first, yielding each matching control and then those
            ' inside it, so options placed on panels are included.
            For Each c As Control In parent.Controls
                If TypeOf c Is CheckBox OrElse TypeOf c Is RadioButton OrElse TypeOf c Is NumericUpDown Then Yield c
                For Each inner In Options(c)
                    Yield inner
                Next
            Next
        End Function
    End Class
End Class
