Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("OEMI_1._3.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _1379244394_pl() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1379244394_pl"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1379244398_us() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1379244398_us"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
