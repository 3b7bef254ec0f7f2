' Wraps eight report classes, each in its own component, so that a Crystal Reports caching report
' source can create and cache them through ICachedReport. Every wrapper follows the same pattern:
' CreateReport builds a new report document and passes it the component's Site, and the getters
' fix the cache settings. Each wrapper reports itself as cacheable, uses the shared default
' timeout, does not share database logon information and supplies no request-specific cache key.
' The setters on the cache properties discard what they are given. The only way to change a
' setting is to override the Overridable member in a subclass.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' The toolbox icon is loaded from the "report.bmp" resource in the assembly that holds
''' ExportOptions, so every wrapper in this file shows the same icon.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCR_XI_MAINTENANCE
    Inherits Component
    Implements ICachedReport
    ' Methods
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' A new document is built on every call, and nothing here reuses an earlier instance, so
        ' any reuse comes from the cache that calls this method.
        Dim document As New CR_XI_MAINTENANCE
        ' Copying Site gives the report access to the same container or designer services as this
        ' component. An unsited component has a Site of Nothing, which passes Nothing to the
        ' report.
        document.Site = Me.Site
        Return document
    End Function


    ''' <summary>
    ''' The request argument is never read, so every request produces the same result for this
    ''' report.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Returning Nothing means no customized key is supplied, and the caller decides how to key
        ' the cache without one.
        Dim str As String = Nothing
        Return str
    End Function


    ' Properties
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' Because the timeout comes from the shared constant, changing
            ' CachedReportConstants.DEFAULT_TIMEOUT changes it for all eight wrappers at once.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(Value As TimeSpan)
        End Set
    End Property


    ''' <summary>
    ''' The setter drops its value. Reading the property right after assigning False still gives
    ''' True.
    ''' </summary>
    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            ' True lets the caching source keep and reuse instances of this report.
            Return True
        End Get
        Set(Value As Boolean)
        End Set
    End Property


    ''' <summary>
    ''' An assignment here has no effect, and the getter always answers False.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' False tells the caching source not to share database logon information between
            ' cached instances of this report.
            Return False
        End Get
        Set(Value As Boolean)
        End Set
    End Property

End Class


''' <summary>
''' Follows the same pattern as the maintenance wrapper above and differs only in the report class
''' it creates.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCR_XI_NOTES
    Inherits Component
    Implements ICachedReport
    ' Methods
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' Each call returns a separate CR_XI_NOTES object, so changes a caller makes to one
        ' instance do not appear in the next.
        Dim document As New CR_XI_NOTES
        document.Site = Me.Site
        Return document
    End Function


    ''' <summary>
    ''' The result ignores the request, so notes reports are not told apart by any request detail.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim str As String = Nothing
        Return str
    End Function


    ' Properties
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(Value As TimeSpan)
        End Set
    End Property


    ''' <summary>
    ''' Fixed at True, and the setter does not store anything.
    ''' </summary>
    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(Value As Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(Value As Boolean)
        End Set
    End Property

End Class


<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCR_XI_OPTIONS
    Inherits Component
    Implements ICachedReport
    ' Methods
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' Creates the options report and copies Site, like the other wrappers.
        Dim document As New CR_XI_OPTIONS
        document.Site = Me.Site
        Return document
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim str As String = Nothing
        Return str
    End Function


    ' Properties
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' Uses the same default timeout constant as every other wrapper, not a value of its
            ' own.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(Value As TimeSpan)
        End Set
    End Property


    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(Value As Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(Value As Boolean)
        End Set
    End Property

End Class


<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCR_XI_PAYMENT_CONTRACT
    Inherits Component
    Implements ICachedReport
    ' Methods
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' The payment contract report is built new each time, and its Site is copied before it is
        ' returned.
        Dim document As New CR_XI_PAYMENT_CONTRACT
        document.Site = Me.Site
        Return document
    End Function


    ''' <summary>
    ''' Nothing is returned, as in every wrapper here, so the key is not customised per request.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim str As String = Nothing
        Return str
    End Function


    ' Properties
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(Value As TimeSpan)
        End Set
    End Property


    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(Value As Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(Value As Boolean)
        End Set
    End Property

End Class


<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCR_XI_PAYMENT_CONTRACT_RO
    Inherits Component
    Implements ICachedReport


    ' Methods
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' This wrapper creates a report class distinct from CR_XI_PAYMENT_CONTRACT, yet its cache
        ' settings are identical.
        Dim document As New CR_XI_PAYMENT_CONTRACT_RO
        document.Site = Me.Site
        Return document
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim str As String = Nothing
        Return str
    End Function


    ' Properties
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(Value As TimeSpan)
        End Set
    End Property


    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            ' Cacheable regardless of any value assigned, since the setter keeps nothing.
            Return True
        End Get
        Set(Value As Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(Value As Boolean)
        End Set
    End Property

End Class


<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCR_XI_PROPERTY_ADDRESS_BOOK
    Inherits Component
    Implements ICachedReport
    ' Methods
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' Creates the address book report. Site may be Nothing if this component is not sited.
        Dim document As New CR_XI_PROPERTY_ADDRESS_BOOK
        document.Site = Me.Site
        Return document
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim str As String = Nothing
        Return str
    End Function


    ' Properties
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' A subclass that needs a different lifetime for this report must override the getter,
            ' because the setter ignores its value.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(Value As TimeSpan)
        End Set
    End Property


    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(Value As Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(Value As Boolean)
        End Set
    End Property

End Class


<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCR_XI_PROPERTY_CONTRACT_01
    Inherits Component
    Implements ICachedReport


    ' Methods
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' Builds a new CR_XI_PROPERTY_CONTRACT_01 per call with this component's Site.
        Dim document As New CR_XI_PROPERTY_CONTRACT_01
        document.Site = Me.Site
        Return document
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim str As String = Nothing
        Return str
    End Function


    ' Properties
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(Value As TimeSpan)
        End Set
    End Property


    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(Value As Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' Logon information is not shared for this report either.
            Return False
        End Get
        Set(Value As Boolean)
        End Set
    End Property

End Class

<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCR_XI_QB_CHECKLIST
    Inherits Component
    Implements ICachedReport
    ' Methods
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' The checklist wrapper repeats the pattern of the others, creating CR_XI_QB_CHECKLIST and
        ' passing it the Site.
        Dim document As New CR_XI_QB_CHECKLIST
        document.Site = Me.Site
        Return document
    End Function


    ''' <summary>
    ''' The request is not consulted, and Nothing is always returned.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim str As String = Nothing
        Return str
    End Function


    ' Properties
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(Value As TimeSpan)
        End Set
    End Property


    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(Value As Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' False here matches every other wrapper, so no report in this file asks for shared
            ' database logon information.
            Return False
        End Get
        Set(Value As Boolean)
        End Set
    End Property

End Class
