' Publishes the CR_XI_SR_ADDRESS_LO report through ICachedReport as a component. Its three fields
' hold the values for the overridable properties: caching enabled, database logon not shared, and
' the timeout from CachedReportConstants. CreateReport returns a fresh report sited like this
' component, and GetCustomizedCacheKey always returns Nothing and ignores its argument.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System.Drawing.Design
''' <summary>
''' The toolbox icon is loaded as the "report.bmp" resource in the ExportOptions assembly.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_XI_SR_ADDRESS_LO
    Inherits Component
    Implements ICachedReport
    Private m_isCacheable As Boolean = True
    Private m_shareDBLogonInfo As Boolean = False
    ''' <summary>
    ''' Any TimeSpan is accepted by the setter, zero or negative included, since nothing validates
    ''' it.
    ''' </summary>
    Private m_cacheTimeOut As TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return Me.m_isCacheable
        End Get
        Set(ByVal Value As Boolean)
            Me.m_isCacheable = Value
        End Set
    End Property
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return Me.m_shareDBLogonInfo
        End Get
        Set(ByVal Value As Boolean)
            Me.m_shareDBLogonInfo = Value
        End Set
    End Property
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return Me.m_cacheTimeOut
        End Get
        Set(ByVal Value As TimeSpan)
            Me.m_cacheTimeOut = Value
        End Set
    End Property
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As CR_XI_SR_ADDRESS_LO = New CR_XI_SR_ADDRESS_LO
        ' A new report object is made on each call, and its Site is set to this component's Site,
        ' which is Nothing when unsited.
        CType(rpt, ReportDocument).Site = Me.Site
        Return rpt
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Nothing is returned whatever the request contains.
        Dim key As String = Nothing
        Return key
    End Function
End Class
