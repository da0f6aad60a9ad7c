Namespace My.Resources

    'The project's images, read from Resources.resx.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("PC_meter.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property down12() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("down12"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property up12() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("up12"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module

End Namespace
