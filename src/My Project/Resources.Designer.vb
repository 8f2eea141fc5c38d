Namespace My.Resources

    'Ressources du projet: les images des boutons Aide et Valider.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Chambre_Froide.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Aide() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Aide"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property valider() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("valider"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
