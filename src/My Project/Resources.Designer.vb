Namespace My.Resources

    ''' <summary>
    ''' The program's resources, read from My Project/Resources.resx (EVSADEX.Resources).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("EVSADEX.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_合"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_断"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Red_Light() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Red_Light"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Red_Ulight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Red_Ulight"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Green_Light() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Green_Light"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Green_Ulight"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Yellow_Light() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Yellow_Light"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Yellow_Ulight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Yellow_Ulight"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LED_Light_G() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED_Light_G"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LED_Ulight_G() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED_Ulight_G"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
