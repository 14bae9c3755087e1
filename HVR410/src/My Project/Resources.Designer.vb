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
                    resourceMan = New Global.System.Resources.ResourceManager("HVR410.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property 闭眼() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("闭眼", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 睁眼() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("睁眼", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AVR_PID_cn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AVR_PID_cn", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AVR_PID_tw() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AVR_PID_tw", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AVR_PID_en() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AVR_PID_en", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
