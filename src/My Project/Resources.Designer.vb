Option Strict On
Option Explicit On

Namespace My.Resources

    'The project's images, read from Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("PEFS2018.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property NOTE14() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NOTE14", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VAIVERDE() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("VAIVERDE", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chiudi() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chiudi", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pefs1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pefs1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pefs2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pefs2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Screen_745() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Screen_745", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Word() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Word", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
