Imports System
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel
Imports System.Drawing

''' <summary>
''' The toolbox icon is the "report.bmp" resource in the assembly that defines ExportOptions.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_XI_ENVELOPE_CM_CENTER_WORA
	Inherits Component
	Implements ICachedReport
' <summary>
' Indicate if this report instance is cacheable
' </summary>
	Public Overridable Overloads Property IsCacheable() As [Boolean] Implements ICachedReport.IsCacheable
		Get
			' This is fixed at True. The empty setter discards assignments, so caching cannot be
			' switched off per instance.
			Return True
		End Get
		Set
		End Set
	End Property

' <summary>
' Indicate if data in this report can be pooled with other reports's data, not used in 
'     the current release.
' </summary>
	Public Overridable Overloads Property ShareDBLogonInfo() As [Boolean] Implements ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set
		End Set
	End Property

' <summary>
' Get the time that indicates how long the report can remain in the cache. The report 
' cache will expire after this time.
' </summary>
	Public Overridable Overloads Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
		Get
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set
		End Set
	End Property

' <summary>
' Create the Report Document
' </summary>
	Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
		Dim report As CR_XI_ENVELOPE_CM_CENTER_WORA = New CR_XI_ENVELOPE_CM_CENTER_WORA()
		' Site is Nothing when this component is not in a container, and the report then stays
		' unsited.
		report.Site = Site
		Return report
	End Function

	''' <summary>
	''' The request is never read and Nothing is always returned, so no request data goes into the
	''' key.
	''' </summary>
	Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
		Dim key As String = Nothing
		Return key
	End Function
End Class

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_XI_ENVELOPE_CM_CENTER_WORA_SM
	Inherits Component
	Implements ICachedReport
' <summary>
' Indicate if this report instance is cacheable
' </summary>
	Public Overridable Overloads Property IsCacheable() As [Boolean] Implements ICachedReport.IsCacheable
		Get
			Return True
		End Get
		Set
		End Set
	End Property

' <summary>
' Indicate if data in this report can be pooled with other reports's data, not used in 
'     the current release.
' </summary>
	Public Overridable Overloads Property ShareDBLogonInfo() As [Boolean] Implements ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set
		End Set
	End Property

' <summary>
' Get the time that indicates how long the report can remain in the cache. The report 
' cache will expire after this time.
' </summary>
	Public Overridable Overloads Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
		Get
			' This uses the shared constant, so changing DEFAULT_TIMEOUT changes every report that
			' returns it. Assignments here are discarded.
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set
		End Set
	End Property

' <summary>
' Create the Report Document
' </summary>
	Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
		' A new report is built on each call, so callers never share an instance.
		Dim report As CR_XI_ENVELOPE_CM_CENTER_WORA_SM = New CR_XI_ENVELOPE_CM_CENTER_WORA_SM()
		report.Site = Site
		Return report
	End Function

	Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
		Dim key As String = Nothing
		Return key
	End Function
End Class
