' Builds the ConfigManager form, attaching a separate ListViewColumnSorter to each of the agency,
' court, employee and vehicle list views. It can also keep three typed datasets handed in by the
' caller. The designer's InitializeComponent must run before the sorters are attached, because the
' list view controls exist only after that call. Dispose releases the designer's component
' container.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb

Partial Public Class ConfigManager
    Inherits System.Windows.Forms.Form

#Region "          VARIABLE DECLARATIONS"

#End Region

#Region "          INITIALISATION"

    ''' <summary>
    ''' Leaves thisInventory, thisLienCA and thisLienIN unassigned; only the three-argument
    ''' constructor sets them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        'Multi-column agency sorting
        lvwColumnSorterAGN = New ListViewColumnSorter
        ' Setting ListViewItemSorter makes the ListView order its items through this comparer, and
        ' each list keeps its own sorter instance.
        Me.AGNlvwAgencyInfo.ListViewItemSorter = lvwColumnSorterAGN
        'Multi-column court sorting
        lvwColumnSorterCRT = New ListViewColumnSorter
        Me.CRTlvwCourtInfo.ListViewItemSorter = lvwColumnSorterCRT

        lvwColumnSorterEMP = New ListViewColumnSorter
        Me.EMPlvwEmployeeInfo.ListViewItemSorter = lvwColumnSorterEMP


        lvwColumnSorterVEH = New ListViewColumnSorter
        Me.VEHlvwVehicleInfo.ListViewItemSorter = lvwColumnSorterVEH

    End Sub

    ''' <summary>
    ''' Repeats the parameterless setup line for line, so any change to the sorter wiring must be
    ''' made in both constructors.
    ''' </summary>
    Public Sub New(ByVal parInventory As DS_Inventory, ByVal parLienCA As DS_Lien_CA, ByVal parLienIN As DS_tbl_LIEN_IN)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        'Multi-column agency sorting
        lvwColumnSorterAGN = New ListViewColumnSorter
        Me.AGNlvwAgencyInfo.ListViewItemSorter = lvwColumnSorterAGN
        'Multi-column court sorting
        lvwColumnSorterCRT = New ListViewColumnSorter
        Me.CRTlvwCourtInfo.ListViewItemSorter = lvwColumnSorterCRT

        lvwColumnSorterEMP = New ListViewColumnSorter
        Me.EMPlvwEmployeeInfo.ListViewItemSorter = lvwColumnSorterEMP


        lvwColumnSorterVEH = New ListViewColumnSorter
        Me.VEHlvwVehicleInfo.ListViewItemSorter = lvwColumnSorterVEH

        ' The datasets are stored by reference, so the form and its caller work on the same
        ' objects.
        thisInventory = parInventory
        thisLienCA = parLienCA
        thisLienIN = parLienIN

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, and managed components must
        ' not be touched then.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "          DESIGNER CONTROLS"

#Region "      TOOLSTRIP"

#End Region

#Region "      DB SERVICE"

#End Region


#Region "      TABS"
    ' ________________________________________________________________________________________________________________________________________


    ' ____TABS_____________________________________________________________________________________________________________________________________
#End Region

#Region "      TAB | COMPANY INFO"

    ' ____ COMPANY TAB __________________________________________________________________________________________________________________

#End Region

#Region "      TAB | EMPLOYEE INFO"


    ' ____ EMPLOYEE TAB __________________________________________________________________________________________________________________


#End Region

#Region "      TAB | VEHICLE INFO"


    ' ____ VEHICLE TAB __________________________________________________________________________________________________________________

#End Region

#End Region
End Class
