Imports System
Imports System.ComponentModel
Imports System.Drawing


''' <summary>
''' Cache wrapper for the CR_XI_ENVELOPE_CM_CENTER report. The reporting engine reads these
''' settings and calls CreateReport whenever it needs a report instance.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> Public Class CachedCR_XI_ENVELOPE_CM_CENTER
  Inherits Component
  Implements CrystalDecisions.ReportSource.ICachedReport
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

    Dim rpt As New CR_XI_ENVELOPE_CM_CENTER()
    ' Each call builds a new report object and gives it this component's Site, so the report
    ' sits in the same container as the wrapper.
    rpt.Site = Me.Site
    Return rpt

  End Function

  ''' <summary>
  ''' Starts as True, so instances may be cached until a caller sets this to False.
  ''' </summary>
  Private m_cacheable As Boolean = True
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return m_cacheable
    End Get
    Set(ByVal value As Boolean)
      m_cacheable = value
    End Set
  End Property

  Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      ' Always returns False. The setter below discards its value, so assigning True has no
      ' effect.
      Return False
    End Get
    Set(ByVal value As Boolean)
      'By default, the CreateReport method does not share db logon information so if we add 
      ' report cache capabilities to a Strong-Typed class which earlier did not have them, it does not 
      'break it's behavior if this method is called...so do nothing here.
    End Set
  End Property

  ''' <summary>
  ''' Starts at the library's default timeout. The setter stores any TimeSpan without checking it,
  ''' including zero or negative values.
  ''' </summary>
  Private timeout As TimeSpan = CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
  Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return timeout
    End Get
    Set(ByVal value As TimeSpan)
      timeout = value
    End Set
  End Property

  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    'The default cache key is created by flattening the ReportClientDocument object for the strong-typed
    ' report. This Function can be overridden to provide a customized key. In a scenario where dataSource
    ' name or some other info. within this ReportDocument changes but the user wants to identify it using 
    ' the original key, this function can be overridden and the original key could be returned.
    Return Nothing
  End Function

End Class
