Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Battery_Meter.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Blue_Focus() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Blue_Focus"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Blue_Normal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Blue_Normal"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
