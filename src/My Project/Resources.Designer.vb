Namespace My.Resources
    ''' <summary>The project's images (My Project\Resources.resx).</summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Close As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Close"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Save As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Save"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
