Namespace My.Resources

    'Strongly typed access to My Project/Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("TelbeNor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Fendezo_Logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Fendezo_Logo"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
