Partial Public Class LXBZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts False and only becomes True once closing begins; nothing here resets it, so a closed
    ''' instance stays marked.
    ''' </summary>
    Private IsForm1Close As Boolean

    ''' <summary>
    ''' Records the close without setting e.Cancel, so this handler never stops the form from
    ''' closing.
    ''' </summary>
    Private Sub LXBZ_FormClosing(sender As Object, e As FormClosingEventArgs)
        IsForm1Close = True
    End Sub
End Class
