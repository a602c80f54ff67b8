Partial Class PLGZBMC
    Inherits System.Windows.Forms.Form

    Public WithEvents Bxx1 As System.Windows.Forms.RadioButton
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Bdz As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Picture3 As System.Windows.Forms.Panel
    Public WithEvents Chz As System.Windows.Forms.RadioButton
    Public WithEvents Cqiandiao As System.Windows.Forms.RadioButton
    Public WithEvents Czf As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Dzf As System.Windows.Forms.TextBox
    Public WithEvents Dqd As System.Windows.Forms.RadioButton
    Public WithEvents Dhz As System.Windows.Forms.RadioButton
    Public WithEvents _SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Eth As System.Windows.Forms.TextBox
    Public WithEvents Ecz As System.Windows.Forms.TextBox
    Public WithEvents _SSTab1_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Picture4 As System.Windows.Forms.Panel
    Public WithEvents Bxx2 As System.Windows.Forms.RadioButton
    Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Achk As System.Windows.Forms.CheckBox
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Ahz As System.Windows.Forms.RadioButton
    Public WithEvents Aqd As System.Windows.Forms.RadioButton
    Public WithEvents Azf As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Picture5 As System.Windows.Forms.Panel
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents Command1 As System.Windows.Forms.Button
End Class
