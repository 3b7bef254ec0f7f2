Imports System.Data.OleDb

Partial Module TowAdminGlobal

#Region " Global Variables "

    'Lien Calendar
    Friend LIEN_CalendarCaller As String
    Friend LIEN_DateSelected As Date

#Region " ELLATRO CopDLink "

    Friend DLinkSessionID As String
    Friend DLinkUserName As String
    Friend DLinkPassword As String
    Friend DLinkClientCode As String
    Friend DLinkNewPassword As String
    Friend DLinkIP As String
    Friend DlinkHost As String
    Friend DlinkPort As Integer
    Friend DlinkTimeout As Integer
    Friend DlinkErrorCode As Integer
    Friend DlinkUrgentVIN As Boolean
    Friend DlinkNonUrgentVIN As Boolean
    Friend DlinkUrgentPlate As Boolean
    Friend DlinkNonUrgentPlate As Boolean
    Friend DMV_SearchID As Integer
    Friend DLSConfigReload As Boolean
    Friend DLSChangePassword As Boolean

    'CopDlink 3.0 - Web Services
    Friend DLXMLSearch As com.ellatro.AlletixOrderService.AlletixOrderServices
    Friend DLXMLAuthorization As com.ellatro.AlletixOrderService.Authorization

    'CopDlink 3.0 - Web Services QA
    Friend DLXMLSearchQA As com.ellatro.AlletixOrderServiceQA.AlletixOrderServices
    Friend DLXMLAuthorizationQA As com.ellatro.AlletixOrderServiceQA.Authorization

    Friend DLXMLDoc As System.Xml.XmlDocument
    Friend DLXMLError As String

#End Region

#Region " WA AVROL Web Services "

    Friend WA_AVRWS_Key As String
    Friend WA_AVRWS_KeyExpiration As Date
    Friend WA_AVRWS_UserName As String
    Friend WA_AVRWS_Password As String
    Friend WA_AVRWS_Closed As Boolean 'Exclude records not available from the WS repository
    Friend WA_AVRWS_VIN As String

#End Region

#Region " Zeta MDac Connection "

    'MDAC Connection
    Friend SQL_DatabaseType As String 'Deprecated - Only For Compatibility.
    Friend SQL_ServerName As String
    Friend SQL_ComputerName As String 'Depreciated?
    Friend SQL_Delete As String 'Deprecated? - Help Attribute?

#End Region

#Region " Zeta DBLink "

    Friend RowID As String
    Friend SubRowID As String
    'Database Selection
    Friend DBLocation As String
    'Database SQL Queries
    Friend IMPSQLCriteria As String
    Friend TRNSQLCriteria As String
    Friend DSPSQLCriteria As String
    Friend DSPSQLSubQueue As String 'New - Last Revised 4.45.23.1094 - Dispatch By Sub Q
    Friend SECSQLCriteria As String
    Friend SQLSelectClause As String
    Friend SQLSelectClause_Alt As String
    Friend SQLWhereClause As String
    Friend SQLString As String

    '-NEW- Forms Revision
    Friend TempSQLIMP1 As String
    Friend TempSQLTRN1 As String
    Friend TempSQLDSP1 As String
    Friend TempSQLIMP2 As String
    Friend TempSQLTRN2 As String
    Friend TempSQLDSP2 As String
    Friend TempSQLWhereIMP As String
    Friend TempSQLWhereTRN As String
    Friend TempSQLWhereDSP As String
    Friend TempSQLLien As String
    Friend StateSQL As String
    Friend ReportCodeSQL As String
    Friend DA_Impound_Info_CommandText As String
    Friend DA_Transport_Info_CommandText As String
    Friend DA_IMP_Find_CommandText As String
    Friend DA_Lien_CommandText As String
    Friend Lien_INList1 As String
    Friend Lien_INList2 As String
    Friend Lien_INList3 As String
    Friend ApptSQL As String
    Friend TaskSQL As String
    Friend ApptTaskID As String
    Friend TemplateBUSQL As String
    Friend ConfigSQL As String
    'SQL Auction Information - TowWeb Version 4.45.37.3004
    Friend SQLTowWebInvoice As String
    Friend SQLTowWebAuctionID As String
    Friend TowWebType As String
    Friend TowWebField As String
    Friend TowWebNewValue As String
    Friend DSPSQLField As String
    Friend DSPSQLNewValue As String
    Friend DSPSQLOldValue As String

#End Region

#Region " PrintList Items "

    Friend PrintList_CA_1126 As String
    Friend PrintList_CA_684 As String
    Friend PrintList_CA_686 As String
    Friend PrintList_CA_659 As String 'Invoice
    Friend PrintList_CA_256 As String 'Keys
    Friend PrintList_CA_668 As String 'Tow Report
    Friend PrintList_CA_656 As String 'RCO
    Friend PrintList_CA_280 As String 'Notice of Custody and Sale
    Friend PrintList_LienPacket As String
    Friend PrintList_CA_138 As String

#End Region

#Region " Dispatch Queue Booleans "

    Friend IMPFirstLoad As Boolean
    Friend TRNFirstLoad As Boolean
    Friend DSPFirstLoad As Boolean
    Friend SubFormLoading As Boolean
    Friend NoEvents As Boolean
    Friend NewFromDispatch As Boolean
    Friend NotExpired As Boolean
    Friend ShowNext As Boolean
    Friend PrintPrev As Boolean
    Friend ExportPDF As Boolean 'Option Two
    Friend ExportPDFFileName As String 'Option Two
    Friend Timer2IRQ As Boolean
    Friend TimerFlag1 As Boolean
    Friend TimerFlag2 As Boolean
    Friend CloseSubForms As Boolean
    Friend DispatchQueueRefresh As Boolean
    Friend ForceConfigWiz As Boolean
    Friend SetDate As Boolean 'Determines if we should automatically calculate the Expiration

#End Region

#Region " Dispatch Form Booleans "

    Friend WizardButtons As Boolean 'Determines if we Enable or Disable Navigation Buttons
    Friend GlobalBool As Boolean 'Used to control when we trigger a set of events.
    Friend TabPageSwitching As Boolean
    Friend InEdit As Boolean 'Indicates when the Dispatch Screens have been switched to EDIT mode.
    Friend RestartRequired As Boolean
    Friend LoadHistory As Boolean
    Friend LoadFromInvoice As Boolean
    Friend CreateTemplate As Boolean
    Friend EditTemplate As Boolean
    Friend QuickCreate As Boolean
    'BackgroundReminder - NEW - 4.45.23.1095
    Friend ShowPrintManager As Boolean
    Friend SuspendPrintManager As Boolean
    Friend PrintManagerActive As Boolean 'Print Manager was deactivated because there was no activity.
    Friend StartPrintManager As Boolean
    Friend RefreshPrintMGRTP As Boolean
    Friend PrintMGRIsLoading As Boolean
    Friend PrintMGRAutoActivate As Boolean

    Friend ShowReminder As Boolean
    Friend SuspendReminder As Boolean
    Friend StartReminder As Boolean
    Friend TimerBypass As Boolean 'End BackgroundReminder

    'DMVWS
    Friend ShowDMVWS As Boolean
    'Process Delays - 4.46.75.4369
    Friend SuppressTabPageVisible As Boolean   'NEW - Restrict TabPage Event During Dispatch Queue Select
    Friend DBIntegrityOK As Boolean   'NEW - Restrict Form Vars Loading Until OK

    'BusinessUpgrades:Settings()
    'BusinessUpgrades:Integrations()
    Friend TXTMSGAutoLoad As Boolean
    Friend TXTMSGAutoSend As Boolean
    'BusinessUpgrades:Dispatch()
    Friend DSPShowTruckQ As Boolean
    'BusinessUpgrades:Defaults()
    Friend DEFAutoSeqIMP As Boolean
    Friend DEFAutoSeqTRN As Boolean
    Friend DEFAutoSeqDSP As Boolean
    Friend DEFByPassIMP As Boolean
    Friend DEFByPassTRN As Boolean
    Friend DEFByPassDSP As Boolean
    Friend DEFUseLocalMap As Boolean
    Friend DEFUseMP As Boolean
    Friend DEFDisableAlerts As Boolean
    Friend DEFCommissionON As Boolean
    'Turn-Around Bit
    Friend AddTask As Boolean
    Friend AddReportCode As Boolean
    Friend TAClosing As Boolean
    Friend RecievePaymentMode As Boolean
    'Mode Indicators
    Friend TestMode As Boolean
    Friend SecFailOver As Boolean
    Friend PortraitEnv As Boolean 'Screen is set to PORTRAIT
    'BusinessUpgrades:BackgroundUpdate()
    Friend BUAutoRun As Boolean
    'BusinessUpgrades:PrintManager()
    Friend PMAutoLoad As Boolean

#End Region

#Region " SkipKillProcessing "

    'Depricated 7.0.1653.20003
    Friend ExecuteValidation As Boolean

#End Region

    Friend UpdateInProgress As Boolean 'This blocks stops Logoff when working and updates are being forced.
    Friend VerboseLogging As Boolean 'Determines when Verbose Logging should be Enabled
    'LiensEvent
    Friend gvUseArchive As Boolean 'TRUE when we switch to the Archive till False
    Friend UseTestAlletix As Boolean
    'DisablePrintMGR
    Friend gvDisablePrintMGR As Boolean 'DEPRECATED - BROKEN 9/3/18 - Not Phased Down as it can provide value in the future.
    'InventoryUpdate - 5.53.26.5248
    Friend SuppressEvents_InventoryUpload As Boolean
    'BusinessUpgrades:SplashScreen()
    Friend SplashProgress As Integer
    Friend SplashProgressMax As Integer
    Friend SplashPause As Boolean
    '4.45.17 - Monitoring defunking procedure
    Friend SkipKillProcessing As Boolean
    'BUAutoRunInProgress - NEW - 4.45.23.1095
    Friend WorkingBit As Boolean '1 = running, 0 = stopped
    Friend ProcessingPause As Boolean
    'GlobalStringBuilder
    Friend GlobalSB As New System.Text.StringBuilder
    'HelpFiles
    Friend HelpMinimize As Boolean
    'DATABASE LOCKED
    Friend DBLocked As Boolean '1.0.9703.16222 - modDetectOpenFiles.vb Did not function as designed.
    Friend DBLockedPause As Boolean '1.0.9703.16222 - modDetectOpenFiles.vb
    Friend DBLockedRetry As Integer '1.0.9703.16222 - modDetectOpenFiles.vb
    Friend DBLockedProceed As Boolean '1.0.9703.16222 - modDetectOpenFiles.vb
    Friend DBLockedFail As Boolean '1.0.9703.16222 - modDetectOpenFiles.vb
    Friend DBLockedOther As Boolean
    'DatabaseConnectionType
    Friend KeepDBConnectionOpen As Boolean  'Remains open while TA is open

    'DoEvents Functionality Split (Phase One)
    Friend TPIndex As Integer
    Friend TPSubIndex As Integer
    'Parallel Process Counter - DoEvents
    Friend gvSubProcessCount As Integer
    'BusinessUpgrades:GlobalState - All Forms/Classes Can Read/Write to a Global Here
    Friend GlobalStringParam As String
    Friend ExpirationDate As Date
    Friend AuctionAdvertised As Date
    Friend FooBarDate As Date 'Global Date Container 2
    Friend InvoiceDate As Date   'OLD - Will be completely converted to FooBarDate moving forward.
    Friend v4_162_35Date As Date
    Friend PrimaryAuctionTime As String
    Friend C0AuctionTime As Date
    Friend C1AuctionTime As Date
    Friend C2AuctionTime As Date
    Friend C3AuctionTime As Date
    Friend C4AuctionTime As Date
    Friend GlobalInt As Integer
    'BusinessUpgrades:Calculator0 - Last Revised 4.45.31.2465
    Friend CalculatorBaseRate As Double
    Friend CalculatorHoursWorked As Double
    Friend CalculatorStorageRate As Double
    Friend CalculatorMiscRate As Double
    Friend CalculatorTaxRate As Double
    Friend CalculatorStartTow As DateTime
    Friend CalculatorEndTow As DateTime
    Friend CalculatorRemoveStorage As Double
    Friend CalculatorPayments As Double
    Friend CalculatorPickupDist As Double
    Friend CalculatorPickupRate As Double 'Per/Mile
    Friend CalculatorDropDist As Double
    Friend CalculatorDropRate As Double 'Per/Mile
    'Version Control (Determines Upgrade Process)
    Friend MajorVersion As Integer
    Friend DBVersion As Integer
    Friend BuildVersion As Integer
    Friend SubTPIndex As Integer
    Friend PrintCount As Integer
    Friend PrintSetcboCount As Integer
    'MDAC Connection
    Friend XProcessCount As Integer
    Friend LocalProcSpeed As Integer
    Friend LocalMemory As Integer
    Friend DSPViewState As Integer
    Friend DEFAutoNumberIMP As Integer
    Friend DEFAutoNumberTRN As Integer
    Friend DEFAutoNumberDSP As Integer
    Friend DSPlvwSelectedInvoice As String
    'ReportCodeRevision - 4.45.41.3676
    Friend ReportCodeType As Integer
    'OpsAlert
    Friend TestModeCounter As Integer 'NEW - Indicates if an already count has taken place. 88889
    'TXTMSGCountID
    Friend TXTMSGID As Integer
    Friend DetectDBLockLevel As Integer
    'PrintManagerCounter
    Friend PrintManagerCounter As Integer
    Friend gvNotesID As Integer
    Friend gvSyncErrorCount As Integer
    'Current Dispatch Info
    Friend GlobalSecSB As New System.Text.StringBuilder
    'Global Security Patch String
    Friend GlobalSecSubject As String
    Friend PrimaryName As String
    Friend PrimaryPhone As String
    Friend PrimaryCity As String
    Friend PrimaryState As String
    Friend C0 As String
    Friend C1 As String
    Friend C2 As String
    Friend C3 As String
    Friend C4 As String
    Friend C5 As String
    Friend V1 As Integer
    Friend V2 As Integer
    Friend V3 As Integer
    Friend V1A As Integer
    Friend V2A As Integer
    Friend V3A As Integer
    'SecurityInitializeVariables
    Friend LogonAlias As String
    Friend LogonPassword As String
    Friend Security_Alias As String
    Friend Security_Configuration_Add As Boolean
    Friend Security_Configuration_Delete As Boolean
    Friend Security_Configuration_Edit As Boolean
    Friend Security_Dispatch_Add As Boolean
    Friend Security_Dispatch_Delete As Boolean
    Friend Security_Dispatch_Edit As Boolean
    Friend Security_Financial As Boolean
    Friend Security_First As String
    Friend Security_Impound_Add As Boolean
    Friend Security_Impound_Delete As Boolean
    Friend Security_Impound_Edit As Boolean
    Friend Security_Last As String
    Friend Security_Password As String
    Friend Security_Print As Boolean
    Friend Security_Transport_Add As Boolean
    Friend Security_Transport_Delete As Boolean
    Friend Security_Transport_Edit As Boolean
    Friend Security_Activate As Boolean
    Friend Security_Security As Boolean
    Friend Security_Advanced As Boolean
    Friend Security_Level As Integer
    '--Vars to hold old values when editing Security combo box.
    Friend SecurityOldValue1 As String
    Friend SecurityOldValue2 As String
    Friend SecurityOldValue3 As String
    Friend SecurityOldValue4 As String
    Friend SecurityOldValue5 As String
    Friend SecurityOldValue6 As String
    Friend SecurityOldValue7 As String
    '--Var to hold the new values when editing Security combo box.
    Friend SecurityNewValue As String
    Friend SecurityCBOIndex As Integer
    Friend SecurityNoEvents As Boolean
    'Specific Edit Fields
    Friend VinOldValue As String
    Friend LicenseOldValue As String
    Friend SecCredVerified As Boolean
    Friend SecCredVerifyType As String
    Friend SecExportList As Boolean
    'PrintManagerReadFromPrintQueue()
    Friend ReportSource As String
    Friend ReportType As String
    Friend CurrentCo As String
    Friend InternetID As String
    Friend InternetURL As String
    Friend InternetSI As String
    Friend NewsPaper As String
    Friend IPType As String
    Friend PAMIPInvoice As String
    Friend PAMLFInvoice As String
    Friend CAMIPInvoice As String
    Friend CAMLFInvoice As String
    Friend PrintDS As String
    '-------------------------------------------------------------------------
    Friend TXTMSGRecipient As String
    Friend TXTMSGSubject As String
    Friend TXTMSGBody As String
    '-------------------------------------------------------------------------
    'ValidateTask() - Turn-Around Strings Break Concatenation
    Friend TaskType As String
    Friend TemplateName As String
    Friend TemplateType As String
    'BusinessUpgrades:Tasks() - BackgroundReminder - NEW - 4.45.23.1095
    Friend BUInvoiceList As String
    'BusinessUpgrades:Notes() - NEW - 4.45.36.2859
    Friend LinkedFileLoc As String
    Friend TXTMSGAutoLoadType As String
    Friend IMPStatusMessage As String
    Friend OopsMessage As String
    Friend gvNotesInvoice As String
    Friend gvNotesType As String
    Friend gvNotesAction As String
    Friend gvTempFileURL As String
    Friend TempSQLConnection As String
    Friend RCReportNumber As String
    'BusinessUpgrades:BackgroundUpdate()
    Friend BUAutoRunField As String
    Friend BUAutoRunValue As String
    'BusinessUpgrades:PrintManager()
    Friend PMAutoLoadReport As String
    'ModalEvents
    Friend gvDebugMode As String  'ENABLED (True)/DISABLED (False)
    Friend gvProxyAddress As String  'Actual PROXY to be applied when DebugMode is ENABLED or Triggered Locally.
    ' Begin TowDispatchSyncService Global Variables
    Friend gvGPSStartStreet As String
    Friend gvGPSStartCity As String
    Friend gvGPSStartZip As String
    Friend gvGPSEndStreet As String
    Friend gvGPSEndCity As String
    Friend gvGPSEndZip As String
    Friend gvGPSDistUnloaded As String
    Friend gvGPSDistLoaded As String
    Friend gvGPSDistTotal As String
    Friend gvGPSRateUnloaded As String
    Friend gvGPSRateLoaded As String
    Friend gvGPSRateFlat As String
    Friend gvTowDispatchID1 As String
    Friend gvTowDispatchID2 As String
    Friend gvTDSyncActive As Boolean
    Friend gvTDSyncIsMe As Boolean
    ' End TowDispatchSyncService Global Variables
    Friend gvEnableAutoAuctionAdmin As Boolean
    ' TowAdmin Business
    Friend gvTABusinessId As String

#End Region

End Module
