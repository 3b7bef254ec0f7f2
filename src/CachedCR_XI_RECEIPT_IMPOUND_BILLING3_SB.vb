' Serves as the ICachedReport source for CR_XI_RECEIPT_IMPOUND_BILLING3_SB. Each CreateReport call
' builds a new report, and IsCacheable, ShareDBLogonInfo and CacheTimeOut answer with constants.
' The empty setters keep those answers fixed unless a subclass overrides the Overridable members.
Imports System.ComponentModel
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


''' <summary>
''' The toolbox icon is the report.bmp resource, looked up relative to the ExportOptions type.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_XI_RECEIPT_IMPOUND_BILLING3_SB
    Inherits Component
    Implements ICachedReport
#Region " Designer Generated Code "

    Public Sub New()
        MyBase.New()

    End Sub

#End Region

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CR_XI_RECEIPT_IMPOUND_BILLING3_SB
        ' The report takes over this component's Site, sharing its container and services; a
        ' component without a site hands on Nothing.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' No key is computed from the request argument, which is never read, so the function
        ' always yields Nothing.
        Dim key As String = Nothing

        Return key
    End Function


End Class
