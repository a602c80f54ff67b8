' Declares the controls and fields of a Windows Forms dialog whose state includes Excel interop
' workbook, worksheet and range references. The constructor calls the designer's
' InitializeComponent, and Dispose releases the components container before the base form cleans
' up.
Imports Microsoft.Office.Interop.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BGHB
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any Handles clauses on these controls attach automatically whenever the
    ''' field is assigned.
    ''' </summary>
    Friend WithEvents Check4 As System.Windows.Forms.CheckBox
    Friend WithEvents Check2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Check5 As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Czml As System.Windows.Forms.CheckBox
    Friend WithEvents cWJJ As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    Public SelectedCount As Integer
    Dim intValue1 As Integer
    Dim intValue2 As Integer
    Dim flagValue1 As Boolean
    ''' <summary>
    ''' These Excel references stay Nothing until assigned, and this file never assigns them.
    ''' </summary>
    Dim worksheet1 As Worksheet
    Dim worksheet2 As Worksheet
    Dim range1 As Range
    Dim workbook1 As Workbook
    Dim workbook2 As Workbook
    Dim text1 As String = ""

    Dim intValue3 As Integer
    Dim flagValue2 As Boolean
    ''' <summary>
    ''' Field initializers run before the constructor body, so flagValue3 is already True when
    ''' InitializeComponent runs, while flagValue2 keeps the default False.
    ''' </summary>
    Dim flagValue3 As Boolean = True
    Dim flagValue4 As Boolean = False

    Public Sub New()
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing True),
            ' and only if a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
