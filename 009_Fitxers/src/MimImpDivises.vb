' Defines a typed report for the embedded "Fitxers.ImpDivises.rpt" plus a component that supplies
' instances of it to a report cache. Unlike the other two reports, this one has only five
' sections, numbered 0 to 4, and no group header or footer. Its three parameters sit at the same
' positions 0 to 2. The cache component always allows caching, uses the default timeout, shares no
' logon and creates a new ImpDivises on each request.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Section and parameter accessors depend on the report file's fixed ordering of these items.
''' </summary>
Public Class ImpDivises
  Inherits ReportClass
  
  Public Sub New()
    MyBase.New
  End Sub
  
  <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
   Global.System.ComponentModel.Browsable(false)>  _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Sections are fetched by position; adding a group to the report would shift every index
      ' after it.
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property
  
  <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
   Global.System.ComponentModel.Browsable(false)>  _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property
  
  <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
   Global.System.ComponentModel.Browsable(false)>  _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property
  
  <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
   Global.System.ComponentModel.Browsable(false)>  _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property
  
  <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
   Global.System.ComponentModel.Browsable(false)>  _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Position 4 is the last section; there is no index 5 or 6 in this report.
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property
  
  <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
   Global.System.ComponentModel.Browsable(false)>  _
  Public ReadOnly Property Parameter_PeuLlistat() As CrystalDecisions.Shared.IParameterField
    Get
      ' Position 0 must stay PeuLlistat, with NomExercici at 1 and DataMenu at 2.
      Return Me.DataDefinition.ParameterFields(0)
    End Get
  End Property
  
  <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
   Global.System.ComponentModel.Browsable(false)>  _
  Public ReadOnly Property Parameter_NomExercici() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(1)
    End Get
  End Property
  
  <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
   Global.System.ComponentModel.Browsable(false)>  _
  Public ReadOnly Property Parameter_DataMenu() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(2)
    End Get
  End Property
  
  Public Overrides Property ResourceName() As String
    Get
      ' Bare file name of the report; the setter discards any value.
      Return "ImpDivises.rpt"
    End Get
    Set
      'Do nothing
    End Set
  End Property
  
  Public Overrides Property NewGenerator() As Boolean
    Get
      ' Always True; assignments are ignored.
      Return true
    End Get
    Set
      'Do nothing
    End Set
  End Property
  
  Public Overrides Property FullResourceName() As String
    Get
      ' The namespace-prefixed name under which the embedded report is looked up.
      Return "Fitxers.ImpDivises.rpt"
    End Get
    Set
      'Do nothing
    End Set
  End Property
End Class

<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedImpDivises
  Inherits Component
  Implements ICachedReport
  
  Public Sub New()
    MyBase.New
  End Sub
  
  ''' <summary>
  ''' Always True, so the cache may reuse instances; setting it has no effect.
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
      ' Always False: cached copies do not share database logon information.
      Return false
    End Get
    
    Set
      'Do nothing
    End Set
  End Property
  
  Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
    Get
      ' Uses the library's default cache timeout, whatever value is assigned.
      return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    
    Set
      'Do nothing
    End Set
  End Property
  
  ''' <summary>
  ''' Returns a new ImpDivises on every call, handing over this component's Site.
  ''' </summary>
  Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
    Dim rpt As ImpDivises = New ImpDivises()
    rpt.Site = Site
    Return rpt
  End Function
  
  ''' <summary>
  ''' Always returns Nothing, so no request-specific cache key is supplied.
  ''' </summary>
  Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
    Dim key As String = Nothing
    
    Return key
  End Function
End Class
