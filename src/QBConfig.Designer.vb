Partial Class QBConfig
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbxAccountList As System.Windows.Forms.GroupBox
    Friend WithEvents lblIncomeAccountName As System.Windows.Forms.Label
    Friend WithEvents gbxCustomerList As System.Windows.Forms.GroupBox
    Friend WithEvents lblTransportCustomerAccountName As System.Windows.Forms.Label
    Friend WithEvents lblImpoundCustomerName As System.Windows.Forms.Label
    Friend WithEvents gbxItemList As System.Windows.Forms.GroupBox
    Friend WithEvents lblMileageChargesINVItem As System.Windows.Forms.Label
    Friend WithEvents lblStorageChargesINVItem As System.Windows.Forms.Label
    Friend WithEvents lblBaseChargesINVItem As System.Windows.Forms.Label
    Friend WithEvents lblMiscChargesINVItem As System.Windows.Forms.Label
    Friend WithEvents lblMiscNote As System.Windows.Forms.Label
    Friend WithEvents lblBaseChargesName As System.Windows.Forms.Label
    Friend WithEvents lblBaseChargesDescription As System.Windows.Forms.Label
    Friend WithEvents lblStorageChargesDescription As System.Windows.Forms.Label
    Friend WithEvents lblStorageChargesName As System.Windows.Forms.Label
    Friend WithEvents lblMileageChargesDescription As System.Windows.Forms.Label
    Friend WithEvents lblMileageChargesName As System.Windows.Forms.Label
    Friend WithEvents lblMiscChargesDescription As System.Windows.Forms.Label
    Friend WithEvents lblMiscChargesName As System.Windows.Forms.Label
    Friend WithEvents txtIncomeAccountName As System.Windows.Forms.TextBox
    Friend WithEvents txtImpoundCustomerAccountName As System.Windows.Forms.TextBox
    Friend WithEvents txtBaseChargesName As System.Windows.Forms.TextBox
    Friend WithEvents txtBaseChargesDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtStorageChargesName As System.Windows.Forms.TextBox
    Friend WithEvents txtStorageChargesDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtMileageChargesName As System.Windows.Forms.TextBox
    Friend WithEvents txtMileageChargesDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtMiscChargesName As System.Windows.Forms.TextBox
    Friend WithEvents txtMiscChargesDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_QB_PARAMETERS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_QB_PARAMETERS1 As DS_tbl_QB_PARAMETERS
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents txtTransportCustomerAccountName As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxName As System.Windows.Forms.TextBox
    Friend WithEvents lblTaxDescription As System.Windows.Forms.Label
    Friend WithEvents lblTaxName As System.Windows.Forms.Label
    Friend WithEvents lblTaxINVItem As System.Windows.Forms.Label
    Friend WithEvents lblCustomerNote As System.Windows.Forms.Label
    Friend WithEvents lblAccountNote As System.Windows.Forms.Label
    Friend WithEvents lblTaxNote As System.Windows.Forms.Label
    Friend WithEvents txtTaxAccountName As System.Windows.Forms.TextBox
    Friend WithEvents lblTaxAccountName As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents chkInvoiceOverlap As System.Windows.Forms.CheckBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
End Class
