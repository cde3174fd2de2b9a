Namespace My.Resources

    'The program's own resources, from My Project/Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("GTAV_MOD_CONTROL.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        'The click sound that every label and menu item plays.
        Friend ReadOnly Property press() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("press")
            End Get
        End Property
    End Module
End Namespace
