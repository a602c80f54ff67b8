Partial Class MyTaskPane
    Inherits System.Windows.Forms.UserControl

End Class
