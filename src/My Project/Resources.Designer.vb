Namespace My.Resources
    'Strongly-typed access to the images of My Project/Resources.resx.
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("NPC.txt_Editor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Copy_of_background_old_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Copy_of_background_old_1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
