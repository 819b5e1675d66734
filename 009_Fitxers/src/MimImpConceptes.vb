' Defines a typed report for the embedded "Fitxers.ImpConceptes.rpt" and a component that hands
' out instances of it to a report cache. ImpConceptes reaches its seven sections and three
' parameters by fixed positions, with a group header at position 2 and a group footer at position
' 4. CachedImpConceptes reports itself as cacheable with the default timeout and no shared logon.
' Whenever the cache asks for a report, it builds a fresh ImpConceptes that carries the
' component's Site.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' The layout matches the journal report: seven sections, with the group sections at positions 2
''' and 4.
''' </summary>
Public Class ImpConceptes
  Inherits ReportClass
  
  Public Sub New()
    MyBase.New
  End Sub
  
  <Global.System.ComponentModel.Browsable(false),  _
   Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Positional lookup: this breaks or returns the wrong section if the report file's section
      ' order changes.
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property
  
  <Global.System.ComponentModel.Browsable(false),  _
   Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property
  
  <Global.System.ComponentModel.Browsable(false),  _
   Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
  Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' The group header is at position 2, between Section2 and Section3.
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property
  
  <Global.System.ComponentModel.Browsable(false),  _
   Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property
  
  <Global.System.ComponentModel.Browsable(false),  _
   Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
  Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' The group footer is at position 4, after Section3 and before Section4.
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property
  
  <Global.System.ComponentModel.Browsable(false),  _
   Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(5)
    End Get
  End Property
  
  <Global.System.ComponentModel.Browsable(false),  _
   Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(6)
    End Get
  End Property
  
  <Global.System.ComponentModel.Browsable(false),  _
   Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
  Public ReadOnly Property Parameter_PeuLlistat() As CrystalDecisions.Shared.IParameterField
    Get
      ' Position 0 must stay PeuLlistat, followed by NomExercici and DataMenu at positions 1 and
      ' 2.
      Return Me.DataDefinition.ParameterFields(0)
    End Get
  End Property
  
  <Global.System.ComponentModel.Browsable(false),  _
   Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
  Public ReadOnly Property Parameter_NomExercici() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(1)
    End Get
  End Property
  
  <Global.System.ComponentModel.Browsable(false),  _
   Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
  Public ReadOnly Property Parameter_DataMenu() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(2)
    End Get
  End Property
  
  Public Overrides Property ResourceName() As String
    Get
      ' Bare file name of the report; assigning a value has no effect.
      Return "ImpConceptes.rpt"
    End Get
    Set
      'Do nothing
    End Set
  End Property
  
  Public Overrides Property NewGenerator() As Boolean
    Get
      Return true
    End Get
    Set
      'Do nothing
    End Set
  End Property
  
  Public Overrides Property FullResourceName() As String
    Get
      ' Resource name including the "Fitxers." namespace prefix, used to find the embedded report
      ' in the assembly.
      Return "Fitxers.ImpConceptes.rpt"
    End Get
    Set
      'Do nothing
    End Set
  End Property
End Class

''' <summary>
''' Gives the component a report icon in the designer toolbox.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedImpConceptes
  Inherits Component
  Implements ICachedReport
  
  Public Sub New()
    MyBase.New
  End Sub
  
  ''' <summary>
  ''' Always True, so the cache may keep and reuse instances of this report; the setter does
  ''' nothing.
  ''' </summary>
  Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
    Get
      Return true
    End Get
    
    Set
      'Do nothing
    End Set
  End Property
  
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
    Get
      ' Always False, so database logon information is not shared between cached copies.
      Return false
    End Get
    
    Set
      'Do nothing
    End Set
  End Property
  
  Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
    Get
      ' Uses the library's default cache timeout; the setter ignores any assigned value.
      return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    
    Set
      'Do nothing
    End Set
  End Property
  
  ''' <summary>
  ''' Each call builds a new ImpConceptes and passes on this component's Site, so the report belongs
  ''' to the same container as the component.
  ''' </summary>
  Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
    Dim rpt As ImpConceptes = New ImpConceptes()
    rpt.Site = Site
    Return rpt
  End Function
  
  ''' <summary>
  ''' Always returns Nothing, so no key specific to the request is supplied.
  ''' </summary>
  Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
    Dim key As String = Nothing
    
    Return key
  End Function
End Class
