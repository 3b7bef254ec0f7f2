<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IMPPaymentsEdit
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_IMP_Payments_Edit1 As DS_IMP_Payments_Edit
    Friend WithEvents DA_Tax_Rate As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_IMP_Deposit1 As DS_IMP_Deposit
    Friend WithEvents lblPaymentID As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCreditData As System.Windows.Forms.Label
    Friend WithEvents lblCheckData As System.Windows.Forms.Label
    Friend WithEvents lblCashData As System.Windows.Forms.Label
    Friend WithEvents lblTaxRate As System.Windows.Forms.Label
    Friend WithEvents cboCompanyName As System.Windows.Forms.ComboBox
    Friend WithEvents chkDeposit As System.Windows.Forms.CheckBox
    Friend WithEvents lblCheckNumber As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblCreditName As System.Windows.Forms.Label
    Friend WithEvents lblCheckName As System.Windows.Forms.Label
    Friend WithEvents txtCheckNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditType As System.Windows.Forms.TextBox
    Friend WithEvents txtCheckName As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditName As System.Windows.Forms.TextBox
    Friend WithEvents chkCheck As System.Windows.Forms.CheckBox
    Friend WithEvents chkCredit As System.Windows.Forms.CheckBox
    Friend WithEvents chkCash As System.Windows.Forms.CheckBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCancelAll As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTaxIncluded As System.Windows.Forms.CheckBox
    Friend WithEvents lblTaxData As System.Windows.Forms.Label
    Friend WithEvents lblBaseData As System.Windows.Forms.Label
    Friend WithEvents lblTaxPaidText As System.Windows.Forms.Label
    Friend WithEvents lblBaseText As System.Windows.Forms.Label
    Friend WithEvents lblAmountText As System.Windows.Forms.Label
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents lblBase As System.Windows.Forms.Label
    Friend WithEvents txtAmountPaid As System.Windows.Forms.TextBox
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblInvoiceNumberData As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents DS_Tax_Rate1 As DS_Tax_Rate
    Friend WithEvents txtTaxRate As System.Windows.Forms.TextBox
    Friend WithEvents DA_tbl_IMPOUNDS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_IMPOUNDS1 As DS_tbl_IMPOUNDS
    Friend WithEvents DA_tbl_QB_HISTORY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_QB_HISTORY1 As DS_tbl_QB_HISTORY
    Friend WithEvents DA_tbl_QB_PPE As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_QB_PPE1 As DS_tbl_QB_PPE
    Friend WithEvents chkQBExport As System.Windows.Forms.CheckBox
    Friend WithEvents DA_IMP_Deposit As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnUseAuction As System.Windows.Forms.Button
    Friend WithEvents btnUseRelease As System.Windows.Forms.Button
    Friend WithEvents btnUseLO As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnUseRO As System.Windows.Forms.Button
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_SECLOG1 As DS_tbl_SECLOG
End Class
