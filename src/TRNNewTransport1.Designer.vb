Partial Public Class TRNNewTransport1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents btnAutoNumber As System.Windows.Forms.Button
    Friend WithEvents txtCopyInvoice As System.Windows.Forms.TextBox
    Friend WithEvents radCopyInvoice As System.Windows.Forms.RadioButton
    Friend WithEvents radUseTemplate As System.Windows.Forms.RadioButton
    Friend WithEvents cboTemplates As System.Windows.Forms.ComboBox
    Friend WithEvents chkQuickCreate As System.Windows.Forms.CheckBox
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_TRANSPORTS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_TRANSPORTS1 As TowAdmin.DS_tbl_TRANSPORTS
    Friend WithEvents DA_tbl_CHARGES_TRANSPORT As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_CHARGES_TRANSPORT1 As TowAdmin.DS_tbl_CHARGES_TRANSPORT
    Friend WithEvents DA_tbl_TEMPLATE_TRANSPORTS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_TEMPLATE_TRANSPORTS1 As TowAdmin.DS_tbl_TEMPLATE_TRANSPORTS
    Friend WithEvents DA_tbl_TEMPLATE_CHARGES_TRANSPORT As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_TEMPLATE_CHARGES_TRANSPORT1 As TowAdmin.DS_tbl_TEMPLATE_CHARGES_TRANSPORT
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_TRANSPORTS2 As TowAdmin.DS_tbl_TRANSPORTS
    Friend WithEvents DS_tbl_CHARGES_TRANSPORT2 As TowAdmin.DS_tbl_CHARGES_TRANSPORT
    Friend WithEvents DA_tbl_TRANSPORTS_max_INVOICE_NUMBER As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1 As TowAdmin.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2 As TowAdmin.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblAutoType As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_SECLOG1 As TowAdmin.DS_tbl_SECLOG
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand

End Class
