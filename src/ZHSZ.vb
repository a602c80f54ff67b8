' A Windows Forms form whose constructor sets three Boolean flags and builds the designer layout,
' and whose Dispose releases the designer's component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ZHSZ
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SF_group As System.Windows.Forms.GroupBox

    Dim funcArea As GNQ

    Dim cancloseform As Boolean
    Dim isstartform As Boolean
    Dim startcheck As Boolean
    Public Sub New()
        ' The flags are assigned before InitializeComponent, so they already hold these values
        ' while it runs.
        cancloseform = True
        isstartform = False
        startcheck = True
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container is released only on an explicit Dispose call, and only if
            ' it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally, so the base form is disposed even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
