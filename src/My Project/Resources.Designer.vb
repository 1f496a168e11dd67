Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to My Project/Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("MyFTP.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>The text put before the host name while connecting: "Connecting to ".</summary>
        Friend ReadOnly Property Connecting_to() As String
            Get
                Return ResourceManager.GetString("Connecting_to")
            End Get
        End Property
    End Module
End Namespace
