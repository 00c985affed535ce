Namespace My.Resources

    ''' <summary>
    ''' The LED and switch images that Common's SetLed, SetLed_Heng, SetLedMSC and SetInput show.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("HLS300.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property LED亮() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED亮"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Green_Ulight() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Green_Ulight"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LED_Light_G() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED_Light_G"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LED_Ulight_G() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED_Ulight_G"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_合() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_合"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_断() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_断"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
