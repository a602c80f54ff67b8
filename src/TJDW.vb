''' <summary>The help that PL's hyperlink jobs open, in its plainest form: no help pages ship with the add-in.</summary>
Public Class TJDW
    Inherits System.Windows.Forms.Form
End Class
