' Gives the report cache a component for the ImpEmpreses report. Its cache settings are fixed in
' the getters: always cacheable, no shared database logon, and the shared default timeout. The
' setters discard whatever is assigned. CreateReport builds a new ImpEmpreses on each call, and
' GetCustomizedCacheKey supplies no key of its own.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedImpEmpreses
    Inherits Component
    Implements ICachedReport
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
        Dim rpt As ImpEmpreses = New ImpEmpreses
        ' The new report takes this component's Site, so it sits in the same container context as
        ' the cache component.
        rpt.Site = Site
        Return rpt
    End Function 'CreateReport
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' The request is not read, and the result is always Nothing.
        key = Nothing
        Return key
    End Function 'GetCustomizedCacheKey
End Class
