Namespace My.Resources

    ''' <summary>
    ''' The pictures of My Project/Resources.resx. They are blank placeholder images in
    ''' src/Resources, to be replaced by the program's own pictures.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Temperabilidade_Jominy.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property logo1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rallevio() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rallevio"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property desenho_frente() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("desenho_frente"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property linhas() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("linhas"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module

End Namespace
