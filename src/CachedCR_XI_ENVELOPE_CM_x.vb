' Hands the CR_XI_ENVELOPE_CM_x report to a report cache through ICachedReport, as a component
' that can be dropped on a designer. CreateReport builds a new document on each call. The fixed
' property values tell the cache to keep that document, not to share database logons, to expire it
' after the shared default timeout, and to use no custom key.
Imports Microsoft.VisualBasic
Imports System
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel

	
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_XI_ENVELOPE_CM_x
    Inherits Component
    Implements ICachedReport

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        'Create an instance of the report document and return it.
        Dim rpt As New CR_XI_ENVELOPE_CM_x
        ' Passing on this component's Site links the report to the same container; if the
        ' component is not sited, Nothing is passed.
        rpt.Site=Site
        CreateReport = rpt

    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' Always True; the empty setter drops any assigned value.
            IsCacheable = True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ShareDBLogonInfo = False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' Read from the shared constant, so editing that constant changes the timeout of every
            ' class that uses it.
            CacheTimeOut = CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String _
     Implements ICachedReport.GetCustomizedCacheKey
        'No customized cache key is used.
        Dim Key As String = Nothing
        ' Nothing for every request; the request argument is never read.
        GetCustomizedCacheKey = Key

    End Function

End Class
