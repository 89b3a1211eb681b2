Namespace My.Resources

    'Strongly typed access to My Project/Resources.resx.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Canais3.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        'The welcome picture that Inicio shows.
        Friend ReadOnly Property canais() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("canais"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
