Namespace My.Resources

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("更新後替換.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property aiga_up_arrow_flat_circle_white_on_aqua_512x512() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("aiga_up_arrow_flat_circle_white_on_aqua_512x512"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
