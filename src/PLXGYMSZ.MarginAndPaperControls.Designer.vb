Partial Class PLXGYMSZ
    Inherits System.Windows.Forms.Form

    Friend WithEvents cRIGHT As System.Windows.Forms.CheckBox
    Friend WithEvents cLEFT As System.Windows.Forms.CheckBox
    Friend WithEvents cBOT As System.Windows.Forms.CheckBox
    Friend WithEvents cSFBL As System.Windows.Forms.CheckBox
    Friend WithEvents vYJ As System.Windows.Forms.TextBox
    Friend WithEvents vYM As System.Windows.Forms.TextBox
    Friend WithEvents vRIGHT As System.Windows.Forms.TextBox
    Friend WithEvents vLEFT As System.Windows.Forms.TextBox
    Friend WithEvents vBOT As System.Windows.Forms.TextBox
    Friend WithEvents vTOP As System.Windows.Forms.TextBox
    Friend WithEvents CZJZ As System.Windows.Forms.CheckBox
    Friend WithEvents SPJZ As System.Windows.Forms.CheckBox
    Friend WithEvents ZDZZ As System.Windows.Forms.CheckBox
    Friend WithEvents ZZLX As System.Windows.Forms.ComboBox
    Friend WithEvents DYQY As System.Windows.Forms.CheckBox
    Friend WithEvents tDYQY As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents tDDBTH As System.Windows.Forms.TextBox
    Friend WithEvents cDDBT As System.Windows.Forms.CheckBox
    Friend WithEvents MR As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents YJright As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents YJmiddle As System.Windows.Forms.TextBox
End Class
