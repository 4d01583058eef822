Namespace My.Resources

    ' The report buttons' icons: blank placeholder images.
    Friend Module Resources
        ''' <summary>
        ''' Every read builds a new blank 48 by 48 bitmap, so callers never share one instance.
        ''' </summary>
        Friend ReadOnly Property pdf() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(48, 48)
            End Get
        End Property

        ''' <summary>
        ''' Same as pdf: a fresh blank bitmap on each read.
        ''' </summary>
        Friend ReadOnly Property print() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(48, 48)
            End Get
        End Property
    End Module

End Namespace
