' Lists the open workbooks and their worksheets in a tree view and maps tree nodes back to Excel
' objects by name. Clicking SX or double-clicking the tree rebuilds the whole tree through
' FillTvw. A sheet node's text and its parent's text match the names that GetWorkBookByName and
' GetWorkSheetByName search for.
Option Explicit On
Imports System.Threading
Imports VBIDE = Microsoft.Vbe.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Timers
Imports Microsoft.Vbe.Interop
Partial Public Class MyTaskPane
    Inherits UserControl

    Private Sub DoNothing(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub tvwSheets_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs)
    End Sub

    Private Sub 复位ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX.Click
        FillTvw()
    End Sub

    Private Sub 展开所有结点ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeView1.DoubleClick
        FillTvw()
    End Sub

    Private ReadOnly Head As String = "工作簿和工作表"

    ''' <summary>
    ''' Rebuilds the tree: one node per open workbook (named after it), holding one node per sheet
    ''' (named after the sheet), and selects the active sheet.
    ''' </summary>
    Friend Sub FillTvw()
        Dim app As Excel.Application = Globals.ThisAddIn.Application
        ' Suspends redrawing until EndUpdate, so the tree is not repainted after each added node.
        TreeView1.BeginUpdate()
        TreeView1.Nodes.Clear()
        For Each BK As Excel.Workbook In app.Workbooks
            Dim bookNode As TreeNode = TreeView1.Nodes.Add(BK.Name, BK.Name)
            For Each st As Excel.Worksheet In BK.Worksheets
                Dim sheetNode As TreeNode = bookNode.Nodes.Add(st.Name, st.Name)
                ' Any sheet that is not plainly visible is shown in gray, whether it is hidden or
                ' very hidden.
                If st.Visible <> Excel.XlSheetVisibility.xlSheetVisible Then sheetNode.ForeColor = Color.Gray
                ' Only the active sheet of the active workbook becomes selected.
                If BK Is app.ActiveWorkbook AndAlso st Is BK.ActiveSheet Then TreeView1.SelectedNode = sheetNode
            Next
        Next
        TreeView1.ExpandAll()
        TreeView1.EndUpdate()
    End Sub

    ''' <summary>The selected sheet node, or Nothing when no sheet node is selected.</summary>
    Private Function GetSelectedNode() As TreeNode
        Dim Node As TreeNode = TreeView1.SelectedNode
        ' Workbook nodes have no parent, so only second-level sheet nodes are returned.
        If Node Is Nothing OrElse Node.Parent Is Nothing Then Return Nothing
        Return Node
    End Function

    Private Function GetWorkBookByName(ByVal Name As String) As Excel.Workbook
        For Each BK As Excel.Workbook In Globals.ThisAddIn.Application.Workbooks
            ' Uses a plain string comparison and returns the first match, or Nothing if no
            ' workbook has that name.
            If BK.Name = Name Then Return BK
        Next
        Return Nothing
    End Function

    Private Function GetWorkSheetByName(ByVal BK As Excel.Workbook, ByVal Name As String) As Excel.Worksheet
        ' Searches only the Worksheets collection, so chart sheets are never returned.
        For Each st As Excel.Worksheet In BK.Worksheets
            If st.Name = Name Then Return st
        Next
        Return Nothing
    End Function

End Class
