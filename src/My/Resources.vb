Namespace My.Resources

    ''' <summary>
    ''' The program's own images. The logo is a blank placeholder.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property e101_Logo_GrayBackground2() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(156, 66)
            End Get
        End Property

    End Module

End Namespace
