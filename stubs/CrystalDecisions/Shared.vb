' Stand-in for CrystalDecisions.Shared (Crystal Reports): the option and enum types the program sets
' before printing or exporting a report. No report engine is behind them.
Namespace CrystalDecisions.[Shared]

    Public Enum PaperSize
        DefaultPaperSize = 0
        PaperA4 = 9
    End Enum

    Public Enum PaperSource
        Auto = 7
    End Enum

    Public Enum ExportFormatType
        NoFormat = 0
        WordForWindows = 3
        Excel = 4
        PortableDocFormat = 5
        ExcelRecord = 9
        ExcelWorkbook = 12
    End Enum

    Public Enum ExportDestinationType
        NoDestination = 0
        DiskFile = 1
    End Enum

    ''' <summary>A parameter field of a report layout; the stand-in loads no layout.</summary>
    Public Interface IParameterField
    End Interface

    Public Class RequestContext
    End Class

    Public Class ExcelFormatOptions
    End Class

    Public Class PdfRtfWordFormatOptions
    End Class

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    ''' <summary>Where and in which format ReportDocument.Export writes.</summary>
    Public Class ExportOptions
        Public Property ExportFormatType As ExportFormatType
        Public Property ExportDestinationType As ExportDestinationType
        Public Property FormatOptions As Object
        Public Property DestinationOptions As Object
    End Class

End Namespace
