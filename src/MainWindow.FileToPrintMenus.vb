Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.DA_Impound_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_IMPOUND_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"), New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("AGENT_NAME", "AGENT_NAME"), New System.Data.Common.DataColumnMapping("AUCTION_DATE", "AUCTION_DATE"), New System.Data.Common.DataColumnMapping("AUCTION_NAME", "AUCTION_NAME"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_PHONE", "AUCTION_NAME_PHONE"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), New System.Data.Common.DataColumnMapping("HOLD_TIME", "HOLD_TIME"), New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC", "IMPOUND_LOC"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ST_ADD", "IMPOUND_LOC_ST_ADD"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_CITY", "IMPOUND_LOC_CITY"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_STATE", "IMPOUND_LOC_STATE"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ZIP", "IMPOUND_LOC_ZIP"), New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"), New System.Data.Common.DataColumnMapping("INCIDENT_NUMBER", "INCIDENT_NUMBER"), New System.Data.Common.DataColumnMapping("INFRACTION_NUMBER", "INFRACTION_NUMBER"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("LO_ADDRESS", "LO_ADDRESS"), New System.Data.Common.DataColumnMapping("LO_CITY", "LO_CITY"), New System.Data.Common.DataColumnMapping("LO_NAME", "LO_NAME"), New System.Data.Common.DataColumnMapping("LO_PHONE", "LO_PHONE"), New System.Data.Common.DataColumnMapping("LO_STATE", "LO_STATE"), New System.Data.Common.DataColumnMapping("LO_ZIP", "LO_ZIP"), New System.Data.Common.DataColumnMapping("NO_STORAGE_LIMIT", "NO_STORAGE_LIMIT"), New System.Data.Common.DataColumnMapping("OFFICER_BADGE", "OFFICER_BADGE"), New System.Data.Common.DataColumnMapping("OFFICER_NAME", "OFFICER_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_DEPOSIT", "PAYMENT_DEPOSIT"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"), New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"), New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI"), New System.Data.Common.DataColumnMapping("PRIVATE_TOW", "PRIVATE_TOW"), New System.Data.Common.DataColumnMapping("RELEASE_DATE", "RELEASE_DATE"), New System.Data.Common.DataColumnMapping("RELEASE_NAME", "RELEASE_NAME"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_PHONE", "RELEASE_NAME_PHONE"), New System.Data.Common.DataColumnMapping("REMOVE_INVENTORY", "REMOVE_INVENTORY"), New System.Data.Common.DataColumnMapping("REMOVE_STORAGE", "REMOVE_STORAGE"), New System.Data.Common.DataColumnMapping("RFI", "RFI"), New System.Data.Common.DataColumnMapping("RO_ADDRESS", "RO_ADDRESS"), New System.Data.Common.DataColumnMapping("RO_CITY", "RO_CITY"), New System.Data.Common.DataColumnMapping("RO_NAME", "RO_NAME"), New System.Data.Common.DataColumnMapping("RO_PHONE", "RO_PHONE"), New System.Data.Common.DataColumnMapping("RO_STATE", "RO_STATE"), New System.Data.Common.DataColumnMapping("RO_ZIP", "RO_ZIP"), New System.Data.Common.DataColumnMapping("SO_ADDRESS", "SO_ADDRESS"), New System.Data.Common.DataColumnMapping("SO_CITY", "SO_CITY"), New System.Data.Common.DataColumnMapping("SO_NAME", "SO_NAME"), New System.Data.Common.DataColumnMapping("SO_PHONE", "SO_PHONE"), New System.Data.Common.DataColumnMapping("SO_STATE", "SO_STATE"), New System.Data.Common.DataColumnMapping("SO_ZIP", "SO_ZIP"), New System.Data.Common.DataColumnMapping("STORAGE_LOT", "STORAGE_LOT"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_FLAT", "AGENCY_FLAT")})})
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.oConnTowAdmin
        Me.oConnTowAdmin.ConnectionString = resources.GetString("oConnTowAdmin.ConnectionString")
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuView, Me.mnuConfiguration, Me.mnuPrint, Me.mnuBilling, Me.mnuTools, Me.mnuFinancial, Me.mnuAdministration})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuArchiveDB, Me.mnuTestMode, Me.mnuUpdate, Me.mnuDBUpdate, Me.MenuItem1, Me.mnuArchive, Me.mnuBackup, Me.mnuRestore, Me.mnuVerifyDatabase, Me.MenuItem2, Me.mnuExit})
        Me.mnuFile.Text = "File"
        '
        'mnuArchiveDB
        '
        Me.mnuArchiveDB.Index = 0
        Me.mnuArchiveDB.Text = "Connect to Archive Database"
        '
        'mnuTestMode
        '
        Me.mnuTestMode.Index = 1
        Me.mnuTestMode.Text = "Enable Test Mode"
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Enabled = False
        Me.mnuUpdate.Index = 2
        Me.mnuUpdate.Text = "Update Database..."
        Me.mnuUpdate.Visible = False
        '
        'mnuDBUpdate
        '
        Me.mnuDBUpdate.Enabled = False
        Me.mnuDBUpdate.Index = 3
        Me.mnuDBUpdate.Text = "Program Updates"
        Me.mnuDBUpdate.Visible = False
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        Me.MenuItem1.Text = "-"
        '
        'mnuArchive
        '
        Me.mnuArchive.Index = 5
        Me.mnuArchive.Text = "Archive Data Screen"
        '
        'mnuBackup
        '
        Me.mnuBackup.Index = 6
        Me.mnuBackup.Text = "Backup Database..."
        '
        'mnuRestore
        '
        Me.mnuRestore.Index = 7
        Me.mnuRestore.Text = "Restore Database..."
        '
        'mnuVerifyDatabase
        '
        Me.mnuVerifyDatabase.Index = 8
        Me.mnuVerifyDatabase.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuVerifyDatabaseL1, Me.mnuVerifyDatabaseL2, Me.mnuVerifyDatabaseL3, Me.mnuVerifyDatabaseL4})
        Me.mnuVerifyDatabase.Text = "Verify Database"
        '
        'mnuVerifyDatabaseL1
        '
        Me.mnuVerifyDatabaseL1.Index = 0
        Me.mnuVerifyDatabaseL1.Text = "Verify Level 1"
        '
        'mnuVerifyDatabaseL2
        '
        Me.mnuVerifyDatabaseL2.Index = 1
        Me.mnuVerifyDatabaseL2.Text = "Verify Level 2"
        '
        'mnuVerifyDatabaseL3
        '
        Me.mnuVerifyDatabaseL3.Index = 2
        Me.mnuVerifyDatabaseL3.Text = "Verify Level 3"
        Me.mnuVerifyDatabaseL3.Visible = False
        '
        'mnuVerifyDatabaseL4
        '
        Me.mnuVerifyDatabaseL4.Index = 3
        Me.mnuVerifyDatabaseL4.Text = "Verify Level 4"
        Me.mnuVerifyDatabaseL4.Visible = False
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 9
        Me.MenuItem2.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 10
        Me.mnuExit.Text = "Exit Tow Administrator"
        '
        'mnuView
        '
        Me.mnuView.Index = 1
        Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLienManagement, Me.MenuItem19, Me.mnuNewDispatch, Me.mnuNewImpound, Me.mnuNewTransport, Me.MenuItem65, Me.mnuMainMenu, Me.mnuInventory, Me.mnuImpound, Me.mnuTransport, Me.mnuDispatch, Me.mnuResources})
        Me.mnuView.Text = "View"
        '
        'mnuLienManagement
        '
        Me.mnuLienManagement.Index = 0
        Me.mnuLienManagement.Text = "Lien Management Console"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 1
        Me.MenuItem19.Text = "-"
        '
        'mnuNewDispatch
        '
        Me.mnuNewDispatch.Index = 2
        Me.mnuNewDispatch.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.mnuNewDispatch.Text = "New Dispatch Calll"
        '
        'mnuNewImpound
        '
        Me.mnuNewImpound.Index = 3
        Me.mnuNewImpound.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.mnuNewImpound.Text = "New Impound Invoice"
        '
        'mnuNewTransport
        '
        Me.mnuNewTransport.Index = 4
        Me.mnuNewTransport.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.mnuNewTransport.Text = "New Standard Tow Invoice"
        '
        'MenuItem65
        '
        Me.MenuItem65.Index = 5
        Me.MenuItem65.Text = "-"
        '
        'mnuMainMenu
        '
        Me.mnuMainMenu.Index = 6
        Me.mnuMainMenu.Text = "Main Menu"
        '
        'mnuInventory
        '
        Me.mnuInventory.Index = 7
        Me.mnuInventory.Text = "Inventory"
        '
        'mnuImpound
        '
        Me.mnuImpound.Index = 8
        Me.mnuImpound.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuImpoundDetails, Me.mnuImpoundSearch})
        Me.mnuImpound.Text = "Impound"
        '
        'mnuImpoundDetails
        '
        Me.mnuImpoundDetails.Index = 0
        Me.mnuImpoundDetails.Text = "Impound Details"
        '
        'mnuImpoundSearch
        '
        Me.mnuImpoundSearch.Index = 1
        Me.mnuImpoundSearch.Text = "Impound Search"
        '
        'mnuTransport
        '
        Me.mnuTransport.Index = 9
        Me.mnuTransport.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTransportDetails, Me.mnuTransportSearch})
        Me.mnuTransport.Text = "Standard Tow"
        '
        'mnuTransportDetails
        '
        Me.mnuTransportDetails.Index = 0
        Me.mnuTransportDetails.Text = "Standard Tow Details"
        '
        'mnuTransportSearch
        '
        Me.mnuTransportSearch.Index = 1
        Me.mnuTransportSearch.Text = "Standard Tow Search"
        '
        'mnuDispatch
        '
        Me.mnuDispatch.Index = 10
        Me.mnuDispatch.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDispatchSummary, Me.mnuDispatchDetails, Me.mnuDispatchSearch})
        Me.mnuDispatch.Text = "Dispatch"
        '
        'mnuDispatchSummary
        '
        Me.mnuDispatchSummary.Index = 0
        Me.mnuDispatchSummary.Text = "Dispatch Summary"
        '
        'mnuDispatchDetails
        '
        Me.mnuDispatchDetails.Index = 1
        Me.mnuDispatchDetails.Text = "Dispatch Details"
        '
        'mnuDispatchSearch
        '
        Me.mnuDispatchSearch.Index = 2
        Me.mnuDispatchSearch.Text = "Dispatch Search"
        '
        'mnuResources
        '
        Me.mnuResources.Index = 11
        Me.mnuResources.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCalendar, Me.mnuInternet})
        Me.mnuResources.Text = "Resources"
        '
        'mnuCalendar
        '
        Me.mnuCalendar.Index = 0
        Me.mnuCalendar.Text = "Calendar"
        '
        'mnuInternet
        '
        Me.mnuInternet.Index = 1
        Me.mnuInternet.Text = "Internet"
        '
        'mnuConfiguration
        '
        Me.mnuConfiguration.Index = 2
        Me.mnuConfiguration.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuConfigurationManager, Me.mnuAccountManager, Me.mnuPropertyManager, Me.MenuItem4, Me.mnuChargesInfo, Me.mnuReportingCodes, Me.MenuItem3, Me.mnuTemplateManager, Me.mnuPrintSet, Me.mnuPrintConfiguration, Me.MenuItem5, Me.mnuConfigurationWizard})
        Me.mnuConfiguration.Text = "Configuration"
        '
        'mnuConfigurationManager
        '
        Me.mnuConfigurationManager.Index = 0
        Me.mnuConfigurationManager.Text = "Configuration Manager"
        '
        'mnuAccountManager
        '
        Me.mnuAccountManager.Index = 1
        Me.mnuAccountManager.Text = "Customer Account Manager"
        '
        'mnuPropertyManager
        '
        Me.mnuPropertyManager.Index = 2
        Me.mnuPropertyManager.Text = "Property Account Manager"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "-"
        '
        'mnuChargesInfo
        '
        Me.mnuChargesInfo.Index = 4
        Me.mnuChargesInfo.Text = "Miscellaneous Charges"
        '
        'mnuReportingCodes
        '
        Me.mnuReportingCodes.Index = 5
        Me.mnuReportingCodes.Text = "Commission Rates and Reporting Codes"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 6
        Me.MenuItem3.Text = "-"
        '
        'mnuTemplateManager
        '
        Me.mnuTemplateManager.Index = 7
        Me.mnuTemplateManager.Text = "Template Manager"
        '
        'mnuPrintSet
        '
        Me.mnuPrintSet.Index = 8
        Me.mnuPrintSet.Text = "Print Set Manager"
        '
        'mnuPrintConfiguration
        '
        Me.mnuPrintConfiguration.Index = 9
        Me.mnuPrintConfiguration.Text = "Printer Configuration"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 10
        Me.MenuItem5.Text = "-"
        '
        'mnuConfigurationWizard
        '
        Me.mnuConfigurationWizard.Index = 11
        Me.mnuConfigurationWizard.Text = "Launch Configuration Wizard"
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 3
        Me.mnuPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintManager, Me.mnuPrintCertificateofMailing, Me.MenuItem25, Me.mnuStateNotices, Me.mnuGeneralNotices, Me.MenuItem6, Me.mnuEnvelopesWRA, Me.mnuEnvelopesWoRA, Me.mnuLabel, Me.MenuItem27, Me.mnuInvoiceSummary, Me.mnuPrintInventory, Me.MenuItem34, Me.mnuAdditionalForms, Me.mnuXFaxReportIMP, Me.mnuXRenew})
        Me.mnuPrint.Text = "Print"
        '
        'mnuPrintManager
        '
        Me.mnuPrintManager.Index = 0
        Me.mnuPrintManager.Text = "Print Manager"
        '
        'mnuPrintCertificateofMailing
        '
        Me.mnuPrintCertificateofMailing.Index = 1
        Me.mnuPrintCertificateofMailing.Text = "Certificate of Mailing"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 2
        Me.MenuItem25.Text = "-"
        '
        'mnuStateNotices
        '
        Me.mnuStateNotices.Index = 3
        Me.mnuStateNotices.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWAImpoundFormsPrint, Me.mnuWAImpoundForms, Me.mnuCAImpoundFormsPrint, Me.mnuCAImpoundForms, Me.mnuINImpoundFormsPrint, Me.mnuINImpoundForms, Me.mnuIAImpoundFormsPrint, Me.mnuIAImpoundForms, Me.mnuLAImpoundFormsPrint, Me.mnuLAImpoundForms, Me.mnuORImpoundFormsPrint, Me.mnuORImpoundForms})
        Me.mnuStateNotices.Text = "State Notices and Forms"
        '
        'mnuWAImpoundFormsPrint
        '
        Me.mnuWAImpoundFormsPrint.Index = 0
        Me.mnuWAImpoundFormsPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAllNOIPrint, Me.mnuAllNOCASPrint, Me.MenuItem43, Me.mnuPrintAVR, Me.MenuItem16, Me.mnuNOVIPrint, Me.mnuNOCASPrint, Me.mnuNORORPrint, Me.mnuIVHRPrint, Me.mnuUVIRPrintroot, Me.mnuROSFPrint, Me.mnuRTTOML, Me.mnuRTTOIL, Me.mnuWSPRF, Me.mnuPBSRPrint, Me.mnuRC4MPrint, Me.mnuAVBidPrint})
        Me.mnuWAImpoundFormsPrint.Text = "Print Washington State Impound Forms"
        '
        'mnuAllNOIPrint
        '
        Me.mnuAllNOIPrint.Index = 0
        Me.mnuAllNOIPrint.Text = "All Notice of Vehicle Impound Reports Due"
        '
        'mnuAllNOCASPrint
        '
        Me.mnuAllNOCASPrint.Index = 1
        Me.mnuAllNOCASPrint.Text = "All Notice of Custody and Sale Reports Due"
        '
        'MenuItem43
        '
        Me.MenuItem43.Index = 2
        Me.MenuItem43.Text = "-"
        '
        'mnuPrintAVR
        '
        Me.mnuPrintAVR.Index = 3
        Me.mnuPrintAVR.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAllAVRPrint, Me.mnuAllAVRInfoPrint, Me.mnuAllAVRInfoPrintLaser, Me.MenuItem15, Me.mnuAllAVRPrintAdvance, Me.MenuItem20, Me.mnuAVRPrint, Me.mnuAVRPrintNoLien, Me.mnuAVRInfoPrint, Me.mnuAVRInfoPrintLaser})
        Me.mnuPrintAVR.Text = "Print Abandoned Vehicle Report"
        '
        'mnuAllAVRPrint
        '
        Me.mnuAllAVRPrint.Index = 0
        Me.mnuAllAVRPrint.Text = "All Abandoned Vehicle Reports Due"
        '
        'mnuAllAVRInfoPrint
        '
        Me.mnuAllAVRInfoPrint.Index = 1
        Me.mnuAllAVRInfoPrint.Text = "All Abandoned Vehicle Reports Due - Info Only (Impact)"
        Me.mnuAllAVRInfoPrint.Visible = False
        '
        'mnuAllAVRInfoPrintLaser
        '
        Me.mnuAllAVRInfoPrintLaser.Index = 2
        Me.mnuAllAVRInfoPrintLaser.Text = "All Abandoned Vehicle Reports Due - Info Only (Ink/Laser)"
        Me.mnuAllAVRInfoPrintLaser.Visible = False
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 3
        Me.MenuItem15.Text = "-"
        Me.MenuItem15.Visible = False
        '
        'mnuAllAVRPrintAdvance
        '
        Me.mnuAllAVRPrintAdvance.Index = 4
        Me.mnuAllAVRPrintAdvance.Text = "All Abandoned Vehicle Reports Due - Advance"
        Me.mnuAllAVRPrintAdvance.Visible = False
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 5
        Me.MenuItem20.Text = "-"
        '
        'mnuAVRPrint
        '
        Me.mnuAVRPrint.Index = 6
        Me.mnuAVRPrint.Text = "Abandoned Vehicle Report"
        '
        'mnuAVRPrintNoLien
        '
        Me.mnuAVRPrintNoLien.Index = 7
        Me.mnuAVRPrintNoLien.Text = "Abandoned Vehicle Report - No Lien Amount"
        '
        'mnuAVRInfoPrint
        '
        Me.mnuAVRInfoPrint.Index = 8
        Me.mnuAVRInfoPrint.Text = "Abandoned Vehicle Report - Info Only (Impact)"
        Me.mnuAVRInfoPrint.Visible = False
        '
        'mnuAVRInfoPrintLaser
        '
        Me.mnuAVRInfoPrintLaser.Index = 9
        Me.mnuAVRInfoPrintLaser.Text = "Abandoned Vehicle Report - Info Only (Ink/Laser)"
        Me.mnuAVRInfoPrintLaser.Visible = False
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 4
        Me.MenuItem16.Text = "-"
        '
        'mnuNOVIPrint
        '
        Me.mnuNOVIPrint.Index = 5
        Me.mnuNOVIPrint.Text = "Notice of Vehicle Impound"
        '
        'mnuNOCASPrint
        '
        Me.mnuNOCASPrint.Index = 6
        Me.mnuNOCASPrint.Text = "Notice of Custody and Sale"
        '
        'mnuNORORPrint
        '
        Me.mnuNORORPrint.Index = 7
        Me.mnuNORORPrint.Text = "Notice of Right of Redemption"
        '
        'mnuIVHRPrint
        '
        Me.mnuIVHRPrint.Index = 8
        Me.mnuIVHRPrint.Text = "Impounded Vehicle Hearing Request"
        '
        'mnuUVIRPrintroot
        '
        Me.mnuUVIRPrintroot.Index = 9
        Me.mnuUVIRPrintroot.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuUVIRPrint, Me.mnuUVIRPrint_WOA})
        Me.mnuUVIRPrintroot.Text = "Unauthorized Vehicle Impoundment Report"
        '
        'mnuUVIRPrint
        '
        Me.mnuUVIRPrint.Index = 0
        Me.mnuUVIRPrint.Text = "UVIR with Address"
        '
        'mnuUVIRPrint_WOA
        '
        Me.mnuUVIRPrint_WOA.Index = 1
        Me.mnuUVIRPrint_WOA.Text = "UVIR without Address"
        '
        'mnuROSFPrint
        '
        Me.mnuROSFPrint.Index = 10
        Me.mnuROSFPrint.Text = "Report of Surplus Funds"
        '
        'mnuRTTOML
        '
        Me.mnuRTTOML.Index = 11
        Me.mnuRTTOML.Text = "RTTO Master Log"
        '
        'mnuRTTOIL
        '
        Me.mnuRTTOIL.Index = 12
        Me.mnuRTTOIL.Text = "RTTO Invoice Log"
        '
        'mnuWSPRF
        '
        Me.mnuWSPRF.Index = 13
        Me.mnuWSPRF.Text = "WSP Release Forms"
        '
        'mnuPBSRPrint
        '
        Me.mnuPBSRPrint.Index = 14
        Me.mnuPBSRPrint.Text = "Personal Belongings Storage Request"
        '
        'mnuRC4MPrint
        '
        Me.mnuRC4MPrint.Index = 15
        Me.mnuRC4MPrint.Text = "Non-Registered Owner Redemption Claim"
        '
        'mnuAVBidPrint
        '
        Me.mnuAVBidPrint.Index = 16
        Me.mnuAVBidPrint.Text = "Abandoned Vehicle Bid"
        '
        'mnuWAImpoundForms
        '
        Me.mnuWAImpoundForms.Index = 1
        Me.mnuWAImpoundForms.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAllNOI, Me.mnuAllNOCAS, Me.MenuItem7, Me.mnuViewAVR, Me.MenuItem17, Me.mnuNOVI, Me.mnuNOCAS, Me.mnuNOROR, Me.mnuIVHR, Me.mnuUVIRroot, Me.mnuROSF, Me.mnuPBSR, Me.mnuRC4M, Me.mnuAVBid})
        Me.mnuWAImpoundForms.Text = "View Washington State Impound Forms"
        '
        'mnuAllNOI
        '
        Me.mnuAllNOI.Index = 0
        Me.mnuAllNOI.Text = "All Notice of Vehicle Impound Reports Due"
        '
        'mnuAllNOCAS
        '
        Me.mnuAllNOCAS.Index = 1
        Me.mnuAllNOCAS.Text = "All Notice of Custody and Sale Reports Due"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "-"
        '
        'mnuViewAVR
        '
        Me.mnuViewAVR.Index = 3
        Me.mnuViewAVR.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAllAVR, Me.mnuAllAVRInfo, Me.mnuAllAVRInfoLaser, Me.MenuItem18, Me.mnuAllAVRAdvance, Me.MenuItem22, Me.mnuAVR, Me.mnuAVRNoLien, Me.mnuAVRInfo, Me.mnuAVRInfoLaser})
        Me.mnuViewAVR.Text = "View Abandoned Vehicle Report"
        '
        'mnuAllAVR
        '
        Me.mnuAllAVR.Index = 0
        Me.mnuAllAVR.Text = "All Abandoned Vehicle Reports Due"
        '
        'mnuAllAVRInfo
        '
        Me.mnuAllAVRInfo.Index = 1
        Me.mnuAllAVRInfo.Text = "All Abandoned Vehicle Reports Due - Info Only (Impact)"
        Me.mnuAllAVRInfo.Visible = False
        '
        'mnuAllAVRInfoLaser
        '
        Me.mnuAllAVRInfoLaser.Index = 2
        Me.mnuAllAVRInfoLaser.Text = "All Abandoned Vehicle Reports Due - Info Only (Ink/Laser)"
        Me.mnuAllAVRInfoLaser.Visible = False
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 3
        Me.MenuItem18.Text = "-"
        Me.MenuItem18.Visible = False
        '
        'mnuAllAVRAdvance
        '
        Me.mnuAllAVRAdvance.Index = 4
        Me.mnuAllAVRAdvance.Text = "All Abandoned Vehicle Reports Due - Advance"
        Me.mnuAllAVRAdvance.Visible = False
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 5
        Me.MenuItem22.Text = "-"
        '
        'mnuAVR
        '
        Me.mnuAVR.Index = 6
        Me.mnuAVR.Text = "Abandoned Vehicle Report"
        '
        'mnuAVRNoLien
        '
        Me.mnuAVRNoLien.Index = 7
        Me.mnuAVRNoLien.Text = "Abandoned Vehicle Report - No Lien Amount"
        '
        'mnuAVRInfo
        '
        Me.mnuAVRInfo.Index = 8
        Me.mnuAVRInfo.Text = "Abandoned Vehicle Report - Info Only (Impact)"
        Me.mnuAVRInfo.Visible = False
        '
        'mnuAVRInfoLaser
        '
        Me.mnuAVRInfoLaser.Index = 9
        Me.mnuAVRInfoLaser.Text = "Abandoned Vehicle Report - Info Only (Ink/Laser)"
        Me.mnuAVRInfoLaser.Visible = False
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 4
        Me.MenuItem17.Text = "-"
        '
        'mnuNOVI
        '
        Me.mnuNOVI.Index = 5
        Me.mnuNOVI.Text = "Notice of Vehicle Impound"
        '
        'mnuNOCAS
        '
        Me.mnuNOCAS.Index = 6
        Me.mnuNOCAS.Text = "Notice of Custody and Sale"
        '
        'mnuNOROR
        '
        Me.mnuNOROR.Index = 7
        Me.mnuNOROR.Text = "Notice of Right of Redemption"
        '
        'mnuIVHR
        '
        Me.mnuIVHR.Index = 8
        Me.mnuIVHR.Text = "Impounded Vehicle Hearing Request"
        '
        'mnuUVIRroot
        '
        Me.mnuUVIRroot.Index = 9
        Me.mnuUVIRroot.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuUVIR, Me.mnuUVIR_WOA})
        Me.mnuUVIRroot.Text = "Unauthorized Vehicle Impoundment Report"
        '
        'mnuUVIR
        '
        Me.mnuUVIR.Index = 0
        Me.mnuUVIR.Text = "UVIR with Address"
        '
        'mnuUVIR_WOA
        '
        Me.mnuUVIR_WOA.Index = 1
        Me.mnuUVIR_WOA.Text = "UVIR without Address"
        '
        'mnuROSF
        '
        Me.mnuROSF.Index = 10
        Me.mnuROSF.Text = "Report of Surplus Funds"
        '
        'mnuPBSR
        '
        Me.mnuPBSR.Index = 11
        Me.mnuPBSR.Text = "Personal Belongings Storage Request"
        '
        'mnuRC4M
        '
        Me.mnuRC4M.Index = 12
        Me.mnuRC4M.Text = "Non-Registered Owner Redemption Claim"
        '
        'mnuAVBid
        '
        Me.mnuAVBid.Index = 13
        Me.mnuAVBid.Text = "Abandoned Vehicle Bid"
        '
        'mnuCAImpoundFormsPrint
        '
        Me.mnuCAImpoundFormsPrint.Index = 2
        Me.mnuCAImpoundFormsPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCAWarrantyPrint, Me.mnuCARemovalNoticePrint, Me.mnuCATowingFeesAccessNoticePrint, Me.mnuINF1126Print, Me.mnuINF70Print, Me.mnuREG168Print, Me.mnuREG168APrint, Me.mnuREG256Print, Me.mnuREG262Print, Me.mnuREG280Print, Me.mnuREG656Print, Me.mnuREG656PrintPH, Me.mnuREG659Print, Me.mnuREGPrint668, Me.mnuREG684Print, Me.mnuREG686Print, Me.mnuCAReleasePrint, Me.mnuCAReleaseDataPrint})
        Me.mnuCAImpoundFormsPrint.Text = "Print California State Lien Forms"
        '
        'mnuCAWarrantyPrint
        '
        Me.mnuCAWarrantyPrint.Index = 0
        Me.mnuCAWarrantyPrint.Text = "Seller's Warranty"
        '
        'mnuCARemovalNoticePrint
        '
        Me.mnuCARemovalNoticePrint.Index = 1
        Me.mnuCARemovalNoticePrint.Text = "Notice of Removal and Billing"
        '
        'mnuCATowingFeesAccessNoticePrint
        '
        Me.mnuCATowingFeesAccessNoticePrint.Index = 2
        Me.mnuCATowingFeesAccessNoticePrint.Text = "Towing Fees and Access Notice"
        '
        'mnuINF1126Print
        '
        Me.mnuINF1126Print.Index = 3
        Me.mnuINF1126Print.Text = "INF 1126"
        '
        'mnuINF70Print
        '
        Me.mnuINF70Print.Index = 4
        Me.mnuINF70Print.Text = "INF 70"
        '
        'mnuREG168Print
        '
        Me.mnuREG168Print.Index = 5
        Me.mnuREG168Print.Text = "REG 168"
        '
        'mnuREG168APrint
        '
        Me.mnuREG168APrint.Index = 6
        Me.mnuREG168APrint.Text = "REG 168A"
        '
        'mnuREG256Print
        '
        Me.mnuREG256Print.Index = 7
        Me.mnuREG256Print.Text = "REG 256"
        '
        'mnuREG262Print
        '
        Me.mnuREG262Print.Index = 8
        Me.mnuREG262Print.Text = "REG 262 (Info Only)"
        '
        'mnuREG280Print
        '
        Me.mnuREG280Print.Index = 9
        Me.mnuREG280Print.Text = "REG 280"
        '
        'mnuREG656Print
        '
        Me.mnuREG656Print.Index = 10
        Me.mnuREG656Print.Text = "REG 656"
        '
        'mnuREG656PrintPH
        '
        Me.mnuREG656PrintPH.Index = 11
        Me.mnuREG656PrintPH.Text = "REG 656 Post Hold"
        '
        'mnuREG659Print
        '
        Me.mnuREG659Print.Index = 12
        Me.mnuREG659Print.Text = "REG 659"
        '
        'mnuREGPrint668
        '
        Me.mnuREGPrint668.Index = 13
        Me.mnuREGPrint668.Text = "REG 668"
        '
        'mnuREG684Print
        '
        Me.mnuREG684Print.Index = 14
        Me.mnuREG684Print.Text = "REG 684"
        '
        'mnuREG686Print
        '
        Me.mnuREG686Print.Index = 15
        Me.mnuREG686Print.Text = "REG 686"
        '
        'mnuCAReleasePrint
        '
        Me.mnuCAReleasePrint.Index = 16
        Me.mnuCAReleasePrint.Text = "Transfer and Release of Liability"
        '
        'mnuCAReleaseDataPrint
        '
        Me.mnuCAReleaseDataPrint.Index = 17
        Me.mnuCAReleaseDataPrint.Text = "Transfer and Release of Liability (Info Only)"
        '
        'mnuCAImpoundForms
        '
        Me.mnuCAImpoundForms.Index = 3
        Me.mnuCAImpoundForms.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCAWarranty, Me.mnuCARemovalNotice, Me.mnuCATowingFeesAccessNotice, Me.mnuINF1126, Me.mnuINF70, Me.mnuREG168, Me.mnuREG168A, Me.mnuREG256, Me.mnuREG262, Me.mnuREG280, Me.mnuREG656, Me.mnuREG656PH, Me.mnuREG659, Me.mnuREG668, Me.mnuREG684, Me.mnuREG686, Me.mnuCARelease, Me.mnuCAReleaseData})
        Me.mnuCAImpoundForms.Text = "View California State Lien Forms"
        '
        'mnuCAWarranty
        '
        Me.mnuCAWarranty.Index = 0
        Me.mnuCAWarranty.Text = "Seller's Warranty"
        '
        'mnuCARemovalNotice
        '
        Me.mnuCARemovalNotice.Index = 1
        Me.mnuCARemovalNotice.Text = "Notice of Removal and Billing"
        '
        'mnuCATowingFeesAccessNotice
        '
        Me.mnuCATowingFeesAccessNotice.Index = 2
        Me.mnuCATowingFeesAccessNotice.Text = "Towing Fees and Access Notice"
        '
        'mnuINF1126
        '
        Me.mnuINF1126.Index = 3
        Me.mnuINF1126.Text = "INF 1126"
        '
        'mnuINF70
        '
        Me.mnuINF70.Index = 4
        Me.mnuINF70.Text = "INF 70"
        '
        'mnuREG168
        '
        Me.mnuREG168.Index = 5
        Me.mnuREG168.Text = "REG 168"
        '
        'mnuREG168A
        '
        Me.mnuREG168A.Index = 6
        Me.mnuREG168A.Text = "REG 168A"
        '
        'mnuREG256
        '
        Me.mnuREG256.Index = 7
        Me.mnuREG256.Text = "REG 256"
        '
        'mnuREG262
        '
        Me.mnuREG262.Index = 8
        Me.mnuREG262.Text = "REG 262 (Info Only)"
        '
        'mnuREG280
        '
        Me.mnuREG280.Index = 9
        Me.mnuREG280.Text = "REG 280"
        '
        'mnuREG656
        '
        Me.mnuREG656.Index = 10
        Me.mnuREG656.Text = "REG 656"
        '
        'mnuREG656PH
        '
        Me.mnuREG656PH.Index = 11
        Me.mnuREG656PH.Text = "REG 656 Post Hold"
        '
        'mnuREG659
        '
        Me.mnuREG659.Index = 12
        Me.mnuREG659.Text = "REG 659"
        '
        'mnuREG668
        '
        Me.mnuREG668.Index = 13
        Me.mnuREG668.Text = "REG 668"
        '
        'mnuREG684
        '
        Me.mnuREG684.Index = 14
        Me.mnuREG684.Text = "REG 684"
        '
        'mnuREG686
        '
        Me.mnuREG686.Index = 15
        Me.mnuREG686.Text = "REG 686"
        '
        'mnuCARelease
        '
        Me.mnuCARelease.Index = 16
        Me.mnuCARelease.Text = "Transfer and Release of Liability"
        '
        'mnuCAReleaseData
        '
        Me.mnuCAReleaseData.Index = 17
        Me.mnuCAReleaseData.Text = "Transfer and Release of Liability (Info Only)"
        '
        'mnuINImpoundFormsPrint
        '
        Me.mnuINImpoundFormsPrint.Index = 4
        Me.mnuINImpoundFormsPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuINImpoundNoticePrintRO, Me.mnuINImpoundNoticePrintLO, Me.mnuINImpoundNoticePrintBlank, Me.MenuItem44, Me.mnuINAuctionNoticePrintRO, Me.mnuINAuctionNoticePrintLO, Me.mnuINAuctionNoticePrintBlank, Me.MenuItem45, Me.mnuINFormOPrint, Me.mnuINAffidavitPrint})
        Me.mnuINImpoundFormsPrint.Text = "Print Indiana State Impound Forms"
        '
        'mnuINImpoundNoticePrintRO
        '
        Me.mnuINImpoundNoticePrintRO.Index = 0
        Me.mnuINImpoundNoticePrintRO.Text = "Print Impound Notice - To RO"
        '
        'mnuINImpoundNoticePrintLO
        '
        Me.mnuINImpoundNoticePrintLO.Index = 1
        Me.mnuINImpoundNoticePrintLO.Text = "Print Impound Notice - To LO"
        '
        'mnuINImpoundNoticePrintBlank
        '
        Me.mnuINImpoundNoticePrintBlank.Index = 2
        Me.mnuINImpoundNoticePrintBlank.Text = "Print Impound Notice - Blank"
        '
        'MenuItem44
        '
        Me.MenuItem44.Index = 3
        Me.MenuItem44.Text = "-"
        '
        'mnuINAuctionNoticePrintRO
        '
        Me.mnuINAuctionNoticePrintRO.Index = 4
        Me.mnuINAuctionNoticePrintRO.Text = "Print Auction Notice - To RO"
        '
        'mnuINAuctionNoticePrintLO
        '
        Me.mnuINAuctionNoticePrintLO.Index = 5
        Me.mnuINAuctionNoticePrintLO.Text = "Print Auction Notice - To LO"
        '
        'mnuINAuctionNoticePrintBlank
        '
        Me.mnuINAuctionNoticePrintBlank.Index = 6
        Me.mnuINAuctionNoticePrintBlank.Text = "Print Auction Notice - Blank"
        '
        'MenuItem45
        '
        Me.MenuItem45.Index = 7
        Me.MenuItem45.Text = "-"
        Me.MenuItem45.Visible = False
        '
        'mnuINFormOPrint
        '
        Me.mnuINFormOPrint.Enabled = False
        Me.mnuINFormOPrint.Index = 8
        Me.mnuINFormOPrint.Text = "Print Sales Certificate ('Form-O')"
        Me.mnuINFormOPrint.Visible = False
        '
        'mnuINAffidavitPrint
        '
        Me.mnuINAffidavitPrint.Enabled = False
        Me.mnuINAffidavitPrint.Index = 9
        Me.mnuINAffidavitPrint.Text = "Print Affidavit of Police Officer"
        Me.mnuINAffidavitPrint.Visible = False
        '
        'mnuINImpoundForms
        '
        Me.mnuINImpoundForms.Index = 5
        Me.mnuINImpoundForms.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuINImpoundNoticeRO, Me.mnuINImpoundNoticeLO, Me.mnuINImpoundNoticeBlank, Me.MenuItem46, Me.mnuINAuctionNoticeRO, Me.mnuINAuctionNoticeLO, Me.mnuINAuctionNoticeBlank, Me.MenuItem56, Me.mnuINFormO, Me.mnuINAffidavit})
        Me.mnuINImpoundForms.Text = "View Indiana State Impound Forms"
        '
        'mnuINImpoundNoticeRO
        '
        Me.mnuINImpoundNoticeRO.Index = 0
        Me.mnuINImpoundNoticeRO.Text = "View Impound Notice - To RO"
        '
        'mnuINImpoundNoticeLO
        '
        Me.mnuINImpoundNoticeLO.Index = 1
        Me.mnuINImpoundNoticeLO.Text = "View Impound Notice - To LO"
        '
        'mnuINImpoundNoticeBlank
        '
        Me.mnuINImpoundNoticeBlank.Index = 2
        Me.mnuINImpoundNoticeBlank.Text = "View Impound Notice - Blank"
        '
        'MenuItem46
        '
        Me.MenuItem46.Index = 3
        Me.MenuItem46.Text = "-"
        '
        'mnuINAuctionNoticeRO
        '
        Me.mnuINAuctionNoticeRO.Index = 4
        Me.mnuINAuctionNoticeRO.Text = "View Auction Notice - To RO"
        '
        'mnuINAuctionNoticeLO
        '
        Me.mnuINAuctionNoticeLO.Index = 5
        Me.mnuINAuctionNoticeLO.Text = "View Auction Notice - To LO"
        '
        'mnuINAuctionNoticeBlank
        '
        Me.mnuINAuctionNoticeBlank.Index = 6
        Me.mnuINAuctionNoticeBlank.Text = "View Auction Notice - Blank"
        '
        'MenuItem56
        '
        Me.MenuItem56.Index = 7
        Me.MenuItem56.Text = "-"
        Me.MenuItem56.Visible = False
        '
        'mnuINFormO
        '
        Me.mnuINFormO.Enabled = False
        Me.mnuINFormO.Index = 8
        Me.mnuINFormO.Text = "Print Sales Certificate ('Form-O')"
        Me.mnuINFormO.Visible = False
        '
        'mnuINAffidavit
        '
        Me.mnuINAffidavit.Enabled = False
        Me.mnuINAffidavit.Index = 9
        Me.mnuINAffidavit.Text = "Print Affidavit of Police Officer"
        Me.mnuINAffidavit.Visible = False
        '
        'mnuIAImpoundFormsPrint
        '
        Me.mnuIAImpoundFormsPrint.Index = 6
        Me.mnuIAImpoundFormsPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuIAAVRPrint, Me.mnuIAATVPrint, Me.mnuIAAoSPrint})
        Me.mnuIAImpoundFormsPrint.Text = "Print Iowa State Forms"
        '
        'mnuIAAVRPrint
        '
        Me.mnuIAAVRPrint.Index = 0
        Me.mnuIAAVRPrint.Text = "Abandoned Vehicle Report"
        '
        'mnuIAATVPrint
        '
        Me.mnuIAATVPrint.Index = 1
        Me.mnuIAATVPrint.Text = "Authority to Transfer a Vehicle"
        '
        'mnuIAAoSPrint
        '
        Me.mnuIAAoSPrint.Index = 2
        Me.mnuIAAoSPrint.Text = "Affidavit of Sale"
        '
        'mnuIAImpoundForms
        '
        Me.mnuIAImpoundForms.Index = 7
        Me.mnuIAImpoundForms.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuIAAVR, Me.mnuIAATV, Me.mnuIAAoS})
        Me.mnuIAImpoundForms.Text = "View Iowa State Forms"
        '
        'mnuIAAVR
        '
        Me.mnuIAAVR.Index = 0
        Me.mnuIAAVR.Text = "Abandoned Vehicle Report"
        '
        'mnuIAATV
        '
        Me.mnuIAATV.Index = 1
        Me.mnuIAATV.Text = "Authority to Transfer a Vehicle"
        '
        'mnuIAAoS
        '
        Me.mnuIAAoS.Index = 2
        Me.mnuIAAoS.Text = "Affidavit of Sale"
        '
        'mnuLAImpoundFormsPrint
        '
        Me.mnuLAImpoundFormsPrint.Index = 8
        Me.mnuLAImpoundFormsPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLAInitialPrint, Me.mnuLAFinalPrint})
        Me.mnuLAImpoundFormsPrint.Text = "Print Louisiana State Forms"
        '
        'mnuLAInitialPrint
        '
        Me.mnuLAInitialPrint.Index = 0
        Me.mnuLAInitialPrint.Text = "Initial Impound Notice"
        '
        'mnuLAFinalPrint
        '
        Me.mnuLAFinalPrint.Index = 1
        Me.mnuLAFinalPrint.Text = "Final Impound Notice"
        '
        'mnuLAImpoundForms
        '
        Me.mnuLAImpoundForms.Index = 9
        Me.mnuLAImpoundForms.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLAInitial, Me.mnuLAFinal})
        Me.mnuLAImpoundForms.Text = "View Louisiana State Forms"
        '
        'mnuLAInitial
        '
        Me.mnuLAInitial.Index = 0
        Me.mnuLAInitial.Text = "Initial Impound Notice"
        '
        'mnuLAFinal
        '
        Me.mnuLAFinal.Index = 1
        Me.mnuLAFinal.Text = "Final Impound Notice"
        '
        'mnuORImpoundFormsPrint
        '
        Me.mnuORImpoundFormsPrint.Index = 10
        Me.mnuORImpoundFormsPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOR_CPL_NFS_Print, Me.MenuItem57, Me.mnuOR520Print, Me.mnuOR6605Print, Me.mnuOR519Print, Me.mnuOR6604Print, Me.mnuOR6890Print, Me.mnuOR6890APrint, Me.mnuOR501Print, Me.mnuOR271Print})
        Me.mnuORImpoundFormsPrint.Text = "Print Oregon State Lien Forms"
        '
        'mnuOR_CPL_NFS_Print
        '
        Me.mnuOR_CPL_NFS_Print.Index = 0
        Me.mnuOR_CPL_NFS_Print.Text = "Claim of Possessory Lien / Notice of Foreclosure Sale"
        '
        'MenuItem57
        '
        Me.MenuItem57.Index = 1
        Me.MenuItem57.Text = "-"
        '
        'mnuOR520Print
        '
        Me.mnuOR520Print.Index = 2
        Me.mnuOR520Print.Text = "Possessory Lien Foreclosure - ORS 87.152 (735-520)"
        '
        'mnuOR6605Print
        '
        Me.mnuOR6605Print.Index = 3
        Me.mnuOR6605Print.Text = "Possessory Lien Foreclosure - ORS 98.812 (735-6605)"
        '
        'mnuOR519Print
        '
        Me.mnuOR519Print.Index = 4
        Me.mnuOR519Print.Text = "Possessory Lien Foreclosure - ORS 98.835 (735-519)"
        '
        'mnuOR6604Print
        '
        Me.mnuOR6604Print.Index = 5
        Me.mnuOR6604Print.Text = "Possessory Lien Foreclosure - ORS 819.160 (735-6604)"
        '
        'mnuOR6890Print
        '
        Me.mnuOR6890Print.Index = 6
        Me.mnuOR6890Print.Text = "Notice of Sale or Transfer of a Vehicle (735-6890)"
        '
        'mnuOR6890APrint
        '
        Me.mnuOR6890APrint.Index = 7
        Me.mnuOR6890APrint.Text = "Notice of Lien Foreclosure (735-6890A)"
        '
        'mnuOR501Print
        '
        Me.mnuOR501Print.Index = 8
        Me.mnuOR501Print.Text = "Vehicle Bill of Sale (735-501)"
        '
        'mnuOR271Print
        '
        Me.mnuOR271Print.Index = 9
        Me.mnuOR271Print.Text = "Abandoned Vehicle Certificate (735-271)"
        '
        'mnuORImpoundForms
        '
        Me.mnuORImpoundForms.Index = 11
        Me.mnuORImpoundForms.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOR_CPL_NFS, Me.MenuItem58, Me.mnuOR520, Me.mnuOR6605, Me.mnuOR519, Me.mnuOR6604, Me.mnuOR6890, Me.mnuOR6890A, Me.mnuOR501, Me.mnuOR271})
        Me.mnuORImpoundForms.Text = "View Oregon State Lien Forms"
        '
        'mnuOR_CPL_NFS
        '
        Me.mnuOR_CPL_NFS.Index = 0
        Me.mnuOR_CPL_NFS.Text = "Claim of Possessory Lien / Notice of Foreclosure Sale"
        '
        'MenuItem58
        '
        Me.MenuItem58.Index = 1
        Me.MenuItem58.Text = "-"
        '
        'mnuOR520
        '
        Me.mnuOR520.Index = 2
        Me.mnuOR520.Text = "Possessory Lien Foreclosure - ORS 87.152 (735-520)"
        '
        'mnuOR6605
        '
        Me.mnuOR6605.Index = 3
        Me.mnuOR6605.Text = "Possessory Lien Foreclosure - ORS 98.812 (735-6605)"
        '
        'mnuOR519
        '
        Me.mnuOR519.Index = 4
        Me.mnuOR519.Text = "Possessory Lien Foreclosure - ORS 98.835 (735-519)"
        '
        'mnuOR6604
        '
        Me.mnuOR6604.Index = 5
        Me.mnuOR6604.Text = "Possessory Lien Foreclosure - ORS 819.160 (735-6604)"
        '
        'mnuOR6890
        '
        Me.mnuOR6890.Index = 6
        Me.mnuOR6890.Text = "Notice of Sale or Transfer of a Vehicle (735-6890)"
        '
        'mnuOR6890A
        '
        Me.mnuOR6890A.Index = 7
        Me.mnuOR6890A.Text = "Notice of Lien Foreclosure (735-6890A)"
        '
        'mnuOR501
        '
        Me.mnuOR501.Index = 8
        Me.mnuOR501.Text = "Vehicle Bill of Sale (735-501)"
        '
        'mnuOR271
        '
        Me.mnuOR271.Index = 9
        Me.mnuOR271.Text = "Abandoned Vehicle Certificate (735-271)"
        '
        'mnuGeneralNotices
        '
        Me.mnuGeneralNotices.Index = 4
        Me.mnuGeneralNotices.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAuctionReports, Me.mnuChargeSummaryNoticeIMP, Me.MenuItem21, Me.mnuOptionsNotice, Me.mnuCollectionsNoticeRO, Me.mnuCollectionsNoticeSRO, Me.mnuReturnedCheckRO, Me.mnuReturnedCheck, Me.mnuPaymentContractRO, Me.mnuPaymentContractBlank, Me.MenuItem23, Me.mnuVehicleInspection, Me.mnuTransportLog, Me.mnuLegalNotice, Me.mnuSuspendedInfo})
        Me.mnuGeneralNotices.Text = "General Notices and Forms"
        '
        'mnuAuctionReports
        '
        Me.mnuAuctionReports.Index = 0
        Me.mnuAuctionReports.Text = "Auction and Incident Reports"
        '
        'mnuChargeSummaryNoticeIMP
        '
        Me.mnuChargeSummaryNoticeIMP.Index = 1
        Me.mnuChargeSummaryNoticeIMP.Text = "Charges Summary Notice"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 2
        Me.MenuItem21.Text = "-"
        '
        'mnuOptionsNotice
        '
        Me.mnuOptionsNotice.Index = 3
        Me.mnuOptionsNotice.Text = "Options Notice"
        '
        'mnuCollectionsNoticeRO
        '
        Me.mnuCollectionsNoticeRO.Index = 4
        Me.mnuCollectionsNoticeRO.Text = "Collections Notice - RO"
        '
        'mnuCollectionsNoticeSRO
        '
        Me.mnuCollectionsNoticeSRO.Index = 5
        Me.mnuCollectionsNoticeSRO.Text = "Collections Notice - SRO"
        '
        'mnuReturnedCheckRO
        '
        Me.mnuReturnedCheckRO.Index = 6
        Me.mnuReturnedCheckRO.Text = "Returned Check Notice - RO"
        '
        'mnuReturnedCheck
        '
        Me.mnuReturnedCheck.Index = 7
        Me.mnuReturnedCheck.Text = "Returned Check Notice - Blank"
        '
        'mnuPaymentContractRO
        '
        Me.mnuPaymentContractRO.Index = 8
        Me.mnuPaymentContractRO.Text = "Payment Contract - RO"
        '
        'mnuPaymentContractBlank
        '
        Me.mnuPaymentContractBlank.Index = 9
        Me.mnuPaymentContractBlank.Text = "Payment Contract - Blank"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 10
        Me.MenuItem23.Text = "-"
        '
        'mnuVehicleInspection
        '
        Me.mnuVehicleInspection.Index = 11
        Me.mnuVehicleInspection.Text = "Vehicle Inspection Report"
        '
        'mnuTransportLog
        '
        Me.mnuTransportLog.Index = 12
        Me.mnuTransportLog.Text = "Tow Log"
        '
        'mnuLegalNotice
        '
        Me.mnuLegalNotice.Index = 13
        Me.mnuLegalNotice.Text = "Important Legal Notice to RO"
        '
        'mnuSuspendedInfo
        '
        Me.mnuSuspendedInfo.Index = 14
        Me.mnuSuspendedInfo.Text = "Suspended License / Redemption Instructions"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "-"
        '
        'mnuEnvelopesWRA
        '
        Me.mnuEnvelopesWRA.Index = 6
        Me.mnuEnvelopesWRA.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnvelopeBR, Me.mnuEnvelopeRO, Me.mnuEnvelopeLO, Me.mnuEnvelopeSRO, Me.mnuEnvelopeBRold, Me.mnuEnvelopeROold, Me.mnuEnvelopeLOold, Me.mnuEnvelopeSROold})
        Me.mnuEnvelopesWRA.Text = "Envelopes with Return Address"
        '
        'mnuEnvelopeBR
        '
        Me.mnuEnvelopeBR.Index = 0
        Me.mnuEnvelopeBR.Text = "To Billing Recipient"
        '
        'mnuEnvelopeRO
        '
        Me.mnuEnvelopeRO.Index = 1
        Me.mnuEnvelopeRO.Text = "To Registered Owner"
        '
        'mnuEnvelopeLO
        '
        Me.mnuEnvelopeLO.Index = 2
        Me.mnuEnvelopeLO.Text = "To Legal Owner"
        '
        'mnuEnvelopeSRO
        '
        Me.mnuEnvelopeSRO.Index = 3
        Me.mnuEnvelopeSRO.Text = "To Name on Seller's Report"
        '
        'mnuEnvelopeBRold
        '
        Me.mnuEnvelopeBRold.Index = 4
        Me.mnuEnvelopeBRold.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnvelopeBRL_SM, Me.mnuEnvelopeBRC_SM, Me.mnuEnvelopeBRR_SM, Me.MenuItem48, Me.mnuEnvelopeBRL, Me.mnuEnvelopeBRC, Me.mnuEnvelopeBRR})
        Me.mnuEnvelopeBRold.Text = "To Billing Recipient"
        Me.mnuEnvelopeBRold.Visible = False
        '
        'mnuEnvelopeBRL_SM
        '
        Me.mnuEnvelopeBRL_SM.Index = 0
        Me.mnuEnvelopeBRL_SM.Text = "Left - 0.5"""
        '
        'mnuEnvelopeBRC_SM
        '
        Me.mnuEnvelopeBRC_SM.Index = 1
        Me.mnuEnvelopeBRC_SM.Text = "Center - 0.5"""
        '
        'mnuEnvelopeBRR_SM
        '
        Me.mnuEnvelopeBRR_SM.Index = 2
        Me.mnuEnvelopeBRR_SM.Text = "Right - 0.5"""
        '
        'MenuItem48
        '
        Me.MenuItem48.Index = 3
        Me.MenuItem48.Text = "-"
        '
        'mnuEnvelopeBRL
        '
        Me.mnuEnvelopeBRL.Index = 4
        Me.mnuEnvelopeBRL.Text = "Left - 1.25"""
        '
        'mnuEnvelopeBRC
        '
        Me.mnuEnvelopeBRC.Index = 5
        Me.mnuEnvelopeBRC.Text = "Center - 1.25"""
        '
        'mnuEnvelopeBRR
        '
        Me.mnuEnvelopeBRR.Index = 6
        Me.mnuEnvelopeBRR.Text = "Right - 1.25"""
        '
        'mnuEnvelopeROold
        '
        Me.mnuEnvelopeROold.Index = 5
        Me.mnuEnvelopeROold.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnvelopeROL_SM, Me.mnuEnvelopeROC_SM, Me.mnuEnvelopeROR_SM, Me.MenuItem49, Me.mnuEnvelopeROL, Me.mnuEnvelopeROC, Me.mnuEnvelopeROR})
        Me.mnuEnvelopeROold.Text = "To Registered Owner"
        Me.mnuEnvelopeROold.Visible = False
        '
        'mnuEnvelopeROL_SM
        '
        Me.mnuEnvelopeROL_SM.Index = 0
        Me.mnuEnvelopeROL_SM.Text = "Left - 0.5"""
        '
        'mnuEnvelopeROC_SM
        '
        Me.mnuEnvelopeROC_SM.Index = 1
        Me.mnuEnvelopeROC_SM.Text = "Center - 0.5"""
        '
        'mnuEnvelopeROR_SM
        '
        Me.mnuEnvelopeROR_SM.Index = 2
        Me.mnuEnvelopeROR_SM.Text = "Right - 0.5"""
        '
        'MenuItem49
        '
        Me.MenuItem49.Index = 3
        Me.MenuItem49.Text = "-"
        '
        'mnuEnvelopeROL
        '
        Me.mnuEnvelopeROL.Index = 4
        Me.mnuEnvelopeROL.Text = "Left - 1.25"""
        '
        'mnuEnvelopeROC
        '
        Me.mnuEnvelopeROC.Index = 5
        Me.mnuEnvelopeROC.Text = "Center - 1.25"""
        '
        'mnuEnvelopeROR
        '
        Me.mnuEnvelopeROR.Index = 6
        Me.mnuEnvelopeROR.Text = "Right - 1.25"""
        '
        'mnuEnvelopeLOold
        '
        Me.mnuEnvelopeLOold.Index = 6
        Me.mnuEnvelopeLOold.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnvelopeLOL_SM, Me.mnuEnvelopeLOC_SM, Me.mnuEnvelopeLOR_SM, Me.MenuItem50, Me.mnuEnvelopeLOL, Me.mnuEnvelopeLOC, Me.mnuEnvelopeLOR})
        Me.mnuEnvelopeLOold.Text = "To Legal Owner"
        Me.mnuEnvelopeLOold.Visible = False
        '
        'mnuEnvelopeLOL_SM
        '
        Me.mnuEnvelopeLOL_SM.Index = 0
        Me.mnuEnvelopeLOL_SM.Text = "Left - 0.5"""
        '
        'mnuEnvelopeLOC_SM
        '
        Me.mnuEnvelopeLOC_SM.Index = 1
        Me.mnuEnvelopeLOC_SM.Text = "Center - 0.5"""
        '
        'mnuEnvelopeLOR_SM
        '
        Me.mnuEnvelopeLOR_SM.Index = 2
        Me.mnuEnvelopeLOR_SM.Text = "Right - 0.5"""
        '
        'MenuItem50
        '
        Me.MenuItem50.Index = 3
        Me.MenuItem50.Text = "-"
        '
        'mnuEnvelopeLOL
        '
        Me.mnuEnvelopeLOL.Index = 4
        Me.mnuEnvelopeLOL.Text = "Left - 1.25"""
        '
        'mnuEnvelopeLOC
        '
        Me.mnuEnvelopeLOC.Index = 5
        Me.mnuEnvelopeLOC.Text = "Center - 1.25"""
        '
        'mnuEnvelopeLOR
        '
        Me.mnuEnvelopeLOR.Index = 6
        Me.mnuEnvelopeLOR.Text = "Right - 1.25"""
        '
        'mnuEnvelopeSROold
        '
        Me.mnuEnvelopeSROold.Index = 7
        Me.mnuEnvelopeSROold.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnvelopeSROL_SM, Me.mnuEnvelopeSROC_SM, Me.mnuEnvelopeSROR_SM, Me.MenuItem51, Me.mnuEnvelopeSROL, Me.mnuEnvelopeSROC, Me.mnuEnvelopeSROR})
        Me.mnuEnvelopeSROold.Text = "To Name on Seller's Report"
        Me.mnuEnvelopeSROold.Visible = False
        '
        'mnuEnvelopeSROL_SM
        '
        Me.mnuEnvelopeSROL_SM.Index = 0
        Me.mnuEnvelopeSROL_SM.Text = "Left - 0.5"""
        '
        'mnuEnvelopeSROC_SM
        '
        Me.mnuEnvelopeSROC_SM.Index = 1
        Me.mnuEnvelopeSROC_SM.Text = "Center - 0.5"""
        '
        'mnuEnvelopeSROR_SM
        '
        Me.mnuEnvelopeSROR_SM.Index = 2
        Me.mnuEnvelopeSROR_SM.Text = "Right - 0.5"""
        '
        'MenuItem51
        '
        Me.MenuItem51.Index = 3
        Me.MenuItem51.Text = "-"
        '
        'mnuEnvelopeSROL
        '
        Me.mnuEnvelopeSROL.Index = 4
        Me.mnuEnvelopeSROL.Text = "Left - 1.25"""
        '
        'mnuEnvelopeSROC
        '
        Me.mnuEnvelopeSROC.Index = 5
        Me.mnuEnvelopeSROC.Text = "Center - 1.25"""
        '
        'mnuEnvelopeSROR
        '
        Me.mnuEnvelopeSROR.Index = 6
        Me.mnuEnvelopeSROR.Text = "Right - 1.25"""
        '
        'mnuEnvelopesWoRA
        '
        Me.mnuEnvelopesWoRA.Index = 7
        Me.mnuEnvelopesWoRA.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnvelopeWoBR, Me.mnuEnvelopeWoRO, Me.mnuEnvelopeWoLO, Me.mnuEnvelopeWoSRO, Me.mnuEnvelopeWoBRold, Me.mnuEnvelopeWoROold, Me.mnuEnvelopeWoLOold, Me.mnuEnvelopeWoSROold})
        Me.mnuEnvelopesWoRA.Text = "Envelopes without Return Address"
        '
        'mnuEnvelopeWoBR
        '
        Me.mnuEnvelopeWoBR.Index = 0
        Me.mnuEnvelopeWoBR.Text = "To Billing Recipient"
        '
        'mnuEnvelopeWoRO
        '
        Me.mnuEnvelopeWoRO.Index = 1
        Me.mnuEnvelopeWoRO.Text = "To Registered Owner"
        '
        'mnuEnvelopeWoLO
        '
        Me.mnuEnvelopeWoLO.Index = 2
        Me.mnuEnvelopeWoLO.Text = "To Legal Owner"
        '
        'mnuEnvelopeWoSRO
        '
        Me.mnuEnvelopeWoSRO.Index = 3
        Me.mnuEnvelopeWoSRO.Text = "To Name on Seller's Report"
        '
        'mnuEnvelopeWoBRold
        '
        Me.mnuEnvelopeWoBRold.Index = 4
        Me.mnuEnvelopeWoBRold.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnvelopeWORABRL_SM, Me.mnuEnvelopeWORABRC_SM, Me.mnuEnvelopeWORABRR_SM, Me.MenuItem52, Me.mnuEnvelopeWORABRL, Me.mnuEnvelopeWORABRC, Me.mnuEnvelopeWORABRR})
        Me.mnuEnvelopeWoBRold.Text = "To Billing Recipient"
        Me.mnuEnvelopeWoBRold.Visible = False
        '
        'mnuEnvelopeWORABRL_SM
        '
        Me.mnuEnvelopeWORABRL_SM.Index = 0
        Me.mnuEnvelopeWORABRL_SM.Text = "Left - 0.5"""
        '
        'mnuEnvelopeWORABRC_SM
        '
        Me.mnuEnvelopeWORABRC_SM.Index = 1
        Me.mnuEnvelopeWORABRC_SM.Text = "Center - 0.5"""
        '
        'mnuEnvelopeWORABRR_SM
        '
        Me.mnuEnvelopeWORABRR_SM.Index = 2
        Me.mnuEnvelopeWORABRR_SM.Text = "Right - 0.5"""
        '
        'MenuItem52
        '
        Me.MenuItem52.Index = 3
        Me.MenuItem52.Text = "-"
        '
        'mnuEnvelopeWORABRL
        '
        Me.mnuEnvelopeWORABRL.Index = 4
        Me.mnuEnvelopeWORABRL.Text = "Left - 1.25"""
        '
        'mnuEnvelopeWORABRC
        '
        Me.mnuEnvelopeWORABRC.Index = 5
        Me.mnuEnvelopeWORABRC.Text = "Center - 1.25"""
        '
        'mnuEnvelopeWORABRR
        '
        Me.mnuEnvelopeWORABRR.Index = 6
        Me.mnuEnvelopeWORABRR.Text = "Right - 1.25"""
        '
        'mnuEnvelopeWoROold
        '
        Me.mnuEnvelopeWoROold.Index = 5
        Me.mnuEnvelopeWoROold.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnvelopeWORAROL_SM, Me.mnuEnvelopeWORAROC_SM, Me.mnuEnvelopeWORAROR_SM, Me.MenuItem53, Me.mnuEnvelopeWORAROL, Me.mnuEnvelopeWORAROC, Me.mnuEnvelopeWORAROR})
        Me.mnuEnvelopeWoROold.Text = "To Registered Owner"
        Me.mnuEnvelopeWoROold.Visible = False
        '
        'mnuEnvelopeWORAROL_SM
        '
        Me.mnuEnvelopeWORAROL_SM.Index = 0
        Me.mnuEnvelopeWORAROL_SM.Text = "Left - 0.5"""
        '
        'mnuEnvelopeWORAROC_SM
        '
        Me.mnuEnvelopeWORAROC_SM.Index = 1
        Me.mnuEnvelopeWORAROC_SM.Text = "Center - 0.5"""
        '
        'mnuEnvelopeWORAROR_SM
        '
        Me.mnuEnvelopeWORAROR_SM.Index = 2
        Me.mnuEnvelopeWORAROR_SM.Text = "Right - 0.5"""
        '
        'MenuItem53
        '
        Me.MenuItem53.Index = 3
        Me.MenuItem53.Text = "-"
        '
        'mnuEnvelopeWORAROL
        '
        Me.mnuEnvelopeWORAROL.Index = 4
        Me.mnuEnvelopeWORAROL.Text = "Left - 1.25"""
        '
        'mnuEnvelopeWORAROC
        '
        Me.mnuEnvelopeWORAROC.Index = 5
        Me.mnuEnvelopeWORAROC.Text = "Center - 1.25"""
        '
        'mnuEnvelopeWORAROR
        '
        Me.mnuEnvelopeWORAROR.Index = 6
        Me.mnuEnvelopeWORAROR.Text = "Right - 1.25"""
        '
        'mnuEnvelopeWoLOold
        '
        Me.mnuEnvelopeWoLOold.Index = 6
        Me.mnuEnvelopeWoLOold.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnvelopeWORALOL_SM, Me.mnuEnvelopeWORALOC_SM, Me.mnuEnvelopeWORALOR_SM, Me.MenuItem54, Me.mnuEnvelopeWORALOL, Me.mnuEnvelopeWORALOC, Me.mnuEnvelopeWORALOR})
        Me.mnuEnvelopeWoLOold.Text = "To Legal Owner"
        Me.mnuEnvelopeWoLOold.Visible = False
        '
        'mnuEnvelopeWORALOL_SM
        '
        Me.mnuEnvelopeWORALOL_SM.Index = 0
        Me.mnuEnvelopeWORALOL_SM.Text = "Left - 0.5"""
        '
        'mnuEnvelopeWORALOC_SM
        '
        Me.mnuEnvelopeWORALOC_SM.Index = 1
        Me.mnuEnvelopeWORALOC_SM.Text = "Center - 0.5"""
        '
        'mnuEnvelopeWORALOR_SM
        '
        Me.mnuEnvelopeWORALOR_SM.Index = 2
        Me.mnuEnvelopeWORALOR_SM.Text = "Right - 0.5"""
        '
        'MenuItem54
        '
        Me.MenuItem54.Index = 3
        Me.MenuItem54.Text = "-"
        '
        'mnuEnvelopeWORALOL
        '
        Me.mnuEnvelopeWORALOL.Index = 4
        Me.mnuEnvelopeWORALOL.Text = "Left - 1.25"""
        '
        'mnuEnvelopeWORALOC
        '
        Me.mnuEnvelopeWORALOC.Index = 5
        Me.mnuEnvelopeWORALOC.Text = "Center - 1.25"""
        '
        'mnuEnvelopeWORALOR
        '
        Me.mnuEnvelopeWORALOR.Index = 6
        Me.mnuEnvelopeWORALOR.Text = "Right - 1.25"""
        '
        'mnuEnvelopeWoSROold
        '
        Me.mnuEnvelopeWoSROold.Index = 7
        Me.mnuEnvelopeWoSROold.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnvelopeWORASROL_SM, Me.mnuEnvelopeWORASROC_SM, Me.mnuEnvelopeWORASROR_SM, Me.MenuItem55, Me.mnuEnvelopeWORASROL, Me.mnuEnvelopeWORASROC, Me.mnuEnvelopeWORASROR})
        Me.mnuEnvelopeWoSROold.Text = "To Name on Seller's Report"
        Me.mnuEnvelopeWoSROold.Visible = False
        '
        'mnuEnvelopeWORASROL_SM
        '
        Me.mnuEnvelopeWORASROL_SM.Index = 0
        Me.mnuEnvelopeWORASROL_SM.Text = "Left - 0.5"""
        '
        'mnuEnvelopeWORASROC_SM
        '
        Me.mnuEnvelopeWORASROC_SM.Index = 1
        Me.mnuEnvelopeWORASROC_SM.Text = "Center - 0.5"""
        '
        'mnuEnvelopeWORASROR_SM
        '
        Me.mnuEnvelopeWORASROR_SM.Index = 2
        Me.mnuEnvelopeWORASROR_SM.Text = "Right - 0.5"""
        '
        'MenuItem55
        '
        Me.MenuItem55.Index = 3
        Me.MenuItem55.Text = "-"
        '
        'mnuEnvelopeWORASROL
        '
        Me.mnuEnvelopeWORASROL.Index = 4
        Me.mnuEnvelopeWORASROL.Text = "Left - 1.25"""
        '
        'mnuEnvelopeWORASROC
        '
        Me.mnuEnvelopeWORASROC.Index = 5
        Me.mnuEnvelopeWORASROC.Text = "Center - 1.25"""
        '
        'mnuEnvelopeWORASROR
        '
        Me.mnuEnvelopeWORASROR.Index = 6
        Me.mnuEnvelopeWORASROR.Text = "Right - 1.25"""
        '
        'mnuLabel
        '
        Me.mnuLabel.Index = 8
        Me.mnuLabel.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLabelAddressBilling, Me.mnuLabelAddressRO, Me.mnuLabelAddressLO, Me.mnuLabelAddressSO})
        Me.mnuLabel.Text = "Address Labels (Single Feed Printer)"
        '
        'mnuLabelAddressBilling
        '
        Me.mnuLabelAddressBilling.Index = 0
        Me.mnuLabelAddressBilling.Text = "Standard Tow Customer"
        '
        'mnuLabelAddressRO
        '
        Me.mnuLabelAddressRO.Index = 1
        Me.mnuLabelAddressRO.Text = "Impound Registered Owner"
        '
        'mnuLabelAddressLO
        '
        Me.mnuLabelAddressLO.Index = 2
        Me.mnuLabelAddressLO.Text = "Impound Legal Owner"
        '
        'mnuLabelAddressSO
        '
        Me.mnuLabelAddressSO.Index = 3
        Me.mnuLabelAddressSO.Text = "Impound Name on Seller's Report"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 9
        Me.MenuItem27.Text = "-"
        '
        'mnuInvoiceSummary
        '
        Me.mnuInvoiceSummary.Index = 10
        Me.mnuInvoiceSummary.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuInvoiceSummaryIMP, Me.mnuInvoiceSummaryIMPBilling, Me.mnuInvoiceSummaryIMPnoBilling, Me.mnuInvoiceSummaryIMPAdvance, Me.MenuItem33, Me.mnuInvoiceSummaryTRN, Me.mnuInvoiceSummaryTRNnoBilling, Me.MenuItem64, Me.mnuInvoiceSummaryDSP})
        Me.mnuInvoiceSummary.Text = "Print Summary Report"
        '
        'mnuInvoiceSummaryIMP
        '
        Me.mnuInvoiceSummaryIMP.Index = 0
        Me.mnuInvoiceSummaryIMP.Text = "Impound Summary"
        '
        'mnuInvoiceSummaryIMPBilling
        '
        Me.mnuInvoiceSummaryIMPBilling.Index = 1
        Me.mnuInvoiceSummaryIMPBilling.Text = "Impound Summary with Payment Info"
        '
        'mnuInvoiceSummaryIMPnoBilling
        '
        Me.mnuInvoiceSummaryIMPnoBilling.Index = 2
        Me.mnuInvoiceSummaryIMPnoBilling.Text = "Impound Summary w/o Financial Info"
        '
        'mnuInvoiceSummaryIMPAdvance
        '
        Me.mnuInvoiceSummaryIMPAdvance.Index = 3
        Me.mnuInvoiceSummaryIMPAdvance.Text = "Impound Summary (Advance Release/Auction)"
        '
        'MenuItem33
        '
        Me.MenuItem33.Index = 4
        Me.MenuItem33.Text = "-"
        '
        'mnuInvoiceSummaryTRN
        '
        Me.mnuInvoiceSummaryTRN.Index = 5
        Me.mnuInvoiceSummaryTRN.Text = "Standard Tow Summary"
        '
        'mnuInvoiceSummaryTRNnoBilling
        '
        Me.mnuInvoiceSummaryTRNnoBilling.Index = 6
        Me.mnuInvoiceSummaryTRNnoBilling.Text = "Standard Tow Summary w/o Financial Info"
        '
        'MenuItem64
        '
        Me.MenuItem64.Index = 7
        Me.MenuItem64.Text = "-"
        '
        'mnuInvoiceSummaryDSP
        '
        Me.mnuInvoiceSummaryDSP.Index = 8
        Me.mnuInvoiceSummaryDSP.Text = "Dispatch Summary"
        '
        'mnuPrintInventory
        '
        Me.mnuPrintInventory.Index = 11
        Me.mnuPrintInventory.Text = "Print Inventory and Impound Reports"
        '
        'MenuItem34
        '
        Me.MenuItem34.Index = 12
        Me.MenuItem34.Text = "-"
        '
        'mnuAdditionalForms
        '
        Me.mnuAdditionalForms.Index = 13
        Me.mnuAdditionalForms.Text = "Additional Forms"
        '
        'mnuXFaxReportIMP
        '
        Me.mnuXFaxReportIMP.Index = 14
        Me.mnuXFaxReportIMP.Text = "TALVETIA Fax Report - Impound"
        '
        'mnuXRenew
        '
        Me.mnuXRenew.Index = 15
        Me.mnuXRenew.Text = "Tow Administrator Renewal"
        '
        'mnuBilling
        '
        Me.mnuBilling.Index = 4
        Me.mnuBilling.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReceivePayments, Me.mnuBillingStatement, Me.mnuCollections, Me.mnu306090Over, Me.MenuItem59, Me.mnuItemizedImpound, Me.mnuItemizedImpoundMail, Me.mnuItemizedImpoundSig, Me.MenuItem60, Me.mnuItemizedTransport, Me.mnuItemizedTransportMail, Me.mnuItemizedTransportSig, Me.MenuItem36, Me.mnuPreReleaseInvoice, Me.mnuReceiptAuctionSale, Me.MenuItem9, Me.mnuReceipt, Me.mnuReceiptWSB, Me.MenuItem63, Me.mnuEnhancedReceipt, Me.mnuEnhancedReceiptWSB, Me.MenuItem10, Me.mnuReceiptShort, Me.mnuReceiptShortWSB})
        Me.mnuBilling.Text = "Billing"
        '
        'mnuReceivePayments
        '
        Me.mnuReceivePayments.Index = 0
        Me.mnuReceivePayments.Text = "Receive Payments"
        '
        'mnuBillingStatement
        '
        Me.mnuBillingStatement.Index = 1
        Me.mnuBillingStatement.Text = "Print Customer Billing Statements"
        '
        'mnuCollections
        '
        Me.mnuCollections.Index = 2
        Me.mnuCollections.Text = "Collections Manager"
        '
        'mnu306090Over
        '
        Me.mnu306090Over.Index = 3
        Me.mnu306090Over.Text = "30 / 60 / 90 Days Overdue Report"
        '
        'MenuItem59
        '
        Me.MenuItem59.Index = 4
        Me.MenuItem59.Text = "-"
        '
        'mnuItemizedImpound
        '
        Me.mnuItemizedImpound.Index = 5
        Me.mnuItemizedImpound.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuItemizedImpoundBilling, Me.MenuItem61, Me.mnuItemizedImpoundRO, Me.mnuItemizedImpoundLO, Me.mnuItemizedImpoundSO, Me.MenuItem62, Me.mnuItemizedImpoundRelease, Me.mnuItemizedImpoundAuction})
        Me.mnuItemizedImpound.Text = "Print Impound Invoice"
        '
        'mnuItemizedImpoundBilling
        '
        Me.mnuItemizedImpoundBilling.Index = 0
        Me.mnuItemizedImpoundBilling.Text = "To Billing Name, by Invoice #"
        '
        'MenuItem61
        '
        Me.MenuItem61.Index = 1
        Me.MenuItem61.Text = "-"
        '
        'mnuItemizedImpoundRO
        '
        Me.mnuItemizedImpoundRO.Index = 2
        Me.mnuItemizedImpoundRO.Text = "To Registered Owner"
        '
        'mnuItemizedImpoundLO
        '
        Me.mnuItemizedImpoundLO.Index = 3
        Me.mnuItemizedImpoundLO.Text = "To Legal Owner"
        '
        'mnuItemizedImpoundSO
        '
        Me.mnuItemizedImpoundSO.Index = 4
        Me.mnuItemizedImpoundSO.Text = "To Name on Seller's Report"
        '
        'MenuItem62
        '
        Me.MenuItem62.Index = 5
        Me.MenuItem62.Text = "-"
        '
        'mnuItemizedImpoundRelease
        '
        Me.mnuItemizedImpoundRelease.Index = 6
        Me.mnuItemizedImpoundRelease.Text = "To Release Name"
        '
        'mnuItemizedImpoundAuction
        '
        Me.mnuItemizedImpoundAuction.Index = 7
        Me.mnuItemizedImpoundAuction.Text = "To Auction Name"
        '
        'mnuItemizedImpoundMail
        '
        Me.mnuItemizedImpoundMail.Index = 6
        Me.mnuItemizedImpoundMail.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuItemizedImpoundBillingMail, Me.MenuItem37, Me.mnuItemizedImpoundROMail, Me.mnuItemizedImpoundLOMail, Me.mnuItemizedImpoundSOMail, Me.MenuItem41, Me.mnuItemizedImpoundReleaseMail, Me.mnuItemizedImpoundAuctionMail})
        Me.mnuItemizedImpoundMail.Text = "Print Impound Invoice w/ Mail Header"
        '
        'mnuItemizedImpoundBillingMail
        '
        Me.mnuItemizedImpoundBillingMail.Index = 0
        Me.mnuItemizedImpoundBillingMail.Text = "To Billing Name, by Invoice #"
        '
        'MenuItem37
        '
        Me.MenuItem37.Index = 1
        Me.MenuItem37.Text = "-"
        '
        'mnuItemizedImpoundROMail
        '
        Me.mnuItemizedImpoundROMail.Index = 2
        Me.mnuItemizedImpoundROMail.Text = "To Registered Owner"
        '
        'mnuItemizedImpoundLOMail
        '
        Me.mnuItemizedImpoundLOMail.Index = 3
        Me.mnuItemizedImpoundLOMail.Text = "To Legal Owner"
        '
        'mnuItemizedImpoundSOMail
        '
        Me.mnuItemizedImpoundSOMail.Index = 4
        Me.mnuItemizedImpoundSOMail.Text = "To Name on Seller's Report"
        '
        'MenuItem41
        '
        Me.MenuItem41.Index = 5
        Me.MenuItem41.Text = "-"
        '
        'mnuItemizedImpoundReleaseMail
        '
        Me.mnuItemizedImpoundReleaseMail.Index = 6
        Me.mnuItemizedImpoundReleaseMail.Text = "To Release Name"
        '
        'mnuItemizedImpoundAuctionMail
        '
        Me.mnuItemizedImpoundAuctionMail.Index = 7
        Me.mnuItemizedImpoundAuctionMail.Text = "To Auction Name"
        '
        'mnuItemizedImpoundSig
        '
        Me.mnuItemizedImpoundSig.Index = 7
        Me.mnuItemizedImpoundSig.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuItemizedImpoundBillingSig, Me.mnuItemizedImpoundROSig, Me.mnuItemizedImpoundLOSig, Me.mnuItemizedImpoundSOSig, Me.mnuItemizedImpoundReleaseSig, Me.mnuItemizedImpoundAuctionSig})
        Me.mnuItemizedImpoundSig.Text = "Print Impound Invoice w/ Signature Block"
        '
        'mnuItemizedImpoundBillingSig
        '
        Me.mnuItemizedImpoundBillingSig.Index = 0
        Me.mnuItemizedImpoundBillingSig.Text = "To Billing Name, by Invoice #"
        '
        'mnuItemizedImpoundROSig
        '
        Me.mnuItemizedImpoundROSig.Index = 1
        Me.mnuItemizedImpoundROSig.Text = "To Registered Owner"
        '
        'mnuItemizedImpoundLOSig
        '
        Me.mnuItemizedImpoundLOSig.Index = 2
        Me.mnuItemizedImpoundLOSig.Text = "To Legal Owner"
        '
        'mnuItemizedImpoundSOSig
        '
        Me.mnuItemizedImpoundSOSig.Index = 3
        Me.mnuItemizedImpoundSOSig.Text = "To Name on Seller's Report"
        '
        'mnuItemizedImpoundReleaseSig
        '
        Me.mnuItemizedImpoundReleaseSig.Index = 4
        Me.mnuItemizedImpoundReleaseSig.Text = "To Release Name"
        '
        'mnuItemizedImpoundAuctionSig
        '
        Me.mnuItemizedImpoundAuctionSig.Index = 5
        Me.mnuItemizedImpoundAuctionSig.Text = "To Auction Name"
        '
        'MenuItem60
        '
        Me.MenuItem60.Index = 8
        Me.MenuItem60.Text = "-"
        '
        'mnuItemizedTransport
        '
        Me.mnuItemizedTransport.Index = 9
        Me.mnuItemizedTransport.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuItemizedTransportIN, Me.mnuItemizedTransportRO})
        Me.mnuItemizedTransport.Text = "Print Standard Tow Invoice"
        '
        'mnuItemizedTransportIN
        '
        Me.mnuItemizedTransportIN.Index = 0
        Me.mnuItemizedTransportIN.Text = "By Invoice Number"
        '
        'mnuItemizedTransportRO
        '
        Me.mnuItemizedTransportRO.Index = 1
        Me.mnuItemizedTransportRO.Text = "To Vehicle Owner"
        '
        'mnuItemizedTransportMail
        '
        Me.mnuItemizedTransportMail.Index = 10
        Me.mnuItemizedTransportMail.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuItemizedTransportINMail, Me.mnuItemizedTransportROMail})
        Me.mnuItemizedTransportMail.Text = "Print Standard Tow Invoice w/ Mail Header"
        '
        'mnuItemizedTransportINMail
        '
        Me.mnuItemizedTransportINMail.Index = 0
        Me.mnuItemizedTransportINMail.Text = "By Invoice Number"
        '
        'mnuItemizedTransportROMail
        '
        Me.mnuItemizedTransportROMail.Index = 1
        Me.mnuItemizedTransportROMail.Text = "To Vehicle Owner"
        '
        'mnuItemizedTransportSig
        '
        Me.mnuItemizedTransportSig.Index = 11
        Me.mnuItemizedTransportSig.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuItemizedTransportINSig, Me.mnuItemizedTransportROSig})
        Me.mnuItemizedTransportSig.Text = "Print Standard Tow Invoice w/ Signature Block"
        '
        'mnuItemizedTransportINSig
        '
        Me.mnuItemizedTransportINSig.Index = 0
    End Sub

End Class
