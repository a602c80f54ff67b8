Partial Public Class PL
    Inherits System.Windows.Forms.Form

End Class
