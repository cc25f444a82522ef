Namespace My.Resources

    ''' <summary>The images of Resources.resx, read through its ResourceManager.</summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("DortaBex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property bannerMitenor2023() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bannerMitenor2023"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo_soluciones() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_soluciones"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Search_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Search_icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usuarioblanco1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("usuarioblanco1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
