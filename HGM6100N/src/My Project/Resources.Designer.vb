Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The project's images (blank placeholders), read from Resources.resx.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("HGM6100N.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Close() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Close", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Green_Ulight", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LED亮() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED亮", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Led_Q_gray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Led_Q_gray", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Led_Q_red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Led_Q_red", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftNew() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftNew", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LeftNewRed() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LeftNewRed", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Load_6110_Gray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Load_6110_Gray", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Load_6110_Green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Load_6110_Green", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Open() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Open", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RightNew() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RightNew", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RightNewRed() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RightNewRed", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _auto() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_auto", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_stop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gem_CO_gray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gem_CO_gray", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gen_CO_green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gen_CO_green", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gen_gray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gen_gray", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gen_green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gen_green", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property load_gray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("load_gray", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property load_green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("load_green", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loading() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("loading", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property main_gray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("main_gray", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mains_CO_gray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mains_CO_gray", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mains_CO_green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mains_CO_green", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mains_green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mains_green", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property manual() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("manual", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property move() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("move", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property movered() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("movered", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property start() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("start", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 关闭灰() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("关闭灰", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 关闭红() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("关闭红", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 加页1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("加页1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 加页2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("加页2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_合", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_断", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 急停_合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("急停_合", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 急停_断() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("急停_断", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
