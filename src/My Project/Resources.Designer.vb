Namespace My.Resources

    'The project's resources, read from Resources.resx.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("BF3_AlveRo_languagechange.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property bf3_limited() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bf3_limited"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Capture() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Capture"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
