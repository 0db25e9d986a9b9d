Namespace My.Resources

    ''' <summary>
    ''' The program's images, read from My\Resources.resx (blank placeholders where the art is missing).
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("TalnoDor.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property teadof() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("teadof"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RX_logo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RX_logo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TalnoDor() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TalnoDor"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property coins() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("coins"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chart() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chart"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ShippingBox() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ShippingBox"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("search"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property canstock4770591() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("canstock4770591"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iconViewInventory2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("iconViewInventory2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property products_details() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("products_details"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property inventory() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("inventory"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Calender() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Calender"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
