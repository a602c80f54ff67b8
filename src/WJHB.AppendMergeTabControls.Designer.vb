Partial Class WJHB
    Inherits System.Windows.Forms.Form

    Friend WithEvents 拼合式合并 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Public WithEvents Check3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check4 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Public WithEvents 执行追加合并 As System.Windows.Forms.Button
    Public WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents FW2 As System.Windows.Forms.RadioButton
    Friend WithEvents FW1 As System.Windows.Forms.RadioButton
    Friend WithEvents FW2combo As System.Windows.Forms.ComboBox
    Friend WithEvents FW2ts As System.Windows.Forms.Label
    Friend WithEvents N2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents N1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents BCSZ As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Option4 As System.Windows.Forms.RadioButton
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents AreaCombo As System.Windows.Forms.ComboBox
End Class
