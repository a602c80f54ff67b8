' The project's resources. Its images are not in the first commit: each is a blank placeholder.
Namespace My.Resources

    Friend Module Resources

        Private Function Placeholder() As System.Drawing.Bitmap
            Return New System.Drawing.Bitmap(16, 16)
        End Function

        Friend ReadOnly Property 复制表格() As System.Drawing.Bitmap
            Get
                Return Placeholder()
            End Get
        End Property

        Friend ReadOnly Property DH() As System.Drawing.Bitmap
            Get
                Return Placeholder()
            End Get
        End Property
    End Module
End Namespace
