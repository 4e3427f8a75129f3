Namespace My.Resources

    '''<summary>
    '''  The project's pictures, read from the garneNix.Resources resource.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("garneNix.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property aiff() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("aiff"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property caf() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("caf"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property drag() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("drag"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property general() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("general"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property import() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("import"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pref() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pref"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property select_and_create() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("select_and_create"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
