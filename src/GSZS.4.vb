Partial Public Class GSZS
    Inherits System.Windows.Forms.Form

End Class
