Partial Class PLXGWJM
    Inherits System.Windows.Forms.Form

End Class
