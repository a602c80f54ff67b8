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

    ''' <summary>
    ''' The SX item rebuilds the whole tree through FillTvw, the same call the expand-all
    ''' handler below makes.
    ''' </summary>
    Private Sub 复位ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX.Click
        FillTvw()
    End Sub

    Private Sub 展开所有结点ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FillTvw()
    End Sub

End Class
