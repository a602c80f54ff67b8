''' <summary>The small form that BZ's LinkLabel2 opens; only its name is known, so it stands with no controls.</summary>
Public Class MHCZGN
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.ClientSize = New System.Drawing.Size(300, 150)
        Me.Name = "MHCZGN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    End Sub
End Class
