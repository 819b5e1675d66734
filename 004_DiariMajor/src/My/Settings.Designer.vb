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
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OrdenacioEx() As Boolean
            Get
                Return CType(Me("OrdenacioEx"),Boolean)
            End Get
            Set
                Me("OrdenacioEx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Complert")>  _
        Public Property ConciliacioEx() As String
            Get
                Return CType(Me("ConciliacioEx"),String)
            End Get
            Set
                Me("ConciliacioEx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property EvoSalEx() As Boolean
            Get
                Return CType(Me("EvoSalEx"),Boolean)
            End Get
            Set
                Me("EvoSalEx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property SelColumEx() As Integer
            Get
                Return CType(Me("SelColumEx"),Integer)
            End Get
            Set
                Me("SelColumEx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SelSalt() As Boolean
            Get
                Return CType(Me("SelSalt"),Boolean)
            End Get
            Set
                Me("SelSalt") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SelComptApunts() As Boolean
            Get
                Return CType(Me("SelComptApunts"),Boolean)
            End Get
            Set
                Me("SelComptApunts") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.DiariMajor.My.MySettings
            Get
                Return Global.DiariMajor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
