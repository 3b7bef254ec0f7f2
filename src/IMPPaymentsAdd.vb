' Declares the state of a Windows Forms form that combines an OLE DB data layer with input
' controls for entering a payment. It holds one connection field, several data adapters, each
' grouped with its select, insert, update and delete command fields, and typed dataset fields from
' the TowAdmin namespace. The controls are labels, text boxes, check boxes, a combo box, a date
' picker and buttons. WithEvents lets methods with Handles clauses respond to these objects'
' events, and the System.Math import lets functions such as Round be called without qualification.
Imports System.Math
Imports System.Data.OleDb
Partial Public Class IMPPaymentsAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All three values are kept as String, so an amount must be parsed before any arithmetic. Each
    ''' field is Nothing until assigned, so code that reads one earlier gets Nothing rather than
    ''' text.
    ''' </summary>
    Private varCompanyName, varAmount, varInvoiceNumber As String

    ''' <summary>
    ''' Declared without WithEvents, so Handles clauses cannot bind to its events.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' This is the only connection field declared, so every command here that needs a database link
    ''' has no other connection field to use.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' An OleDbDataAdapter runs its select command on Fill. On Update it runs the insert, update or
    ''' delete command for each changed row, depending on that row's state, so the four command
    ''' fields below belong with this adapter.
    ''' </summary>
    Friend WithEvents DA_IMP_PAYMENTS_ADD As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_IMP_Payments_Add1 As TowAdmin.DS_IMP_Payments_Add
    ''' <summary>
    ''' Only a select command field is declared next to this adapter, unlike the adapters that have
    ''' all four commands.
    ''' </summary>
    Friend WithEvents DA_Tax_Rate As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblInvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceNumberData As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Value is a DateTime, so it includes a time of day as well as the date.
    ''' </summary>
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblBase As System.Windows.Forms.Label
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents lblAmountText As System.Windows.Forms.Label
    Friend WithEvents lblBaseText As System.Windows.Forms.Label
    Friend WithEvents lblBaseData As System.Windows.Forms.Label
    Friend WithEvents lblTaxData As System.Windows.Forms.Label
    Friend WithEvents DS_IMP_Deposit1 As TowAdmin.DS_IMP_Deposit
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCancelAll As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Check boxes, unlike radio buttons, can all be checked at once, so these three payment kinds
    ''' do not exclude each other on their own.
    ''' </summary>
    Friend WithEvents chkCash As System.Windows.Forms.CheckBox
    Friend WithEvents chkCredit As System.Windows.Forms.CheckBox
    Friend WithEvents chkCheck As System.Windows.Forms.CheckBox
    Friend WithEvents txtCreditName As System.Windows.Forms.TextBox
    Friend WithEvents txtCheckName As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditType As System.Windows.Forms.TextBox
    Friend WithEvents txtCheckNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblCreditName As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblCheckNumber As System.Windows.Forms.Label
    Friend WithEvents lblCheckName As System.Windows.Forms.Label
    Friend WithEvents chkDeposit As System.Windows.Forms.CheckBox
    Friend WithEvents lblTaxPaidText As System.Windows.Forms.Label
    Friend WithEvents lblPaymentID As System.Windows.Forms.Label
    Friend WithEvents cboCompanyName As System.Windows.Forms.ComboBox
    Friend WithEvents lblTaxRate As System.Windows.Forms.Label
    Friend WithEvents chkTaxIncluded As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Text is a string, so the amount entered here has to be converted before it can be combined
    ''' with a tax rate.
    ''' </summary>
    Friend WithEvents txtAmountPaid As System.Windows.Forms.TextBox
    Friend WithEvents lblDateData As System.Windows.Forms.Label
    Friend WithEvents lblCashData As System.Windows.Forms.Label
    Friend WithEvents lblCheckData As System.Windows.Forms.Label
    Friend WithEvents lblCreditData As System.Windows.Forms.Label
    Friend WithEvents DS_Tax_Rate1 As TowAdmin.DS_Tax_Rate
    ''' <summary>
    ''' The tax rate appears here as editable text, apart from the DS_Tax_Rate1 dataset that holds
    ''' table data.
    ''' </summary>
    Friend WithEvents txtTaxRate As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This adapter and the ones after it each come with their own group of numbered command
    ''' fields. The numbers follow no fixed order against the adapters, so each must be matched by
    ''' its declared group.
    ''' </summary>
    Friend WithEvents DA_tbl_IMPOUNDS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_IMPOUNDS1 As TowAdmin.DS_tbl_IMPOUNDS
    Friend WithEvents chkQBExport As System.Windows.Forms.CheckBox
    Friend WithEvents DA_tbl_QB_HISTORY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_QB_HISTORY1 As TowAdmin.DS_tbl_QB_HISTORY
    Friend WithEvents DA_tbl_QB_PPE As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_QB_PPE1 As TowAdmin.DS_tbl_QB_PPE
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnUseLO As System.Windows.Forms.Button
    Friend WithEvents btnUseRO As System.Windows.Forms.Button
    Friend WithEvents btnUseRelease As System.Windows.Forms.Button
    Friend WithEvents btnUseAuction As System.Windows.Forms.Button
    Friend WithEvents DA_IMP_Deposit As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblDataReceivedID As System.Windows.Forms.Label
    ''' <summary>
    ''' The generic names OleDbCommand1 to OleDbCommand4 do not show which one is the select,
    ''' insert, update or delete command.
    ''' </summary>
    Friend WithEvents DA_tbl_PAYMENTS_EXTERNAL As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PAYMENTS_EXTERNAL1 As TowAdmin.DS_tbl_PAYMENTS_EXTERNAL
    ''' <summary>
    ''' Its four command fields, OleDbCommand5 to OleDbCommand8, are separate from those of
    ''' DA_tbl_PAYMENTS_EXTERNAL even though the adapter names are alike.
    ''' </summary>
    Friend WithEvents DA_tbl_PAYMENTS_EXTERNAL_MDE As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' It pairs with DA_tbl_SECLOG, but it is declared last, away from that adapter's command
    ''' fields.
    ''' </summary>
    Friend WithEvents DS_tbl_SECLOG1 As TowAdmin.DS_tbl_SECLOG
End Class
