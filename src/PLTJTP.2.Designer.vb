Partial Class PLTJTP
    Inherits System.Windows.Forms.Form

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

End Class
