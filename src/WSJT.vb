' Declares one part of the WSJT Windows Forms window: its controls as WithEvents fields, working
' fields for points, a rectangle, point and bitmap lists and a path string, and an import of the
' user32 keyboard-event function. The constructor sets IsInitializing to True before
' InitializeComponent and back to False after it, and Dispose releases the components container
' before the base form.
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.BitConverter

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class WSJT
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The disposing check keeps finalizer calls from touching managed objects, and the
            ' Nothing check covers a form that has no components container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this is in Finally, the base form is disposed even if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button2 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button3 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Button6 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents HT_JX As Button
    Friend WithEvents HT_TY As Button
    Friend WithEvents HT_ZX As Button
    Friend WithEvents HT_SH As Button
    Friend WithEvents HT_WB As Button
    Friend WithEvents CX As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents YS As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Button16 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents HT_JT As Button
    Friend WithEvents ZT As ComboBox
    Friend WithEvents DX As ComboBox
    Friend WithEvents JTMS As CheckBox
    Friend WithEvents WSJT_JTMS_MinExcel As CheckBox

    Dim DIR_GPICI As Point, DIR_AHRRZ As Point
    Dim Dir_ISWX As Boolean = False
    Dim DIR_KS As Rectangle = New Rectangle
    ''' <summary>
    ''' These lists start empty rather than Nothing.
    ''' </summary>
    Dim Dir_PICArray As New List(Of Point), BMP_ARRY As New List(Of Bitmap)
    Dim Dir_isSaveLj As Boolean = True
    Dim DIR_LJ As String = ""

    ''' <summary>
    ''' The empty body is never run, because DllImport binds the call to keybd_event in user32,
    ''' which synthesizes a keystroke.
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Private Shared Sub keybd_event(ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As UInt32, ByVal dwExtraInfo As Integer)

    End Sub


    Public Sub New()
        ' 此调用是设计器所必需的。
        IsInitializing = True
        InitializeComponent()
        ' If InitializeComponent throws, this line is skipped and IsInitializing stays True.
        IsInitializing = False

    End Sub

End Class
