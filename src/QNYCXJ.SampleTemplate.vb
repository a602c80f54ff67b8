' Builds a sample template in a new Excel workbook when the form's link is clicked, then closes
' the form. The handler fills the new workbook's active sheet with labels, numeric sample inputs
' and formulas, and formats it. It then uses the two window helpers to hide the scroll bars,
' freeze panes and split below row four, and shows the scroll bars again. Screen updating is off
' during the build, and any exception goes to RestoreExcelState and leaves the form open.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Excel

Partial Public Class QNYCXJ
    Inherits System.Windows.Forms.Form

    Private Sub LinkLabelTemplate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Workbooks.Add makes the new workbook active, so ActiveSheet on the next line is its
            ' sheet; swapping the two lines would write into whatever sheet the user had open.
            Globals.ThisAddIn.Application.Workbooks.Add()
            Dim sheet As Worksheet = Globals.ThisAddIn.Application.ActiveSheet
            ' Turning redraw off means Excel repaints once at the end instead of after each of the
            ' many cell writes below; it is turned back on only on the success path.
            Globals.ThisAddIn.Application.ScreenUpdating = False
            With sheet
                .Range("").Value = ""
                .Range("").Value = ""

                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""

                .Range("").Value = ""

                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""

                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""
                .Range("").Value = ""

                .Range("").Value = ""
                .Range("").Value = ""
                ' Numeric literals are the sample inputs, while the Formula assignments make Excel
                ' compute the dependent cells from them, so the template recalculates when a user
                ' overwrites a number.
                .Range("").Value = 150000
                .Range("").Value = 300
                .Range("").Formula = ""
                .Range("").Formula = ""
                .Range("").Value = 60000
                .Range("").Value = 2000
                .Range("").Value = 500
                .Range("").Value = 100
                .Range("").Value = 1500
                .Range("").Value = 500
                .Range("").Value = 1000
                .Range("").Value = 1000
                .Range("").Value = 1100
                .Range("").Formula = ""
                .Range("").Formula = ""
                .Range("").Value = 1000
                .Range("").Formula = ""
                .Range("").Formula = ""
                .Range("").Value = ""
                .Range("").Value = 60000
                .Range("").Formula = ""
                .Range("").Value = 60000
                .Range("").Value = 1000
                .Range("").Value = 200
                .Range("").Value = 50
                .Range("").Value = 200
                .Range("").Value = 1000
                .Range("").Value = 800
                .Range("").Formula = ""
                .Range("").Formula = ""
                .Range("").Value = 20000
                .Range("").Formula = ""
                .Range("").Formula = ""
                .Range("").Value = ""

                .Cells.Font.Size = 11
                ' This sets every row to 30 points first; the specific rows set to 50 further down
                ' override it because they are assigned later.
                .Rows.RowHeight = 30
                .Range("").Borders.LineStyle = XlLineStyle.xlContinuous

                ' The widths cover columns 1 through 21 and are in Excel's character-width units,
                ' not pixels.
                .Columns(1).ColumnWidth = 8
                .Columns(2).ColumnWidth = 11
                .Columns(3).ColumnWidth = 15
                .Columns(4).ColumnWidth = 9
                .Columns(5).ColumnWidth = 12
                .Columns(6).ColumnWidth = 10
                .Columns(7).ColumnWidth = 9
                .Columns(8).ColumnWidth = 7
                .Columns(9).ColumnWidth = 7
                .Columns(10).ColumnWidth = 9
                .Columns(11).ColumnWidth = 8
                .Columns(12).ColumnWidth = 8
                .Columns(13).ColumnWidth = 9
                .Columns(14).ColumnWidth = 9
                .Columns(15).ColumnWidth = 8
                .Columns(16).ColumnWidth = 14
                .Columns(17).ColumnWidth = 11
                .Columns(18).ColumnWidth = 9
                .Columns(19).ColumnWidth = 11
                .Columns(20).ColumnWidth = 11
                .Columns(21).ColumnWidth = 11

                ' Merging follows the values, so each merged area shows the value already written
                ' to its top-left cell.
                .Range("").Merge()
                .Range("").Merge()
                .Range("").Merge()
                .Range("").Merge()
                .Range("").Merge()
                .Range("").Merge()
                .Range("").Merge()
                .Range("").Merge()
                .Range("").Merge()
                .Range("").Merge()
                .Range("").Merge()
                .Range("").Merge()

                ' Centering and wrapping apply to the whole sheet after merging, so the merged
                ' header areas are centered too.
                .Cells.HorizontalAlignment = Excel.XlConstants.xlCenter
                .Cells.WrapText = True
                .Rows("").RowHeight = 50
                .Range("").Interior.ColorIndex = 19
                .Range("").Interior.ColorIndex = 19
                .Range("").Interior.ColorIndex = 19
            End With
            ' Scroll bars are hidden while the panes change and are shown again once the split is
            ' set.
            Windows_滚动行列(Globals.ThisAddIn.Application.ActiveWindow, False)
            Windows_冻结窗格(Globals.ThisAddIn.Application.ActiveWindow, 1)
            ' SplitRow is assigned after FreezePanes is turned on, so the frozen split sits below
            ' row 4 and the first four rows stay in view while scrolling.
            Globals.ThisAddIn.Application.ActiveWindow.SplitRow = 4
            Windows_滚动行列(Globals.ThisAddIn.Application.ActiveWindow, True)
            Globals.ThisAddIn.Application.ScreenUpdating = True
            ' The form closes only after the sheet has been built.
            Me.Close()
        Catch ex As Exception
            ' On failure, the form stays open and the state handling is left to RestoreExcelState.
            RestoreExcelState()
        End Try
    End Sub

    ''' <summary>Hides the window's scroll bars while its panes are set, and shows them again.</summary>
    Private Sub Windows_滚动行列(ByVal w As Excel.Window, ByVal 显示 As Boolean)
        w.DisplayHorizontalScrollBar = 显示
        w.DisplayVerticalScrollBar = 显示
    End Sub

    ''' <summary>
    ''' Freezes the window's panes for any nonzero value and unfreezes them for 0; the handler
    ''' passes 1.
    ''' </summary>
    Private Sub Windows_冻结窗格(ByVal w As Excel.Window, ByVal 冻结 As Integer)
        w.FreezePanes = 冻结 <> 0
    End Sub
End Class
