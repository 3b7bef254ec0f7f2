Option Explicit On
Option Infer Off
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
''' <summary>
''' Wraps CR_AR_NOTICE so the report engine can cache it. Inheriting Component gives the class a
''' Site, which lets it be dropped on a form from the toolbox with the report.bmp icon from the
''' ExportOptions assembly. Every member is Overridable because the setters below discard their
''' values, so a subclass is the only way to change caching for a single report.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_AR_NOTICE
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub
    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Always True. Assigning False through the setter is ignored, so the report stays
            ' cacheable unless a subclass overrides this getter.
            Return True
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    ''' <summary>
    ''' The default share db logon info flag is false, which 
    ''' means the logon information is part of the cache key.
    ''' If the cache key is expected to be the same for all
    ''' users regardless of its logon information, then we 
    ''' need to set this property to true explicitly.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' The setter ignores its value, so assigning True changes nothing. A subclass must
            ' override this getter to let users with different logons share one cache entry.
            ' Leaving it False keeps data cached under one logon from being served under another.
            Return False
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' All eight wrappers in this file return this same shared constant, so changing
            ' DEFAULT_TIMEOUT changes every one of them. The setter is ignored, so a per-report
            ' timeout needs an override.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get

        Set(ByVal value As TimeSpan)
            'do nothing
        End Set
    End Property
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new document is built on every call. This wrapper keeps no instance and reuses none.
        Dim document As CR_AR_NOTICE = New CR_AR_NOTICE
        ' The report gets the same Site as this wrapper, so it sees the same designer or container
        ' services. When the wrapper is not sited, both Sites are Nothing.
        document.Site = Me.Site
        Return document
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returning Nothing supplies no custom key, so cache entries are told apart only by the
        ' key the library builds itself. That key includes the logon while ShareDBLogonInfo is
        ' False. The request argument is never read.
        Dim key As String = Nothing
        Return key
    End Function
End Class

''' <summary>
''' Same caching rules as CachedCR_AR_NOTICE: always cacheable, a separate cache per logon, the
''' shared default timeout, and ignored setters. Only the report built in CreateReport differs; this
''' one creates CR_CA_CVC22651_07.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_CA_CVC22651_07
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub
    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    ''' <summary>
    ''' The default share db logon info flag is false, which 
    ''' means the logon information is part of the cache key.
    ''' If the cache key is expected to be the same for all
    ''' users regardless of its logon information, then we 
    ''' need to set this property to true explicitly.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get

        Set(ByVal value As TimeSpan)
            'do nothing
        End Set
    End Property
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Each wrapper builds only its own report class. When copying one of these classes for a
        ' new report, change this type as well, or two wrappers will produce the same report.
        Dim document As CR_CA_CVC22651_07 = New CR_CA_CVC22651_07
        document.Site = Me.Site
        Return document
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class

''' <summary>
''' Same caching rules as CachedCR_AR_NOTICE. Only the report built in CreateReport differs; this
''' one creates CR_CA_INF1126.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_CA_INF1126
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub
    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    ''' <summary>
    ''' The default share db logon info flag is false, which 
    ''' means the logon information is part of the cache key.
    ''' If the cache key is expected to be the same for all
    ''' users regardless of its logon information, then we 
    ''' need to set this property to true explicitly.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get

        Set(ByVal value As TimeSpan)
            'do nothing
        End Set
    End Property
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim document As CR_CA_INF1126 = New CR_CA_INF1126
        document.Site = Me.Site
        Return document
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class

''' <summary>
''' Same caching rules as CachedCR_AR_NOTICE. Only the report built in CreateReport differs; this
''' one creates CR_CA_INF70.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_CA_INF70
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub
    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    ''' <summary>
    ''' The default share db logon info flag is false, which 
    ''' means the logon information is part of the cache key.
    ''' If the cache key is expected to be the same for all
    ''' users regardless of its logon information, then we 
    ''' need to set this property to true explicitly.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get

        Set(ByVal value As TimeSpan)
            'do nothing
        End Set
    End Property
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim document As CR_CA_INF70 = New CR_CA_INF70
        document.Site = Me.Site
        Return document
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class

''' <summary>
''' Same caching rules as CachedCR_AR_NOTICE. Only the report built in CreateReport differs; this
''' one creates CR_CA_REG138.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_CA_REG138
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub
    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    ''' <summary>
    ''' The default share db logon info flag is false, which 
    ''' means the logon information is part of the cache key.
    ''' If the cache key is expected to be the same for all
    ''' users regardless of its logon information, then we 
    ''' need to set this property to true explicitly.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get

        Set(ByVal value As TimeSpan)
            'do nothing
        End Set
    End Property
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim document As CR_CA_REG138 = New CR_CA_REG138
        document.Site = Me.Site
        Return document
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class

''' <summary>
''' Same caching rules as CachedCR_AR_NOTICE. Only the report built in CreateReport differs; this
''' one creates CR_CA_REG138_INFO.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_CA_REG138_INFO
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub
    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    ''' <summary>
    ''' The default share db logon info flag is false, which 
    ''' means the logon information is part of the cache key.
    ''' If the cache key is expected to be the same for all
    ''' users regardless of its logon information, then we 
    ''' need to set this property to true explicitly.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get

        Set(ByVal value As TimeSpan)
            'do nothing
        End Set
    End Property
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim document As CR_CA_REG138_INFO = New CR_CA_REG138_INFO
        document.Site = Me.Site
        Return document
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class

''' <summary>
''' Same caching rules as CachedCR_AR_NOTICE. Only the report built in CreateReport differs; this
''' one creates CR_CA_REG138_INFO_LB.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_CA_REG138_INFO_LB
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub
    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    ''' <summary>
    ''' The default share db logon info flag is false, which 
    ''' means the logon information is part of the cache key.
    ''' If the cache key is expected to be the same for all
    ''' users regardless of its logon information, then we 
    ''' need to set this property to true explicitly.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get

        Set(ByVal value As TimeSpan)
            'do nothing
        End Set
    End Property
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim document As CR_CA_REG138_INFO_LB = New CR_CA_REG138_INFO_LB
        document.Site = Me.Site
        Return document
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class

''' <summary>
''' Same caching rules as CachedCR_AR_NOTICE. Only the report built in CreateReport differs; this
''' one creates CR_CA_REG138_LB.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_CA_REG138_LB
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub
    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    ''' <summary>
    ''' The default share db logon info flag is false, which 
    ''' means the logon information is part of the cache key.
    ''' If the cache key is expected to be the same for all
    ''' users regardless of its logon information, then we 
    ''' need to set this property to true explicitly.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get

        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property
    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get

        Set(ByVal value As TimeSpan)
            'do nothing
        End Set
    End Property
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim document As CR_CA_REG138_LB = New CR_CA_REG138_LB
        document.Site = Me.Site
        Return document
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
