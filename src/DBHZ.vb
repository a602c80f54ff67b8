' Merges the data of every sheet in user-chosen files into the active Excel workbook. The
' constructor wires the load, command-button and option-button handlers. Option-button clicks set
' 数据处理, which DataFunction reads while copying cells. Option1 and Option2 decide whether
' everything goes to one sheet or each file gets its own, and they toggle GroupBox6. Button1 and
' CommandButton1 both start the same merge.
Imports System.Windows.Forms.Form
Imports Microsoft.Office.Interop

Partial Public Class DBHZ
    Public SelectedCount As Integer

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf DBHZ_Load
        AddHandler CommandButton2.Click, AddressOf CommandButton2_Click
        AddHandler CommandButton1.Click, AddressOf CommandButton1_Click
        AddHandler OptionButton3.Click, AddressOf OptionButton3_Click
        AddHandler OptionButton2.Click, AddressOf OptionButton2_Click
        AddHandler OptionButton1.Click, AddressOf OptionButton1_Click
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DataFunction(Me)
    End Sub

    ''' <summary>
    ''' Bound to both radio buttons, so one handler keeps GroupBox6 and LinkLabel3 disabled exactly
    ''' while the single-sheet mode is chosen.
    ''' </summary>
    Private Sub Option1_CheckedChanged(sender As Object, e As EventArgs) Handles Option2.CheckedChanged, Option1.CheckedChanged
        If Option1.Checked = True Then
            GroupBox6.Enabled = False
            LinkLabel3.Enabled = False
        Else
            GroupBox6.Enabled = True
            LinkLabel3.Enabled = True
        End If

    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        MsgBox("将代码列表中的数据当做是数据源，根据代码列表开始进行数据的搜索，自动建立表格转到数据表" & vbCrLf &
               "查找目录，第一行是标题行，定位到指定行，填写指定内容到指定的表格" & vbCrLf &
               "目录表格中的内容源自数据源中的第一行内容为表单之间的连接内容" & vbCrLf &
               "查找目录，第一行是标题行，定位到指定行，填写指定内容到指定的表格" & vbCrLf &
               "数据源中的数据来自于工作簿中的表名" & vbCrLf &
               "", MsgBoxStyle.OkOnly)
    End Sub

    ''' <summary>
    ''' Czml can only be used while cWJJ is ticked.
    ''' </summary>
    Private Sub cWJJ_CheckedChanged(sender As Object, e As EventArgs) Handles cWJJ.CheckedChanged
        If cWJJ.Checked = True Then
            Czml.Enabled = True
        Else
            Czml.Enabled = False
        End If
    End Sub

    ''' <summary>How DataFunction treats the data, as the OptionButton last clicked says (1 clears blanks, 3 converts to xlsx).</summary>
    Private 数据处理 As Integer = 1

    ''' <summary>
    ''' Runs the option handler once so the enabled state matches the radio buttons' designer
    ''' defaults before any click.
    ''' </summary>
    Private Sub DBHZ_Load(sender As Object, e As EventArgs)
        Option1_CheckedChanged(sender, e)
    End Sub

    Private Sub CommandButton1_Click(sender As Object, e As EventArgs)
        DataFunction(Me)
    End Sub

    Private Sub CommandButton2_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub OptionButton1_Click(sender As Object, e As EventArgs)
        数据处理 = 1
    End Sub

    Private Sub OptionButton2_Click(sender As Object, e As EventArgs)
        数据处理 = 2
    End Sub

    Private Sub OptionButton3_Click(sender As Object, e As EventArgs)
        数据处理 = 3
    End Sub

    ''' <summary>
    ''' Adds the data of every sheet of the chosen files to the active workbook: all into one new sheet (Option1), or
    ''' one new sheet per file, named after it (Option2; cWJJ then drops repeated rows). With 数据处理 1 line breaks,
    ''' spaces and tabs are cleared from text; with 3 each source that is not .xlsx is saved as .xlsx beside it.
    ''' </summary>
    Private Sub DataFunction(ByVal f As DBHZ)
        SelectFiles(False, False, True, "", f.Text)
        ' When FileNames comes back as a Boolean rather than an array, the method stops before
        ' touching any workbook.
        If TypeName(FileNames) = "Boolean" Then Exit Sub
        Dim target As Excel.Workbook = ExcelApp.ActiveWorkbook
        Dim openBooks = GetOpenWorkbookNames()
        Dim ws As Excel.Worksheet = Nothing
        Dim row As Integer
        ' FileNames is read from index 1 up to its upper bound.
        SelectedCount = UBound(FileNames)
        For i = 1 To SelectedCount
            Dim file = CStr(FileNames(i))
            Dim wb As Excel.Workbook = ExcelApp.Workbooks.Open(file)
            ' ws is Nothing only before the first file. In single-sheet mode, later files keep
            ' appending to that sheet at the running row. In per-file mode, each file gets a fresh
            ' sheet and row restarts at 0.
            If ws Is Nothing OrElse f.Option2.Checked Then
                ws = target.Worksheets.Add(After:=target.Worksheets(target.Worksheets.Count))
                If f.Option2.Checked Then ws.Name = IO.Path.GetFileNameWithoutExtension(file)
                row = 0
            End If
            ' Created anew for each file, so repeated rows are dropped across that file's sheets
            ' but not across files.
            Dim seen As New HashSet(Of String)
            For Each src As Excel.Worksheet In wb.Worksheets
                Dim used As Excel.Range = src.UsedRange
                ' A sheet whose used range has no value is skipped.
                If used.Value Is Nothing Then Continue For
                For r = 1 To used.Rows.Count
                    Dim values(used.Columns.Count - 1) As Object
                    For c = 1 To used.Columns.Count
                        values(c - 1) = used.Cells(r, c).Value
                        ' For example, "a b" followed by CR LF becomes "ab". Non-text values are
                        ' copied unchanged.
                        If 数据处理 = 1 AndAlso TypeOf values(c - 1) Is String Then values(c - 1) = CStr(values(c - 1)).Replace(vbCr, "").Replace(vbLf, "").Replace(vbTab, "").Replace(" ", "")
                    Next
                    ' The row's values joined by tabs form the key. HashSet.Add returns False for
                    ' a key already seen, so a repeat is skipped before row advances.
                    If f.Option2.Checked AndAlso f.cWJJ.Checked AndAlso Not seen.Add(String.Join(vbTab, values)) Then Continue For
                    row += 1
                    For c = 1 To values.Length
                        ws.Cells(row, c).Value = values(c - 1)
                    Next
                Next
            Next
            If 数据处理 = 3 AndAlso IO.Path.GetExtension(file).ToLower() <> ".xlsx" Then wb.SaveAs(IO.Path.ChangeExtension(file, ".xlsx"), Excel.XlFileFormat.xlOpenXMLWorkbook)
            ' Workbooks that were already open before the merge stay open. The others are closed
            ' without saving.
            If Not openBooks.Contains(wb.Name) Then wb.Close(False)
        Next
        ws.Activate()
    End Sub

End Class
