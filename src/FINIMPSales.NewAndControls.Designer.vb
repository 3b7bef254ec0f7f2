Partial Class FINIMPSales
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblVehicleStateData As System.Windows.Forms.Label
    Friend WithEvents DS_IMP_Print_Data1 As TowAdmin.DS_IMP_Print_Data
    Friend WithEvents lblSalvageValue As System.Windows.Forms.Label
    Friend WithEvents lblCompanyNameData As System.Windows.Forms.Label
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblCollections As System.Windows.Forms.Label
    Friend WithEvents lblDropRate As System.Windows.Forms.Label
    Friend WithEvents lblDropDist As System.Windows.Forms.Label
    Friend WithEvents lblPickupRate As System.Windows.Forms.Label
    Friend WithEvents lblPickupDist As System.Windows.Forms.Label
    Friend WithEvents lblPaymentData As System.Windows.Forms.Label
    Friend WithEvents lblNoTimeData As System.Windows.Forms.Label
    Friend WithEvents lblAuctionData As System.Windows.Forms.Label
    Friend WithEvents lblReleaseData As System.Windows.Forms.Label
    Friend WithEvents lblRemoveData As System.Windows.Forms.Label
    Friend WithEvents lblEndData As System.Windows.Forms.Label
    Friend WithEvents lblMiscChargesData As System.Windows.Forms.Label
    Friend WithEvents lblAVRReturnData As System.Windows.Forms.Label
    Friend WithEvents lblStorageRateData As System.Windows.Forms.Label
    Friend WithEvents lblStartData As System.Windows.Forms.Label
    Friend WithEvents lblTotalTaxData As System.Windows.Forms.Label
    Friend WithEvents lblTaxRateData As System.Windows.Forms.Label
    Friend WithEvents lblBaseRateData As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceChargeData As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboAccountType As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboTransType As System.Windows.Forms.ComboBox
    Friend WithEvents lblNumberTrans As System.Windows.Forms.Label
    Friend WithEvents lblCreditData As System.Windows.Forms.Label
    Friend WithEvents DS_FIN_IMP_Income1 As TowAdmin.DS_FIN_IMP_Income
    Friend WithEvents lblCheckData As System.Windows.Forms.Label
    Friend WithEvents lblCashData As System.Windows.Forms.Label
    Friend WithEvents lblDateData As System.Windows.Forms.Label
    Friend WithEvents lblTotalData As System.Windows.Forms.Label
    Friend WithEvents lblTaxData As System.Windows.Forms.Label
    Friend WithEvents lblBaseData As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceCashData As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents InvoiceNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents PaymentDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents BaseAmount As System.Windows.Forms.ColumnHeader
    Friend WithEvents PaymentTax As System.Windows.Forms.ColumnHeader
    Friend WithEvents TotalPaid As System.Windows.Forms.ColumnHeader
    Friend WithEvents PaymentMethod As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DS_FIN_IMP_AR1 As TowAdmin.DS_FIN_IMP_AR
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDataAdapter2 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_Lien_CA As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents pnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents DA_tbl_LIEN_IN As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_VERSIONS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents lblAgencyFlat As System.Windows.Forms.Label

End Class
