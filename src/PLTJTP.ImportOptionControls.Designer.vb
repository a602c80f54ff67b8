<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PLTJTP
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents DRTP_SDZHB As System.Windows.Forms.CheckBox
    Friend WithEvents DRTP_SSXS As System.Windows.Forms.CheckBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DRTP_MIDDLE As System.Windows.Forms.RadioButton
    Friend WithEvents DRTP_LEFT As System.Windows.Forms.RadioButton
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DRTP_MHPP As System.Windows.Forms.CheckBox
    Friend WithEvents XZML As System.Windows.Forms.Button
    Public WithEvents lML As System.Windows.Forms.Label
    Friend WithEvents tLeftRightBlank As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tUpDownBlank As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DRTP_YS As System.Windows.Forms.CheckBox
    Friend WithEvents DRTP_DXBH As System.Windows.Forms.CheckBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents DRTP_OptionFrame As System.Windows.Forms.GroupBox
    Friend WithEvents DRTP_LSDZYTS As System.Windows.Forms.CheckBox
    Friend WithEvents DRTP_XZMLSDZ As System.Windows.Forms.CheckBox
    Friend WithEvents DRTP_JSBH As System.Windows.Forms.CheckBox
    Friend WithEvents DRTP_ICO As System.Windows.Forms.TextBox

End Class
