Partial Class PLXGWJM
    Inherits System.Windows.Forms.Form

    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabWJJ As System.Windows.Forms.TabControl
    Friend WithEvents 按所选文件改名 As System.Windows.Forms.TabPage
    Friend WithEvents 按所选文件夹改名 As System.Windows.Forms.TabPage
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents XZML As System.Windows.Forms.Button
    Friend WithEvents chkZML As System.Windows.Forms.CheckBox
    Friend WithEvents tML As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents Button4 As System.Windows.Forms.Button
    Public WithEvents SSTAB2 As System.Windows.Forms.TabControl
    Public WithEvents TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents tZJZF As System.Windows.Forms.TextBox
    Public WithEvents RzjQD As System.Windows.Forms.RadioButton
    Public WithEvents rZJhz As System.Windows.Forms.RadioButton
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents RqcHZ As System.Windows.Forms.RadioButton
    Public WithEvents RqcQD As System.Windows.Forms.RadioButton
    Public WithEvents TabPage7 As System.Windows.Forms.TabPage
    Public WithEvents tTH1 As System.Windows.Forms.TextBox
    Public WithEvents tTH2 As System.Windows.Forms.TextBox
    Public WithEvents Label38 As System.Windows.Forms.Label
End Class
