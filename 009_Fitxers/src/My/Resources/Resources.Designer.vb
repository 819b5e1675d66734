Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The images of the forms' buttons. None is shipped (Resources.resx is empty): each reads as
    '''  Nothing and the button keeps no image.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Fitxers.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Desfer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Desfer", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Diskette() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Diskette", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Impressora() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Impressora", resourceCulture), System.Drawing.Bitmap)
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

        Friend ReadOnly Property Lupa2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Lupa2", resourceCulture), System.Drawing.Bitmap)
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

        Friend ReadOnly Property _and() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_and", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exp_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exp_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property money06() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("money06", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
