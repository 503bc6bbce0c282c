Namespace My.Resources
    ''' <summary>
    ''' The program's images. The image files did not come with the program, so each is a blank
    ''' placeholder of the size the forms show (16 x 16).
    ''' </summary>
    Friend Module Resources
        Private Function Blank() As Bitmap
            Return New Bitmap(16, 16)
        End Function

        Friend ReadOnly Property han_apply As Bitmap
            Get
                Return Blank()
            End Get
        End Property

        Friend ReadOnly Property han_aRefresh As Bitmap
            Get
                Return Blank()
            End Get
        End Property
    End Module

    Friend NotInheritable Class Resource
        ''' <summary>The forms' icon, blank.</summary>
        Friend Shared ReadOnly Property quyn As Icon
            Get
                Return Icon.FromHandle(New Bitmap(16, 16).GetHicon())
            End Get
        End Property
    End Class
End Namespace
