' Declares the fields of a Windows Forms form for customer account records: text boxes and labels
' for contact, rate and company data, a menu with file, print, delete and validate items, and
' OleDb data adapters with their commands beside typed datasets for billing and company info
' tables.
Imports System.Data.OleDb

Partial Public Class CustomerAccountManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reference field that is Nothing until the class assigns a sorter, so any code using it must
    ''' run after that assignment.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' String field that starts as Nothing, not an empty string, until something assigns it.
    ''' </summary>
    Private InitCompanyName As String
    ''' <summary>
    ''' Starts as False, the Boolean default, until something sets it.
    ''' </summary>
    Private IsAccountNumber As Boolean

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses, and it rebinds those handlers whenever a field is given a new object.
    ''' </summary>
    Friend WithEvents CAMtxtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents CAMpnlMailingIP As System.Windows.Forms.Panel
    Friend WithEvents CAMpnlPhysicalComments As System.Windows.Forms.Panel
    Friend WithEvents CAMbtnCopyBilling As System.Windows.Forms.Button
    Friend WithEvents CAMbtnCopyMailing As System.Windows.Forms.Button
    ''' <summary>
    ''' MainMenu is the older Windows Forms menu type, so its entries are MenuItem objects rather
    ''' than ToolStrip items.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDelete As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' An OleDbDataAdapter fills a DataSet through its select command and writes changes back
    ''' through its insert, update and delete commands.
    ''' </summary>
    Friend WithEvents DA_tbl_BILLING As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Three fields share the DS_tbl_BILLING type; as separate fields, each may refer to its own
    ''' dataset with its own rows.
    ''' </summary>
    Friend WithEvents DS_tbl_BILLING1 As DS_tbl_BILLING
    Friend WithEvents DS_tbl_BILLING2 As DS_tbl_BILLING
    Friend WithEvents mnuPrintCAB_ByName As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintCAB_ByNumber As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintCAB As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents CAMlblEmail As System.Windows.Forms.Label
    Friend WithEvents CAMlblSPID As System.Windows.Forms.Label
    Friend WithEvents CAMlblPickupRate As System.Windows.Forms.Label
    Friend WithEvents CAMlblDropRate As System.Windows.Forms.Label
    Friend WithEvents CAMlblDiscount As System.Windows.Forms.Label
    Friend WithEvents CAMlblAccountRep As System.Windows.Forms.Label
    Friend WithEvents CAMtxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents CAMtxtPickupRate As System.Windows.Forms.TextBox
    Friend WithEvents CAMtxtDropRate As System.Windows.Forms.TextBox
    Friend WithEvents CAMtxtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents CAMtxtSPID As System.Windows.Forms.TextBox
    Friend WithEvents CAMtxtAccountRep As System.Windows.Forms.TextBox
    Friend WithEvents DA_tbl_COMPANY_INFO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_COMPANY_INFO1 As DS_tbl_COMPANY_INFO
    Friend WithEvents CAMcboAssignCompany As System.Windows.Forms.ComboBox
    Friend WithEvents CAMlblAssignCompany As System.Windows.Forms.Label
    Friend WithEvents CAMlblDataCompany As System.Windows.Forms.Label
    Friend WithEvents DS_tbl_BILLING3 As DS_tbl_BILLING
    Friend WithEvents mnuValidate As System.Windows.Forms.MenuItem
#End Region

End Class
