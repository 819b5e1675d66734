' Defines a strongly typed wrapper for the ImpUsuaris.rpt report and a cache component for it.
' ImpUsuaris fixes the report's resource names and exposes its five sections and two parameter
' fields by position, so these indexes have to follow the layout stored in the .rpt file.
' CachedImpUsuaris reports fixed cache settings, ignores assignments to them, and hands out a
' fresh ImpUsuaris from CreateReport.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Public Class ImpUsuaris
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ImpUsuaris.rpt"
        End Get
        Set(ByVal value As String)
            '''Do nothing
        End Set
    End Property
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            '''Do nothing
        End Set
    End Property
    ''' <summary>
    ''' This is the namespace-qualified name of the embedded report. Because the setter does
    ''' nothing, both resource names stay constant.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "HermesComptable.ImpUsuaris.rpt"
        End Get
        Set(ByVal value As String)
            '''Do nothing
        End Set
    End Property
    ''' <summary>
    ''' These properties are hidden from the property grid and from designer-generated code, since
    ''' each value is read live from ReportDefinition rather than stored.
    ''' </summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section1 to Section5 map to Sections indexes 0 to 4, so reading a property past the
            ' report's last section fails.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PeuLlistat() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 0 is taken to be PeuLlistat and index 1 to be NomExercici. The viewer forms
            ' set these parameters by name, so if the order in the .rpt changes, these two
            ' properties return the other field.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_NomExercici() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property
End Class

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedImpUsuaris
    Inherits Component
    Implements ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The getter always returns True, so assigning False has no effect; the same holds for the
    ''' other two cache settings below.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            '''Do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            '''Do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            '''Do nothing
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As ImpUsuaris = New ImpUsuaris
        ' Each call returns a separate ImpUsuaris carrying this component's Site, and nothing is
        ' kept between calls.
        rpt.Site = Site
        Return rpt
    End Function 'CreateReport
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' The request is not read, and no custom key is ever produced.
        key = Nothing
        Return key
    End Function 'GetCustomizedCacheKey
End Class
