<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabSetup
    Inherits System.Windows.Forms.Form

    Private loadFlag As Object = True

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MBQ_OneExcel As System.Windows.Forms.CheckBox
    Friend WithEvents MBQ_SZQY As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents MBQ_SJ As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MBQ_Print As System.Windows.Forms.CheckBox
    Friend WithEvents MBQ_AddStar As System.Windows.Forms.CheckBox
    Friend WithEvents MBQ_CanDrag As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabFontName As System.Windows.Forms.ComboBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TabFontColor As System.Windows.Forms.PictureBox
    Friend WithEvents FontYSlink As System.Windows.Forms.LinkLabel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TabWinLineColorLink As System.Windows.Forms.LinkLabel
    Friend WithEvents TabWinLineColor As System.Windows.Forms.PictureBox
    Friend WithEvents TabBorderColorLink As System.Windows.Forms.LinkLabel
    Friend WithEvents TabBorderColor As System.Windows.Forms.PictureBox
    Friend WithEvents TabBackColorLink As System.Windows.Forms.LinkLabel
    Friend WithEvents TabBackColor As System.Windows.Forms.PictureBox
    Friend WithEvents TabBackColorTip As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabBackColorActive As System.Windows.Forms.PictureBox
    Friend WithEvents TabBackColorActiveLink As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TabBackColorDeActive As System.Windows.Forms.PictureBox
    Friend WithEvents TabBackColorDeActiveLink As System.Windows.Forms.LinkLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TabBackColorHove As System.Windows.Forms.PictureBox
    Friend WithEvents TabBackColorHoveLink As System.Windows.Forms.LinkLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabBackColorMode1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabBackColorMode2 As System.Windows.Forms.RadioButton
    Friend WithEvents MBQ_TIP As System.Windows.Forms.CheckBox
End Class
