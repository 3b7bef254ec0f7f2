' Declares the fields of a Windows Forms window for property records. It has a summary list view
' with twelve column headers: account, name, billing name, phone, fax, effective, renewal,
' address, city, state, ZIP and notes. A filter panel pairs a text box with a combo box. Detail
' panels hold street, mailing and owner group boxes, and Apply and Cancel buttons sit on a base
' panel. One OLE DB connection and one command carry data access. Most controls are Friend
' WithEvents, so handlers declared with Handles clauses follow the field whenever it is
' reassigned.
Imports Telerik.Windows.Documents.Fixed
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf
Imports TowAdmin.CommonLogic
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class PropertyManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plain Private field without WithEvents, so no Handles clause can bind to it; it stays
    ''' Nothing until an instance is assigned.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter
    Friend WithEvents mnuExportAddressBook As System.Windows.Forms.MenuItem
    Friend WithEvents PAMtxtAccountNumber As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds a String that is Nothing until assigned, so code reading it must tolerate Nothing.
    ''' </summary>
    Private InitPropertyName As String
    ''' <summary>
    ''' An OleDbCommand executes only through the connection set in its Connection property, and
    ''' that connection must be open at execution time or the call throws.
    ''' </summary>
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' A Boolean field starts as False, so any branch on it takes the False path until the form
    ''' sets it.
    ''' </summary>
    Private IsAccountNumber As Boolean
    ''' <summary>
    ''' Standard component container; disposing an IContainer disposes every component added to it,
    ''' so components registered here are released together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents PAMpnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents PAMpnlListview As System.Windows.Forms.Panel
    Friend WithEvents PAMpnlFilter As System.Windows.Forms.Panel
    Friend WithEvents PAMtxtFilterCriteria As System.Windows.Forms.TextBox
    Friend WithEvents PAMpnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents PAMbtnCancel As System.Windows.Forms.Button
    Friend WithEvents PAMbtnApply As System.Windows.Forms.Button
    ''' <summary>
    ''' Single connection shared by the form; commands tied to it fail if it is closed or its
    ''' connection string is unset when they run.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' The summary grid; its columns are the twelve ColumnHeader fields that follow, in the order
    ''' they are added to its Columns collection, not the order declared here.
    ''' </summary>
    Friend WithEvents PAMlvwSummary As System.Windows.Forms.ListView
    Friend WithEvents PAMcolAccount As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAMcolName As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAMcolPhone As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAMcolFax As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAMcolEffective As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAMcolRenewal As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAMcolAddress As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAMcolCity As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAMcolState As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAMcolZIP As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAMcolNotes As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAMcboFilterList As System.Windows.Forms.ComboBox
    Friend WithEvents PAMcolBillingName As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAMpnlDetailsBase As System.Windows.Forms.Panel
    Friend WithEvents PAMpnlCommon As System.Windows.Forms.Panel
    Friend WithEvents PAMpnlAddress As System.Windows.Forms.Panel
    Friend WithEvents PAMpnlOwner As System.Windows.Forms.Panel
    Friend WithEvents PAMpnlStreetAddress As System.Windows.Forms.Panel
    Friend WithEvents PAMpnlMailing As System.Windows.Forms.Panel
    Friend WithEvents PAMgbxStreetAddress As System.Windows.Forms.GroupBox
    Friend WithEvents PAMtxtStreetZip As System.Windows.Forms.TextBox
    Friend WithEvents PAMtxtStreetState As System.Windows.Forms.TextBox
    Friend WithEvents PAMtxtStreetCity As System.Windows.Forms.TextBox
    Friend WithEvents PAMtxtStreetAddress As System.Windows.Forms.TextBox
    Friend WithEvents PAMlblStreetZip As System.Windows.Forms.Label
    Friend WithEvents PAMlblStreetState As System.Windows.Forms.Label
    Friend WithEvents PAMlblStreetCity As System.Windows.Forms.Label
    Friend WithEvents PAMlblStreetAddress As System.Windows.Forms.Label
    ''' <summary>
    ''' Mailing fields repeat the street group's address, city, state and ZIP layout, so code
    ''' copying one group into the other can match them field by field.
    ''' </summary>
    Friend WithEvents PAMgbxMailingAddress As System.Windows.Forms.GroupBox
    Friend WithEvents PAMtxtMailingZip As System.Windows.Forms.TextBox
    Friend WithEvents PAMtxtMailingState As System.Windows.Forms.TextBox
    Friend WithEvents PAMtxtMailingCity As System.Windows.Forms.TextBox
    Friend WithEvents PAMtxtMailingAddress As System.Windows.Forms.TextBox
    Friend WithEvents PAMlblMailingZip As System.Windows.Forms.Label
    Friend WithEvents PAMlblMailingState As System.Windows.Forms.Label
    Friend WithEvents PAMlblMailingCity As System.Windows.Forms.Label
    Friend WithEvents PAMlblMailingAddress As System.Windows.Forms.Label
    ''' <summary>
    ''' The owner group adds name and phone to the address, city, state and ZIP fields that the
    ''' street and mailing groups share.
    ''' </summary>
    Friend WithEvents PAMgbxOwner As System.Windows.Forms.GroupBox
    Friend WithEvents PAMlblOwnerPhone As System.Windows.Forms.Label
    Friend WithEvents PAMlblOwnerZip As System.Windows.Forms.Label
    Friend WithEvents PAMlblOwnerState As System.Windows.Forms.Label
    Friend WithEvents PAMlblOwnerCity As System.Windows.Forms.Label
    Friend WithEvents PAMlblOwnerAddress As System.Windows.Forms.Label
    Friend WithEvents PAMlblOwnerName As System.Windows.Forms.Label
    Friend WithEvents PAMtxtOwnerPhone As System.Windows.Forms.TextBox
    Friend WithEvents PAMtxtOwnerZip As System.Windows.Forms.TextBox
    Friend WithEvents PAMtxtOwnerState As System.Windows.Forms.TextBox
End Class
