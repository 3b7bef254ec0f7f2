' Stands in for Crystal Reports' viewer control (CrystalDecisions.Windows.Forms): it shows the report's plain
' listing in a read-only text box and prints it on the report's printer.
Namespace Global.CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
    End Enum

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly box As New System.Windows.Forms.TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False,
            .ScrollBars = System.Windows.Forms.ScrollBars.Both, .Dock = System.Windows.Forms.DockStyle.Fill,
            .Font = New Font(FontFamily.GenericMonospace, 9)}
        Private source As Object

        Public Sub New()
            Controls.Add(box)
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property EnableDrillDown As Boolean
        Public Property EnableToolTips As Boolean
        ''' <summary>
        ''' SelectionFormula and the Show and Enable properties are stored but never read, so they
        ''' neither filter records nor change a toolbar as in Crystal's viewer; this control shows
        ''' no toolbar at all.
        ''' </summary>
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String
        Public Property ShowCloseButton As Boolean
        Public Property ShowCopyButton As Boolean
        Public Property ShowExportButton As Boolean
        Public Property ShowGotoPageButton As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property ShowLogo As Boolean
        Public Property ShowParameterPanelButton As Boolean
        Public Property ShowPrintButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ShowTextSearchButton As Boolean
        Public Property ShowZoomButton As Boolean
        Public Property ToolPanelView As ToolPanelViewType

        ''' <summary>The report shown: a ReportDocument, whose listing fills the text box when it is set.</summary>
        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                Dim report = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                box.Lines = If(report Is Nothing, New String() {}, report.Listing(100).ToArray())
            End Set
        End Property

        Public Sub PrintReport()
            CType(source, CrystalDecisions.CrystalReports.Engine.ReportDocument).PrintToPrinter(1, False, 0, 0)
        End Sub

    End Class

End Namespace
