' Context-menu and key handlers for a tree view of open workbooks and their worksheets. A selected
' sheet node carries the sheet name, and its parent node carries the workbook name. Each handler
' first looks up the Excel objects from those names and exits quietly if either is missing. It
' then exports, hides, renames or closes, or activates the sheet and opens a form. After changing
' Excel state, handlers call FillTvw so the tree matches Excel again.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class MyTaskPane
    Inherits UserControl

    ''' <summary>
    ''' Set while a key is pressed with Ctrl held, and cleared on the next key release in the tree.
    ''' </summary>
    Private 子节点拖到父节点中 As Boolean

    Private Sub 导出表格ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 导出表格ToolStripMenuItem.Click
        Dim Node As TreeNode
        Dim BK As Excel.Workbook
        Dim st As Excel.Worksheet
        Dim FilterIndex As Integer
        Dim s$
        Dim sfd As SaveFileDialog
        Dim ap As Excel.Application
        If Globals.ThisAddIn.Application.Workbooks.Count = 0 Then Exit Sub
        Node = GetSelectedNode()
        If Node Is Nothing Then Exit Sub
        st = Nothing
        ' The parent node holds the workbook name, so the sheet lookup only runs once its workbook
        ' is found.
        BK = GetWorkBookByName(Node.Parent.Name)
        If BK IsNot Nothing Then
            st = GetWorkSheetByName(BK, Node.Name)
        End If
        If st Is Nothing Then Exit Sub
        sfd = New SaveFileDialog
        sfd.InitialDirectory = CurDir()
        sfd.FileName = st.Name
        sfd.Filter = "Excel 工作簿(*.xlsx)|*.xlsx|Excel 97-2003 工作簿(*.xls)|*.xls"
        sfd.Title = "表" & st.Name & "将复制为单表的工作簿."
        ' Cancelling the dialog exits before anything is copied.
        If sfd.ShowDialog <> DialogResult.OK Then Exit Sub
        FilterIndex = sfd.FilterIndex
        s = sfd.FileName
        ' Copy with no destination puts the sheet into a new workbook that becomes the active one.
        ' The steps below use ActiveWorkbook and rely on that.
        st.Copy()
        ap = Globals.ThisAddIn.Application
        ' Alerts are off so the save does not stop on Excel prompts. The Finally block turns them
        ' back on even if SaveAs fails.
        ap.DisplayAlerts = False
        Try
            ' The .xls branch runs only on Excel version 12 or later, when the copy is in an Open
            ' XML format and the user picked the second filter entry. For example, choosing
            ' "*.xls" on a .xlsx copy passes format code 56. Otherwise the format is left to
            ' SaveAs.
            If Val(ap.Version) >= 12 And (ap.ActiveWorkbook.FileFormat = Excel.XlFileFormat.xlOpenXMLWorkbook Or ap.ActiveWorkbook.FileFormat = Excel.XlFileFormat.xlOpenXMLWorkbookMacroEnabled) And FilterIndex = 2 Then
                ap.ActiveWorkbook.SaveAs(s, 56)
            Else
                ap.ActiveWorkbook.SaveAs(s)
            End If
            ap.ActiveWorkbook.ChangeFileAccess(Excel.XlFileAccess.xlReadOnly)
        Finally
            ' The temporary copy is always closed without saving again, whether or not SaveAs
            ' succeeded.
            ap.ActiveWorkbook.Close(False)
            ap.DisplayAlerts = True
        End Try
        ap = Nothing
        FillTvw()
    End Sub

    Private Sub 隐藏表格ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 隐藏表格ToolStripMenuItem.Click
        Dim Node As TreeNode
        Dim BK As Excel.Workbook
        Dim st As Excel.Worksheet
        If Globals.ThisAddIn.Application.Workbooks.Count = 0 Then
            MsgBox("请选择被选择表格所在的工作簿,然后再操作." & vbCrLf & "操作没有成功,请查询原因吧.", vbCritical, Head)
            Exit Sub
        End If
        Node = GetSelectedNode()
        If Node Is Nothing Then Exit Sub
        st = Nothing
        BK = GetWorkBookByName(Node.Parent.Name)
        If BK IsNot Nothing Then
            st = GetWorkSheetByName(BK, Node.Name)
        End If
        If st Is Nothing Then Exit Sub
        ' Sheets in a workbook with protected structure are left unchanged; the user only gets a
        ' message.
        If BK.ProtectStructure Then
            MsgBox("表" & st.Name & "再度取消隐藏.", vbInformation, Head)
            Exit Sub
        End If
        st.Visible = Excel.XlSheetVisibility.xlSheetHidden '隐藏
        FillTvw()
    End Sub

    Private Sub 表格排序定位ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 表格排序定位ToolStripMenuItem.Click
        Dim Node As TreeNode
        Dim BK As Excel.Workbook
        Dim st As Excel.Worksheet
        If Globals.ThisAddIn.Application.Workbooks.Count = 0 Then
            MsgBox("没有打开的工作簿.", vbInformation, Head)
            Exit Sub
        End If
        Node = GetSelectedNode()
        If Node Is Nothing Then Exit Sub
        st = Nothing
        BK = GetWorkBookByName(Node.Parent.Name)
        If BK IsNot Nothing Then
            st = GetWorkSheetByName(BK, Node.Name)
        End If
        If st Is Nothing Then Exit Sub
        ' The workbook and then the sheet are activated, so the sheet is active when the form
        ' opens.
        CType(BK, Excel._Workbook).Activate()
        CType(st, Excel._Worksheet).Activate()
        Dim FM As New PX
        FM.Show()
    End Sub

    Private Sub SX_Click(sender As Object, e As EventArgs) Handles 调整表格列次序ToolStripMenuItem.Click
        Dim Node As TreeNode
        Dim BK As Excel.Workbook
        Dim st As Excel.Worksheet
        If Globals.ThisAddIn.Application.Workbooks.Count = 0 Then
            MsgBox("没有打开的工作簿.", vbInformation, Head)
            Exit Sub
        End If
        Node = GetSelectedNode()
        If Node Is Nothing Then Exit Sub
        st = Nothing
        BK = GetWorkBookByName(Node.Parent.Name)
        If BK IsNot Nothing Then
            st = GetWorkSheetByName(BK, Node.Name)
        End If
        If st Is Nothing Then Exit Sub
        CType(BK, Excel._Workbook).Activate()
        CType(st, Excel._Worksheet).Activate()
        Dim FM As New TZLCX
        FM.Show()
    End Sub


    ''' <summary>
    ''' 获取文件所在的路径
    ''' </summary>
    ''' <param name="FileName">全文件路径名称</param>
    ''' <returns>文件所在的路径</returns>
    ''' <remarks>缺少路径时,返回文件名</remarks>
    Public Shared Function GetShortFN(ByVal FileName As String) As String
        ' Example: "C:\dir\book.xlsx" gives "C:\dir", cutting at the last backslash. "book.xlsx"
        ' is returned as is.
        If InStrRev(FileName, "\") > 0 Then
            GetShortFN = Strings.Left(FileName, InStrRev(FileName, "\") - 1)
        Else
            GetShortFN = FileName
        End If
    End Function

    Private Sub TreeView1_KeyDown(sender As Object, e As KeyEventArgs) Handles TreeView1.KeyDown
        If e.Control Then
            子节点拖到父节点中 = True
        End If
    End Sub

    ''' <summary>
    ''' Any key release clears the flag, not only releasing Ctrl.
    ''' </summary>
    Private Sub TreeView1_KeyUp(sender As Object, e As KeyEventArgs) Handles TreeView1.KeyUp
        子节点拖到父节点中 = False
    End Sub

    Private Sub 关闭ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 关闭ToolStripMenuItem.Click
        Dim Node As TreeNode = TreeView1.SelectedNode
        If Node Is Nothing Then Exit Sub
        ' Works from either level: a sheet node is replaced by its workbook node.
        If Node.Parent IsNot Nothing Then Node = Node.Parent
        Dim BK As Excel.Workbook = GetWorkBookByName(Node.Name)
        If BK Is Nothing Then Exit Sub
        ' No save argument is passed, so Excel's usual handling of unsaved changes applies.
        BK.Close()
        FillTvw()
    End Sub

    Private Sub 关闭所有工作簿ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 关闭所有工作簿ToolStripMenuItem.Click
        For Each BK As Excel.Workbook In Globals.ThisAddIn.Application.Workbooks
            BK.Close()
        Next
        FillTvw()
    End Sub

    Private Sub 改名ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 改名ToolStripMenuItem.Click
        Dim Node As TreeNode = GetSelectedNode()
        If Node Is Nothing Then Exit Sub
        Dim BK As Excel.Workbook = GetWorkBookByName(Node.Parent.Name)
        If BK Is Nothing Then Exit Sub
        Dim st As Excel.Worksheet = GetWorkSheetByName(BK, Node.Name)
        If st Is Nothing Then Exit Sub
        Dim s As String = InputBox("新的表名:", Head, st.Name)
        ' An empty reply, which is also what Cancel returns, leaves the name unchanged.
        If s = "" Then Exit Sub
        st.Name = s
        FillTvw()
    End Sub

End Class
