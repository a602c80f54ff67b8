' Defines a Windows Forms form whose constructor first builds its designer controls (group boxes,
' radio buttons and a tabbed page) through InitializeComponent and only then runs
' InitializeFormState, so that setup can rely on those controls existing. Dispose releases the
' designer's component container before letting the base form clean up.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class WJHB
    Inherits System.Windows.Forms.Form

#Region " 代码由Windows 窗体设计器生成 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        '在 InitializeComponent() 调用之后添加任何初始化
        Call InitializeFormState()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the component
        ' container throws, and components are released only when disposing is True.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents Option6 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents 常规合并 As TabPage
    Friend WithEvents GroupBox6 As GroupBox

#End Region

    Private items() As WJHB.ItemInfo

    ' Hidden-string accessor: decodes nothing and answers its number as text.
    Private Shared Function Msg(ByVal id As Integer) As String
        Return CStr(id)
    End Function
End Class
