Partial Class ZHSZ
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents SF1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SF3 As System.Windows.Forms.RadioButton
    Friend WithEvents SF2 As System.Windows.Forms.RadioButton
End Class
