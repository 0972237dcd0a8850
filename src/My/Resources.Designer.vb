Namespace My.Resources

    '''<summary>
    '''  Clase de recursos fuertemente tipados para buscar cadenas e imagenes del programa.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("CyveMex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _error() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_error"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cloud_circle_black_18dp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cloud_circle_black_18dp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cloud_download_black_18dp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cloud_download_black_18dp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cloud_upload_black_18dp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cloud_upload_black_18dp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lock"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
