Partial Class TPSX
    Inherits System.Windows.Forms.Form

    Friend WithEvents C11 As CheckBox
    Friend WithEvents C10 As CheckBox
    Friend WithEvents C9 As CheckBox
    Friend WithEvents C8 As CheckBox
    Friend WithEvents C7 As CheckBox
    Friend WithEvents C6 As CheckBox
    Friend WithEvents C5 As CheckBox
    Friend WithEvents C3 As CheckBox
    Friend WithEvents C2 As CheckBox
    Friend WithEvents C24 As CheckBox
    Friend WithEvents C21 As CheckBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents chkHL As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents YXSL As Label
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
End Class
