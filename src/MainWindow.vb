' Builds the main form. After the designer-generated controls exist, the constructor gives each of
' three inventory list views its own column sorter. It then creates a PrintManager and a Reminder
' form, setting the shared TowAdminGlobal flags just before each. The fields below hold the tab
' control, menus, buttons, labels, list columns, a timer, and the OleDb connection, adapters and
' typed datasets that the form's event code works through. Dispose frees the designer component
' container before the base form does its own cleanup.
Option Explicit On
Option Strict On
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports VB = Microsoft.VisualBasic
Imports Telerik.WinControls

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The loading flag is raised only after InitializeComponent, so any code that runs while
        ' the controls are being built still sees the flag's earlier value.
        TowAdminGlobal.MainWindowLoading = True

        ' Add any initialization after the InitializeComponent() call.
        lvwColumnSorter = New ListViewColumnSorter()
        lvwColumnSorterIMP = New ListViewColumnSorter()
        lvwColumnSorterTRN = New ListViewColumnSorter()
        ' Each list view gets its own sorter instance, so the sort column and order chosen in one
        ' list never change the others. The sorters must be created before these assignments, or
        ' the views would receive Nothing.
        Me.INVlvwInventory.ListViewItemSorter = lvwColumnSorter
        Me.FNDIMPlvwInventory.ListViewItemSorter = lvwColumnSorterIMP
        Me.FNDTRNlvwInventory.ListViewItemSorter = lvwColumnSorterTRN

        ' ShowPrintManager already holds True while the PrintManager is being constructed, and
        ' ShowReminder holds False while the Reminder is constructed and shown.
        TowAdminGlobal.ShowPrintManager = True
        XPM = New PrintManager()
        TowAdminGlobal.ShowReminder = False
        RMDR = New Reminder
        ' Calling Show and then setting Visible to False creates the Reminder window and raises
        ' its Load event, yet leaves it hidden until something makes it visible again.
        RMDR.Show()
        RMDR.Visible = False
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer components are released only when disposing is True, meaning Dispose was
        ' called explicitly rather than from finalization. The base class Dispose runs in both
        ' cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    Friend WithEvents MasterTab As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' WithEvents lets methods with Handles clauses on these members receive their events,
    ''' including those of the OleDb connection and the impound and transport adapters.
    ''' </summary>
    Friend WithEvents DA_Impound_Info As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents oConnTowAdmin As System.Data.OleDb.OleDbConnection
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBilling As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConfiguration As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAdministration As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChargesInfo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWAImpoundForms As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNOVI As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNOCAS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAVR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNOROR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIVHR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUVIR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuROSF As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRTTOML As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWSPRF As System.Windows.Forms.MenuItem
    Friend WithEvents DA_Transport_Info As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_Transport_Info1 As TowAdmin.DS_Transport_Info
    Friend WithEvents MAINlblNewImpound As System.Windows.Forms.Button
    Friend WithEvents MAINlblNewTransport As System.Windows.Forms.Button
    Friend WithEvents DS_Inventory1 As TowAdmin.DS_Inventory
    Friend WithEvents INVlblAVRReturnData As System.Windows.Forms.Label
    Friend WithEvents INVlblImpoundStartData As System.Windows.Forms.Label
    Friend WithEvents INVlblImpoundEndData As System.Windows.Forms.Label
    Friend WithEvents INVlblReleaseData As System.Windows.Forms.Label
    Friend WithEvents mnuChargeSummaryNoticeIMP As System.Windows.Forms.MenuItem
    Friend WithEvents mnuInvoiceSummaryIMPBilling As System.Windows.Forms.MenuItem
    Friend WithEvents INVlblAgencyFlat As System.Windows.Forms.Label
    Friend WithEvents IMPlblAgencyFlat As System.Windows.Forms.Label
    Friend WithEvents FNDIMPlblAgencyFlatData As System.Windows.Forms.Label
    Friend WithEvents IMPlvwLienAmount As System.Windows.Forms.ColumnHeader
    Friend WithEvents IMPlvwPayment As System.Windows.Forms.ColumnHeader
    Friend WithEvents IMPlvwCollections As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuEnvelopeWoBR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeWoRO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeWoLO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeWoSRO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeBR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeRO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeLO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeSRO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPBSRPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRC4MPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPBSR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRC4M As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAVBidPrint As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' These menu items are declared WithEvents like the other menu fields above, so Handles
    ''' clauses can bind their Click handlers.
    ''' </summary>
    Friend WithEvents mnuAVBid As System.Windows.Forms.MenuItem
End Class
