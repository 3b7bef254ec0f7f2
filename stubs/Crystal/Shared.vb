' Stands in for Crystal Reports' CrystalDecisions.Shared and CrystalDecisions.ReportSource: the enums, export
' options and cached-report interface that the program's report code names.
Namespace Global.CrystalDecisions.Shared

    Public Enum PaperSource
        Upper = 1
        Lower = 2
        Middle = 3
        Manual = 4
        Envelope = 5
        EnvManual = 6
        Auto = 7
        Tractor = 8
        TractorFeed = 8
        SmallFmt = 9
        SmallFormat = 9
        LargeFmt = 10
        LargeFormat = 10
        LargeCapacity = 11
        Cassette = 14
    End Enum

    Public Enum PaperOrientation
        DefaultPaperOrientation = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Enum ExportDestinationType
        DiskFile = 1
    End Enum

    ''' <summary>
    ''' Only a disk destination and the PDF format are defined here, where Crystal's enums also
    ''' offer other destinations and formats.
    ''' </summary>
    Public Enum ExportFormatType
        PortableDocFormat = 5
    End Enum

    Public Class ExportOptions
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportFormatType As ExportFormatType
        Public Property DestinationOptions As Object
        Public Property FormatOptions As Object
    End Class

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    Public Class PdfRtfWordFormatOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace

Namespace Global.CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(10)
    End Class

End Namespace
