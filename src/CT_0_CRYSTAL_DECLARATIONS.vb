' Wraps each of eight report classes in a component that Crystal Reports' caching layer can use
' through ICachedReport. Every wrapper follows the same pattern: CreateReport builds a new
' instance of its matching report class and gives it the wrapper's own component site, while the
' properties return fixed cache settings. These settings are cacheable, no shared database logon,
' and the shared default timeout. No wrapper keeps any state of its own, so the site inherited
' from Component is the only thing that can differ between calls. The setters accept a value but
' store nothing, so the getters return the same answers whatever a caller assigns.
Imports System
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Drawing.ToolboxBitmapAttribute
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' The toolbox icon is the "report.bmp" resource looked up relative to the ExportOptions type, not
''' to this class, so every wrapper below shares that one image.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> Public Class CachedCR_TX_NOTICE2
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' The request is never read and the result is Nothing for every call, so this wrapper never
    ''' adds a request-specific part to the cache key.
    ''' </summary>
    Public Overridable Function [GetCustomizedCacheKey](ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

    ''' <summary>
    ''' Each call builds a new report object rather than reusing one, so caching of the result is
    ''' left to the code that calls this method.
    ''' </summary>
    Public Overridable Function [CreateReport]() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New CR_TX_NOTICE2

        ' Copies the wrapper's Site, which Component leaves as Nothing until the wrapper is placed
        ' in a container. The new report therefore gets the same hosting context as the wrapper,
        ' or none.
        report.Site = Site

        Return report
    End Function

    ''' <summary>
    ''' The getter always returns True. The empty setter drops any assigned value, so callers cannot
    ''' switch caching off through this property.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Always False, so database logon details are not shared across cached instances. Setting the
    ''' property has no effect.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' The timeout comes from the shared DEFAULT_TIMEOUT constant, so changing that constant
    ''' changes the timeout of every wrapper in this file together. A value assigned here is
    ''' discarded.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
End Class

''' <summary>
''' Same pattern as the wrapper above, but the report it builds is CR_WA_AVR. Only the type named in
''' CreateReport tells these classes apart.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> Public Class CachedCR_WA_AVR
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' Nothing is returned regardless of the request, the same as every other wrapper here.
    ''' </summary>
    Public Overridable Function [GetCustomizedCacheKey](ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

    Public Overridable Function [CreateReport]() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New CR_WA_AVR

        ' The site is assigned after construction, so the report's constructor runs without it.
        report.Site = Site

        Return report
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
End Class

''' <summary>
''' Wrapper for CR_WA_AVR_INFO with the same fixed cache settings as its siblings.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> Public Class CachedCR_WA_AVR_INFO
    Inherits Component
    Implements ICachedReport

    Public Overridable Function [GetCustomizedCacheKey](ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

    Public Overridable Function [CreateReport]() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New CR_WA_AVR_INFO

        ' If this wrapper was never sited, the report's Site is set to Nothing as well.
        report.Site = Site

        Return report
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
End Class

''' <summary>
''' Wrapper for CR_WA_AVR_INFO_LASER. To give one report a different timeout or cache rule, change
''' that wrapper's getter, because assigning the property does nothing.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> Public Class CachedCR_WA_AVR_INFO_LASER
    Inherits Component
    Implements ICachedReport

    Public Overridable Function [GetCustomizedCacheKey](ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

    Public Overridable Function [CreateReport]() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New CR_WA_AVR_INFO_LASER

        report.Site = Site

        Return report
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
End Class

''' <summary>
''' Wrapper for CR_WA_AVR_NOLIEN, built the same way as the others.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> Public Class CachedCR_WA_AVR_NOLIEN
    Inherits Component
    Implements ICachedReport

    Public Overridable Function [GetCustomizedCacheKey](ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

    Public Overridable Function [CreateReport]() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New CR_WA_AVR_NOLIEN

        report.Site = Site

        Return report
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
End Class

''' <summary>
''' Wrapper for CR_WA_CO_KING_IVHR. Its key, site and settings follow the same rules as the first
''' wrapper.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> Public Class CachedCR_WA_CO_KING_IVHR
    Inherits Component
    Implements ICachedReport

    Public Overridable Function [GetCustomizedCacheKey](ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

    Public Overridable Function [CreateReport]() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New CR_WA_CO_KING_IVHR

        report.Site = Site

        Return report
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
End Class

''' <summary>
''' Wrapper for CR_WA_CO_KING_IVHR_BLANK. It is a separate class from the IVHR wrapper, although its
''' members are written the same way.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> Public Class CachedCR_WA_CO_KING_IVHR_BLANK
    Inherits Component
    Implements ICachedReport

    Public Overridable Function [GetCustomizedCacheKey](ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

    Public Overridable Function [CreateReport]() As ReportDocument Implements ICachedReport.CreateReport
        ' Builds the BLANK report type, not the IVHR one above it.
        Dim report As New CR_WA_CO_KING_IVHR_BLANK

        report.Site = Site

        Return report
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
End Class

''' <summary>
''' Wrapper for CR_WA_CO_KING_PPIR, the last of the eight, with the same fixed settings.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> Public Class CachedCR_WA_CO_KING_PPIR
    Inherits Component
    Implements ICachedReport

    Public Overridable Function [GetCustomizedCacheKey](ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

    Public Overridable Function [CreateReport]() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New CR_WA_CO_KING_PPIR

        report.Site = Site

        Return report
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Like every wrapper in the file, this returns DEFAULT_TIMEOUT and ignores writes.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
End Class
