Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up the images in My Project\Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("threepointresection.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Print_Preview() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Print_Preview"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _Exit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Exit"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
