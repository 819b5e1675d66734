Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Cache wrapper that hands out ImpSubMarquesAmortitzacions reports.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> Public Class CachedImpSubMarquesAmortitzacions
    Inherits Component
    Implements ICachedReport

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' A new report per call, sited like this component so it shares its container.
        Dim rpt As New ImpSubMarquesAmortitzacions()
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Nothing adds no request detail to the cache key.
        Dim key As String = Nothing
        ' Example: Determine if there is any information in the 
        ' request that is relevant for caching such as a particular 
        ' user name or localized information. 
        ' Construct the cache key using this information. 
        ' If no additional information is used to customize data, 
        ' just return key = Nothing. 
        Return key
    End Function


    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' Setters here and below discard the value: cacheable is always True, shared logon
            ' always False, timeout always the library default.
            Return True
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)

        End Set
    End Property
End Class
