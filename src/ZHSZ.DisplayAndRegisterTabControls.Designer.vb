Partial Class ZHSZ
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents GrpXS As System.Windows.Forms.GroupBox
    Friend WithEvents BT As System.Windows.Forms.CheckBox
    Friend WithEvents BQ As System.Windows.Forms.CheckBox
    Friend WithEvents LZ As System.Windows.Forms.CheckBox
    Friend WithEvents SP As System.Windows.Forms.CheckBox
    Friend WithEvents CZ As System.Windows.Forms.CheckBox
    Friend WithEvents WGX As System.Windows.Forms.CheckBox
    Friend WithEvents HFMR As System.Windows.Forms.Button
    Friend WithEvents LJ As System.Windows.Forms.CheckBox
    Friend WithEvents 注册 As System.Windows.Forms.TabPage
    Friend WithEvents BBZT As System.Windows.Forms.Label
    Friend WithEvents ZCHE As System.Windows.Forms.Button
    Friend WithEvents BB As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 其他 As System.Windows.Forms.TabPage
End Class
