Option Strict On
Option Explicit On

Namespace My.Resources

    'The images the forms show, from Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("HMC4000.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property 通讯连接() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("通讯连接", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 通讯故障() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("通讯故障", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 通讯正常() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("通讯正常", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C_tools() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C_tools", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property E_tools() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("E_tools", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_断() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_断", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Remote() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Remote", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AlarmReset() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AlarmReset", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SelfCheck() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SelfCheck", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property START() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("START", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _STOP() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_STOP", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Green_Ulight() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Green_Ulight", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Red_Ulight() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Red_Ulight", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Yellow_Ulight() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Yellow_Ulight", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
