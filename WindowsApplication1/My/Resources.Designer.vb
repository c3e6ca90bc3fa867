Namespace My.Resources

    ''' <summary>
    ''' The project's resources, from My\Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property viewButton() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("viewButton"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
