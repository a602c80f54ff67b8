Partial Class TabSetup
    Inherits System.Windows.Forms.Form

End Class
