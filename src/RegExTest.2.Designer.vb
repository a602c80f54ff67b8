Partial Class RegExTest
    Inherits System.Windows.Forms.Form

End Class
