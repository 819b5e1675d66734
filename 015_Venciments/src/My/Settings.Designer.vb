Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property mvPendent() As Integer
            Get
                Return CType(Me("mvPendent"),Integer)
            End Get
            Set
                Me("mvPendent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property mvCostat() As Integer
            Get
                Return CType(Me("mvCostat"),Integer)
            End Get
            Set
                Me("mvCostat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property mvFPagament() As Integer
            Get
                Return CType(Me("mvFPagament"),Integer)
            End Get
            Set
                Me("mvFPagament") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Res")>  _
        Public Property Moneda() As String
            Get
                Return CType(Me("Moneda"),String)
            End Get
            Set
                Me("Moneda") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Res")>  _
        Public Property Pagament() As String
            Get
                Return CType(Me("Pagament"),String)
            End Get
            Set
                Me("Pagament") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Res")>  _
        Public Property Filtrar() As String
            Get
                Return CType(Me("Filtrar"),String)
            End Get
            Set
                Me("Filtrar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Res")>  _
        Public Property Visualitzar() As String
            Get
                Return CType(Me("Visualitzar"),String)
            End Get
            Set
                Me("Visualitzar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data")>  _
        Public Property Ordenar() As String
            Get
                Return CType(Me("Ordenar"),String)
            End Get
            Set
                Me("Ordenar") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Venciments.My.MySettings
            Get
                Return Global.Venciments.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
