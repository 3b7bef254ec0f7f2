        
''' <summary>
''' Wraps one report class for the Crystal Reports ICachedReport contract: the three caching
''' properties return fixed values, CreateReport builds a new sited CR_XI_SR_ADDRESS_SO, and
''' GetCustomizedCacheKey supplies the cache key.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_XI_SR_ADDRESS_SO
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    
    ''' <summary>
    ''' Setters here and below discard the assigned value, so each getter always returns its
    ''' constant.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            'do nothing
        End Set
    End Property
    
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
            'do nothing
        End Set
    End Property
    
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'do nothing
        End Set
    End Property
    
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Each call builds a fresh report; copying Site puts it in this component's container, or
        ' leaves it unsited when Me.Site is Nothing.
        Dim _report As CR_XI_SR_ADDRESS_SO = New CR_XI_SR_ADDRESS_SO
        _report.Site = Me.Site
        Return _report
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The request is never read, so every request yields the same Nothing key.
        Dim key As String = Nothing
        Return key
        'Note: Returning null for the key means this report can't be cached.
    End Function
End Class
