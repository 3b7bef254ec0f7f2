' Wraps an embedded Crystal Reports layout in a typed ReportClass subclass and adds a companion
' component that a report cache can call to obtain instances. A caller either constructs
' CR_XI_RECEIPT_TRANSPORT_BILLING directly or asks
' CachedCR_XI_RECEIPT_TRANSPORT_BILLING.CreateReport, which makes a new one and copies its own
' Site onto it. The report then resolves its layout from the resource names below and exposes each
' section through a property with a fixed index. All getters return constants and all setters are
' empty, so no state is held.
Option Strict Off
Option Explicit On

Public Class CR_XI_RECEIPT_TRANSPORT_BILLING
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Sub New()
        ' Nothing is configured here beyond the base constructor, so parameter values and database
        ' logon remain for the caller to set.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' File name of the .rpt this class represents; assignments are discarded, so the value changes
    ''' only by editing this line.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CR_XI_RECEIPT_TRANSPORT_BILLING.rpt"
        End Get
        Set
            '''Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Fixed at true; the empty setter means the engine always reads true from this class.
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
    ''' Full manifest resource name, the root namespace plus the file name; if the embedded resource
    ''' is renamed or moved to another namespace, this string no longer matches and the layout
    ''' cannot be loaded.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "TowAdmin.CR_XI_RECEIPT_TRANSPORT_BILLING.rpt"
        End Get
        Set
            '''Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' These attributes keep the accessor out of the property grid and out of designer-generated
    ''' code; every section property here carries them.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Zero-based index into ReportDefinition.Sections; the property name is only a label,
            ' not a position.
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
            ' Section16 through Section23 map to indices 3 to 10 in sequence, so inserting a
            ' section earlier in the layout would move each of them onto a different section.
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
            ' Section8 reads index 11, after Section23 at index 10, so callers must go by the
            ' index in each getter rather than by the number in the name.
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
            ' Highest index used is 14, so the accessors assume 15 sections; a layout with fewer
            ' would leave the later accessors pointing past the end of the collection.
            Return Me.ReportDefinition.Sections(14)
        End Get
    End Property
End Class

''' <summary>
''' Supplies report instances to a Crystal report cache; the bitmap attribute only sets the designer
''' toolbox icon.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedCR_XI_RECEIPT_TRANSPORT_BILLING
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Always true, so instances from CreateReport may be cached; the setter ignores assignments,
    ''' leaving an override as the only way to change it.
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
    ''' Always false, so database logon details are not shared across cached instances.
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
    ''' Returns the library's default timeout constant; since the setter is empty, a subclass
    ''' override is the way to change cache lifetime.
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
        ' Each call constructs a separate report object, so no instance is reused between calls.
        Dim rpt As CR_XI_RECEIPT_TRANSPORT_BILLING = New CR_XI_RECEIPT_TRANSPORT_BILLING()
        ' The new report joins this component's container through the copied Site; Nothing is
        ' copied when the component is not sited.
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' The key is Nothing whatever the request holds, so this component adds no
        ' request-specific cache key.
        key = Nothing
        Return key
    End Function
End Class
