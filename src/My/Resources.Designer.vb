Namespace My.Resources

    ''' <summary>
    ''' The splash screen's art from Resources.resx; each image is a blank placeholder.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property loaderba() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("loaderba"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 登录背景() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("登录背景"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sp"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
