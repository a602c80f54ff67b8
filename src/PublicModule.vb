''' <summary>
''' The add-in's shared helpers: each role has its home here and the dialogs call it (SharedState holds the
''' Excel application as ExcelApp).
''' </summary>
Public Module PublicModule

#Region "settings"
    ''' <summary>Where a user's settings live between runs: the current user's registry, one value per key.</summary>
    Private ReadOnly SettingsKey As String = "Software\" & GetType(PublicModule).Namespace

    Public Function ReadSetting(ByVal key As String) As String
        Using k As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(SettingsKey)
            If k Is Nothing Then Return ""
            Return CStr(k.GetValue(If(key, ""), ""))
        End Using
    End Function

    Public Sub WriteSetting(ByVal key As String, ByVal value As String)
        Using k As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(SettingsKey)
            k.SetValue(If(key, ""), If(value, ""))
        End Using
    End Sub
#End Region

#Region "licence"
    ''' <summary>The registration code; empty while the add-in is not registered (registration always refuses).</summary>
    Public RegCode As String = ""

    ''' <summary>The licence check of a feature: below zero while the add-in is not registered.</summary>
    Public Function CheckRight(ByVal featureId As Integer) As Integer
        If RegCode = "" Then Return -1
        Return featureId
    End Function
#End Region

#Region "forms"
    ''' <summary>The icon of the add-in's dialogs. The add-in ships no icon of its own, so a form keeps its own.</summary>
    Public Function GetFormIcon(ByVal f As Form) As Icon
        Return f.Icon
    End Function

    Public Sub InitFormStyle(ByVal f As Form)
        f.Icon = GetFormIcon(f)
    End Sub

    ''' <summary>The help of a dialog: no help pages ship with the add-in, so it names the dialog it was asked for.</summary>
    Public Sub ShowHelp(ByVal f As Form)
        MsgBox(f.Text, MsgBoxStyle.Information, "帮助")
    End Sub

    Public Sub CloseForm(ByVal f As Object)
        CType(f, Form).Close()
    End Sub

    ''' <summary>Keeps a dialog above Excel, or lets it drop back (so a message or another window shows over it).</summary>
    Public Sub SetTopMost(ByVal f As Form, ByVal onTop As Boolean)
        f.TopMost = onTop
    End Sub

    Public Sub ShowTip(ByVal text As String)
        MsgBox(text, MsgBoxStyle.Information, "提示")
    End Sub

    ''' <summary>Reports the error of the Catch block that calls it.</summary>
    Public Sub HandleError()
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, "错误")
    End Sub
#End Region

#Region "Excel"
    ''' <summary>Puts back what a job switches off while it runs.</summary>
    Public Sub RestoreExcelState()
        ExcelApp.ScreenUpdating = True
        ExcelApp.DisplayAlerts = True
        ExcelApp.EnableEvents = True
        ExcelApp.StatusBar = False
        ExcelApp.Cursor = Excel.XlMousePointer.xlDefault
    End Sub

    Public Function GetSelection(ByVal x As Object) As Excel.Range
        Return TryCast(ExcelApp.Selection, Excel.Range)
    End Function

    ''' <summary>The effective part of a range: what of it lies in its sheet's used range (Nothing when none).</summary>
    Public Function 取有效区域(ByVal rng As Excel.Range, Optional ByVal kinds As Integer = 0) As Excel.Range
        If rng Is Nothing Then Return Nothing
        Return ExcelApp.Intersect(rng, rng.Worksheet.UsedRange)
    End Function

    ''' <summary>The cells two ranges share (Nothing when either is Nothing or they do not meet).</summary>
    Public Function IntersectRange(ByVal r1 As Excel.Range, ByVal r2 As Excel.Range) As Excel.Range
        If r1 Is Nothing OrElse r2 Is Nothing Then Return Nothing
        Return ExcelApp.Intersect(r1, r2)
    End Function

    ''' <summary>The last row holding a value: in column col, or in the whole sheet when col is 0.</summary>
    Public Function GetLastRow(ByVal ws As Excel.Worksheet, ByVal col As Integer) As Integer
        If col > 0 Then Return ws.Cells(ws.Rows.Count, col).End(Excel.XlDirection.xlUp).Row
        Dim used As Excel.Range = ws.UsedRange
        Return used.Row + used.Rows.Count - 1
    End Function

    ''' <summary>The last column holding a value: in row rowIndex, or in the whole sheet when it is 0.</summary>
    Public Function GetLastColumn(ByVal ws As Excel.Worksheet, Optional ByVal rowIndex As Integer = 0) As Integer
        If rowIndex > 0 Then Return ws.Cells(rowIndex, ws.Columns.Count).End(Excel.XlDirection.xlToLeft).Column
        Dim used As Excel.Range = ws.UsedRange
        Return used.Column + used.Columns.Count - 1
    End Function

    ''' <summary>Whether a cell value is one of Excel's error values (#N/A, #DIV/0! …).</summary>
    Public Function 是错误值(ByVal v As Object) As Boolean
        Return ExcelApp.WorksheetFunction.IsError(v)
    End Function

    Public Function IsEmptyValue(ByVal v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso CStr(v) = "")
    End Function

    Public Function GetOpenWorkbookNames() As List(Of String)
        Dim names As New List(Of String)
        For Each wb As Excel.Workbook In ExcelApp.Workbooks
            names.Add(wb.Name)
        Next
        Return names
    End Function
#End Region

#Region "files"
    ''' <summary>What SelectFiles chose: the paths from index 1 on (index 0 unused), or False when cancelled.</summary>
    Public FileNames As Object

    ''' <summary>
    ''' Asks for files, or for a folder whose files (and, with subFolders, those of its subfolders) are taken;
    ''' with excelOnly only workbook files count. The answer is left in FileNames.
    ''' </summary>
    Public Sub SelectFiles(ByVal pickFolder As Boolean, ByVal subFolders As Boolean, ByVal excelOnly As Boolean, ByVal initialPath As String, ByVal title As String)
        Dim chosen As New List(Of String) From {""}
        If pickFolder Then
            Dim folder = GetFolder(title, initialPath)
            If folder = "" Then FileNames = False : Return
            For Each f In System.IO.Directory.GetFiles(folder, "*", If(subFolders, System.IO.SearchOption.AllDirectories, System.IO.SearchOption.TopDirectoryOnly))
                If Not excelOnly OrElse IsWorkbookFile(f) Then chosen.Add(f)
            Next
        Else
            Using d As New OpenFileDialog
                d.Multiselect = True
                d.Title = title
                If initialPath <> "" Then d.InitialDirectory = initialPath
                d.Filter = If(excelOnly, "Excel 文件|*.xls;*.xlsx;*.xlsm;*.xlsb|所有文件|*.*", "所有文件|*.*")
                If d.ShowDialog() <> DialogResult.OK Then FileNames = False : Return
                For Each f In d.FileNames
                    If Not excelOnly OrElse IsWorkbookFile(f) Then chosen.Add(f)
                Next
            End Using
        End If
        FileNames = chosen.ToArray()
    End Sub

    Private Function IsWorkbookFile(ByVal path As String) As Boolean
        Dim ext = System.IO.Path.GetExtension(path).ToLowerInvariant()
        Return (ext = ".xls" OrElse ext = ".xlsx" OrElse ext = ".xlsm" OrElse ext = ".xlsb") AndAlso Not System.IO.Path.GetFileName(path).StartsWith("~$")
    End Function

    ''' <summary>Asks for a folder; "" when cancelled.</summary>
    Public Function GetFolder(Optional ByVal title As String = "", Optional ByVal initialPath As String = "") As String
        Using d As New FolderBrowserDialog
            d.Description = title
            If initialPath <> "" Then d.SelectedPath = initialPath
            If d.ShowDialog() <> DialogResult.OK Then Return ""
            Return d.SelectedPath
        End Using
    End Function
#End Region

#Region "undo"
    ''' <summary>One backed-up area: its sheet, address and cell contents (formulas, or values as they were).</summary>
    Private Class BackupItem
        Public Sheet As Excel.Worksheet
        Public Address As String
        Public Contents As Object
    End Class

    Private ReadOnly UndoItems As New List(Of BackupItem)
    Private UndoFinished As Boolean = True

    ''' <summary>Backs up a range before a job changes it. The first backup after SaveUndo starts a new undo step.</summary>
    Public Sub BackupRange(ByVal rng As Excel.Range, Optional ByVal kind As Integer = 0)
        If UndoFinished Then UndoItems.Clear() : UndoFinished = False
        Dim part As Excel.Range = 取有效区域(rng)
        If part Is Nothing Then Exit Sub
        For Each area As Excel.Range In part.Areas
            UndoItems.Add(New BackupItem With {.Sheet = area.Worksheet, .Address = area.Address, .Contents = Contents(area)})
        Next
    End Sub

    ''' <summary>What writing back through Value restores: a formula as its text, text marked as text.</summary>
    Private Function Contents(ByVal area As Excel.Range) As Object
        Dim result(area.Rows.Count - 1, area.Columns.Count - 1) As Object
        For r = 1 To area.Rows.Count
            For c = 1 To area.Columns.Count
                Dim cell As Excel.Range = area.Cells(r, c)
                If cell.HasFormula Then
                    result(r - 1, c - 1) = cell.Formula
                ElseIf TypeOf cell.Value Is String Then
                    result(r - 1, c - 1) = "'" & cell.Value
                Else
                    result(r - 1, c - 1) = cell.Value
                End If
            Next
        Next
        Return result
    End Function

    ''' <summary>Backs up every sheet of a workbook.</summary>
    Public Sub BackupWorkbook(ByVal wb As Excel.Workbook, Optional ByVal kind As Integer = 1)
        For Each ws As Excel.Worksheet In wb.Worksheets
            BackupRange(ws.UsedRange, 0)
        Next
    End Sub

    ''' <summary>Closes the undo step that the backups since the last one make up.</summary>
    Public Sub SaveUndo(ByVal description As String)
        UndoFinished = True
    End Sub

    ''' <summary>Puts back what the last backed-up job changed.</summary>
    Public Sub 撤销上一步操作()
        If UndoItems.Count = 0 Then
            ShowTip("没有可以撤销的操作。")
            Exit Sub
        End If
        For i = UndoItems.Count - 1 To 0 Step -1
            Dim item = UndoItems(i)
            item.Sheet.Range(item.Address).Value = item.Contents
        Next
        UndoItems.Clear()
        UndoFinished = True
    End Sub
#End Region

End Module
