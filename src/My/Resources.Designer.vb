Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("POPStarter.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property CUE2POPS_2_3() As Byte()
            Get
                Return CType(ResourceManager.GetObject("CUE2POPS_2_3"), Byte())
            End Get
        End Property

    End Module

End Namespace
