Partial Class PL
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents chk_PLnotClosing As CheckBox
End Class
