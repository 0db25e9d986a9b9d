Namespace My.Resources

    ''' <summary>
    ''' The program's images, read from My\Resources.resx (blank placeholders where the art is missing).
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("CyvoBex.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property teadof() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("teadof"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _Stop() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_Stop"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setting() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("setting"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property customer() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("customer"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property addcustomer() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("addcustomer"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cNo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cNo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property set11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("set11"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rxn1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rxn1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property forward() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("forward"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("search_icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
