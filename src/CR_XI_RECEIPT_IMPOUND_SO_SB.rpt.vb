' Binds a strongly typed Crystal Reports document to a report layout embedded in the assembly, and
' pairs it with a component that supplies fresh copies of that document to a report cache.
' CachedCR_XI_RECEIPT_IMPOUND_SO_SB.CreateReport builds a new CR_XI_RECEIPT_IMPOUND_SO_SB and
' hands it the component's Site. The report class finds its layout through the resource names it
' returns, then exposes the loaded sections by position. Every property returns a constant or a
' fixed index and every setter discards its value, so neither class keeps state.
Option Strict Off
Option Explicit On

Public Class CR_XI_RECEIPT_IMPOUND_SO_SB
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Sub New()
        ' Only the base constructor runs; no parameters, data source or logon details are set on a
        ' new instance.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Short file name of the embedded layout; the empty setter ignores assignments, so renaming
    ''' the .rpt means editing this string.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CR_XI_RECEIPT_IMPOUND_SO_SB.rpt"
        End Get
        Set
            '''Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' The getter is a constant true and the setter discards any value, so this flag cannot be
    ''' changed at run time.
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
    ''' Namespace-qualified manifest resource name the base class loads the layout from; it must
    ''' match the root namespace plus the file name of the embedded .rpt, or the layout cannot be
    ''' found.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "TowAdmin.CR_XI_RECEIPT_IMPOUND_SO_SB.rpt"
        End Get
        Set
            '''Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Hidden from the property grid and from designer code generation, so a form designer neither
    ''' lists this accessor nor writes code for it; the same holds for each section property below.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections are read by zero-based position in ReportDefinition.Sections, not by the
            ' number in the name: Section1 is index 0.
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
    Public ReadOnly Property Section8() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section8 sits at index 2, ahead of Section3 at index 3, so names follow neither
            ' order nor count; reordering sections in the layout changes which section every later
            ' accessor returns.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section15() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section16() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section17() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section18() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section19() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section20() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section21() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(11)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(12)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section11() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(13)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(14)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Last accessor, at index 15, so these accessors assume the layout holds 16 sections;
            ' with fewer, the higher indices fall outside the collection.
            Return Me.ReportDefinition.Sections(15)
        End Get
    End Property
End Class

''' <summary>
''' Cache-aware factory for the report; the toolbox bitmap attribute only chooses the icon shown for
''' the component in a designer toolbox.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedCR_XI_RECEIPT_IMPOUND_SO_SB
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' A constant true lets the report cache keep instances made by CreateReport; only an override,
    ''' not an assignment, can change it.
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
    ''' A constant false, so cached instances do not share database logon details.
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
    ''' Uses the library's default cache timeout; a different lifetime needs an override, because
    ''' the setter does nothing.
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
        ' A new report is built on every call, so two calls never return the same object.
        Dim rpt As CR_XI_RECEIPT_IMPOUND_SO_SB = New CR_XI_RECEIPT_IMPOUND_SO_SB()
        ' Copying Site puts the report in this component's container context; an unsited component
        ' passes Nothing.
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' Nothing is returned for every request, so the request context is ignored and no
        ' customized cache key is supplied.
        key = Nothing
        Return key
    End Function
End Class
