' Windows Forms form whose Dispose frees its component container, then the base form; it also
' holds a private flag and two public string fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PL
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' AndAlso skips the container when finalizing or when none was created, so a Nothing
            ' container is never touched.
            If disposing AndAlso Components IsNot Nothing Then
                Components.Dispose()
            End If
        Finally
            ' In Finally, so the base form is still disposed if freeing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private Components As System.ComponentModel.IContainer

    Dim sb As Boolean

    Public THpzSource As String
    Public THpzObject As String

End Class
