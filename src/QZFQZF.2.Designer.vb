Partial Class QZFQZF
	Inherits System.Windows.Forms.Form

End Class
