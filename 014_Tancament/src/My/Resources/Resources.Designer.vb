Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The images of the forms. None is shipped (Resources.resx is empty): each reads as Nothing.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Tancament.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Diskette() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Diskette", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hglass() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hglass", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Interrogant2_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Interrogant2_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Interrogant_NET_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Interrogant_NET_2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Nou() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Nou", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Paperera() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Paperera", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
