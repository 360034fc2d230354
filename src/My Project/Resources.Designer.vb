Namespace My.Resources

    'The project's resources: My Project\Resources.resx, embedded as GaldeVan.Resources.
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("GaldeVan.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property MK2200L_Dorlaria() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MK2200L_Dorlaria"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
