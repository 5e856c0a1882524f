Namespace My.Resources

    'The project's own resources (Resources.resx); the pictures are blank placeholders
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("XeenSGE.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property loc029() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("loc029")
            End Get
        End Property

        Friend ReadOnly Property z_arwUp() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("z_arwUp")
            End Get
        End Property

        Friend ReadOnly Property z_arwDown() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("z_arwDown")
            End Get
        End Property

        Friend ReadOnly Property z_arwLeft() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("z_arwLeft")
            End Get
        End Property

        Friend ReadOnly Property z_arwRight() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("z_arwRight")
            End Get
        End Property

    End Module

End Namespace
