' Splits an Excel workbook's sheets into separate .xlsx files in a chosen folder, and can open
' files afterwards. A single folder path, held in 保存目录, is picked on demand and shared by the
' save, open and folder-scan actions. Saving copies each sheet into a new workbook, which Excel
' makes active, then saves that workbook under the sheet's name. Folder scanning fills the shared
' Patharr array recursively, so the caller must size the array before the first call.
Imports XlObj = Microsoft.Office.Interop.Excel
Imports VBE = Microsoft.Vbe.Interop
Imports System.Runtime.InteropServices.Marshal
Imports System.Windows.Forms

Public Class HBD
    Public Sub New()
        InitializeComponent()
        ' These click handlers have no Handles clause and run only because they are attached here;
        ' the Command4, Check1 and Button2 handlers wire themselves with Handles.
        AddHandler Command3.Click, AddressOf Command3_Click
        AddHandler Command2.Click, AddressOf Command2_Click
        AddHandler Command7.Click, AddressOf Command7_Click
        AddHandler Command6.Click, AddressOf Command6_Click
        AddHandler Command5.Click, AddressOf Command5_Click
        AddHandler Command1.Click, AddressOf Command1_Click
        AddHandler Button1.Click, AddressOf Button1_Click
    End Sub

    ''' <summary>
    ''' 遍历目录+指定文件夹下所有文件
    ''' </summary>
    ''' <param name="strDirect"></param>
    ''' <remarks></remarks>
    Dim Patharr() As String
    Public Function TransFiles(ByVal strDirect As String)

        Dim di As System.IO.DirectoryInfo
        Dim fi As System.IO.FileInfo

        di = New System.IO.DirectoryInfo(strDirect)
        If Not strDirect Is Nothing Then
            Dim fils() As System.IO.FileInfo = di.GetFiles
            For Each fi In fils
                ' UBound needs an allocated array, so Patharr must be sized before the call;
                ' starting from Patharr(0), a folder with two files fills slots 1 and 2.
                ReDim Preserve Patharr(UBound(Patharr) + 1)

                Patharr(UBound(Patharr)) = fi.FullName

            Next
            Dim child As System.IO.DirectoryInfo
            Dim dirs() As System.IO.DirectoryInfo = di.GetDirectories
            ' Subfolders are walked after the folder's own files, depth-first, and every result
            ' lands in the one shared Patharr.
            For Each child In dirs
                TransFiles(child.FullName)
            Next
        End If
        TransFiles = Patharr
    End Function

    Private Sub Command4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command4.Click
        Me.Close()
    End Sub
    Private Sub Check1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check1.Click
        WriteSetting("测试代码", CStr(IIf(Check1.Checked, "1", "")))
        If Check1.Checked Then MsgBox("测试代码对当前工作表有效，代码更改后不可恢复，使用时请谨慎。", MsgBoxStyle.Information, "注意")
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click

        CloseForm(Me)
    End Sub

    Dim 保存目录 As String = ""

    '另存为 >>: the folder the sheets are saved in
    Private Sub Command6_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        保存目录 = GetFolder(Frame3.Text, 保存目录)
    End Sub

    ''' <summary>Saves each sheet as a workbook of its own, named after it, in 保存目录; Check6 keeps the copies open.</summary>
    Private Sub SaveSheets(ByVal sheets As IEnumerable)
        ' With no folder chosen yet, the picker is shown; if it still returns empty, nothing is
        ' saved.
        If 保存目录 = "" Then Command6_Click(Nothing, Nothing)
        If 保存目录 = "" Then Exit Sub
        For Each st As XlObj.Worksheet In sheets
            ' Copy with no target makes a new one-sheet workbook and activates it, so
            ' ActiveWorkbook below is the copy, not the source.
            st.Copy()
            ExcelApp.ActiveWorkbook.SaveAs(System.IO.Path.Combine(保存目录, st.Name & ".xlsx"))
            ' The copy is already saved, so closing it with False discards nothing.
            If Not Check6.Checked Then ExcelApp.ActiveWorkbook.Close(False)
        Next
    End Sub

    '全部另存As文件
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SaveSheets(ExcelApp.ActiveWorkbook.Worksheets)
    End Sub

    '转换当前: the active sheet only
    Private Sub Command1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SaveSheets({ExcelApp.ActiveSheet})
    End Sub

    Private Sub Command5_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Command2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ExcelApp.ActiveWorkbook.Close()
    End Sub

    '打开一个
    Private Sub Command3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectFiles(False, False, True, 保存目录, Command3.Text)
        ' A Boolean in FileNames means no file was chosen; otherwise index 1 holds the first pick.
        If TypeOf FileNames Is Boolean Then Exit Sub
        ExcelApp.Workbooks.Open(FileNames(1))
    End Sub

    '另存后打开第一个: the first file of the save folder
    Private Sub Command7_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Slot 0 stays empty, so the first file found sits at index 1, and a UBound above 0 means
        ' at least one file was found.
        ReDim Patharr(0)
        TransFiles(保存目录)
        If UBound(Patharr) > 0 Then ExcelApp.Workbooks.Open(Patharr(1))
    End Sub
End Class
