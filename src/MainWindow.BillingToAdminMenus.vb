Imports System.IO
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Net.Mail
Imports System.Threading.Thread
Imports System.ComponentModel
Imports Microsoft.VisualBasic.Strings
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        '
        'mnuItemizedTransportINSig
        '
        Me.mnuItemizedTransportINSig.Text = "By Invoice Number"
        '
        'mnuItemizedTransportROSig
        '
        Me.mnuItemizedTransportROSig.Index = 1
        Me.mnuItemizedTransportROSig.Text = "To Vehicle Owner"
        '
        'MenuItem36
        '
        Me.MenuItem36.Index = 12
        Me.MenuItem36.Text = "-"
        '
        'mnuPreReleaseInvoice
        '
        Me.mnuPreReleaseInvoice.Index = 13
        Me.mnuPreReleaseInvoice.Text = "Print Itemized Pre-Release Invoice"
        Me.mnuPreReleaseInvoice.Enabled = False
        Me.mnuPreReleaseInvoice.Visible = False
        '
        'mnuReceiptAuctionSale
        '
        Me.mnuReceiptAuctionSale.Index = 14
        Me.mnuReceiptAuctionSale.Text = "Print Auction Sales Receipt"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 15
        Me.MenuItem9.Text = "-"
        '
        'mnuReceipt
        '
        Me.mnuReceipt.Index = 16
        Me.mnuReceipt.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReceiptBilling, Me.mnuReceiptStdRO, Me.mnuReceiptRO, Me.mnuReceiptLO, Me.mnuReceiptSO, Me.mnuReceiptRelease, Me.mnuReceiptAuction})
        Me.mnuReceipt.Text = "Print Standard Customer Receipt"
        '
        'mnuReceiptBilling
        '
        Me.mnuReceiptBilling.Index = 0
        Me.mnuReceiptBilling.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReceiptBillingImpound, Me.mnuReceiptBillingTransport})
        Me.mnuReceiptBilling.Text = "To Billing Name"
        '
        'mnuReceiptBillingImpound
        '
        Me.mnuReceiptBillingImpound.Index = 0
        Me.mnuReceiptBillingImpound.Text = "By Impound Invoice #"
        '
        'mnuReceiptBillingTransport
        '
        Me.mnuReceiptBillingTransport.Index = 1
        Me.mnuReceiptBillingTransport.Text = "By Std Tow Invoice #"
        '
        'mnuReceiptStdRO
        '
        Me.mnuReceiptStdRO.Index = 1
        Me.mnuReceiptStdRO.Text = "To Standard Tow Owner"
        '
        'mnuReceiptRO
        '
        Me.mnuReceiptRO.Index = 2
        Me.mnuReceiptRO.Text = "To Registered Owner"
        '
        'mnuReceiptLO
        '
        Me.mnuReceiptLO.Index = 3
        Me.mnuReceiptLO.Text = "To Legal Owner"
        '
        'mnuReceiptSO
        '
        Me.mnuReceiptSO.Index = 4
        Me.mnuReceiptSO.Text = "To Name on Seller's Report"
        '
        'mnuReceiptRelease
        '
        Me.mnuReceiptRelease.Index = 5
        Me.mnuReceiptRelease.Text = "To Release Name"
        '
        'mnuReceiptAuction
        '
        Me.mnuReceiptAuction.Index = 6
        Me.mnuReceiptAuction.Text = "To Auction Name"
        '
        'mnuReceiptWSB
        '
        Me.mnuReceiptWSB.Index = 17
        Me.mnuReceiptWSB.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReceiptBillingWSB, Me.mnuReceiptStdROWSB, Me.mnuReceiptROWSB, Me.mnuReceiptLOWSB, Me.mnuReceiptSOWSB, Me.mnuReceiptReleaseWSB, Me.mnuReceiptAuctionWSB})
        Me.mnuReceiptWSB.Text = "Print Standard Receipt w/ Signature Block"
        '
        'mnuReceiptBillingWSB
        '
        Me.mnuReceiptBillingWSB.Index = 0
        Me.mnuReceiptBillingWSB.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReceiptBillingImpoundWSB, Me.mnuReceiptBillingTransportWSB})
        Me.mnuReceiptBillingWSB.Text = "To Billing Name"
        '
        'mnuReceiptBillingImpoundWSB
        '
        Me.mnuReceiptBillingImpoundWSB.Index = 0
        Me.mnuReceiptBillingImpoundWSB.Text = "By Impound Invoice #"
        '
        'mnuReceiptBillingTransportWSB
        '
        Me.mnuReceiptBillingTransportWSB.Index = 1
        Me.mnuReceiptBillingTransportWSB.Text = "By Std Tow Invoice #"
        '
        'mnuReceiptStdROWSB
        '
        Me.mnuReceiptStdROWSB.Index = 1
        Me.mnuReceiptStdROWSB.Text = "To Standard Tow Owner"
        '
        'mnuReceiptROWSB
        '
        Me.mnuReceiptROWSB.Index = 2
        Me.mnuReceiptROWSB.Text = "To Registered Owner"
        '
        'mnuReceiptLOWSB
        '
        Me.mnuReceiptLOWSB.Index = 3
        Me.mnuReceiptLOWSB.Text = "To Legal Owner"
        '
        'mnuReceiptSOWSB
        '
        Me.mnuReceiptSOWSB.Index = 4
        Me.mnuReceiptSOWSB.Text = "To Name on Seller's Report"
        '
        'mnuReceiptReleaseWSB
        '
        Me.mnuReceiptReleaseWSB.Index = 5
        Me.mnuReceiptReleaseWSB.Text = "To Release Name"
        '
        'mnuReceiptAuctionWSB
        '
        Me.mnuReceiptAuctionWSB.Index = 6
        Me.mnuReceiptAuctionWSB.Text = "To Auction Name"
        '
        'MenuItem63
        '
        Me.MenuItem63.Index = 18
        Me.MenuItem63.Text = "-"
        '
        'mnuEnhancedReceipt
        '
        Me.mnuEnhancedReceipt.Index = 19
        Me.mnuEnhancedReceipt.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnhancedReceiptRO, Me.mnuEnhancedReceiptLO, Me.mnuEnhancedReceiptSRO, Me.mnuEnhancedReceiptRelease, Me.mnuEnhancedReceiptAuction})
        Me.mnuEnhancedReceipt.Text = "Print Detailed Customer Receipt"
        '
        'mnuEnhancedReceiptRO
        '
        Me.mnuEnhancedReceiptRO.Index = 0
        Me.mnuEnhancedReceiptRO.Text = "To Registered Owner"
        '
        'mnuEnhancedReceiptLO
        '
        Me.mnuEnhancedReceiptLO.Index = 1
        Me.mnuEnhancedReceiptLO.Text = "To Legal Owner"
        '
        'mnuEnhancedReceiptSRO
        '
        Me.mnuEnhancedReceiptSRO.Index = 2
        Me.mnuEnhancedReceiptSRO.Text = "To Name on Seller's Report"
        '
        'mnuEnhancedReceiptRelease
        '
        Me.mnuEnhancedReceiptRelease.Index = 3
        Me.mnuEnhancedReceiptRelease.Text = "To Release Name"
        '
        'mnuEnhancedReceiptAuction
        '
        Me.mnuEnhancedReceiptAuction.Index = 4
        Me.mnuEnhancedReceiptAuction.Text = "To Auction Name"
        '
        'mnuEnhancedReceiptWSB
        '
        Me.mnuEnhancedReceiptWSB.Index = 20
        Me.mnuEnhancedReceiptWSB.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnhancedReceiptROWSB, Me.mnuEnhancedReceiptLOWSB, Me.mnuEnhancedReceiptSROWSB, Me.mnuEnhancedReceiptReleaseWSB, Me.mnuEnhancedReceiptAuctionWSB})
        Me.mnuEnhancedReceiptWSB.Text = "Print Detailed Receipt w/ Signature Block"
        '
        'mnuEnhancedReceiptROWSB
        '
        Me.mnuEnhancedReceiptROWSB.Index = 0
        Me.mnuEnhancedReceiptROWSB.Text = "To Registered Owner"
        '
        'mnuEnhancedReceiptLOWSB
        '
        Me.mnuEnhancedReceiptLOWSB.Index = 1
        Me.mnuEnhancedReceiptLOWSB.Text = "To Legal Owner"
        '
        'mnuEnhancedReceiptSROWSB
        '
        Me.mnuEnhancedReceiptSROWSB.Index = 2
        Me.mnuEnhancedReceiptSROWSB.Text = "To Name on Seller's Report"
        '
        'mnuEnhancedReceiptReleaseWSB
        '
        Me.mnuEnhancedReceiptReleaseWSB.Index = 3
        Me.mnuEnhancedReceiptReleaseWSB.Text = "To Release Name"
        '
        'mnuEnhancedReceiptAuctionWSB
        '
        Me.mnuEnhancedReceiptAuctionWSB.Index = 4
        Me.mnuEnhancedReceiptAuctionWSB.Text = "To Auction Name"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 21
        Me.MenuItem10.Text = "-"
        '
        'mnuReceiptShort
        '
        Me.mnuReceiptShort.Index = 22
        Me.mnuReceiptShort.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReceiptROShort, Me.mnuReceiptLOShort, Me.mnuReceiptSOShort, Me.mnuReceiptReleaseShort, Me.mnuReceiptAuctionShort})
        Me.mnuReceiptShort.Text = "Print Short Customer Receipt"
        Me.mnuReceiptShort.Enabled = False
        Me.mnuReceiptShort.Visible = False
        '
        'mnuReceiptROShort
        '
        Me.mnuReceiptROShort.Index = 0
        Me.mnuReceiptROShort.Text = "To Registered Owner"
        '
        'mnuReceiptLOShort
        '
        Me.mnuReceiptLOShort.Index = 1
        Me.mnuReceiptLOShort.Text = "To Legal Owner"
        '
        'mnuReceiptSOShort
        '
        Me.mnuReceiptSOShort.Index = 2
        Me.mnuReceiptSOShort.Text = "To Name on Seller's Report"
        '
        'mnuReceiptReleaseShort
        '
        Me.mnuReceiptReleaseShort.Index = 3
        Me.mnuReceiptReleaseShort.Text = "To Release Name"
        '
        'mnuReceiptAuctionShort
        '
        Me.mnuReceiptAuctionShort.Index = 4
        Me.mnuReceiptAuctionShort.Text = "To Auction Name"
        '
        'mnuReceiptShortWSB
        '
        Me.mnuReceiptShortWSB.Index = 23
        Me.mnuReceiptShortWSB.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReceiptROShortWSB, Me.mnuReceiptLOShortWSB, Me.mnuReceiptSOShortWSB, Me.mnuReceiptReleaseShortWSB, Me.mnuReceiptAuctionShortWSB})
        Me.mnuReceiptShortWSB.Text = "Print Short Receipt w/ Signature Block"
        Me.mnuReceiptShortWSB.Enabled = False
        Me.mnuReceiptShortWSB.Visible = False
        '
        'mnuReceiptROShortWSB
        '
        Me.mnuReceiptROShortWSB.Index = 0
        Me.mnuReceiptROShortWSB.Text = "To Registered Owner"
        '
        'mnuReceiptLOShortWSB
        '
        Me.mnuReceiptLOShortWSB.Index = 1
        Me.mnuReceiptLOShortWSB.Text = "To Legal Owner"
        '
        'mnuReceiptSOShortWSB
        '
        Me.mnuReceiptSOShortWSB.Index = 2
        Me.mnuReceiptSOShortWSB.Text = "To Name on Seller's Report"
        '
        'mnuReceiptReleaseShortWSB
        '
        Me.mnuReceiptReleaseShortWSB.Index = 3
        Me.mnuReceiptReleaseShortWSB.Text = "To Release Name"
        '
        'mnuReceiptAuctionShortWSB
        '
        Me.mnuReceiptAuctionShortWSB.Index = 4
        Me.mnuReceiptAuctionShortWSB.Text = "To Auction Name"
        '
        'mnuTools
        '
        Me.mnuTools.Index = 5
        Me.mnuTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPagingSystem, Me.mnuAddressVerify, Me.mnuDMVServices, Me.mnuVINDecoder, Me.mnuBulkUpdate, Me.mnuMileageCalculator, Me.mnuImpoundCalculator, Me.MenuItem8, Me.mnuVehicleExpenditures})
        Me.mnuTools.Text = "Tools"
        '
        'mnuPagingSystem
        '
        Me.mnuPagingSystem.Index = 0
        Me.mnuPagingSystem.Text = "TALVETIA Text Messaging System"
        '
        'mnuAddressVerify
        '
        Me.mnuAddressVerify.Index = 1
        Me.mnuAddressVerify.Text = "Address Verification Tool"
        '
        'mnuDMVServices
        '
        Me.mnuDMVServices.Index = 2
        Me.mnuDMVServices.Text = "DMV Services"
        Me.mnuDMVServices.Visible = False
        '
        'mnuVINDecoder
        '
        Me.mnuVINDecoder.Index = 3
        Me.mnuVINDecoder.Text = "VIN Decoder"
        '
        'mnuBulkUpdate
        '
        Me.mnuBulkUpdate.Index = 4
        Me.mnuBulkUpdate.Text = "Bulk Update Tool"
        '
        'mnuMileageCalculator
        '
        Me.mnuMileageCalculator.Index = 5
        Me.mnuMileageCalculator.Text = "Mileage Calculator"
        Me.mnuMileageCalculator.Visible = False
        '
        'mnuImpoundCalculator
        '
        Me.mnuImpoundCalculator.Index = 6
        Me.mnuImpoundCalculator.Text = "Impound Calculator"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 7
        Me.MenuItem8.Text = "-"
        '
        'mnuVehicleExpenditures
        '
        Me.mnuVehicleExpenditures.Index = 8
        Me.mnuVehicleExpenditures.Text = "Vehicle Expenditures"
        '
        'mnuFinancial
        '
        Me.mnuFinancial.Index = 6
        Me.mnuFinancial.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDailyReconciliation, Me.mnuROI, Me.mnuQuickBooks, Me.MenuItem14, Me.mnuImpoundJournal, Me.mnuTransportJournal, Me.MenuItem12, Me.mnuImpoundIncome, Me.mnuTransportIncome, Me.MenuItem13, Me.mnuImpoundAR, Me.mnuTransportAR})
        Me.mnuFinancial.Text = "Financial"
        '
        'mnuDailyReconciliation
        '
        Me.mnuDailyReconciliation.Index = 0
        Me.mnuDailyReconciliation.Text = "Daily Reconciliation Reports"
        '
        'mnuROI
        '
        Me.mnuROI.Index = 1
        Me.mnuROI.Text = "Commission / ROI Reports"
        '
        'mnuQuickBooks
        '
        Me.mnuQuickBooks.Index = 2
        Me.mnuQuickBooks.Text = "Export to QuickBooks"
        Me.mnuQuickBooks.Visible = False
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 3
        Me.MenuItem14.Text = "-"
        '
        'mnuImpoundJournal
        '
        Me.mnuImpoundJournal.Index = 4
        Me.mnuImpoundJournal.Text = "Impound Sales Journal"
        '
        'mnuTransportJournal
        '
        Me.mnuTransportJournal.Index = 5
        Me.mnuTransportJournal.Text = "Standard Tow Sales Journal"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 6
        Me.MenuItem12.Text = "-"
        '
        'mnuImpoundIncome
        '
        Me.mnuImpoundIncome.Index = 7
        Me.mnuImpoundIncome.Text = "Impound Income Report"
        '
        'mnuTransportIncome
        '
        Me.mnuTransportIncome.Index = 8
        Me.mnuTransportIncome.Text = "Standard Tow Income Report"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 9
        Me.MenuItem13.Text = "-"
        '
        'mnuImpoundAR
        '
        Me.mnuImpoundAR.Index = 10
        Me.mnuImpoundAR.Text = "Impound Accounts Receivable"
        '
        'mnuTransportAR
        '
        Me.mnuTransportAR.Index = 11
        Me.mnuTransportAR.Text = "Standard Tow Accounts Receivable"
        '
        'mnuAdministration
        '
        Me.mnuAdministration.Index = 7
        Me.mnuAdministration.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTowAdminHelp, Me.mnuUpload, Me.mnuViewLogFile, Me.MenuItem11, Me.mnuDBParameters, Me.mnuDBSecurity, Me.mnuResetPassword, Me.MenuItem26, Me.mnuVerboseLogging, Me.mnuStrictDBLocking, Me.MenuItem24, Me.mnuXEULA, Me.mnuXAbout})
        Me.mnuAdministration.Text = "Administration"
        '
        'mnuTowAdminHelp
        '
        Me.mnuTowAdminHelp.Index = 0
        Me.mnuTowAdminHelp.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.mnuTowAdminHelp.Text = "Tow Administrator Help"
        '
        'mnuUpload
        '
        Me.mnuUpload.Index = 1
        Me.mnuUpload.Text = "Upload Files to TALVETIA"
        '
        'mnuViewLogFile
        '
        Me.mnuViewLogFile.Index = 2
        Me.mnuViewLogFile.Text = "View Session Log File"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 3
        Me.MenuItem11.Text = "-"
        '
        'mnuDBParameters
        '
        Me.mnuDBParameters.Index = 4
        Me.mnuDBParameters.Text = "Program Parameters and Default Settings"
        '
        'mnuDBSecurity
        '
        Me.mnuDBSecurity.Index = 5
        Me.mnuDBSecurity.Text = "Tow Administrator Security"
        '
        'mnuResetPassword
        '
        Me.mnuResetPassword.Index = 6
        Me.mnuResetPassword.Text = "Change My Password"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 7
        Me.MenuItem26.Text = "-"
        '
        'mnuVerboseLogging
        '
        Me.mnuVerboseLogging.Index = 8
        Me.mnuVerboseLogging.Text = "Enable Verbose Logging"
        '
        'mnuStrictDBLocking
        '
        Me.mnuStrictDBLocking.Index = 9
        Me.mnuStrictDBLocking.Text = "Enable Strict DB Locking Detection"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 10
        Me.MenuItem24.Text = "-"
        '
        'mnuXEULA
        '
        Me.mnuXEULA.Index = 11
        Me.mnuXEULA.Text = "TALVETIA End User License Agreement"
        '
        'mnuXAbout
        '
        Me.mnuXAbout.Index = 12
        Me.mnuXAbout.Text = "About TALVETIA Tow Administrator"
        '
        'DA_Transport_Info
        '
        Me.DA_Transport_Info.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_Transport_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_TRANSPORT_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("TOW_END", "TOW_END"), New System.Data.Common.DataColumnMapping("TOW_START", "TOW_START"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.oConnTowAdmin
        '
        'DA_Company_Name
        '
        Me.DA_Company_Name.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_Company_Name.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("COMPANY_COUNTY", "COMPANY_COUNTY"), New System.Data.Common.DataColumnMapping("COMPANY_STATE", "COMPANY_STATE"), New System.Data.Common.DataColumnMapping("FINANCE_CHARGE", "FINANCE_CHARGE"), New System.Data.Common.DataColumnMapping("LATE_FEE", "LATE_FEE"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.oConnTowAdmin
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT ROW_ID, EXPIRATION_CODE5, EXPIRATION_CODE1, EXPIRATION_CODE2, EXPIRATION_C" & _
            "ODE3, EXPIRATION_CODE4, SHOW_CONFIG_WIZ, SHOW_HELP, USE_NETWORK, NETWORK_LOCATIO" & _
            "N FROM tbl_DB_PARAMETERS"
        Me.OleDbSelectCommand4.Connection = Me.oConnTowAdmin
        '
        'DA_Print_AVR
        '
        Me.DA_Print_AVR.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_Print_AVR.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_Print_AVR.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_Print_AVR.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"), New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"), New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"), New System.Data.Common.DataColumnMapping("HOLD_TIME", "HOLD_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_DATE", "AUCTION_DATE"), New System.Data.Common.DataColumnMapping("RELEASE_DATE", "RELEASE_DATE")})})
        Me.DA_Print_AVR.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_IMPOUNDS(INVOICE_NUMBER, ABANDONED, PRINT_AVR, IMPOUND_END, HOLD_" & _
            "TIME, AUCTION_DATE, RELEASE_DATE) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 2, "ABANDONED"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "HOLD_TIME", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT INVOICE_NUMBER, ABANDONED, PRINT_AVR, IMPOUND_END, HOLD_TIME, AUCTION_DAT" & _
            "E, RELEASE_DATE FROM tbl_IMPOUNDS WHERE (AUCTION_DATE IS NULL) AND (RELEASE_DATE " & _
            "IS NULL) AND (PRINT_AVR = FALSE)"
        Me.OleDbSelectCommand5.Connection = Me.oConnTowAdmin
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_IMPOUNDS SET INVOICE_NUMBER = ?, ABANDONED = ?, PRINT_AVR = ?, IMPOUN" & _
            "D_END = ?, HOLD_TIME = ?, AUCTION_DATE = ?, RELEASE_DATE = ? WHERE (INVOICE_NUMB" & _
            "ER = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 2, "ABANDONED"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "HOLD_TIME", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_MAIN_Print_AVR1
        '
        Me.DS_MAIN_Print_AVR1.DataSetName = "DS_MAIN_Print_AVR"
        Me.DS_MAIN_Print_AVR1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_MAIN_Print_AVR1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_Print_NOI
        '
        Me.DA_Print_NOI.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_Print_NOI.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI")})})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT INVOICE_NUMBER, PRINT_NOI FROM tbl_IMPOUNDS WHERE PRINT_NOI = FALSE"
        Me.OleDbSelectCommand6.Connection = Me.oConnTowAdmin
        '
        'DS_MAIN_Print_NOI1
        '
        Me.DS_MAIN_Print_NOI1.DataSetName = "DS_MAIN_Print_NOI"
        Me.DS_MAIN_Print_NOI1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_MAIN_Print_NOI1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_Print_NOCAS
        '
        Me.DA_Print_NOCAS.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_Print_NOCAS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"), New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED")})})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT INVOICE_NUMBER, PRINT_NOCAS, AVR_RETURNED FROM tbl_IMPOUNDS"
        Me.OleDbSelectCommand7.Connection = Me.oConnTowAdmin
        '
        'DS_MAIN_Print_NOCAS1
        '
        Me.DS_MAIN_Print_NOCAS1.DataSetName = "DS_MAIN_Print_NOCAS"
        Me.DS_MAIN_Print_NOCAS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_MAIN_Print_NOCAS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_TRANSPORT_PRINT_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("COMBINED_CHARGES", "COMBINED_CHARGES"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("tbl_COMPANY_INFO.BASE_RATE", "tbl_COMPANY_INFO.BASE_RATE"), New System.Data.Common.DataColumnMapping("tbl_COMPANY_INFO.TAX_RATE", "tbl_COMPANY_INFO.TAX_RATE"), New System.Data.Common.DataColumnMapping("tbl_TRANSPORTS.BASE_RATE", "tbl_TRANSPORTS.BASE_RATE"), New System.Data.Common.DataColumnMapping("tbl_TRANSPORTS.TAX_RATE", "tbl_TRANSPORTS.TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("TOW_END", "TOW_END"), New System.Data.Common.DataColumnMapping("TOW_START", "TOW_START"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("SUM_PAYMENT_BASE", "SUM_PAYMENT_BASE"), New System.Data.Common.DataColumnMapping("SUM_PAYMENT_TAX", "SUM_PAYMENT_TAX"), New System.Data.Common.DataColumnMapping("SUM_PAYMENT_TOTAL", "SUM_PAYMENT_TOTAL"), New System.Data.Common.DataColumnMapping("SUM_CHARGES_TOTAL", "SUM_CHARGES_TOTAL"), New System.Data.Common.DataColumnMapping("SUM_CHARGES_BASE", "SUM_CHARGES_BASE"), New System.Data.Common.DataColumnMapping("SUM_CHARGES_TAX", "SUM_CHARGES_TAX")})})
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = resources.GetString("OleDbCommand1.CommandText")
        Me.OleDbCommand1.Connection = Me.oConnTowAdmin
        '
        'DA_DSP_Queue_All
        '
        Me.DA_DSP_Queue_All.DeleteCommand = Me.OleDbDeleteCommand9
        Me.DA_DSP_Queue_All.InsertCommand = Me.OleDbInsertCommand9
        Me.DA_DSP_Queue_All.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_DSP_Queue_All.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DISPATCH", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"), New System.Data.Common.DataColumnMapping("CALL_TIME", "CALL_TIME"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("CURRENT_STATUS", "CURRENT_STATUS"), New System.Data.Common.DataColumnMapping("DISPATCH_COMPLETE", "DISPATCH_COMPLETE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_TIME_ACTUAL", "DROP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("DROP_TIME_ESTIMATED", "DROP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("ESTIMATED_TRANSIT_TIME", "ESTIMATED_TRANSIT_TIME"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ACTUAL", "PICKUP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ESTIMATED", "PICKUP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_REQUESTED", "PICKUP_TIME_REQUESTED"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_CURRENT", "QUEUE_ORDER_CURRENT"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_NEW", "QUEUE_ORDER_NEW"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("ACCT_REFERENCE", "ACCT_REFERENCE"), New System.Data.Common.DataColumnMapping("DEPT_RECORD", "DEPT_RECORD"), New System.Data.Common.DataColumnMapping("PD_CODE", "PD_CODE"), New System.Data.Common.DataColumnMapping("REASON_CODE", "REASON_CODE"), New System.Data.Common.DataColumnMapping("ZONE_NUMBER", "ZONE_NUMBER")})})
        Me.DA_DSP_Queue_All.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM tbl_DISPATCH WHERE (CALL_NUMBER = ?)"
        Me.OleDbDeleteCommand9.Connection = Me.oConnTowAdmin
        Me.OleDbDeleteCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = resources.GetString("OleDbInsertCommand9.CommandText")
        Me.OleDbInsertCommand9.Connection = Me.oConnTowAdmin
        Me.OleDbInsertCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, "ESTIMATED_TRANSIT_TIME"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, "EXTRA_MILES"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, "EXTRA_MILES_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_CURRENT"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_NEW"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "TOTAL_DISTANCE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER")})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = resources.GetString("OleDbSelectCommand8.CommandText")
        Me.OleDbSelectCommand8.Connection = Me.oConnTowAdmin
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = resources.GetString("OleDbUpdateCommand9.CommandText")
        Me.OleDbUpdateCommand9.Connection = Me.oConnTowAdmin
        Me.OleDbUpdateCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, "ESTIMATED_TRANSIT_TIME"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, "EXTRA_MILES"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, "EXTRA_MILES_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_CURRENT"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_NEW"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "TOTAL_DISTANCE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_DISPATCH_Find
        '
        Me.DA_tbl_DISPATCH_Find.DeleteCommand = Me.OleDbDeleteCommand10
        Me.DA_tbl_DISPATCH_Find.InsertCommand = Me.OleDbInsertCommand10
        Me.DA_tbl_DISPATCH_Find.SelectCommand = Me.OleDbSelectCommand9
    End Sub

#End Region

End Class
