Namespace My.Resources

    ''' <summary>
    ''' The images of the menus and buttons, read from My\Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("AlnoTix.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Browse() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Browse"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Run() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Run"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FolderOpen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FolderOpen"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Calc() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Calc"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IconClose() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IconClose"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Mail() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Mail"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IconOk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IconOk"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
