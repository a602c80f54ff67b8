' Deletes a worksheet with a given name from every workbook in a user-chosen file list, using the
' running ExcelApp instance, and holds smaller helpers for sheet lookup, extension parsing,
' reading sheet names over OLE DB and filling or writing out ListBox1. The delete handler relies
' on shared form state: RegCode must be set, SelectFiles must fill FileNames before the loop reads
' entries 1 through UBound, and isClickCancel is polled once per file. Excel's screen updating,
' link prompts, alerts and events are switched off for the run and switched back on at the end or
' on cancel.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb

Partial Public Class CZGZB
    Inherits System.Windows.Forms.Form

    Private Sub 删除工作表() Handles Button3.Click
        ' With no registration code the form hides, shows ZCTIP modally and ends, so deletion runs
        ' only when RegCode is non-empty.
        If RegCode = "" Then
            Me.Hide()
            Dim ZCTIP_GetKeyWord As New ZCTIP
            ZCTIP_GetKeyWord.ShowDialog()
            Exit Sub
        End If
        If RegCode = "" Then Exit Sub
        Try
            ' With no workbook open in ExcelApp the handler returns without any message.
            If ExcelApp.Workbooks.Count = 0 Then
                Exit Sub
            End If

            Dim KeyWord As String = TextBox1.Text
            If KeyWord = "" Then
                Call MsgBox("请输入关键词!", vbInformation, "提示")
                Exit Sub
            End If

            ' SelectFiles puts its result in the shared FileNames, which the checks below read.
            Call SelectFiles(RadioFold.Checked, Czml.Checked, True, "", "请选择文件夹路径")

            ' FileNames holds the Boolean False when the selection was cancelled.
            If TypeName(FileNames) = "Boolean" AndAlso FileNames = False Then
                Me.Show()
                Exit Sub
            End If

            ' The loop starts at index 1, so a UBound of 0 would process nothing and is treated as
            ' no selection.
            If FileNames Is Nothing OrElse UBound(FileNames) = 0 Then
                Call MsgBox("请先选择文件", vbInformation, "提示")
                Me.Show()
                Exit Sub
            End If

            If MsgBox("确定要删除工作表“" & KeyWord & "”?", vbYesNo + vbQuestion) = vbYes Then

                Dim App As Excel.Application = ExcelApp
                ' Open workbook names are captured once, before the loop; these workbooks are
                ' reused rather than reopened and are never closed by this run.
                Dim WorkbookList As List(Of String) = GetOpenWorkbookNames()
                Dim File As String = ""
                Dim Fname As String = ""
                Dim WB As Excel.Workbook = Nothing
                Dim IsClose As Boolean = False
                Dim DeleteNumber As Integer = 0
                Dim Number As Integer = 0

                App.ScreenUpdating = False
                App.AskToUpdateLinks = False

                Call EnableCtrl(True)
                ProgressBar1.Value = 0
                ' Value rises by one per file up to Maximum, so with three files it reads 1, 2, 3.
                ProgressBar1.Maximum = UBound(FileNames)

                For i As Integer = 1 To UBound(FileNames)

                    File = FileNames(i)
                    ProgressBar1.Value += 1
                    ' DoEvents lets a pending cancel click run and set isClickCancel before the
                    ' check below.
                    Application.DoEvents()

                    ' When isClickCancel is set, the run stops before the next file and Excel's
                    ' display, alert and link settings are switched back on.
                    If isClickCancel Then
                        ExcelApp.ScreenUpdating = True
                        ExcelApp.DisplayAlerts = True
                        ExcelApp.AskToUpdateLinks = True
                        Exit Sub
                    End If

                    Fname = IO.Path.GetFileName(File)
                    ' The match uses only the file name, without its folder.
                    If WorkbookList.Contains(Fname) Then
                        WB = App.Workbooks(Fname)
                    Else
                        ' The file opens with link updating off; a failed open skips the file, and
                        ' HandleError runs only when the message lacks the text checked for.
                        Try : WB = App.Workbooks.Open(File, False)
                        Catch AsError As Exception
                            If Not AsError.Message.Contains("密码") Then Call HandleError()
                            Continue For
                        End Try
                    End If

                    ' Toggling TopMost brings the form back to the front after Excel opens a
                    ' workbook, without leaving it always on top.
                    Me.TopMost = True
                    Me.Show()
                    Me.TopMost = False

                    ' IsClose is also the save flag for Close below: it is True only after a
                    ' deletion, so untouched workbooks close without saving.
                    IsClose = False
                    If WhetherHaveKeyWordSheet(WB, KeyWord) Then
                        ' DeleteNumber counts workbooks that have the sheet, protected ones
                        ' included, while Number counts actual deletions; with two matches and one
                        ' protected workbook they end at 2 and 1.
                        DeleteNumber += 1

                        If WB.ProtectStructure Then
                            Call MsgBox(WB.FullName & "该工作表已保护，跳过操作！", vbInformation, "提示")

                            If WorkbookList.Contains(WB.Name) Then Continue For
                            WB.Close(False)
                            Continue For
                        End If

                        ' Excel will not delete a workbook's only sheet, so a new sheet is added
                        ' first.
                        If WB.Sheets.Count = 1 Then WB.Sheets.Add()

                        ' A hidden or very hidden target sheet is made visible before it is
                        ' deleted.
                        If WB.Sheets(KeyWord).Visible <> Excel.XlSheetVisibility.xlSheetVisible Then WB.Sheets(KeyWord).Visible = Excel.XlSheetVisibility.xlSheetVisible

                        ' Alerts off suppresses Excel's delete confirmation and events off keep
                        ' workbook event code from running; both are switched back on straight
                        ' after the delete.
                        App.DisplayAlerts = False
                        App.EnableEvents = False
                        WB.Sheets(KeyWord).Delete()
                        App.DisplayAlerts = True
                        App.EnableEvents = True

                        IsClose = True
                        Number += 1
                    End If

                    If WorkbookList.Contains(WB.Name) Then Continue For
                    WB.Close(IsClose)

                Next

                App.ScreenUpdating = True
                App.AskToUpdateLinks = True
                App.DisplayAlerts = True
                App.EnableEvents = True

                Call EnableCtrl(False)
                ' FileNames is cleared so the next run needs a fresh selection, and the form
                ' closes before the result message appears.
                FileNames = Nothing
                Me.Close()

                If DeleteNumber = 0 Then
                    Call MsgBox("未找到任务表“" & KeyWord & "”!", vbInformation, "提示")
                Else
                    MsgBox("已删除工作表数量：" & Number, vbInformation, "提示")
                End If

                App = Nothing

            End If
        Catch AnError As Exception
            ExcelApp.EnableEvents = True : Call RestoreExcelState()
        End Try
    End Sub

    ''' <summary>
    ''' Any failed lookup returns Nothing, both for a missing name and for a sheet that is not a
    ''' worksheet, such as a chart sheet, whose CType cast throws.
    ''' </summary>
    Private Function GetSheet(ByRef Wb As Excel.Workbook, SheetName As String) As Excel.Worksheet
        Try : Return CType(Wb.Sheets(SheetName), Excel.Worksheet) : Catch AsError As Exception : Return Nothing : End Try
    End Function

    Private Function WhetherHaveKeyWordSheet(ByRef Wb As Excel.Workbook, SheetName As String) As Boolean
        Return GetSheet(Wb, SheetName) IsNot Nothing
    End Function

    ''' <summary>
    ''' For "C:\a\Book.XLSX" with WithDot False the result is "XLSX"; a path with no extension gives
    ''' "".
    ''' </summary>
    Private Shared Function GetExtensionName(Path As String, WithDot As Boolean) As String
        Dim Ext As String = IO.Path.GetExtension(Path)
        Return If(WithDot, Ext, Ext.TrimStart("."c))
    End Function

    Private Sub SaveCheckSetting(sender As Object, e As EventArgs) Handles chkWJM.CheckedChanged
        ' The setting is written only while WO is False.
        If WO = False Then WriteSetting("CZGZB_chkWJM", CStr(chkWJM.Checked))
    End Sub

    Private Shared Function GetSheetNames(Path As String) As String()
        Try
            Dim Array As New List(Of String)
            Dim File As String = ""
            ' The extension is lowercased first: "xls" uses the Jet provider, any four-letter
            ' extension starting with "xls" uses ACE, and anything else leaves Str empty so Open
            ' throws and Nothing is returned.
            Dim Version As String = GetExtensionName(LCase(Path), False)
            Dim Str As String = String.Empty
            If Version = "xls" Then
                Str = "provider=microsoft.jet.oledb.4.0 ;data source=" & Path & ";extended properties=excel 8.0;"
            ElseIf Len(Version) = 4 AndAlso Version.StartsWith("xls") Then
                Str = "provider=microsoft.ace.oledb.12.0 ;data source=" & Path & ";extended properties=excel 12.0;"
            End If

            Dim MyCnn As OleDbConnection = New System.Data.OleDb.OleDbConnection(Str)
            MyCnn.Open()

            Dim IsOrder As Integer = MyCnn.GetSchema("Tables").Rows.Count - 1
            For j As Integer = 0 To IsOrder
                ' Column 2 of the Tables schema is the table name; a name such as 'My Sheet$'
                ' loses its quotes, then its trailing $, giving My Sheet, while names without a
                ' trailing $ are skipped and repeats are added once.
                File = MyCnn.GetSchema("Tables").Rows.Item(j).Item(2).ToString

                If File.StartsWith("'") AndAlso File.EndsWith("'") AndAlso Len(File) > 2 Then
                    File = Mid(File, 2, Len(File) - 2)
                End If
                If File.EndsWith("$") Then
                    File = Strings.Left(File, Len(File) - 1)
                    If Not Array.Contains(File) Then Array.Add(File)
                End If
            Next

            MyCnn.Close()
            Return Array.ToArray()

        Catch AnError As Exception
            ' Any failure returns Nothing, not an empty array.
            Return Nothing
        End Try
    End Function

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            Dim FileName As String = InputBox("请输入保存为请输入名称！", "", "", -1, -1)

            ' Cancel or empty input adds nothing, and a name already in the list is not added
            ' again.
            If FileName = "" Then Exit Sub
            If ListBox1.Items.Contains(FileName) = False Then
                ListBox1.Items.Add(FileName)
            End If

        Catch AnError As Exception
            Call HandleError()
        End Try
    End Sub

    Private Sub OpenKeyWordForm(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim KeyWordForm As New CZGZB_GetKeyWord
            KeyWordForm.Instance(Me)
            KeyWordForm.ShowDialog()
        Catch AnError As Exception
            Call RestoreExcelState()
        End Try
    End Sub

    Private Sub InsertListToCells(sender As Object, e As EventArgs) Handles Button7.Click
        Try
            If ListBox1.Items.Count = 0 Then
                Call MsgBox("列表中没有内容，无法插入！", vbInformation, "提示")
                Exit Sub
            End If

            ' A new workbook is added so the cell picker below has a sheet to select from.
            If ExcelApp.Workbooks.Count = 0 Then
                ExcelApp.Workbooks.Add()
            End If

            Me.Hide()
            ' Type 8 makes Excel's InputBox return a Range; cancelling returns False, which the
            ' TypeName check skips.
            Dim Rng As Object = ExcelApp.InputBox("请点击一个单元格！选择单元格后，点击确定按钮，将列表插入文件。", "提示", Type:=8)
            ' Transpose turns the item array into a column, so three items picked at B2 fill
            ' B2:B4.
            If TypeName(Rng) = "Range" Then
                '获得行列数
                CType(Rng, Excel.Range).Resize(ListBox1.Items.Count).Value = ExcelApp.WorksheetFunction.Transpose(ListBox1.Items.Cast(Of String)().ToArray())
            End If
            Me.Show()
        Catch AnError As Exception
            Call RestoreExcelState()
        End Try
    End Sub

    Private Sub RadioFold_CheckedChanged(sender As Object, e As EventArgs) Handles RadioFold.CheckedChanged
        ' Folder mode hides Czml and Button6, and any other mode shows them again.
        If RadioFold.Checked Then
            Czml.Visible = False
            Button6.Visible = False
        Else
            Czml.Visible = True
            Button6.Visible = True
        End If
    End Sub

End Class
