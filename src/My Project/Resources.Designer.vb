Namespace My.Resources

    ''' <summary>The program's images (My Project/Resources.resx).</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ValneFen.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property add_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_16x16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property deletelist_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("deletelist_16x16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exportfile_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exportfile_16x16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exportfile_16x161() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exportfile_16x161", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exportfile_16x163() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exportfile_16x163", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exportfile_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exportfile_32x32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property finans16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("finans16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info_16x16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kasa16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kasa16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property musteri16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("musteri16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save_16x16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module

End Namespace
