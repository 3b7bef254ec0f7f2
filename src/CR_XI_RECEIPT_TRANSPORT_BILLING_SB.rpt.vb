' Provides a typed Crystal Reports document for an embedded layout, together with a component that
' creates such documents on demand for a report cache.
' CachedCR_XI_RECEIPT_TRANSPORT_BILLING_SB.CreateReport constructs
' CR_XI_RECEIPT_TRANSPORT_BILLING_SB and passes its Site along; the report uses its resource names
' to find the layout and exposes the layout's sections by fixed position. Property getters return
' constants or fixed indices, and setters throw away what they are given, so nothing is stored on
' either object.
Option Strict Off
Option Explicit On

Public Class CR_XI_RECEIPT_TRANSPORT_BILLING_SB
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Sub New()
        ' No setup follows the base constructor; parameters, data source and logon are not set on
        ' a fresh instance.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Bare .rpt file name of the embedded layout; the empty setter makes this read-only in
    ''' practice, so a renamed file needs this string updated.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CR_XI_RECEIPT_TRANSPORT_BILLING_SB.rpt"
        End Get
        Set
            '''Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Always true; writes to the property are silently dropped.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            '''Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' The base class looks the layout up in the assembly's manifest resources under this name,
    ''' which must equal the root namespace followed by the embedded file name, or the lookup fails.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "TowAdmin.CR_XI_RECEIPT_TRANSPORT_BILLING_SB.rpt"
        End Get
        Set
            '''Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Not shown in the property grid and not serialized by the designer; the same attributes sit
    ''' on each section accessor.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Accessors pick sections by zero-based position in ReportDefinition.Sections;
            ' Section1 is simply index 0.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section16() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Indices 3 through 10 belong to Section16 through Section23 in order, the same
            ' arrangement as in CR_XI_RECEIPT_TRANSPORT_BILLING; a section added earlier in the
            ' layout would shift them all.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section17() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section18() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section19() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section20() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section21() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section22() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section23() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section8() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section8 is index 11 and Section9 index 12, placed after Section23, so the trailing
            ' number in a name says nothing about where the section sits.
            Return Me.ReportDefinition.Sections(11)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section9() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(12)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(13)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 14 is the last used, so these accessors assume a layout of 15 sections; fewer
            ' sections would put the upper indices out of range.
            Return Me.ReportDefinition.Sections(14)
        End Get
    End Property
End Class

''' <summary>
''' Component through which a Crystal report cache obtains this report; the bitmap attribute affects
''' only the toolbox icon.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedCR_XI_RECEIPT_TRANSPORT_BILLING_SB
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Returns true every time, allowing CreateReport's instances to be cached; assigning false has
    ''' no effect.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            '''Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Returns false every time, so cached copies keep separate database logon details.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
            '''Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Hands back the library's default timeout; because assignments are ignored, overriding the
    ''' getter is the way to change it.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            '''Do nothing
        End Set
    End Property
    
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Every call yields a brand-new report, never one returned before.
        Dim rpt As CR_XI_RECEIPT_TRANSPORT_BILLING_SB = New CR_XI_RECEIPT_TRANSPORT_BILLING_SB()
        ' The report shares this component's Site and so its container; an unsited component hands
        ' over Nothing.
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' Because the key is always Nothing, requests are not distinguished by any customized key
        ' from this method.
        key = Nothing
        Return key
    End Function
End Class
