Namespace My.Resources

    ''' <summary>
    ''' The images of My Project\Resources.resx: each is a blank 16x16 placeholder.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ObreRex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property DocumentHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DocumentHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EditTableHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EditTableHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EnvelopeHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EnvelopeHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TableHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TableHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Web() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Web", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SearchFolderHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SearchFolderHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UtilityText() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UtilityText", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DataContainer_MoveFirstHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DataContainer_MoveFirstHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DataContainer_MovePreviousHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DataContainer_MovePreviousHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DataContainer_MoveNextHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DataContainer_MoveNextHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DataContainer_MoveLastHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DataContainer_MoveLastHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DataContainer_NewRecordHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DataContainer_NewRecordHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saveHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saveHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property openHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("openHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property textdoc() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("textdoc", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PrintHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PrintHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
