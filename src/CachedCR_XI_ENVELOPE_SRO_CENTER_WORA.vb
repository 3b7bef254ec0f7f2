' Lets the Crystal Reports cache create CR_XI_ENVELOPE_SRO_CENTER_WORA reports through
' ICachedReport. CreateReport builds a new document on each call, and the other members return
' fixed settings and ignore any assigned value.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' The toolbox icon is the report.bmp resource in the assembly that defines ExportOptions.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_XI_ENVELOPE_SRO_CENTER_WORA
   Inherits System.ComponentModel.Component
   Implements ICachedReport

   Public Sub New()
      MyBase.New()
   End Sub

   Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
      Dim rptDoc As CR_XI_ENVELOPE_SRO_CENTER_WORA = New CR_XI_ENVELOPE_SRO_CENTER_WORA
      ' Passes this component's Site to the new document so it joins the same container.
      rptDoc.Site = Me.Site
      Return rptDoc
   End Function

   Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
      Get
         Return True
      End Get
      Set(ByVal value As Boolean)

      End Set
   End Property

   Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
      Get
         ' Taken from the shared constant, so a change there also changes this timeout.
         Return CachedReportConstants.DEFAULT_TIMEOUT
      End Get
      Set(ByVal value As System.TimeSpan)

      End Set
   End Property

   Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

      ' Returning Nothing supplies no custom key, and the request argument is never read.
      Dim key As String = Nothing
      Return key
   End Function

   Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
      Get
         Return False
      End Get
      Set(value As Boolean)

      End Set
   End Property
End Class
