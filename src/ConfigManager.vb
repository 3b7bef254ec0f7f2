' Declares the fields of a partial Windows Forms form class: a tab control with pages for company,
' agency, court, employee and vehicle data, group boxes and list views on those tabs, menu items
' for adding and editing records, and OleDb adapters, commands and typed datasets. None of these
' fields has an initializer, so each stays Nothing until it is assigned elsewhere in the class.
' Fields marked WithEvents can have their events bound through Handles clauses.
Imports System.Data.OleDb

Partial Public Class ConfigManager
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Each list view has its own column sorter field, so sort settings for one view do not touch
    ''' the others. These fields are Private and not WithEvents, so no Handles clause can bind to
    ''' them.
    ''' </summary>
    Private lvwColumnSorterAGN As ListViewColumnSorter
    Private lvwColumnSorterCRT As ListViewColumnSorter
    Private lvwColumnSorterEMP As ListViewColumnSorter
    Friend WithEvents COMbtnEditCompany As System.Windows.Forms.Button
    Friend WithEvents COMdtp16235 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The Delete, Insert and Update command names carry no table name, so which adapter each one
    ''' serves is decided only where the adapters are configured.
    ''' </summary>
    Friend WithEvents DA_tbl_VERSIONS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_VERSIONS1 As TowAdmin.DS_tbl_VERSIONS
    Friend WithEvents OleDbDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents LinkRefund As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkPrivacy As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkAUP As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkToS As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private lvwColumnSorterVEH As ListViewColumnSorter
    ''' <summary>
    ''' These typed datasets are plain Private fields, unlike the WithEvents datasets declared next
    ''' to the adapters, so Handles clauses cannot target their events.
    ''' </summary>
    Private thisInventory As DS_Inventory
    Private thisLienCA As DS_Lien_CA
    Friend WithEvents DA_tbl_WS_AUCTION_HISTORY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_WS_AUCTION_HISTORY1 As TowAdmin.DS_tbl_WS_AUCTION_HISTORY
    Private thisLienIN As DS_tbl_LIEN_IN

    ''' <summary>
    ''' This is the designer-style container that holds the components the form owns.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' MainMenu and MenuItem are the older Windows Forms menu classes. The form shows this menu
    ''' only after it is assigned to the form's Menu property.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents CFGpnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents CFGpnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_COMPANY_INFO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_COMPANY_INFO1 As TowAdmin.DS_tbl_COMPANY_INFO
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddEmployee As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddVehicle As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddAgency As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddCourt As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Each tab page is a separate field from the tab control. A page appears only after it is
    ''' added to TC_Main's TabPages collection.
    ''' </summary>
    Friend WithEvents TC_Main As System.Windows.Forms.TabControl
    Friend WithEvents TP_Company As System.Windows.Forms.TabPage
    Friend WithEvents TP_Agency As System.Windows.Forms.TabPage
    Friend WithEvents TP_Court As System.Windows.Forms.TabPage
    Friend WithEvents TP_Employees As System.Windows.Forms.TabPage
    Friend WithEvents TP_Vehicle As System.Windows.Forms.TabPage
    ''' <summary>
    ''' mnuAdd and mnuEdit are the parent items, and the add and edit items for each record type sit
    ''' beneath them once the menus are built.
    ''' </summary>
    Friend WithEvents mnuAdd As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditCompany As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditEmployee As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditVehicle As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditAgency As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditCourt As System.Windows.Forms.MenuItem
    Friend WithEvents COMgbxCompanyInfo As System.Windows.Forms.GroupBox
    Friend WithEvents COMlvwCompanyInfo As System.Windows.Forms.ListView
    Friend WithEvents EMPgbxEmployeeInfo As System.Windows.Forms.GroupBox
    Friend WithEvents EMPlvwEmployeeInfo As System.Windows.Forms.ListView
    Friend WithEvents VEHgbxVehicleInfo As System.Windows.Forms.GroupBox
    Friend WithEvents VEHlvwVehicleInfo As System.Windows.Forms.ListView
    Friend WithEvents AGNgbxAgencyInfo As System.Windows.Forms.GroupBox
#End Region

End Class
