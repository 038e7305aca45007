Namespace My.Resources

    ''' <summary>
    ''' The game's sounds, read from Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("NbMyst.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BLOOP() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("BLOOP")
            End Get
        End Property

        Friend ReadOnly Property BOING() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("BOING")
            End Get
        End Property

    End Module

End Namespace
