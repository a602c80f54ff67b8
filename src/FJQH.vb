Partial Public Class FJQH
    Inherits Form

End Class
