' Part of the FJQH form: one handler closes the form, and another keeps GroupBox2 enabled only
' while neither R12 nor R13 is checked.
Imports System
Imports Excel = Microsoft.Office.Interop.Excel 'excel命名空间
Imports Ionic.Zip   ''用到 dll:DotNetZip.dll
Partial Public Class FJQH
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents FY_SL As System.Windows.Forms.Button
    Friend WithEvents FY_QHL As System.Windows.Forms.TextBox
    Friend WithEvents FY_JZH As System.Windows.Forms.NumericUpDown
    Friend WithEvents FY_copy As System.Windows.Forms.CheckBox

#Region "分簿求和"
    Private Sub CloseForm_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    ''选择拆分项还是合并项
    Private Sub FYDW_CheckedChanged(sender As Object, e As EventArgs) Handles R12.CheckedChanged, R13.CheckedChanged
        ' Runs when either button changes, so the group box state is recomputed from both; for
        ' example, R12 checked disables it, and both unchecked enables it.
        If R12.Checked = True Or R13.Checked = True Then GroupBox2.Enabled = False Else GroupBox2.Enabled = True
    End Sub
#End Region
End Class
