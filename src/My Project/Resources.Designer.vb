Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Caps_Lock_Key_Version_1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property CapNotifierV11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CapNotifierV11"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
