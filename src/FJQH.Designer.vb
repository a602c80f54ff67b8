Partial Class FJQH
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Ts2 As System.Windows.Forms.VScrollBar
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents Ts1 As System.Windows.Forms.VScrollBar
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents FY_Help As System.Windows.Forms.Button
    Public WithEvents FY_DY As System.Windows.Forms.Button
    Public WithEvents FY_YMSZ As System.Windows.Forms.Button
    Public WithEvents FY_EXIT As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
