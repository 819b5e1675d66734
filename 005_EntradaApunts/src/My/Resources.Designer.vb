Namespace My.Resources

    '''<summary>
    '''  The images of the forms (none is shipped: each reads as Nothing and the control keeps no image).
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("EntradaApunts.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property calculadora() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calculadora", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CalculadoraXP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CalculadoraXP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cobrar40x40() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cobrar40x40", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cobrar80x80() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cobrar80x80", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D", resourceCulture), System.Drawing.Bitmap)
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

        Friend ReadOnly Property Diskette_20() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Diskette_20", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property duplicar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("duplicar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property E() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("E", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property execute() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("execute", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exp_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exp_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exp_161() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exp_161", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fastf_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fastf_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property grid_split_cells() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("grid_split_cells", resourceCulture), System.Drawing.Bitmap)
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

        Friend ReadOnly Property Interrogant_20() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Interrogant_20", resourceCulture), System.Drawing.Bitmap)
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

        Friend ReadOnly Property new_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("new_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property new_200() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("new_200", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Nou() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Nou", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Nou_20() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Nou_20", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pagar40x40() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pagar40x40", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pagar80x80() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pagar80x80", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Paperera() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Paperera", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Paperera_20() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Paperera_20", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rewnd_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rewnd_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property run() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("run", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property S() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("S", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property skipb_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("skipb_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property skipf_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("skipf_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property X() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("X", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
