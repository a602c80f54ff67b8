Public Class NativeWindowListener
    Inherits System.Windows.Forms.NativeWindow
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Only WM_SHOWWINDOW messages whose LParam is one of the two values below trigger
    ''' MultiTabForm.FillTab.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_SHOWWINDOW As Integer = &H18

        If m.Msg = WM_SHOWWINDOW Then
            If True Then
                Try
                    '&H8000 翻页，向上滚动
                    '&H4000 翻页，向下滚动
                    If m.LParam.ToInt32() = &H8000 OrElse m.LParam.ToInt32() = &H4000 Then
                        MultiTabForm.FillTab()
                    End If
                Catch
                    ' Exceptions from FillTab are swallowed so message handling continues.
                    Err.Clear()
                End Try
            End If

        End If
        ' Every message, handled or not, is still passed to the default handler.
        MyBase.WndProc(m)

    End Sub
End Class
