Partial Class PLXGWJM
    Inherits System.Windows.Forms.Form

    Public WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents TabPage8 As System.Windows.Forms.TabPage
    Public WithEvents rBLHZ As System.Windows.Forms.RadioButton
    Public WithEvents RblQD As System.Windows.Forms.RadioButton
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Public WithEvents Label43 As System.Windows.Forms.Label
    Public WithEvents rDWqm As System.Windows.Forms.RadioButton
    Public WithEvents Label45 As System.Windows.Forms.Label
    Public WithEvents rDWHM As System.Windows.Forms.RadioButton
    Public WithEvents tDW As System.Windows.Forms.TextBox
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents tKZM As System.Windows.Forms.TextBox
    Public WithEvents ChangeKZM As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents nQC As System.Windows.Forms.NumericUpDown
    Friend WithEvents nBL As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Cbh As System.Windows.Forms.CheckBox
    Friend WithEvents tBH As System.Windows.Forms.TextBox
    Friend WithEvents tBBH As System.Windows.Forms.TextBox
    Friend WithEvents Cbbh As System.Windows.Forms.CheckBox
    Friend WithEvents Ckzms As System.Windows.Forms.CheckBox
    Friend WithEvents tKZMs As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tNoKZMs As System.Windows.Forms.TextBox
    Friend WithEvents cNoKZMs As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
End Class
