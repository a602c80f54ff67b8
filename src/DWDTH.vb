' Part of a Windows form holding a button, a progress bar, two radio buttons, two strings and a
' change flag, along with disposal of its component container and a number-to-text helper.
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DWDTH
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are freed only on an explicit dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base form dispose even if freeing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton

    Dim S1 As String
    Dim S2 As String
    Dim File_Change As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ' Hidden-string accessor: decodes nothing and answers its number as text.
    Private Shared Function MsgLib(ByVal id As Integer) As String
        ' For example, MsgLib(7) returns "7".
        Return CStr(id)
    End Function
End Class
