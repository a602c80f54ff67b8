<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SJSJ
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents QCGS As System.Windows.Forms.CheckBox
    Friend WithEvents oSZrow As System.Windows.Forms.NumericUpDown
    Friend WithEvents oSZcol As System.Windows.Forms.ComboBox
    Friend WithEvents SZZS As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Czml As System.Windows.Forms.CheckBox
    Friend WithEvents cWJJ As System.Windows.Forms.CheckBox

    Private m_Value1 As Integer
    Private m_Value2 As Integer
    Private m_Flag1 As Boolean
    Private m_Flag2 As Boolean
End Class
