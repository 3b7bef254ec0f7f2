Partial Class MainWindow
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    Friend WithEvents INVlblAuctionData As System.Windows.Forms.Label
    Friend WithEvents INVlblVINData As System.Windows.Forms.Label
    Friend WithEvents INVlblMakeData As System.Windows.Forms.Label
    Friend WithEvents INVlblModelData As System.Windows.Forms.Label
    Friend WithEvents INVlblStorageLotData As System.Windows.Forms.Label
    Friend WithEvents INVlblHoldData As System.Windows.Forms.Label
    Friend WithEvents INVlvwInventory As System.Windows.Forms.ListView
    Friend WithEvents INVlblLicenseData As System.Windows.Forms.Label
    Friend WithEvents INVbtnDetails As System.Windows.Forms.Button
    Friend WithEvents INVbtnQuickFind As System.Windows.Forms.Button
    Friend WithEvents INVtxtQuickFind As System.Windows.Forms.TextBox
    Friend WithEvents INVlblTotalChargeData As System.Windows.Forms.Label
    Friend WithEvents INVlblTotalTaxData As System.Windows.Forms.Label
    Friend WithEvents INVlblTotalPaymentsData As System.Windows.Forms.Label
    Friend WithEvents INVlblStorageRateData As System.Windows.Forms.Label
    Friend WithEvents INVlblTaxRateData As System.Windows.Forms.Label
    Friend WithEvents INVlblBaseRateData As System.Windows.Forms.Label
    Friend WithEvents MAINlblCompanyName As System.Windows.Forms.Label
    Friend WithEvents DA_Company_Name As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_Company_Info1 As TowAdmin.DS_Company_Info
    Friend WithEvents mnuConfigurationWizard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDBParameters As System.Windows.Forms.MenuItem
    Friend WithEvents DS_DB_Parameters1 As TowAdmin.DS_DB_Parameters
    Friend WithEvents MAINlblStatus As System.Windows.Forms.Label
    Friend WithEvents MAINlblNOIDue As System.Windows.Forms.Label
    Friend WithEvents MAINlblAVRDue As System.Windows.Forms.Label
    Friend WithEvents MAINlblNOCASDue As System.Windows.Forms.Label
    Friend WithEvents MAINlblInventoryCount As System.Windows.Forms.Label
    Friend WithEvents MAINlblSTDActive As System.Windows.Forms.Label
    Friend WithEvents MAINlblDSPActive As System.Windows.Forms.Label
    Friend WithEvents MAINlblOverdue As System.Windows.Forms.Label
    Friend WithEvents MAINlblVersion As System.Windows.Forms.Label
    Friend WithEvents mnuGeneralNotices As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptionsNotice As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCollectionsNoticeRO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCollectionsNoticeSRO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReturnedCheck As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPaymentContractRO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPaymentContractBlank As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLegalNotice As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSuspendedInfo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVehicleInspection As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewImpound As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewTransport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopesWRA As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReceipt As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeBRold As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeROold As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeLOold As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeSROold As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeWoBRold As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeWoROold As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeWoLOold As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeWoSROold As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReceiptBillingImpound As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReceiptBillingTransport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReceiptBilling As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReceiptRO As System.Windows.Forms.MenuItem
#End Region

End Class
