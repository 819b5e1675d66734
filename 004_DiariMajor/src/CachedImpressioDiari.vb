' Wraps the embedded ImpressioDiari.rpt report layout in a typed ReportClass and pairs it with a
' component that the Crystal Reports caching layer can use as a report source. ImpressioDiari
' finds its layout by fixed resource names. It exposes sections and parameter fields only by their
' position in the loaded definition, so each accessor depends on the order stored in the .rpt
' file. CachedImpressioDiari is the ICachedReport side. Each CreateReport call builds a fresh
' ImpressioDiari that shares the component's Site, and the fixed cache settings mark the report as
' cacheable, with no shared logon and no custom key.
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

''' <summary>
''' Every property setter in this class discards its value, so whatever is assigned, the getters
''' keep returning the same resource names and generator flag.
''' </summary>
Public Class ImpressioDiari
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            ' This is the short file name of the layout. FullResourceName below is the same name
            ' with the DiariMajor prefix, so both strings must change together if the .rpt is
            ' renamed or moved.
            Return "ImpressioDiari.rpt"
        End Get
        Set(value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' This qualified name is the one the embedded layout is looked up under in the
            ' assembly's resources.
            Return "DiariMajor.ImpressioDiari.rpt"
        End Get
        Set(value As String)
            ' Do nothing
        End Set
    End Property

    ' Definició de propietats de secció
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overloads ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections are fetched by position in the loaded definition, so Section1 to Section5
            ' map to indexes 0 to 4. The hidden designer attributes keep these computed properties
            ' out of the property grid and out of serialized designer code.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overloads ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overloads ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overloads ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overloads ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    ' Definició de propietats de paràmetres
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PeuLlistat As IParameterField
        Get
            ' Parameters are also looked up by position. This report's eleven fields run from
            ' index 0 (PeuLlistat) to index 10 (DataMenu). If the parameters in the .rpt are
            ' reordered, each property returns a different field without any error.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Dates As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_NomExercici As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Compte As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_OperacioMin As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_OperacioMax As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Concepte As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Diari As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ImportMin As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ImportMax As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_DataMenu As IParameterField
        Get
            ' DataMenu is the last field here, at index 10, but the IGI summary report keeps it at
            ' index 0. Callers must therefore use each class's own property rather than a shared
            ' index.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

End Class
' Múltiples instàncies de la classe que carrega de forma
' asincrona i en grup l'informe.
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedImpressioDiari
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' This is always True and ignores assignment, so every instance of this report is declared
    ''' cacheable.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' This is always False regardless of assignment, so database logon details are never declared
    ''' shareable across cached copies.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' The expiry comes from the library's shared default constant. The setter discards
            ' values, so a different timeout needs this getter changed.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new report object is built on every call rather than reused. It takes the component's
        ' Site so it lives in the same container as this component.
        Dim rpt As ImpressioDiari = New ImpressioDiari()
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' This always returns Nothing and never reads the request, so this component adds nothing
        ' request-specific to the cache key.
        Dim key As String = Nothing
        Return key
    End Function


End Class
