Partial Class CA_DMV
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CA_DMV))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuMiddleman = New System.Windows.Forms.MenuItem
        Me.mnuLienNew = New System.Windows.Forms.MenuItem
        Me.mnuLienID = New System.Windows.Forms.MenuItem
        Me.mnuRefresh = New System.Windows.Forms.MenuItem
        Me.mnuRefreshUpload = New System.Windows.Forms.MenuItem
        Me.mnuRefreshUploadPlus3 = New System.Windows.Forms.MenuItem
        Me.mnuRegisterSearchID = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.mnuConfiguration = New System.Windows.Forms.MenuItem
        Me.mnuAlletixConfig = New System.Windows.Forms.MenuItem
        Me.mnuChangePassword = New System.Windows.Forms.MenuItem
        Me.mnuDLinkLogin = New System.Windows.Forms.MenuItem
        Me.mnuTestInternet = New System.Windows.Forms.MenuItem
        Me.mnuAlletixTest = New System.Windows.Forms.MenuItem
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.mnuDMVPrintoutRaw = New System.Windows.Forms.MenuItem
        Me.mnuXMLOutput = New System.Windows.Forms.MenuItem
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.DA_DLSConfig = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.pnlBase1 = New System.Windows.Forms.Panel
        Me.TPMain = New System.Windows.Forms.TabControl
        Me.TPNew = New System.Windows.Forms.TabPage
        Me.NEWgbxImpoundList = New System.Windows.Forms.GroupBox
        Me.NEWpnlBaseImp2 = New System.Windows.Forms.Panel
        Me.NEWlvwImpoundList = New System.Windows.Forms.ListView
        Me.NEWcolCheck = New System.Windows.Forms.ColumnHeader
        Me.NEWcolDate = New System.Windows.Forms.ColumnHeader
        Me.NEWcolInvoice = New System.Windows.Forms.ColumnHeader
        Me.NEWcolLicense = New System.Windows.Forms.ColumnHeader
        Me.NEWcolMake = New System.Windows.Forms.ColumnHeader
        Me.NEWcolModel = New System.Windows.Forms.ColumnHeader
        Me.NEWcolVIN = New System.Windows.Forms.ColumnHeader
        Me.NEWcolYear = New System.Windows.Forms.ColumnHeader
        Me.NEWcolLienLicState = New System.Windows.Forms.ColumnHeader
        Me.NEWcolLienLicYear = New System.Windows.Forms.ColumnHeader
        Me.NEWcolLienBody = New System.Windows.Forms.ColumnHeader
        Me.NEWcolLienEIN = New System.Windows.Forms.ColumnHeader
        Me.NEWcolLienDailyRate = New System.Windows.Forms.ColumnHeader
        Me.NEWcolLienBaseRate = New System.Windows.Forms.ColumnHeader
        Me.NEWcolLienPrivate = New System.Windows.Forms.ColumnHeader
        Me.NEWcolLienAgencyName = New System.Windows.Forms.ColumnHeader
        Me.NEWcolLienSalvageValue = New System.Windows.Forms.ColumnHeader
        Me.NEWpnlBaseImp1 = New System.Windows.Forms.Panel
        Me.NEWbtnAddToQueue2 = New System.Windows.Forms.Button
        Me.NEWbtnEmailClear = New System.Windows.Forms.Button
        Me.NEWbtnCheckToggle = New System.Windows.Forms.Button
        Me.NEWlblReason2 = New System.Windows.Forms.Label
        Me.NEWcboReason2 = New System.Windows.Forms.ComboBox
        Me.NEWcboPriority2 = New System.Windows.Forms.ComboBox
        Me.NEWlblPriority2 = New System.Windows.Forms.Label
        Me.NEWpnlBase1 = New System.Windows.Forms.Panel
        Me.NEWgbx2 = New System.Windows.Forms.GroupBox
        Me.NEWbtnProcessWS = New System.Windows.Forms.Button
        Me.NEWbtnRemove = New System.Windows.Forms.Button
        Me.NEWlvwQueueList = New System.Windows.Forms.ListView
        Me.NEWcolQueueID = New System.Windows.Forms.ColumnHeader
        Me.NEWcolQueueInvoice = New System.Windows.Forms.ColumnHeader
        Me.NEWcolQueuePriority = New System.Windows.Forms.ColumnHeader
        Me.NEWcolQueueVIN = New System.Windows.Forms.ColumnHeader
        Me.NEWcolQueueLicense = New System.Windows.Forms.ColumnHeader
        Me.NEWcolQueueMake = New System.Windows.Forms.ColumnHeader
        Me.NEWcolQueueModel = New System.Windows.Forms.ColumnHeader
        Me.NEWcolQueueYear = New System.Windows.Forms.ColumnHeader
        Me.NEWcolQueueType = New System.Windows.Forms.ColumnHeader
        Me.NEWbtnSubmit = New System.Windows.Forms.Button
        Me.NEWsplBase3Base4 = New System.Windows.Forms.Splitter
        Me.NEWpnlBase3 = New System.Windows.Forms.Panel
        Me.NEWgbx1 = New System.Windows.Forms.GroupBox
        Me.NEWlblReason = New System.Windows.Forms.Label
        Me.NEWcboReason = New System.Windows.Forms.ComboBox
        Me.NEWtxtType = New System.Windows.Forms.TextBox
        Me.NEWlblType = New System.Windows.Forms.Label
        Me.NEWcboPriority = New System.Windows.Forms.ComboBox
        Me.NEWlblPriority = New System.Windows.Forms.Label
        Me.NEWbtnAddToQueue = New System.Windows.Forms.Button
        Me.NEWtxtModel = New System.Windows.Forms.TextBox
        Me.NEWtxtMake = New System.Windows.Forms.TextBox
        Me.NEWtxtYear = New System.Windows.Forms.TextBox
        Me.NEWtxtVIN = New System.Windows.Forms.TextBox
        Me.NEWtxtLicense = New System.Windows.Forms.TextBox
        Me.NEWlblLicense = New System.Windows.Forms.Label
        Me.NEWlblVIN = New System.Windows.Forms.Label
        Me.NEWlblModel = New System.Windows.Forms.Label
        Me.NEWlblMake = New System.Windows.Forms.Label
        Me.NEWlblYear = New System.Windows.Forms.Label
        Me.NEWlblInvoiceNumber = New System.Windows.Forms.Label
        Me.NEWtxtInvoiceNumber = New System.Windows.Forms.TextBox
        Me.NEWbtnLoadInvoice = New System.Windows.Forms.Button
        Me.TPPending = New System.Windows.Forms.TabPage
        Me.PENpnlBase2 = New System.Windows.Forms.Panel
        Me.PENgbx2 = New System.Windows.Forms.GroupBox
        Me.PENbtnProcessResponseAll = New System.Windows.Forms.Button
        Me.PENbtnProcessResponse = New System.Windows.Forms.Button
        Me.PENlvwToProcess = New System.Windows.Forms.ListView
        Me.PENcolResponseRID = New System.Windows.Forms.ColumnHeader
        Me.PENcolResponseSID = New System.Windows.Forms.ColumnHeader
        Me.PENcolResponseInvoice = New System.Windows.Forms.ColumnHeader
        Me.PENcolResponsePriority = New System.Windows.Forms.ColumnHeader
        Me.PENcolResponseVIN = New System.Windows.Forms.ColumnHeader
        Me.PENcolResponseLicense = New System.Windows.Forms.ColumnHeader
        Me.PENcolResponseMake = New System.Windows.Forms.ColumnHeader
        Me.PENcolResponseModel = New System.Windows.Forms.ColumnHeader
        Me.PENcolResponseYear = New System.Windows.Forms.ColumnHeader
        Me.PENcolResponseType = New System.Windows.Forms.ColumnHeader
        Me.NEWcolResponseDateUpload = New System.Windows.Forms.ColumnHeader
        Me.NEWcolResponseDateDownload = New System.Windows.Forms.ColumnHeader
        Me.PENpnlBase1 = New System.Windows.Forms.Panel
        Me.PENgbx1 = New System.Windows.Forms.GroupBox
        Me.PENbtnCancel = New System.Windows.Forms.Button
        Me.PENbtnUpdate = New System.Windows.Forms.Button
        Me.PENlvwPending = New System.Windows.Forms.ListView
        Me.PENcolPendingRID = New System.Windows.Forms.ColumnHeader
        Me.PENcolPendingSID = New System.Windows.Forms.ColumnHeader
        Me.PENcolPendingInvoice = New System.Windows.Forms.ColumnHeader
        Me.PENcolPendingPriority = New System.Windows.Forms.ColumnHeader
        Me.PENcolPendingVIN = New System.Windows.Forms.ColumnHeader
        Me.PENcolPendingLicense = New System.Windows.Forms.ColumnHeader
        Me.PENcolPendingMake = New System.Windows.Forms.ColumnHeader
        Me.PENcolPendingModel = New System.Windows.Forms.ColumnHeader
        Me.PENcolPendingYear = New System.Windows.Forms.ColumnHeader
        Me.PENcolPendingType = New System.Windows.Forms.ColumnHeader
        Me.NEWcolPendingDateUpload = New System.Windows.Forms.ColumnHeader
        Me.TPDetails = New System.Windows.Forms.TabPage
        Me.DETpnlBase3 = New System.Windows.Forms.Panel
        Me.DETbtnCheckAll = New System.Windows.Forms.Button
        Me.DETchkSaveSubReports = New System.Windows.Forms.CheckBox
        Me.DETchkSaveAddlVehicleInfo = New System.Windows.Forms.CheckBox
        Me.DETlblDataInvoiceNumber = New System.Windows.Forms.Label
        Me.DETbtnApplyInfo = New System.Windows.Forms.Button
        Me.DETchkIPInfo = New System.Windows.Forms.CheckBox
        Me.DETchkLOInfo = New System.Windows.Forms.CheckBox
        Me.DETchkVehicleInfo = New System.Windows.Forms.CheckBox
        Me.DETchkROInfo = New System.Windows.Forms.CheckBox
        Me.DETsplBase2Base3 = New System.Windows.Forms.Splitter
        Me.DETpnlBase2 = New System.Windows.Forms.Panel
        Me.DETpnlBase203 = New System.Windows.Forms.Panel
        Me.DETgbxSubReports = New System.Windows.Forms.GroupBox
        Me.DETtxtSubReports = New System.Windows.Forms.TextBox
        Me.DETsplBase202Base203 = New System.Windows.Forms.Splitter
        Me.DETpnlBase202 = New System.Windows.Forms.Panel
        Me.DETgbxAdditionalInfo = New System.Windows.Forms.GroupBox
        Me.DETtxtAdditionalInfo = New System.Windows.Forms.TextBox
        Me.DETsplBase201Base202 = New System.Windows.Forms.Splitter
        Me.DETpnlBase201 = New System.Windows.Forms.Panel
        Me.DETgbxVehicleInfo = New System.Windows.Forms.GroupBox
        Me.DETlblBody = New System.Windows.Forms.Label
        Me.DETlblYearModel = New System.Windows.Forms.Label
        Me.DETlblLicense = New System.Windows.Forms.Label
        Me.DETlblMake = New System.Windows.Forms.Label
        Me.DETlblEIN = New System.Windows.Forms.Label
        Me.DETlblVIN = New System.Windows.Forms.Label
        Me.DETtxtDataYearModel = New System.Windows.Forms.TextBox
        Me.DETtxtDataMake = New System.Windows.Forms.TextBox
        Me.DETtxtDataBody = New System.Windows.Forms.TextBox
        Me.DETtxtDataLicensePlate = New System.Windows.Forms.TextBox
        Me.DETtxtDataEIN = New System.Windows.Forms.TextBox
        Me.DETtxtDataVIN = New System.Windows.Forms.TextBox
        Me.DETsplBase1Base2 = New System.Windows.Forms.Splitter
        Me.DETpnlBase1 = New System.Windows.Forms.Panel
        Me.DETpnlBase102 = New System.Windows.Forms.Panel
        Me.DETgbxIP = New System.Windows.Forms.GroupBox
        Me.DETlvwIP = New System.Windows.Forms.ListView
        Me.DETcolIPName = New System.Windows.Forms.ColumnHeader
        Me.DETcolIPAddress = New System.Windows.Forms.ColumnHeader
        Me.DETcolIPCity = New System.Windows.Forms.ColumnHeader
        Me.DETcolIPZip = New System.Windows.Forms.ColumnHeader
        Me.DETcolIPNotes = New System.Windows.Forms.ColumnHeader
        Me.DETsplBase101Base102 = New System.Windows.Forms.Splitter
        Me.DETpnlBase101 = New System.Windows.Forms.Panel
        Me.DETgbxDetails = New System.Windows.Forms.GroupBox
        Me.DETchkNonRep = New System.Windows.Forms.CheckBox
        Me.DETchkSalvage = New System.Windows.Forms.CheckBox
        Me.DETchkSuspended = New System.Windows.Forms.CheckBox
        Me.DETlblTIP = New System.Windows.Forms.Label
        Me.DETlblNonRep = New System.Windows.Forms.Label
        Me.DETlblSalvage = New System.Windows.Forms.Label
        Me.DETlblSuspended = New System.Windows.Forms.Label
        Me.DETchkTIP = New System.Windows.Forms.CheckBox
        Me.DETlblDMVStop = New System.Windows.Forms.Label
        Me.DETlblNoRecord = New System.Windows.Forms.Label
        Me.DETchkNoRecord = New System.Windows.Forms.CheckBox
        Me.DETlblLO = New System.Windows.Forms.Label
        Me.DETlblRO = New System.Windows.Forms.Label
        Me.DETtxtDataROLine5 = New System.Windows.Forms.TextBox
        Me.DETtxtDataLOLine4 = New System.Windows.Forms.TextBox
        Me.DETtxtDataLOLine3 = New System.Windows.Forms.TextBox
        Me.DETtxtDataLOLine2 = New System.Windows.Forms.TextBox
        Me.DETtxtDataROLine4 = New System.Windows.Forms.TextBox
        Me.DETtxtDataROLine3 = New System.Windows.Forms.TextBox
        Me.DETtxtDataROLine2 = New System.Windows.Forms.TextBox
        Me.DETtxtDataLOZip = New System.Windows.Forms.TextBox
        Me.DETtxtDataLOCity = New System.Windows.Forms.TextBox
        Me.DETtxtDataLOName = New System.Windows.Forms.TextBox
        Me.DETtxtDataROZip = New System.Windows.Forms.TextBox
        Me.DETtxtDataROCity = New System.Windows.Forms.TextBox
        Me.DETtxtDataROName = New System.Windows.Forms.TextBox
        Me.DETchkDMVStop = New System.Windows.Forms.CheckBox
        Me.TPSearch = New System.Windows.Forms.TabPage
        Me.FNDpnlBase = New System.Windows.Forms.Panel
        Me.FNDgbx3 = New System.Windows.Forms.GroupBox
        Me.FNDpnlBase2 = New System.Windows.Forms.Panel
        Me.FNDlvwSearchResults = New System.Windows.Forms.ListView
        Me.FNDcolSearchRID = New System.Windows.Forms.ColumnHeader
        Me.FNDcolSearchSID = New System.Windows.Forms.ColumnHeader
        Me.FNDcolSearchInvoice = New System.Windows.Forms.ColumnHeader
        Me.FNDcolSearchPriority = New System.Windows.Forms.ColumnHeader
        Me.FNDcolSearchVIN = New System.Windows.Forms.ColumnHeader
        Me.FNDcolSearchLicense = New System.Windows.Forms.ColumnHeader
        Me.FNDcolSearchMake = New System.Windows.Forms.ColumnHeader
        Me.FNDcolSearchModel = New System.Windows.Forms.ColumnHeader
        Me.FNDcolSearchYear = New System.Windows.Forms.ColumnHeader
        Me.FNDcolSearchType = New System.Windows.Forms.ColumnHeader
        Me.FNDcolSearchDateUpload = New System.Windows.Forms.ColumnHeader
        Me.FNDcolSearchDateDownload = New System.Windows.Forms.ColumnHeader
        Me.FNDcolSearchDateProcessed = New System.Windows.Forms.ColumnHeader
        Me.NEWsplBase4Base5 = New System.Windows.Forms.Splitter
        Me.FNDpnlBase1 = New System.Windows.Forms.Panel
        Me.FNDbtnUnClear = New System.Windows.Forms.Button
        Me.FNDbtnViewDetails = New System.Windows.Forms.Button
        Me.FNDcboSearchList = New System.Windows.Forms.ComboBox
        Me.FNDtxtSearchCriteria = New System.Windows.Forms.TextBox
        Me.FNDlblSearchCriteria = New System.Windows.Forms.Label
        Me.FNDlblSearchList = New System.Windows.Forms.Label
        Me.FNDbtnExecuteSearch = New System.Windows.Forms.Button
        Me.DA_Impounds = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DA_DLSData = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DA_IP = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.DA_Linked_Files = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.DA_tbl_LIEN_CA = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.DA_tbl_CHARGES = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand
        Me.DA_tbl_CHARGES_IMPOUND = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
        Me.DA_tbl_BILLING = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand
        Me.DA_tbl_PAYMENTS_IMPOUND = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand
        Me.DS_DLSConfig1 = New DS_DLSConfig
        Me.DS_IMP_Information1 = New DS_IMP_Information
        Me.DS_DLSData1 = New DS_DLSData
        Me.DS_IP1 = New DS_IP
        Me.DS_Linked_Files1 = New DS_Linked_Files
        Me.DS_tbl_LIEN_CA1 = New DS_tbl_LIEN_CA
        Me.DS_tbl_COMPANY_INFO1 = New DS_tbl_COMPANY_INFO
        Me.DS_tbl_CHARGES1 = New DS_tbl_CHARGES
        Me.DS_tbl_CHARGES_IMPOUND1 = New DS_tbl_CHARGES_IMPOUND
        Me.DS_DLSData2 = New DS_DLSData
        Me.DS_tbl_BILLING1 = New DS_tbl_BILLING
        Me.DS_IMP_Information2 = New DS_IMP_Information
        Me.DS_tbl_PAYMENTS_IMPOUND1 = New DS_tbl_PAYMENTS_IMPOUND
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand
        Me.pnlBase1.SuspendLayout()
        Me.TPMain.SuspendLayout()
        Me.TPNew.SuspendLayout()
        Me.NEWgbxImpoundList.SuspendLayout()
        Me.NEWpnlBaseImp2.SuspendLayout()
        Me.NEWpnlBaseImp1.SuspendLayout()
        Me.NEWpnlBase1.SuspendLayout()
        Me.NEWgbx2.SuspendLayout()
        Me.NEWpnlBase3.SuspendLayout()
        Me.NEWgbx1.SuspendLayout()
        Me.TPPending.SuspendLayout()
        Me.PENpnlBase2.SuspendLayout()
        Me.PENgbx2.SuspendLayout()
        Me.PENpnlBase1.SuspendLayout()
        Me.PENgbx1.SuspendLayout()
        Me.TPDetails.SuspendLayout()
        Me.DETpnlBase3.SuspendLayout()
        Me.DETpnlBase2.SuspendLayout()
        Me.DETpnlBase203.SuspendLayout()
        Me.DETgbxSubReports.SuspendLayout()
        Me.DETpnlBase202.SuspendLayout()
        Me.DETgbxAdditionalInfo.SuspendLayout()
        Me.DETpnlBase201.SuspendLayout()
        Me.DETgbxVehicleInfo.SuspendLayout()
        Me.DETpnlBase1.SuspendLayout()
        Me.DETpnlBase102.SuspendLayout()
        Me.DETgbxIP.SuspendLayout()
        Me.DETpnlBase101.SuspendLayout()
        Me.DETgbxDetails.SuspendLayout()
        Me.TPSearch.SuspendLayout()
        Me.FNDpnlBase.SuspendLayout()
        Me.FNDgbx3.SuspendLayout()
        Me.FNDpnlBase2.SuspendLayout()
        Me.FNDpnlBase1.SuspendLayout()
        CType(Me.DS_DLSConfig1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IMP_Information1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_DLSData1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Linked_Files1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_DLSData2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IMP_Information2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PAYMENTS_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'MainMenu1
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuConfiguration, Me.mnuPrint})
        'mnuFile
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMiddleman, Me.mnuRefresh, Me.mnuRegisterSearchID, Me.MenuItem1, Me.mnuClose})
        Me.mnuFile.Text = "File"
        'mnuMiddleman
        Me.mnuMiddleman.Index = 0
        Me.mnuMiddleman.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLienNew, Me.mnuLienID})
        Me.mnuMiddleman.Text = "Middleman Liens"
        Me.mnuMiddleman.Visible = False
        'mnuLienNew
        Me.mnuLienNew.Index = 0
        Me.mnuLienNew.Text = "Retrieve New Invoices"
        'mnuLienID
        Me.mnuLienID.Index = 1
        Me.mnuLienID.Text = "Retrieve Specific Invoice"
        Me.mnuLienID.Visible = False
        'mnuRefresh
        Me.mnuRefresh.Index = 1
        Me.mnuRefresh.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRefreshUpload, Me.mnuRefreshUploadPlus3})
        Me.mnuRefresh.Text = "Refresh Impounds to Upload"
        'mnuRefreshUpload
        Me.mnuRefreshUpload.Index = 0
        Me.mnuRefreshUpload.Text = "Refresh Impounds to Upload (All)"
        'mnuRefreshUploadPlus3
        Me.mnuRefreshUploadPlus3.Index = 1
        Me.mnuRefreshUploadPlus3.Text = "Refresh Impounds to Upload (>3 Days)"
        'mnuRegisterSearchID
        Me.mnuRegisterSearchID.Index = 2
        Me.mnuRegisterSearchID.Text = "Register Existing Search"
        Me.mnuRegisterSearchID.Visible = False
        'MenuItem1
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "-"
        'mnuClose
        Me.mnuClose.Index = 4
        Me.mnuClose.Text = "Close"
        'mnuConfiguration
        Me.mnuConfiguration.Index = 1
        Me.mnuConfiguration.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAlletixConfig, Me.mnuChangePassword, Me.mnuDLinkLogin, Me.mnuTestInternet, Me.mnuAlletixTest})
        Me.mnuConfiguration.Text = "Configuration"
        'mnuAlletixConfig
        Me.mnuAlletixConfig.Index = 0
        Me.mnuAlletixConfig.Text = "Alletix Configuration"
        'mnuChangePassword
        Me.mnuChangePassword.Enabled = False
        Me.mnuChangePassword.Index = 1
        Me.mnuChangePassword.Text = "Change Alletix Password"
        'mnuDLinkLogin
        Me.mnuDLinkLogin.Index = 2
        Me.mnuDLinkLogin.Text = "Test Alletix Login"
        Me.mnuDLinkLogin.Visible = False
        'mnuTestInternet
        Me.mnuTestInternet.Index = 3
        Me.mnuTestInternet.Text = "Test Internet Connection"
        'mnuAlletixTest
        Me.mnuAlletixTest.Index = 4
        Me.mnuAlletixTest.Text = "Use Alletix QA Service"
        'mnuPrint
        Me.mnuPrint.Index = 2
        Me.mnuPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDMVPrintoutRaw, Me.mnuXMLOutput})
        Me.mnuPrint.Text = "Print"
        'mnuDMVPrintoutRaw
        Me.mnuDMVPrintoutRaw.Index = 0
        Me.mnuDMVPrintoutRaw.Text = "DMV Printout"
        'mnuXMLOutput
        Me.mnuXMLOutput.Index = 1
        Me.mnuXMLOutput.Text = "XML Output"
        Me.mnuXMLOutput.Visible = False
        'OleDbConnection1
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        'DA_DLSConfig
        Me.DA_DLSConfig.DeleteCommand = Me.OleDbDeleteCommand6
        Me.DA_DLSConfig.InsertCommand = Me.OleDbInsertCommand6
        Me.DA_DLSConfig.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_DLSConfig.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DLSCONFIG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("DLSCONFIG_CLIENTCODE", "DLSCONFIG_CLIENTCODE"), New System.Data.Common.DataColumnMapping("DLSCONFIG_HOST", "DLSCONFIG_HOST"), New System.Data.Common.DataColumnMapping("DLSCONFIG_ID", "DLSCONFIG_ID"), New System.Data.Common.DataColumnMapping("DLSCONFIG_IP", "DLSCONFIG_IP"), New System.Data.Common.DataColumnMapping("DLSCONFIG_LIVEOK", "DLSCONFIG_LIVEOK"), New System.Data.Common.DataColumnMapping("DLSCONFIG_PASSWORD", "DLSCONFIG_PASSWORD"), New System.Data.Common.DataColumnMapping("DLSCONFIG_PORT", "DLSCONFIG_PORT"), New System.Data.Common.DataColumnMapping("DLSCONFIG_skLEVEL", "DLSCONFIG_skLEVEL"), New System.Data.Common.DataColumnMapping("DLSCONFIG_skPASSWORD", "DLSCONFIG_skPASSWORD"), New System.Data.Common.DataColumnMapping("DLSCONFIG_skPORT", "DLSCONFIG_skPORT"), New System.Data.Common.DataColumnMapping("DLSCONFIG_skSERVER", "DLSCONFIG_skSERVER"), New System.Data.Common.DataColumnMapping("DLSCONFIG_skUSER", "DLSCONFIG_skUSER"), New System.Data.Common.DataColumnMapping("DLSCONFIG_TIMEOUT", "DLSCONFIG_TIMEOUT"), New System.Data.Common.DataColumnMapping("DLSCONFIG_USERNAME", "DLSCONFIG_USERNAME"), New System.Data.Common.DataColumnMapping("DLSCONFIG_USESOCKS", "DLSCONFIG_USESOCKS"), New System.Data.Common.DataColumnMapping("DLSCONFIG_SAVEPASS", "DLSCONFIG_SAVEPASS")})})
        Me.DA_DLSConfig.UpdateCommand = Me.OleDbUpdateCommand6
        'OleDbDeleteCommand6
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tbl_DLSCONFIG WHERE (DLSCONFIG_ID = ?)"
        Me.OleDbDeleteCommand6.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_DLSCONFIG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DLSCONFIG_ID", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand6
        Me.OleDbInsertCommand6.CommandText = resources.GetString("OleDbInsertCommand6.CommandText")
        Me.OleDbInsertCommand6.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DLSCONFIG_CLIENTCODE", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_CLIENTCODE"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_HOST", System.Data.OleDb.OleDbType.VarWChar, 25, "DLSCONFIG_HOST"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_IP", System.Data.OleDb.OleDbType.VarWChar, 39, "DLSCONFIG_IP"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_LIVEOK", System.Data.OleDb.OleDbType.[Boolean], 2, "DLSCONFIG_LIVEOK"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_PASSWORD"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_PORT", System.Data.OleDb.OleDbType.[Integer], 0, "DLSCONFIG_PORT"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skLEVEL", System.Data.OleDb.OleDbType.VarWChar, 5, "DLSCONFIG_skLEVEL"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skPASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_skPASSWORD"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skPORT", System.Data.OleDb.OleDbType.[Integer], 0, "DLSCONFIG_skPORT"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skSERVER", System.Data.OleDb.OleDbType.VarWChar, 25, "DLSCONFIG_skSERVER"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skUSER", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_skUSER"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_TIMEOUT", System.Data.OleDb.OleDbType.[Integer], 0, "DLSCONFIG_TIMEOUT"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_USERNAME", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_USERNAME"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_USESOCKS", System.Data.OleDb.OleDbType.[Boolean], 2, "DLSCONFIG_USESOCKS"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_SAVEPASS", System.Data.OleDb.OleDbType.[Boolean], 2, "DLSCONFIG_SAVEPASS")})
        'OleDbSelectCommand1
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand6
        Me.OleDbUpdateCommand6.CommandText = resources.GetString("OleDbUpdateCommand6.CommandText")
        Me.OleDbUpdateCommand6.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DLSCONFIG_CLIENTCODE", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_CLIENTCODE"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_HOST", System.Data.OleDb.OleDbType.VarWChar, 25, "DLSCONFIG_HOST"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_IP", System.Data.OleDb.OleDbType.VarWChar, 39, "DLSCONFIG_IP"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_LIVEOK", System.Data.OleDb.OleDbType.[Boolean], 2, "DLSCONFIG_LIVEOK"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_PASSWORD"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_PORT", System.Data.OleDb.OleDbType.[Integer], 0, "DLSCONFIG_PORT"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skLEVEL", System.Data.OleDb.OleDbType.VarWChar, 5, "DLSCONFIG_skLEVEL"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skPASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_skPASSWORD"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skPORT", System.Data.OleDb.OleDbType.[Integer], 0, "DLSCONFIG_skPORT"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skSERVER", System.Data.OleDb.OleDbType.VarWChar, 25, "DLSCONFIG_skSERVER"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_skUSER", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_skUSER"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_TIMEOUT", System.Data.OleDb.OleDbType.[Integer], 0, "DLSCONFIG_TIMEOUT"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_USERNAME", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSCONFIG_USERNAME"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_USESOCKS", System.Data.OleDb.OleDbType.[Boolean], 2, "DLSCONFIG_USESOCKS"), New System.Data.OleDb.OleDbParameter("DLSCONFIG_SAVEPASS", System.Data.OleDb.OleDbType.[Boolean], 2, "DLSCONFIG_SAVEPASS"), New System.Data.OleDb.OleDbParameter("Original_DLSCONFIG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DLSCONFIG_ID", System.Data.DataRowVersion.Original, Nothing)})
        'pnlBase1
        Me.pnlBase1.Controls.Add(Me.TPMain)
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(694, 551)
        Me.pnlBase1.TabIndex = 0
        'TPMain
        Me.TPMain.Controls.Add(Me.TPNew)
        Me.TPMain.Controls.Add(Me.TPPending)
        Me.TPMain.Controls.Add(Me.TPDetails)
        Me.TPMain.Controls.Add(Me.TPSearch)
        Me.TPMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TPMain.Location = New System.Drawing.Point(0, 0)
        Me.TPMain.Name = "TPMain"
        Me.TPMain.SelectedIndex = 0
        Me.TPMain.Size = New System.Drawing.Size(694, 551)
        Me.TPMain.TabIndex = 0
        'TPNew
        Me.TPNew.Controls.Add(Me.NEWgbxImpoundList)
        Me.TPNew.Controls.Add(Me.NEWpnlBase1)
        Me.TPNew.Location = New System.Drawing.Point(4, 22)
        Me.TPNew.Name = "TPNew"
        Me.TPNew.Size = New System.Drawing.Size(686, 525)
        Me.TPNew.TabIndex = 0
        Me.TPNew.Text = "New Search"
        'NEWgbxImpoundList
        Me.NEWgbxImpoundList.Controls.Add(Me.NEWpnlBaseImp2)
        Me.NEWgbxImpoundList.Controls.Add(Me.NEWpnlBaseImp1)
        Me.NEWgbxImpoundList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NEWgbxImpoundList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWgbxImpoundList.ForeColor = System.Drawing.Color.Navy
        Me.NEWgbxImpoundList.Location = New System.Drawing.Point(0, 208)
        Me.NEWgbxImpoundList.Name = "NEWgbxImpoundList"
        Me.NEWgbxImpoundList.Size = New System.Drawing.Size(686, 317)
        Me.NEWgbxImpoundList.TabIndex = 2
        Me.NEWgbxImpoundList.TabStop = False
        Me.NEWgbxImpoundList.Text = "Impound Invoices Requiring DMV Search"
        'NEWpnlBaseImp2
        Me.NEWpnlBaseImp2.Controls.Add(Me.NEWlvwImpoundList)
        Me.NEWpnlBaseImp2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NEWpnlBaseImp2.Location = New System.Drawing.Point(3, 56)
        Me.NEWpnlBaseImp2.Name = "NEWpnlBaseImp2"
        Me.NEWpnlBaseImp2.Size = New System.Drawing.Size(680, 258)
        Me.NEWpnlBaseImp2.TabIndex = 2
        'NEWlvwImpoundList
        Me.NEWlvwImpoundList.CheckBoxes = True
        Me.NEWlvwImpoundList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NEWcolCheck, Me.NEWcolDate, Me.NEWcolInvoice, Me.NEWcolLicense, Me.NEWcolMake, Me.NEWcolModel, Me.NEWcolVIN, Me.NEWcolYear, Me.NEWcolLienLicState, Me.NEWcolLienLicYear, Me.NEWcolLienBody, Me.NEWcolLienEIN, Me.NEWcolLienDailyRate, Me.NEWcolLienBaseRate, Me.NEWcolLienPrivate, Me.NEWcolLienAgencyName, Me.NEWcolLienSalvageValue})
        Me.NEWlvwImpoundList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NEWlvwImpoundList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWlvwImpoundList.FullRowSelect = True
        Me.NEWlvwImpoundList.GridLines = True
        Me.NEWlvwImpoundList.Location = New System.Drawing.Point(0, 0)
        Me.NEWlvwImpoundList.Name = "NEWlvwImpoundList"
        Me.NEWlvwImpoundList.Size = New System.Drawing.Size(680, 258)
        Me.NEWlvwImpoundList.TabIndex = 0
        Me.NEWlvwImpoundList.UseCompatibleStateImageBehavior = False
        Me.NEWlvwImpoundList.View = System.Windows.Forms.View.Details
        'NEWcolCheck
        Me.NEWcolCheck.Text = ""
        Me.NEWcolCheck.Width = 25
        'NEWcolDate
        Me.NEWcolDate.Text = "DATE OF IMPOUND"
        Me.NEWcolDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolDate.Width = 140
        'NEWcolInvoice
        Me.NEWcolInvoice.Text = "INVOICE NUMBER"
        Me.NEWcolInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolInvoice.Width = 140
        'NEWcolLicense
        Me.NEWcolLicense.Text = "LICENSE"
        Me.NEWcolLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolLicense.Width = 80
        'NEWcolMake
        Me.NEWcolMake.Text = "MAKE"
        Me.NEWcolMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'NEWcolModel
        Me.NEWcolModel.Text = "MODEL"
        Me.NEWcolModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolModel.Width = 80
        'NEWcolVIN
        Me.NEWcolVIN.Text = "VIN"
        Me.NEWcolVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolVIN.Width = 170
        'NEWcolYear
        Me.NEWcolYear.Text = "YEAR"
        Me.NEWcolYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolYear.Width = 50
        'NEWcolLienLicState
        Me.NEWcolLienLicState.Text = ""
        Me.NEWcolLienLicState.Width = 0
        'NEWcolLienLicYear
        Me.NEWcolLienLicYear.Text = ""
        Me.NEWcolLienLicYear.Width = 0
        'NEWcolLienBody
        Me.NEWcolLienBody.Text = ""
        Me.NEWcolLienBody.Width = 0
        'NEWcolLienEIN
        Me.NEWcolLienEIN.Text = ""
        Me.NEWcolLienEIN.Width = 0
        'NEWcolLienDailyRate
        Me.NEWcolLienDailyRate.Text = ""
        Me.NEWcolLienDailyRate.Width = 0
        'NEWcolLienBaseRate
        Me.NEWcolLienBaseRate.Text = ""
        Me.NEWcolLienBaseRate.Width = 0
        'NEWcolLienPrivate
        Me.NEWcolLienPrivate.Text = ""
        Me.NEWcolLienPrivate.Width = 0
        'NEWcolLienAgencyName
        Me.NEWcolLienAgencyName.Text = ""
        Me.NEWcolLienAgencyName.Width = 0
        'NEWcolLienSalvageValue
        Me.NEWcolLienSalvageValue.Text = ""
        Me.NEWcolLienSalvageValue.Width = 0
        'NEWpnlBaseImp1
        Me.NEWpnlBaseImp1.Controls.Add(Me.NEWbtnAddToQueue2)
        Me.NEWpnlBaseImp1.Controls.Add(Me.NEWbtnEmailClear)
        Me.NEWpnlBaseImp1.Controls.Add(Me.NEWbtnCheckToggle)
        Me.NEWpnlBaseImp1.Controls.Add(Me.NEWlblReason2)
        Me.NEWpnlBaseImp1.Controls.Add(Me.NEWcboReason2)
        Me.NEWpnlBaseImp1.Controls.Add(Me.NEWcboPriority2)
        Me.NEWpnlBaseImp1.Controls.Add(Me.NEWlblPriority2)
        Me.NEWpnlBaseImp1.Dock = System.Windows.Forms.DockStyle.Top
        Me.NEWpnlBaseImp1.Location = New System.Drawing.Point(3, 18)
        Me.NEWpnlBaseImp1.Name = "NEWpnlBaseImp1"
        Me.NEWpnlBaseImp1.Size = New System.Drawing.Size(680, 38)
        Me.NEWpnlBaseImp1.TabIndex = 1
        'NEWbtnAddToQueue2
        Me.NEWbtnAddToQueue2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWbtnAddToQueue2.Location = New System.Drawing.Point(583, 8)
        Me.NEWbtnAddToQueue2.Name = "NEWbtnAddToQueue2"
        Me.NEWbtnAddToQueue2.Size = New System.Drawing.Size(88, 23)
        Me.NEWbtnAddToQueue2.TabIndex = 26
        Me.NEWbtnAddToQueue2.Text = "Add to Queue"
        'NEWbtnEmailClear
        Me.NEWbtnEmailClear.Enabled = False
        Me.NEWbtnEmailClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWbtnEmailClear.Location = New System.Drawing.Point(592, 8)
        Me.NEWbtnEmailClear.Name = "NEWbtnEmailClear"
        Me.NEWbtnEmailClear.Size = New System.Drawing.Size(80, 23)
        Me.NEWbtnEmailClear.TabIndex = 29
        Me.NEWbtnEmailClear.Text = "Lien Service"
        Me.NEWbtnEmailClear.Visible = False
        'NEWbtnCheckToggle
        Me.NEWbtnCheckToggle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWbtnCheckToggle.Location = New System.Drawing.Point(8, 8)
        Me.NEWbtnCheckToggle.Name = "NEWbtnCheckToggle"
        Me.NEWbtnCheckToggle.Size = New System.Drawing.Size(80, 23)
        Me.NEWbtnCheckToggle.TabIndex = 28
        Me.NEWbtnCheckToggle.Text = "Uncheck All"
        'NEWlblReason2
        Me.NEWlblReason2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWlblReason2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NEWlblReason2.Location = New System.Drawing.Point(344, 8)
        Me.NEWlblReason2.Name = "NEWlblReason2"
        Me.NEWlblReason2.Size = New System.Drawing.Size(56, 23)
        Me.NEWlblReason2.TabIndex = 27
        Me.NEWlblReason2.Text = "Reason"
        Me.NEWlblReason2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'NEWcboReason2
        Me.NEWcboReason2.Enabled = False
        Me.NEWcboReason2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWcboReason2.Location = New System.Drawing.Point(400, 8)
        Me.NEWcboReason2.Name = "NEWcboReason2"
        Me.NEWcboReason2.Size = New System.Drawing.Size(104, 22)
        Me.NEWcboReason2.TabIndex = 25
        Me.NEWcboReason2.Text = "99 - Misc/Other"
        'NEWcboPriority2
        Me.NEWcboPriority2.Enabled = False
        Me.NEWcboPriority2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWcboPriority2.Items.AddRange(New Object() {"Live/Urgent Record Search", "Non-Urgent Record Search"})
        Me.NEWcboPriority2.Location = New System.Drawing.Point(144, 8)
        Me.NEWcboPriority2.Name = "NEWcboPriority2"
        Me.NEWcboPriority2.Size = New System.Drawing.Size(192, 24)
        Me.NEWcboPriority2.TabIndex = 21
        Me.NEWcboPriority2.Text = "Live/Urgent Record Search"
        'NEWlblPriority2
        Me.NEWlblPriority2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWlblPriority2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NEWlblPriority2.Location = New System.Drawing.Point(88, 8)
        Me.NEWlblPriority2.Name = "NEWlblPriority2"
        Me.NEWlblPriority2.Size = New System.Drawing.Size(56, 23)
        Me.NEWlblPriority2.TabIndex = 22
        Me.NEWlblPriority2.Text = "Priority:"
        Me.NEWlblPriority2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'NEWpnlBase1
        Me.NEWpnlBase1.Controls.Add(Me.NEWgbx2)
        Me.NEWpnlBase1.Controls.Add(Me.NEWsplBase3Base4)
        Me.NEWpnlBase1.Controls.Add(Me.NEWpnlBase3)
        Me.NEWpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.NEWpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.NEWpnlBase1.Name = "NEWpnlBase1"
        Me.NEWpnlBase1.Size = New System.Drawing.Size(686, 208)
        Me.NEWpnlBase1.TabIndex = 0
        'NEWgbx2
        Me.NEWgbx2.Controls.Add(Me.NEWbtnProcessWS)
        Me.NEWgbx2.Controls.Add(Me.NEWbtnRemove)
        Me.NEWgbx2.Controls.Add(Me.NEWlvwQueueList)
        Me.NEWgbx2.Controls.Add(Me.NEWbtnSubmit)
        Me.NEWgbx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NEWgbx2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWgbx2.ForeColor = System.Drawing.Color.Navy
        Me.NEWgbx2.Location = New System.Drawing.Point(267, 0)
        Me.NEWgbx2.Name = "NEWgbx2"
        Me.NEWgbx2.Size = New System.Drawing.Size(419, 208)
        Me.NEWgbx2.TabIndex = 1
        Me.NEWgbx2.TabStop = False
        Me.NEWgbx2.Text = "DMV Vehicle History Request - Upload Queue"
        'NEWbtnProcessWS
        Me.NEWbtnProcessWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWbtnProcessWS.Location = New System.Drawing.Point(297, 176)
        Me.NEWbtnProcessWS.Name = "NEWbtnProcessWS"
        Me.NEWbtnProcessWS.Size = New System.Drawing.Size(112, 23)
        Me.NEWbtnProcessWS.TabIndex = 26
        Me.NEWbtnProcessWS.Text = "Process All"
        'NEWbtnRemove
        Me.NEWbtnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWbtnRemove.Location = New System.Drawing.Point(8, 176)
        Me.NEWbtnRemove.Name = "NEWbtnRemove"
        Me.NEWbtnRemove.Size = New System.Drawing.Size(80, 23)
        Me.NEWbtnRemove.TabIndex = 14
        Me.NEWbtnRemove.Text = "Remove Item"
        'NEWlvwQueueList
        Me.NEWlvwQueueList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NEWcolQueueID, Me.NEWcolQueueInvoice, Me.NEWcolQueuePriority, Me.NEWcolQueueVIN, Me.NEWcolQueueLicense, Me.NEWcolQueueMake, Me.NEWcolQueueModel, Me.NEWcolQueueYear, Me.NEWcolQueueType})
        Me.NEWlvwQueueList.Dock = System.Windows.Forms.DockStyle.Top
        Me.NEWlvwQueueList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWlvwQueueList.FullRowSelect = True
        Me.NEWlvwQueueList.GridLines = True
        Me.NEWlvwQueueList.Location = New System.Drawing.Point(3, 18)
        Me.NEWlvwQueueList.MultiSelect = False
        Me.NEWlvwQueueList.Name = "NEWlvwQueueList"
        Me.NEWlvwQueueList.Size = New System.Drawing.Size(413, 150)
        Me.NEWlvwQueueList.TabIndex = 0
        Me.NEWlvwQueueList.TabStop = False
        Me.NEWlvwQueueList.UseCompatibleStateImageBehavior = False
        Me.NEWlvwQueueList.View = System.Windows.Forms.View.Details
        'NEWcolQueueID
        Me.NEWcolQueueID.Text = "QueueID"
        Me.NEWcolQueueID.Width = 0
        'NEWcolQueueInvoice
        Me.NEWcolQueueInvoice.Text = "INVOICE NUMBER"
        Me.NEWcolQueueInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolQueueInvoice.Width = 120
        'NEWcolQueuePriority
        Me.NEWcolQueuePriority.Text = "PRIORITY"
        Me.NEWcolQueuePriority.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolQueuePriority.Width = 110
        'NEWcolQueueVIN
        Me.NEWcolQueueVIN.Text = "VIN"
        Me.NEWcolQueueVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolQueueVIN.Width = 180
        'NEWcolQueueLicense
        Me.NEWcolQueueLicense.Text = "LICENSE"
        Me.NEWcolQueueLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolQueueLicense.Width = 80
        'NEWcolQueueMake
        Me.NEWcolQueueMake.Text = "MAKE"
        Me.NEWcolQueueMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolQueueMake.Width = 80
        'NEWcolQueueModel
        Me.NEWcolQueueModel.Text = "MODEL"
        Me.NEWcolQueueModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolQueueModel.Width = 100
        'NEWcolQueueYear
        Me.NEWcolQueueYear.Text = "YEAR"
        Me.NEWcolQueueYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolQueueYear.Width = 50
        'NEWcolQueueType
        Me.NEWcolQueueType.Text = "TYPE"
        Me.NEWcolQueueType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolQueueType.Width = 40
        'NEWbtnSubmit
        Me.NEWbtnSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWbtnSubmit.Location = New System.Drawing.Point(216, 176)
        Me.NEWbtnSubmit.Name = "NEWbtnSubmit"
        Me.NEWbtnSubmit.Size = New System.Drawing.Size(75, 23)
        Me.NEWbtnSubmit.TabIndex = 13
        Me.NEWbtnSubmit.Text = "Submit List"
        Me.NEWbtnSubmit.Visible = False
        'NEWsplBase3Base4
        Me.NEWsplBase3Base4.Location = New System.Drawing.Point(264, 0)
        Me.NEWsplBase3Base4.Name = "NEWsplBase3Base4"
        Me.NEWsplBase3Base4.Size = New System.Drawing.Size(3, 208)
        Me.NEWsplBase3Base4.TabIndex = 1
        Me.NEWsplBase3Base4.TabStop = False
        'NEWpnlBase3
        Me.NEWpnlBase3.Controls.Add(Me.NEWgbx1)
        Me.NEWpnlBase3.Dock = System.Windows.Forms.DockStyle.Left
        Me.NEWpnlBase3.Location = New System.Drawing.Point(0, 0)
        Me.NEWpnlBase3.Name = "NEWpnlBase3"
        Me.NEWpnlBase3.Size = New System.Drawing.Size(264, 208)
        Me.NEWpnlBase3.TabIndex = 0
        'NEWgbx1
        Me.NEWgbx1.Controls.Add(Me.NEWlblReason)
        Me.NEWgbx1.Controls.Add(Me.NEWcboReason)
        Me.NEWgbx1.Controls.Add(Me.NEWtxtType)
        Me.NEWgbx1.Controls.Add(Me.NEWlblType)
        Me.NEWgbx1.Controls.Add(Me.NEWcboPriority)
        Me.NEWgbx1.Controls.Add(Me.NEWlblPriority)
        Me.NEWgbx1.Controls.Add(Me.NEWbtnAddToQueue)
        Me.NEWgbx1.Controls.Add(Me.NEWtxtModel)
        Me.NEWgbx1.Controls.Add(Me.NEWtxtMake)
        Me.NEWgbx1.Controls.Add(Me.NEWtxtYear)
        Me.NEWgbx1.Controls.Add(Me.NEWtxtVIN)
        Me.NEWgbx1.Controls.Add(Me.NEWtxtLicense)
        Me.NEWgbx1.Controls.Add(Me.NEWlblLicense)
        Me.NEWgbx1.Controls.Add(Me.NEWlblVIN)
        Me.NEWgbx1.Controls.Add(Me.NEWlblModel)
        Me.NEWgbx1.Controls.Add(Me.NEWlblMake)
        Me.NEWgbx1.Controls.Add(Me.NEWlblYear)
        Me.NEWgbx1.Controls.Add(Me.NEWlblInvoiceNumber)
        Me.NEWgbx1.Controls.Add(Me.NEWtxtInvoiceNumber)
        Me.NEWgbx1.Controls.Add(Me.NEWbtnLoadInvoice)
        Me.NEWgbx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NEWgbx1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWgbx1.ForeColor = System.Drawing.Color.Navy
        Me.NEWgbx1.Location = New System.Drawing.Point(0, 0)
        Me.NEWgbx1.Name = "NEWgbx1"
        Me.NEWgbx1.Size = New System.Drawing.Size(264, 208)
        Me.NEWgbx1.TabIndex = 0
        Me.NEWgbx1.TabStop = False
        Me.NEWgbx1.Text = "Known Vehicle Details"
        'NEWlblReason
        Me.NEWlblReason.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWlblReason.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NEWlblReason.Location = New System.Drawing.Point(8, 176)
        Me.NEWlblReason.Name = "NEWlblReason"
        Me.NEWlblReason.Size = New System.Drawing.Size(56, 23)
        Me.NEWlblReason.TabIndex = 24
        Me.NEWlblReason.Text = "Reason"
        'NEWcboReason
        Me.NEWcboReason.Enabled = False
        Me.NEWcboReason.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWcboReason.Location = New System.Drawing.Point(64, 176)
        Me.NEWcboReason.Name = "NEWcboReason"
        Me.NEWcboReason.Size = New System.Drawing.Size(104, 22)
        Me.NEWcboReason.TabIndex = 12
        Me.NEWcboReason.Text = "99 - Misc/Other"
        'NEWtxtType
        Me.NEWtxtType.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NEWtxtType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWtxtType.Location = New System.Drawing.Point(208, 104)
        Me.NEWtxtType.MaxLength = 7
        Me.NEWtxtType.Name = "NEWtxtType"
        Me.NEWtxtType.Size = New System.Drawing.Size(48, 22)
        Me.NEWtxtType.TabIndex = 9
        Me.NEWtxtType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'NEWlblType
        Me.NEWlblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWlblType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NEWlblType.Location = New System.Drawing.Point(168, 104)
        Me.NEWlblType.Name = "NEWlblType"
        Me.NEWlblType.Size = New System.Drawing.Size(40, 23)
        Me.NEWlblType.TabIndex = 22
        Me.NEWlblType.Text = "Type:"
        Me.NEWlblType.TextAlign = System.Drawing.ContentAlignment.TopRight
        'NEWcboPriority
        Me.NEWcboPriority.Enabled = False
        Me.NEWcboPriority.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWcboPriority.Items.AddRange(New Object() {"Live/Urgent Record Search", "Non-Urgent Record Search"})
        Me.NEWcboPriority.Location = New System.Drawing.Point(64, 152)
        Me.NEWcboPriority.Name = "NEWcboPriority"
        Me.NEWcboPriority.Size = New System.Drawing.Size(192, 24)
        Me.NEWcboPriority.TabIndex = 11
        Me.NEWcboPriority.Text = "Live/Urgent Record Search"
        'NEWlblPriority
        Me.NEWlblPriority.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
