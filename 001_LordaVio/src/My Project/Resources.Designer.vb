Namespace My.Resources
    Friend Class Resources
        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("LordaVio.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Shared ReadOnly Property printer6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer6"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
