Namespace My.Resources

    ''' <summary>
    ''' The project's resources, looked up by name in ZALDETO.Resources.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ZALDETO.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property SELLEZO_EX600_LxB1_pic() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SELLEZO_EX600_LxB1_pic"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
