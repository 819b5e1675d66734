Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' Connexió a la base de dades. Els valors per defecte apunten a aquesta màquina i valen sense
    ''' app.config; un app.config (secció ClassesBd.My.MySettings) els pot canviar. Pwd es guarda xifrada
    ''' amb GlobalVars.encripta.encriptaClauBDD (la de per defecte és "hermes").
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")> _
        Public ReadOnly Property Servidor() As String
            Get
                Return CType(Me("Servidor"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3306")> _
        Public ReadOnly Property Port() As Integer
            Get
                Return CType(Me("Port"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("hermesg2")> _
        Public ReadOnly Property BaseDades() As String
            Get
                Return CType(Me("BaseDades"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("root")> _
        Public ReadOnly Property Usuari() As String
            Get
                Return CType(Me("Usuari"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("q20hTvuB+hM=")> _
        Public ReadOnly Property Pwd() As String
            Get
                Return CType(Me("Pwd"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.ClassesBd.My.MySettings
            Get
                Return Global.ClassesBd.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
