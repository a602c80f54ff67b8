Partial Class DCTP
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents FW3 As System.Windows.Forms.RadioButton
    Public WithEvents FW2 As System.Windows.Forms.RadioButton
    Public WithEvents FW1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents R3 As System.Windows.Forms.RadioButton
    Public WithEvents R2 As System.Windows.Forms.RadioButton
    Public WithEvents R0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents R5 As System.Windows.Forms.RadioButton
    Public WithEvents R4 As System.Windows.Forms.RadioButton
    Public WithEvents R1 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents rPZTP As System.Windows.Forms.RadioButton
    Public WithEvents rPTTP As System.Windows.Forms.RadioButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nFDBL As System.Windows.Forms.NumericUpDown
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents HasSheetName As System.Windows.Forms.CheckBox
    Friend WithEvents HasFNname As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents P1 As System.Windows.Forms.RadioButton
    Public WithEvents P5 As System.Windows.Forms.RadioButton
    Public WithEvents P4 As System.Windows.Forms.RadioButton

End Class
