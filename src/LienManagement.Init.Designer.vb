Partial Class LienManagement
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.mnuCAPrint684 = New System.Windows.Forms.MenuItem()
        Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand()
        Me.mnuCAPrint656 = New System.Windows.Forms.MenuItem()
        Me.mnuAuctions = New System.Windows.Forms.MenuItem()
        Me.mnuGetBidPaymentData = New System.Windows.Forms.MenuItem()
        Me.mnuGetBidPaymentDataRelease = New System.Windows.Forms.MenuItem()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuClose = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.TPMain = New System.Windows.Forms.TabControl()
        Me.DA_Impounds = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_IMP_Information1 = New TowAdmin.DS_IMP_Information()
        Me.DA_DLSData = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_DLSData1 = New TowAdmin.DS_DLSData()
        Me.DS_IP1 = New TowAdmin.DS_IP()
        Me.DA_Linked_Files = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_Linked_Files1 = New TowAdmin.DS_Linked_Files()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_LIEN_CA = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_LIEN_CA1 = New TowAdmin.DS_tbl_LIEN_CA()
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMPANY_INFO1 = New TowAdmin.DS_tbl_COMPANY_INFO()
        Me.mnuPrint = New System.Windows.Forms.MenuItem()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_CHARGES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_CHARGES1 = New TowAdmin.DS_tbl_CHARGES()
        Me.DA_tbl_CHARGES_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_CHARGES_IMPOUND1 = New TowAdmin.DS_tbl_CHARGES_IMPOUND()
        Me.TPSearch = New System.Windows.Forms.TabPage()
        Me.FNDpnlBase = New System.Windows.Forms.Panel()
        Me.FNDgbx3 = New System.Windows.Forms.GroupBox()
        Me.FNDpnlBase2 = New System.Windows.Forms.Panel()
        Me.FNDlvwSearchResults = New System.Windows.Forms.ListView()
        Me.FNDcolSearchRID = New System.Windows.Forms.ColumnHeader()
        Me.FNDcolSearchSID = New System.Windows.Forms.ColumnHeader()
        Me.FNDcolSearchInvoice = New System.Windows.Forms.ColumnHeader()
        Me.FNDcolSearchPriority = New System.Windows.Forms.ColumnHeader()
        Me.FNDcolSearchVIN = New System.Windows.Forms.ColumnHeader()
        Me.FNDcolSearchLicense = New System.Windows.Forms.ColumnHeader()
        Me.FNDcolSearchMake = New System.Windows.Forms.ColumnHeader()
        Me.FNDcolSearchModel = New System.Windows.Forms.ColumnHeader()
        Me.FNDcolSearchYear = New System.Windows.Forms.ColumnHeader()
        Me.FNDcolSearchType = New System.Windows.Forms.ColumnHeader()
        Me.FNDcolSearchDateUpload = New System.Windows.Forms.ColumnHeader()
        Me.FNDcolSearchDateDownload = New System.Windows.Forms.ColumnHeader()
        Me.FNDcolSearchDateProcessed = New System.Windows.Forms.ColumnHeader()
        Me.FNDpnlBase1 = New System.Windows.Forms.Panel()
        Me.FNDcboSearchList = New System.Windows.Forms.ComboBox()
        Me.FNDtxtSearchCriteria = New System.Windows.Forms.TextBox()
        Me.FNDlblSearchCriteria = New System.Windows.Forms.Label()
        Me.FNDlblSearchList = New System.Windows.Forms.Label()
        Me.FNDbtnExecuteSearch = New System.Windows.Forms.Button()
        Me.DS_DLSData2 = New TowAdmin.DS_DLSData()
        Me.FNDbtnUnClear = New System.Windows.Forms.Button()
        Me.TPINV = New System.Windows.Forms.TabPage()
        Me.INVgbxImpoundList = New System.Windows.Forms.GroupBox()
        Me.INVpnlBaseImp2 = New System.Windows.Forms.Panel()
        Me.INVlvwImpoundList = New System.Windows.Forms.ListView()
        Me.INVcolCheck = New System.Windows.Forms.ColumnHeader()
        Me.INVcolDate = New System.Windows.Forms.ColumnHeader()
        Me.INVcolInvoice = New System.Windows.Forms.ColumnHeader()
        Me.INVcolLicense = New System.Windows.Forms.ColumnHeader()
        Me.INVcolMake = New System.Windows.Forms.ColumnHeader()
        Me.INVcolModel = New System.Windows.Forms.ColumnHeader()
        Me.INVcolVIN = New System.Windows.Forms.ColumnHeader()
        Me.INVcolYear = New System.Windows.Forms.ColumnHeader()
        Me.INVcolLienLicState = New System.Windows.Forms.ColumnHeader()
        Me.INVcolLienLicYear = New System.Windows.Forms.ColumnHeader()
        Me.INVcolLienBody = New System.Windows.Forms.ColumnHeader()
        Me.INVcolLienEIN = New System.Windows.Forms.ColumnHeader()
        Me.INVcolLienDailyRate = New System.Windows.Forms.ColumnHeader()
        Me.INVcolLienBaseRate = New System.Windows.Forms.ColumnHeader()
        Me.INVcolLienPrivate = New System.Windows.Forms.ColumnHeader()
        Me.INVcolLienAgencyName = New System.Windows.Forms.ColumnHeader()
        Me.INVcolLienSalvageValue = New System.Windows.Forms.ColumnHeader()
        Me.INVpnlBaseImp1 = New System.Windows.Forms.Panel()
        Me.INVbtnCheckToggle = New System.Windows.Forms.Button()
        Me.INVpnlBase1 = New System.Windows.Forms.Panel()
        Me.INVsplBase4Base5 = New System.Windows.Forms.Splitter()
        Me.INVbtnLoad = New System.Windows.Forms.Button()
        Me.INVcboFilterList = New System.Windows.Forms.ComboBox()
        Me.INVlblFilterList = New System.Windows.Forms.Label()
        Me.INVlblFilterEquals = New System.Windows.Forms.Label()
        Me.INVcboFilterEquals = New System.Windows.Forms.ComboBox()
        Me.INVdtpFilterEquals = New System.Windows.Forms.DateTimePicker()
        Me.INVcolLienStatus = New System.Windows.Forms.ColumnHeader()
        Me.INVbtnFilterExecute = New System.Windows.Forms.Button()
        Me.INVbtnBUExecute = New System.Windows.Forms.Button()
        Me.INVlblBUUpdate = New System.Windows.Forms.Label()
        Me.INVlblBUList = New System.Windows.Forms.Label()
        Me.INVcboBUList = New System.Windows.Forms.ComboBox()
        Me.INVdtpBUUpdate = New System.Windows.Forms.DateTimePicker()
        Me.INVtxtBUUpdate = New System.Windows.Forms.TextBox()
        Me.INVlblCount = New System.Windows.Forms.Label()
        Me.INVchkNoAuction = New System.Windows.Forms.CheckBox()
        Me.INVcboCustomerFilter = New System.Windows.Forms.ComboBox()
        Me.INVchkAutoSetAuction = New System.Windows.Forms.CheckBox()
        Me.INVdtpAutoSetAuction = New System.Windows.Forms.DateTimePicker()
        Me.INVcboAutoSetAuction = New System.Windows.Forms.ComboBox()
        Me.INVbtnAutoSetAuction = New System.Windows.Forms.Button()
        Me.DA_tbl_BILLING = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_BILLING1 = New TowAdmin.DS_tbl_BILLING()
        Me.INVchkCustomerFilter = New System.Windows.Forms.CheckBox()
        Me.DS_IMP_Information2 = New TowAdmin.DS_IMP_Information()
        Me.mnuCA = New System.Windows.Forms.MenuItem()
        Me.DA_tbl_PRINT_MGR = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PRINT_MGR1 = New TowAdmin.DS_tbl_PRINT_MGR()
        Me.mnuCAPrint668 = New System.Windows.Forms.MenuItem()
        Me.mnuCAPrintLienPacket = New System.Windows.Forms.MenuItem()
        Me.mnuCAPrintNRB = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAuction = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAuctionStd = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAuctionDet = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAuctionBidStd = New System.Windows.Forms.MenuItem()
        Me.mnuPrintAuctionBidDet = New System.Windows.Forms.MenuItem()
        Me.mnuCAPrint686 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.mnuCAPrint656LSU = New System.Windows.Forms.MenuItem()
        Me.mnuCAPrint280 = New System.Windows.Forms.MenuItem()
        Me.mnuCAPrint138 = New System.Windows.Forms.MenuItem()
        Me.DS_tbl_WS_AUCTION_HISTORY1 = New TowAdmin.DS_tbl_WS_AUCTION_HISTORY()
        Me.DA_tbl_WS_AUCTION_HISTORY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.mnuGetBidData = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.DA_tbl_WS_TOWWEB = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_WS_TOWWEB1 = New TowAdmin.DS_tbl_WS_TOWWEB()
        Me.OleDbSelectCommand_TowWeb = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand_TowWeb = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand_TowWeb = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand_TowWeb = New System.Data.OleDb.OleDbCommand()
        Me.pnlBase1.SuspendLayout()
        Me.TPMain.SuspendLayout()
        Me.TPSearch.SuspendLayout()
        Me.FNDpnlBase.SuspendLayout()
        Me.FNDgbx3.SuspendLayout()
        Me.FNDpnlBase2.SuspendLayout()
        Me.FNDpnlBase1.SuspendLayout()
        Me.TPINV.SuspendLayout()
        Me.INVgbxImpoundList.SuspendLayout()
        Me.INVpnlBaseImp2.SuspendLayout()
        Me.INVpnlBaseImp1.SuspendLayout()
        Me.INVpnlBase1.SuspendLayout()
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
        CType(Me.DS_tbl_PRINT_MGR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'MainMenu1
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuPrint, Me.mnuCA, Me.mnuAuctions})
        'mnuFile
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.mnuClose})
        Me.mnuFile.Text = "&File"
        'MenuItem1
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "-"
        'mnuClose
        Me.mnuClose.Index = 1
        Me.mnuClose.Text = "&Close"
        Me.mnuFile.Index = 0
        'mnuPrint
        Me.mnuPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintAuction})
        Me.mnuPrint.Text = "&Print"
        Me.mnuPrint.Index = 1
        'mnuPrintAuction
        Me.mnuPrintAuction.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintAuctionStd, Me.mnuPrintAuctionDet, Me.mnuPrintAuctionBidStd, Me.mnuPrintAuctionBidDet})
        Me.mnuPrintAuction.Text = "Auction List"
        'mnuPrintAuctionStd
        Me.mnuPrintAuctionStd.Index = 0
        Me.mnuPrintAuctionStd.Text = "Standard"
        'mnuPrintAuctionDet
        Me.mnuPrintAuctionDet.Index = 1
        Me.mnuPrintAuctionDet.Text = "Detailed"
        'mnuPrintAuctionBidStd
        Me.mnuPrintAuctionBidStd.Index = 2
        Me.mnuPrintAuctionBidStd.Text = "Bid Sheet Standard"
        'mnuPrintAuctionBidDet
        Me.mnuPrintAuctionBidDet.Index = 3
        Me.mnuPrintAuctionBidDet.Text = "Bid Sheet Detailed"
        Me.mnuPrintAuction.Index = 0
        'mnuCA
        Me.mnuCA.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCAPrint668, Me.mnuCAPrint656, Me.mnuCAPrint656LSU, Me.mnuCAPrint684, Me.mnuCAPrint686, Me.mnuCAPrint280, Me.mnuCAPrint138, Me.MenuItem2, Me.mnuCAPrintLienPacket, Me.mnuCAPrintNRB})
        Me.mnuCA.Text = "&California"
        'mnuCAPrint668
        Me.mnuCAPrint668.Index = 0
        Me.mnuCAPrint668.Text = "Print REG 668"
        'mnuCAPrint656
        Me.mnuCAPrint656.Index = 1
        Me.mnuCAPrint656.Text = "Print REG 656"
        'mnuCAPrint656LSU
        Me.mnuCAPrint656LSU.Index = 2
        Me.mnuCAPrint656LSU.Text = "Print REG 656 (LSU)"
        'mnuCAPrint684
        Me.mnuCAPrint684.Index = 3
        Me.mnuCAPrint684.Text = "Print REG 684"
        'mnuCAPrint686
        Me.mnuCAPrint686.Index = 4
        Me.mnuCAPrint686.Text = "Print REG 686"
        'mnuCAPrint280
        Me.mnuCAPrint280.Index = 5
        Me.mnuCAPrint280.Text = "Print REG 280"
        'mnuCAPrint138
        Me.mnuCAPrint138.Index = 6
        Me.mnuCAPrint138.Text = "Print REG 138"
        'MenuItem2
        Me.MenuItem2.Index = 7
        Me.MenuItem2.Text = "-"
        'mnuCAPrintLienPacket
        Me.mnuCAPrintLienPacket.Index = 8
        Me.mnuCAPrintLienPacket.Text = "Print Lien Packet"
        'mnuCAPrintNRB
        Me.mnuCAPrintNRB.Index = 9
        Me.mnuCAPrintNRB.Text = "Print Notice of Removal and Billing"
        Me.mnuCA.Index = 2
        'mnuAuctions
        Me.mnuAuctions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuGetBidData, Me.MenuItem3, Me.mnuGetBidPaymentData, Me.mnuGetBidPaymentDataRelease})
        Me.mnuAuctions.Text = "&Auctions"
        'mnuGetBidData
        Me.mnuGetBidData.Index = 0
        Me.mnuGetBidData.Text = "Get Bid Data"
        'MenuItem3
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "-"
        'mnuGetBidPaymentData
        Me.mnuGetBidPaymentData.Index = 2
        Me.mnuGetBidPaymentData.Text = "Get Bid Payment Data"
        'mnuGetBidPaymentDataRelease
        Me.mnuGetBidPaymentDataRelease.Index = 3
        Me.mnuGetBidPaymentDataRelease.Text = "Get Bid Payment Data and Release"
        Me.mnuAuctions.Index = 3
        'pnlBase1
        Me.pnlBase1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TPMain})
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.TabIndex = 0
        'TPMain
        Me.TPMain.Controls.AddRange(New System.Windows.Forms.Control() {Me.TPINV, Me.TPSearch})
        Me.TPMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TPMain.Name = "TPMain"
        Me.TPMain.TabIndex = 1
        'TPSearch
        Me.TPSearch.Controls.AddRange(New System.Windows.Forms.Control() {Me.FNDpnlBase})
        Me.TPSearch.Name = "TPSearch"
        Me.TPSearch.Text = "DMV Search History"
        'FNDpnlBase
        Me.FNDpnlBase.Controls.AddRange(New System.Windows.Forms.Control() {Me.FNDgbx3})
        Me.FNDpnlBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FNDpnlBase.Name = "FNDpnlBase"
        Me.FNDpnlBase.TabIndex = 2
        'FNDgbx3
        Me.FNDgbx3.Controls.AddRange(New System.Windows.Forms.Control() {Me.FNDpnlBase2, Me.FNDpnlBase1})
        Me.FNDgbx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FNDgbx3.Name = "FNDgbx3"
        Me.FNDgbx3.Text = "Search"
        Me.FNDgbx3.TabIndex = 3
        'FNDpnlBase2
        Me.FNDpnlBase2.Controls.AddRange(New System.Windows.Forms.Control() {Me.FNDlvwSearchResults})
        Me.FNDpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FNDpnlBase2.Name = "FNDpnlBase2"
        Me.FNDpnlBase2.TabIndex = 4
        'FNDlvwSearchResults
        Me.FNDlvwSearchResults.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FNDcolSearchRID, Me.FNDcolSearchSID, Me.FNDcolSearchInvoice, Me.FNDcolSearchPriority, Me.FNDcolSearchVIN, Me.FNDcolSearchLicense, Me.FNDcolSearchMake, Me.FNDcolSearchModel, Me.FNDcolSearchYear, Me.FNDcolSearchType, Me.FNDcolSearchDateUpload, Me.FNDcolSearchDateDownload, Me.FNDcolSearchDateProcessed})
        Me.FNDlvwSearchResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FNDlvwSearchResults.View = System.Windows.Forms.View.Details
        Me.FNDlvwSearchResults.FullRowSelect = True
        Me.FNDlvwSearchResults.Name = "FNDlvwSearchResults"
        Me.FNDlvwSearchResults.TabIndex = 5
        'FNDcolSearchRID
        Me.FNDcolSearchRID.Text = "Row ID"
        Me.FNDcolSearchRID.Width = 90
        'FNDcolSearchSID
        Me.FNDcolSearchSID.Text = "Search ID"
        Me.FNDcolSearchSID.Width = 90
        'FNDcolSearchInvoice
        Me.FNDcolSearchInvoice.Text = "Invoice #"
        Me.FNDcolSearchInvoice.Width = 90
        'FNDcolSearchPriority
        Me.FNDcolSearchPriority.Text = "Priority"
        Me.FNDcolSearchPriority.Width = 90
        'FNDcolSearchVIN
        Me.FNDcolSearchVIN.Text = "VIN"
        Me.FNDcolSearchVIN.Width = 90
        'FNDcolSearchLicense
        Me.FNDcolSearchLicense.Text = "License"
        Me.FNDcolSearchLicense.Width = 90
        'FNDcolSearchMake
        Me.FNDcolSearchMake.Text = "Make"
        Me.FNDcolSearchMake.Width = 90
        'FNDcolSearchModel
        Me.FNDcolSearchModel.Text = "Model"
        Me.FNDcolSearchModel.Width = 90
        'FNDcolSearchYear
        Me.FNDcolSearchYear.Text = "Year"
        Me.FNDcolSearchYear.Width = 90
        'FNDcolSearchType
        Me.FNDcolSearchType.Text = "Plate Type"
        Me.FNDcolSearchType.Width = 90
        'FNDcolSearchDateUpload
        Me.FNDcolSearchDateUpload.Text = "Uploaded"
        Me.FNDcolSearchDateUpload.Width = 90
        'FNDcolSearchDateDownload
        Me.FNDcolSearchDateDownload.Text = "Downloaded"
        Me.FNDcolSearchDateDownload.Width = 90
        'FNDcolSearchDateProcessed
        Me.FNDcolSearchDateProcessed.Text = "Processed"
        Me.FNDcolSearchDateProcessed.Width = 90
        'FNDpnlBase1
        Me.FNDpnlBase1.Controls.AddRange(New System.Windows.Forms.Control() {Me.FNDcboSearchList, Me.FNDtxtSearchCriteria, Me.FNDlblSearchCriteria, Me.FNDlblSearchList, Me.FNDbtnExecuteSearch, Me.FNDbtnUnClear})
        Me.FNDpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FNDpnlBase1.Size = New System.Drawing.Size(680, 65)
        Me.FNDpnlBase1.Name = "FNDpnlBase1"
        Me.FNDpnlBase1.TabIndex = 6
        'FNDcboSearchList
        Me.FNDcboSearchList.Location = New System.Drawing.Point(204, 6)
        Me.FNDcboSearchList.Size = New System.Drawing.Size(170, 24)
        Me.FNDcboSearchList.Name = "FNDcboSearchList"
        Me.FNDcboSearchList.TabIndex = 7
        'FNDtxtSearchCriteria
        Me.FNDtxtSearchCriteria.Location = New System.Drawing.Point(576, 6)
        Me.FNDtxtSearchCriteria.Size = New System.Drawing.Size(150, 22)
        Me.FNDtxtSearchCriteria.Name = "FNDtxtSearchCriteria"
        Me.FNDtxtSearchCriteria.TabIndex = 8
        'FNDlblSearchCriteria
        Me.FNDlblSearchCriteria.Location = New System.Drawing.Point(380, 6)
        Me.FNDlblSearchCriteria.Size = New System.Drawing.Size(190, 20)
        Me.FNDlblSearchCriteria.Name = "FNDlblSearchCriteria"
        Me.FNDlblSearchCriteria.Text = "Criteria:"
        Me.FNDlblSearchCriteria.TabIndex = 9
        'FNDlblSearchList
        Me.FNDlblSearchList.Location = New System.Drawing.Point(8, 6)
        Me.FNDlblSearchList.Size = New System.Drawing.Size(190, 20)
        Me.FNDlblSearchList.Name = "FNDlblSearchList"
        Me.FNDlblSearchList.Text = "Search By:"
        Me.FNDlblSearchList.TabIndex = 10
        'FNDbtnExecuteSearch
        Me.FNDbtnExecuteSearch.Location = New System.Drawing.Point(732, 6)
        Me.FNDbtnExecuteSearch.Size = New System.Drawing.Size(75, 23)
        Me.FNDbtnExecuteSearch.Name = "FNDbtnExecuteSearch"
        Me.FNDbtnExecuteSearch.Text = "Search"
        Me.FNDbtnExecuteSearch.TabIndex = 11
        'FNDbtnUnClear
        Me.FNDbtnUnClear.Location = New System.Drawing.Point(8, 36)
        Me.FNDbtnUnClear.Size = New System.Drawing.Size(75, 23)
        Me.FNDbtnUnClear.Name = "FNDbtnUnClear"
        Me.FNDbtnUnClear.Text = "Un-Clear"
        Me.FNDbtnUnClear.TabIndex = 12
        'TPINV
        Me.TPINV.Controls.AddRange(New System.Windows.Forms.Control() {Me.INVgbxImpoundList})
        Me.TPINV.Name = "TPINV"
        Me.TPINV.Text = "Inventory"
        'INVgbxImpoundList
        Me.INVgbxImpoundList.Controls.AddRange(New System.Windows.Forms.Control() {Me.INVpnlBaseImp2, Me.INVpnlBase1, Me.INVpnlBaseImp1, Me.INVsplBase4Base5})
        Me.INVgbxImpoundList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.INVgbxImpoundList.Name = "INVgbxImpoundList"
        Me.INVgbxImpoundList.Text = "Impounds"
        Me.INVgbxImpoundList.TabIndex = 13
        'INVpnlBaseImp2
        Me.INVpnlBaseImp2.Controls.AddRange(New System.Windows.Forms.Control() {Me.INVlvwImpoundList})
        Me.INVpnlBaseImp2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.INVpnlBaseImp2.Name = "INVpnlBaseImp2"
        Me.INVpnlBaseImp2.TabIndex = 14
        'INVlvwImpoundList
        Me.INVlvwImpoundList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.INVcolCheck, Me.INVcolInvoice, Me.INVcolLienStatus, Me.INVcolDate, Me.INVcolLicense, Me.INVcolMake, Me.INVcolModel, Me.INVcolVIN, Me.INVcolYear, Me.INVcolLienLicState, Me.INVcolLienLicYear, Me.INVcolLienBody, Me.INVcolLienEIN, Me.INVcolLienDailyRate, Me.INVcolLienBaseRate, Me.INVcolLienPrivate, Me.INVcolLienAgencyName, Me.INVcolLienSalvageValue})
        Me.INVlvwImpoundList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.INVlvwImpoundList.View = System.Windows.Forms.View.Details
        Me.INVlvwImpoundList.FullRowSelect = True
        Me.INVlvwImpoundList.Name = "INVlvwImpoundList"
        Me.INVlvwImpoundList.TabIndex = 15
        'INVcolCheck
        Me.INVcolCheck.Text = ""
        Me.INVcolCheck.Width = 90
        'INVcolDate
        Me.INVcolDate.Text = "Impound Date"
        Me.INVcolDate.Width = 90
        'INVcolInvoice
        Me.INVcolInvoice.Text = "Invoice #"
        Me.INVcolInvoice.Width = 90
        'INVcolLicense
        Me.INVcolLicense.Text = "License"
        Me.INVcolLicense.Width = 90
        'INVcolMake
        Me.INVcolMake.Text = "Make"
        Me.INVcolMake.Width = 90
        'INVcolModel
        Me.INVcolModel.Text = "Model"
        Me.INVcolModel.Width = 90
        'INVcolVIN
        Me.INVcolVIN.Text = "VIN"
        Me.INVcolVIN.Width = 90
        'INVcolYear
        Me.INVcolYear.Text = "Year"
        Me.INVcolYear.Width = 90
        'INVcolLienLicState
        Me.INVcolLienLicState.Text = "Lic. State"
        Me.INVcolLienLicState.Width = 90
        'INVcolLienLicYear
        Me.INVcolLienLicYear.Text = "Lic. Year"
        Me.INVcolLienLicYear.Width = 90
        'INVcolLienBody
        Me.INVcolLienBody.Text = "Body"
        Me.INVcolLienBody.Width = 90
        'INVcolLienEIN
        Me.INVcolLienEIN.Text = "Engine #"
        Me.INVcolLienEIN.Width = 90
        'INVcolLienDailyRate
        Me.INVcolLienDailyRate.Text = "Daily Rate"
        Me.INVcolLienDailyRate.Width = 90
        'INVcolLienBaseRate
        Me.INVcolLienBaseRate.Text = "Hourly Rate"
        Me.INVcolLienBaseRate.Width = 90
        'INVcolLienPrivate
        Me.INVcolLienPrivate.Text = "Private"
        Me.INVcolLienPrivate.Width = 90
        'INVcolLienAgencyName
        Me.INVcolLienAgencyName.Text = "Agency"
        Me.INVcolLienAgencyName.Width = 90
        'INVcolLienSalvageValue
        Me.INVcolLienSalvageValue.Text = "Vehicle Value"
        Me.INVcolLienSalvageValue.Width = 90
        'INVpnlBaseImp1
        Me.INVpnlBaseImp1.Controls.AddRange(New System.Windows.Forms.Control() {Me.INVbtnCheckToggle, Me.INVbtnLoad, Me.INVlblCount})
        Me.INVpnlBaseImp1.Dock = System.Windows.Forms.DockStyle.Top
        Me.INVpnlBaseImp1.Size = New System.Drawing.Size(680, 35)
        Me.INVpnlBaseImp1.Name = "INVpnlBaseImp1"
        Me.INVpnlBaseImp1.TabIndex = 16
        'INVbtnCheckToggle
        Me.INVbtnCheckToggle.Location = New System.Drawing.Point(89, 6)
        Me.INVbtnCheckToggle.Size = New System.Drawing.Size(75, 23)
        Me.INVbtnCheckToggle.Name = "INVbtnCheckToggle"
        Me.INVbtnCheckToggle.Text = "Check All"
        Me.INVbtnCheckToggle.TabIndex = 17
        'INVpnlBase1
        Me.INVpnlBase1.Controls.AddRange(New System.Windows.Forms.Control() {Me.INVcboFilterList, Me.INVlblFilterList, Me.INVlblFilterEquals, Me.INVcboFilterEquals, Me.INVdtpFilterEquals, Me.INVbtnFilterExecute, Me.INVbtnBUExecute, Me.INVlblBUUpdate, Me.INVlblBUList, Me.INVcboBUList, Me.INVdtpBUUpdate, Me.INVtxtBUUpdate, Me.INVchkNoAuction, Me.INVcboCustomerFilter, Me.INVchkAutoSetAuction, Me.INVdtpAutoSetAuction, Me.INVcboAutoSetAuction, Me.INVbtnAutoSetAuction, Me.INVchkCustomerFilter})
        Me.INVpnlBase1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.INVpnlBase1.Size = New System.Drawing.Size(680, 184)
        Me.INVpnlBase1.Name = "INVpnlBase1"
        Me.INVpnlBase1.TabIndex = 18
        'INVsplBase4Base5
        Me.INVsplBase4Base5.Location = New System.Drawing.Point(8, 20)
        Me.INVsplBase4Base5.Size = New System.Drawing.Size(3, 3)
        Me.INVsplBase4Base5.Name = "INVsplBase4Base5"
        Me.INVsplBase4Base5.TabIndex = 19
        'INVbtnLoad
        Me.INVbtnLoad.Location = New System.Drawing.Point(8, 6)
        Me.INVbtnLoad.Size = New System.Drawing.Size(75, 23)
        Me.INVbtnLoad.Name = "INVbtnLoad"
        Me.INVbtnLoad.Text = "Load"
        Me.INVbtnLoad.TabIndex = 20
        'INVcboFilterList
        Me.INVcboFilterList.Location = New System.Drawing.Point(204, 6)
        Me.INVcboFilterList.Size = New System.Drawing.Size(170, 24)
        Me.INVcboFilterList.Name = "INVcboFilterList"
        Me.INVcboFilterList.TabIndex = 21
        'INVlblFilterList
        Me.INVlblFilterList.Location = New System.Drawing.Point(8, 6)
        Me.INVlblFilterList.Size = New System.Drawing.Size(190, 20)
        Me.INVlblFilterList.Name = "INVlblFilterList"
        Me.INVlblFilterList.Text = "Filter:"
        Me.INVlblFilterList.TabIndex = 22
        'INVlblFilterEquals
        Me.INVlblFilterEquals.Location = New System.Drawing.Point(380, 6)
        Me.INVlblFilterEquals.Size = New System.Drawing.Size(190, 20)
        Me.INVlblFilterEquals.Name = "INVlblFilterEquals"
        Me.INVlblFilterEquals.Text = "Equals:"
        Me.INVlblFilterEquals.TabIndex = 23
        'INVcboFilterEquals
        Me.INVcboFilterEquals.Location = New System.Drawing.Point(576, 6)
        Me.INVcboFilterEquals.Size = New System.Drawing.Size(170, 24)
        Me.INVcboFilterEquals.Name = "INVcboFilterEquals"
        Me.INVcboFilterEquals.TabIndex = 24
        'INVdtpFilterEquals
        Me.INVdtpFilterEquals.Location = New System.Drawing.Point(752, 6)
        Me.INVdtpFilterEquals.Size = New System.Drawing.Size(150, 22)
        Me.INVdtpFilterEquals.Name = "INVdtpFilterEquals"
        Me.INVdtpFilterEquals.Visible = False
        Me.INVdtpFilterEquals.TabIndex = 25
        'INVcolLienStatus
        Me.INVcolLienStatus.Text = "Lien Status"
        Me.INVcolLienStatus.Width = 90
        'INVbtnFilterExecute
        Me.INVbtnFilterExecute.Location = New System.Drawing.Point(204, 36)
        Me.INVbtnFilterExecute.Size = New System.Drawing.Size(75, 23)
        Me.INVbtnFilterExecute.Name = "INVbtnFilterExecute"
        Me.INVbtnFilterExecute.Text = "Filter"
        Me.INVbtnFilterExecute.TabIndex = 26
        'INVbtnBUExecute
        Me.INVbtnBUExecute.Location = New System.Drawing.Point(8, 125)
        Me.INVbtnBUExecute.Size = New System.Drawing.Size(75, 23)
        Me.INVbtnBUExecute.Name = "INVbtnBUExecute"
        Me.INVbtnBUExecute.Text = "Update"
        Me.INVbtnBUExecute.TabIndex = 27
        'INVlblBUUpdate
        Me.INVlblBUUpdate.Location = New System.Drawing.Point(380, 95)
        Me.INVlblBUUpdate.Size = New System.Drawing.Size(190, 20)
        Me.INVlblBUUpdate.Name = "INVlblBUUpdate"
        Me.INVlblBUUpdate.Text = "To:"
        Me.INVlblBUUpdate.TabIndex = 28
        'INVlblBUList
        Me.INVlblBUList.Location = New System.Drawing.Point(8, 95)
        Me.INVlblBUList.Size = New System.Drawing.Size(190, 20)
        Me.INVlblBUList.Name = "INVlblBUList"
        Me.INVlblBUList.Text = "Update:"
        Me.INVlblBUList.TabIndex = 29
        'INVcboBUList
        Me.INVcboBUList.Location = New System.Drawing.Point(204, 95)
        Me.INVcboBUList.Size = New System.Drawing.Size(170, 24)
        Me.INVcboBUList.Name = "INVcboBUList"
        Me.INVcboBUList.TabIndex = 30
        'INVdtpBUUpdate
        Me.INVdtpBUUpdate.Location = New System.Drawing.Point(576, 95)
        Me.INVdtpBUUpdate.Size = New System.Drawing.Size(150, 22)
        Me.INVdtpBUUpdate.Name = "INVdtpBUUpdate"
        Me.INVdtpBUUpdate.Visible = False
        Me.INVdtpBUUpdate.TabIndex = 31
        'INVtxtBUUpdate
        Me.INVtxtBUUpdate.Location = New System.Drawing.Point(732, 95)
        Me.INVtxtBUUpdate.Size = New System.Drawing.Size(150, 22)
        Me.INVtxtBUUpdate.Name = "INVtxtBUUpdate"
        Me.INVtxtBUUpdate.TabIndex = 32
        'INVlblCount
        Me.INVlblCount.Location = New System.Drawing.Point(170, 6)
        Me.INVlblCount.Size = New System.Drawing.Size(190, 20)
        Me.INVlblCount.Name = "INVlblCount"
        Me.INVlblCount.Text = ""
        Me.INVlblCount.TabIndex = 33
        'INVchkNoAuction
        Me.INVchkNoAuction.Location = New System.Drawing.Point(8, 36)
        Me.INVchkNoAuction.Size = New System.Drawing.Size(190, 22)
        Me.INVchkNoAuction.Name = "INVchkNoAuction"
        Me.INVchkNoAuction.Text = "Include No Auction"
        Me.INVchkNoAuction.Visible = False
        Me.INVchkNoAuction.TabIndex = 34
        'INVcboCustomerFilter
        Me.INVcboCustomerFilter.Location = New System.Drawing.Point(204, 65)
        Me.INVcboCustomerFilter.Size = New System.Drawing.Size(170, 24)
        Me.INVcboCustomerFilter.Name = "INVcboCustomerFilter"
        Me.INVcboCustomerFilter.TabIndex = 35
        'INVchkAutoSetAuction
        Me.INVchkAutoSetAuction.Location = New System.Drawing.Point(8, 154)
        Me.INVchkAutoSetAuction.Size = New System.Drawing.Size(190, 22)
        Me.INVchkAutoSetAuction.Name = "INVchkAutoSetAuction"
        Me.INVchkAutoSetAuction.Text = "Auto Set Auction"
        Me.INVchkAutoSetAuction.TabIndex = 36
        'INVdtpAutoSetAuction
        Me.INVdtpAutoSetAuction.Location = New System.Drawing.Point(380, 154)
        Me.INVdtpAutoSetAuction.Size = New System.Drawing.Size(150, 22)
        Me.INVdtpAutoSetAuction.Name = "INVdtpAutoSetAuction"
        Me.INVdtpAutoSetAuction.TabIndex = 37
        Me.INVdtpAutoSetAuction.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.INVdtpAutoSetAuction.CustomFormat = "dddd, MM/dd/yyyy HH:mm"
        'INVcboAutoSetAuction
        Me.INVcboAutoSetAuction.Location = New System.Drawing.Point(204, 154)
        Me.INVcboAutoSetAuction.Size = New System.Drawing.Size(170, 24)
        Me.INVcboAutoSetAuction.Name = "INVcboAutoSetAuction"
        Me.INVcboAutoSetAuction.TabIndex = 38
        'INVbtnAutoSetAuction
        Me.INVbtnAutoSetAuction.Location = New System.Drawing.Point(536, 154)
        Me.INVbtnAutoSetAuction.Size = New System.Drawing.Size(75, 23)
        Me.INVbtnAutoSetAuction.Name = "INVbtnAutoSetAuction"
        Me.INVbtnAutoSetAuction.Text = "Set"
        Me.INVbtnAutoSetAuction.TabIndex = 39
        'INVchkCustomerFilter
        Me.INVchkCustomerFilter.Location = New System.Drawing.Point(8, 65)
        Me.INVchkCustomerFilter.Size = New System.Drawing.Size(190, 22)
        Me.INVchkCustomerFilter.Name = "INVchkCustomerFilter"
        Me.INVchkCustomerFilter.Text = "Customer:"
        Me.INVchkCustomerFilter.TabIndex = 40
        'DA_Impounds
        Me.DA_Impounds.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_Impounds.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_Impounds.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_Impounds.UpdateCommand = Me.OleDbUpdateCommand1
        Me.DA_Impounds.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS")})
        'OleDbDeleteCommand1
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand1
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_IMPOUNDS(ABANDONED, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENT_NAME, " &
            "AUCTION_ADVERTISED, AUCTION_DATE, AUCTION_DRIVER_LICENSE, AUCTION_NAME, AUCTION_NAME_CITY, AUCTION_N" &
            "AME_PHONE, AUCTION_NAME_STATE, AUCTION_NAME_STREET, AUCTION_NAME_ZIP, AUTHORIZED_AGENT, AVR_RETURNED" &
            ", BILLING_NAME, CALL_NUMBER, CALL_TIME, CERTIFIED_MAIL, COLLECTIONS, COMMENTS, COMMISSION, COMPANY_N" &
            "AME, COURT_NAME, DROP_DISTANCE, DROP_RATE, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, EMPLOYEE_NAME, HOL" &
            "D_TIME, IMPOUND_END, IMPOUND_LOC, IMPOUND_LOC_CITY, IMPOUND_LOC_STATE, IMPOUND_LOC_ST_ADD, IMPOUND_L" &
            "OC_ZIP, IMPOUND_START, INCIDENT_NUMBER, INFRACTION_NUMBER, INVOICE_NUMBER, JUNK, LO_ADDRESS, LO_CITY" &
            ", LO_NAME, LO_PHONE, LO_STATE, LO_ZIP, NO_STORAGE_LIMIT, ODOMETER_END, ODOMETER_START, OFFICER_BADGE" &
            ", OFFICER_NAME, PAYMENT_DEPOSIT, PICKUP_DISTANCE, PICKUP_RATE, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIM" &
            "ATED, PICKUP_TIME_REQUESTED, PO_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, PRIVATE_TOW, RELEASE_ALIA" &
            "S, RELEASE_DATE, RELEASE_DRIVER_LICENSE, RELEASE_NAME, RELEASE_NAME_CITY, RELEASE_NAME_PHONE, RELEAS" &
            "E_NAME_STATE, RELEASE_NAME_STREET, RELEASE_NAME_ZIP, REMOVE_INVENTORY, REMOVE_STORAGE, RFI, RO_ADDRE" &
            "SS, RO_CITY, RO_NAME, RO_PHONE, RO_STATE, RO_ZIP, SALVAGE_VALUE, SO_ADDRESS, SO_CITY, SO_NAME, SO_PH" &
            "ONE, SO_STATE, SO_ZIP, STORAGE_LOT, TAX_RATE, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRI" &
            "VER_NUMBER, VEHICLE_DRIVER_STATE, VEHICLE_ENGINE_NUMBER, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STA" &
            "TE, VEHICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YE" &
            "AR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" &
            ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," &
            " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " &
            "?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 0, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 0, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 0, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 0, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 0, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 0, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 0, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR")})
        'OleDbSelectCommand2
        Me.OleDbSelectCommand2.CommandText = "SELECT ABANDONED, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENT_NAME, AUCTION_ADVERTISED" &
            ", AUCTION_DATE, AUCTION_DRIVER_LICENSE, AUCTION_NAME, AUCTION_NAME_CITY, AUCTION_NAME_PHONE, AUCTION" &
            "_NAME_STATE, AUCTION_NAME_STREET, AUCTION_NAME_ZIP, AUTHORIZED_AGENT, AVR_RETURNED, BILLING_NAME, CA" &
            "LL_NUMBER, CALL_TIME, CERTIFIED_MAIL, COLLECTIONS, COMMENTS, COMMISSION, COMPANY_NAME, COURT_NAME, D" &
            "ROP_DISTANCE, DROP_RATE, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, EMPLOYEE_NAME, HOLD_TIME, IMPOUND_EN" &
            "D, IMPOUND_LOC, IMPOUND_LOC_CITY, IMPOUND_LOC_STATE, IMPOUND_LOC_ST_ADD, IMPOUND_LOC_ZIP, IMPOUND_ST" &
            "ART, INCIDENT_NUMBER, INFRACTION_NUMBER, INVOICE_NUMBER, JUNK, LO_ADDRESS, LO_CITY, LO_NAME, LO_PHON" &
            "E, LO_STATE, LO_ZIP, NO_STORAGE_LIMIT, ODOMETER_END, ODOMETER_START, OFFICER_BADGE, OFFICER_NAME, PA" &
            "YMENT_DEPOSIT, PICKUP_DISTANCE, PICKUP_RATE, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_" &
            "REQUESTED, PO_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, PRIVATE_TOW, RELEASE_ALIAS, RELEASE_DATE, R" &
            "ELEASE_DRIVER_LICENSE, RELEASE_NAME, RELEASE_NAME_CITY, RELEASE_NAME_PHONE, RELEASE_NAME_STATE, RELE" &
            "ASE_NAME_STREET, RELEASE_NAME_ZIP, REMOVE_INVENTORY, REMOVE_STORAGE, RFI, RO_ADDRESS, RO_CITY, RO_NA" &
            "ME, RO_PHONE, RO_STATE, RO_ZIP, SALVAGE_VALUE, SO_ADDRESS, SO_CITY, SO_NAME, SO_PHONE, SO_STATE, SO_" &
            "ZIP, STORAGE_LOT, TAX_RATE, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICL" &
            "E_DRIVER_STATE, VEHICLE_ENGINE_NUMBER, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VEHICLE_LICENS" &
            "E_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YEAR FROM tbl_IMPOUN" &
            "DS"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand1
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_IMPOUNDS SET ABANDONED = ?, AGENCY_DAILY_RATE = ?, AGENCY_HOURLY_RATE = ?, AGENCY_NAME = " &
            "?, AGENT_NAME = ?, AUCTION_ADVERTISED = ?, AUCTION_DATE = ?, AUCTION_DRIVER_LICENSE = ?, AUCTION_NAM" &
            "E = ?, AUCTION_NAME_CITY = ?, AUCTION_NAME_PHONE = ?, AUCTION_NAME_STATE = ?, AUCTION_NAME_STREET = " &
            "?, AUCTION_NAME_ZIP = ?, AUTHORIZED_AGENT = ?, AVR_RETURNED = ?, BILLING_NAME = ?, CALL_NUMBER = ?, " &
            "CALL_TIME = ?, CERTIFIED_MAIL = ?, COLLECTIONS = ?, COMMENTS = ?, COMMISSION = ?, COMPANY_NAME = ?, " &
            "COURT_NAME = ?, DROP_DISTANCE = ?, DROP_RATE = ?, DROP_TIME_ACTUAL = ?, DROP_TIME_ESTIMATED = ?, EMP" &
            "LOYEE_NAME = ?, HOLD_TIME = ?, IMPOUND_END = ?, IMPOUND_LOC = ?, IMPOUND_LOC_CITY = ?, IMPOUND_LOC_S" &
            "TATE = ?, IMPOUND_LOC_ST_ADD = ?, IMPOUND_LOC_ZIP = ?, IMPOUND_START = ?, INCIDENT_NUMBER = ?, INFRA" &
            "CTION_NUMBER = ?, INVOICE_NUMBER = ?, JUNK = ?, LO_ADDRESS = ?, LO_CITY = ?, LO_NAME = ?, LO_PHONE =" &
            " ?, LO_STATE = ?, LO_ZIP = ?, NO_STORAGE_LIMIT = ?, ODOMETER_END = ?, ODOMETER_START = ?, OFFICER_BA" &
            "DGE = ?, OFFICER_NAME = ?, PAYMENT_DEPOSIT = ?, PICKUP_DISTANCE = ?, PICKUP_RATE = ?, PICKUP_TIME_AC" &
            "TUAL = ?, PICKUP_TIME_ESTIMATED = ?, PICKUP_TIME_REQUESTED = ?, PO_NUMBER = ?, PRINT_AVR = ?, PRINT_" &
            "NOCAS = ?, PRINT_NOI = ?, PRIVATE_TOW = ?, RELEASE_ALIAS = ?, RELEASE_DATE = ?, RELEASE_DRIVER_LICEN" &
            "SE = ?, RELEASE_NAME = ?, RELEASE_NAME_CITY = ?, RELEASE_NAME_PHONE = ?, RELEASE_NAME_STATE = ?, REL" &
            "EASE_NAME_STREET = ?, RELEASE_NAME_ZIP = ?, REMOVE_INVENTORY = ?, REMOVE_STORAGE = ?, RFI = ?, RO_AD" &
            "DRESS = ?, RO_CITY = ?, RO_NAME = ?, RO_PHONE = ?, RO_STATE = ?, RO_ZIP = ?, SALVAGE_VALUE = ?, SO_A" &
            "DDRESS = ?, SO_CITY = ?, SO_NAME = ?, SO_PHONE = ?, SO_STATE = ?, SO_ZIP = ?, STORAGE_LOT = ?, TAX_R" &
            "ATE = ?, TRUCK_NUMBER = ?, VEHICLE_BODY = ?, VEHICLE_COLOR = ?, VEHICLE_DRIVER_NUMBER = ?, VEHICLE_D" &
            "RIVER_STATE = ?, VEHICLE_ENGINE_NUMBER = ?, VEHICLE_LICENSE_NUMBER = ?, VEHICLE_LICENSE_STATE = ?, V" &
            "EHICLE_LICENSE_TYPE = ?, VEHICLE_LICENSE_YEAR = ?, VEHICLE_MAKE = ?, VEHICLE_MODEL = ?, VEHICLE_VIN " &
            "= ?, VEHICLE_YEAR = ? WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 0, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 0, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 0, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 0, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 0, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 0, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 0, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        'DA_DLSData
        Me.DA_DLSData.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_DLSData.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_DLSData.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_DLSData.UpdateCommand = Me.OleDbUpdateCommand2
        Me.DA_DLSData.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DLSDATA")})
        'OleDbDeleteCommand2
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_DLSDATA WHERE (DLSDATA_ROWID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_DLSDATA_ROWID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DLSDATA_ROWID", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand2
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_DLSDATA(DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, DLSDATA_DATE_UPLOAD, DLSDATA_" &
            "FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, DLSDATA_MODEL, DLSDATA_PLATETYPE, DLSDA" &
            "TA_PRIORITYTYPE, DLSDATA_SEARCHID, DLSDATA_STATUS, DLSDATA_VIN, DLSDATA_YEAR) VALUES (?, ?, ?, ?, ?," &
            " ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DLSDATA_DATE_DOWNLOAD", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DLSDATA_DATE_DOWNLOAD"), New System.Data.OleDb.OleDbParameter("DLSDATA_DATE_PROCESSED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DLSDATA_DATE_PROCESSED"), New System.Data.OleDb.OleDbParameter("DLSDATA_DATE_UPLOAD", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DLSDATA_DATE_UPLOAD"), New System.Data.OleDb.OleDbParameter("DLSDATA_FILENAMELOC", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSDATA_FILENAMELOC"), New System.Data.OleDb.OleDbParameter("DLSDATA_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_INVOICE"), New System.Data.OleDb.OleDbParameter("DLSDATA_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_LICENSE"), New System.Data.OleDb.OleDbParameter("DLSDATA_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_MAKE"), New System.Data.OleDb.OleDbParameter("DLSDATA_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_MODEL"), New System.Data.OleDb.OleDbParameter("DLSDATA_PLATETYPE", System.Data.OleDb.OleDbType.VarWChar, 10, "DLSDATA_PLATETYPE"), New System.Data.OleDb.OleDbParameter("DLSDATA_PRIORITYTYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_PRIORITYTYPE"), New System.Data.OleDb.OleDbParameter("DLSDATA_SEARCHID", System.Data.OleDb.OleDbType.[Integer], 0, "DLSDATA_SEARCHID"), New System.Data.OleDb.OleDbParameter("DLSDATA_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "DLSDATA_STATUS"), New System.Data.OleDb.OleDbParameter("DLSDATA_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_VIN"), New System.Data.OleDb.OleDbParameter("DLSDATA_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_YEAR")})
        'OleDbSelectCommand3
        Me.OleDbSelectCommand3.CommandText = "SELECT DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, DLSDATA_DATE_UPLOAD, DLSDATA_FILENAMELOC, DLSD" &
            "ATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, DLSDATA_MODEL, DLSDATA_PLATETYPE, DLSDATA_PRIORITYTYPE, " &
            "DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, DLSDATA_VIN, DLSDATA_YEAR FROM tbl_DLSDATA"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand2
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_DLSDATA SET DLSDATA_DATE_DOWNLOAD = ?, DLSDATA_DATE_PROCESSED = ?, DLSDATA_DATE_UPLOAD = " &
            "?, DLSDATA_FILENAMELOC = ?, DLSDATA_INVOICE = ?, DLSDATA_LICENSE = ?, DLSDATA_MAKE = ?, DLSDATA_MODE" &
            "L = ?, DLSDATA_PLATETYPE = ?, DLSDATA_PRIORITYTYPE = ?, DLSDATA_SEARCHID = ?, DLSDATA_STATUS = ?, DL" &
            "SDATA_VIN = ?, DLSDATA_YEAR = ? WHERE (DLSDATA_ROWID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DLSDATA_DATE_DOWNLOAD", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DLSDATA_DATE_DOWNLOAD"), New System.Data.OleDb.OleDbParameter("DLSDATA_DATE_PROCESSED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DLSDATA_DATE_PROCESSED"), New System.Data.OleDb.OleDbParameter("DLSDATA_DATE_UPLOAD", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DLSDATA_DATE_UPLOAD"), New System.Data.OleDb.OleDbParameter("DLSDATA_FILENAMELOC", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSDATA_FILENAMELOC"), New System.Data.OleDb.OleDbParameter("DLSDATA_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_INVOICE"), New System.Data.OleDb.OleDbParameter("DLSDATA_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_LICENSE"), New System.Data.OleDb.OleDbParameter("DLSDATA_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_MAKE"), New System.Data.OleDb.OleDbParameter("DLSDATA_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_MODEL"), New System.Data.OleDb.OleDbParameter("DLSDATA_PLATETYPE", System.Data.OleDb.OleDbType.VarWChar, 10, "DLSDATA_PLATETYPE"), New System.Data.OleDb.OleDbParameter("DLSDATA_PRIORITYTYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_PRIORITYTYPE"), New System.Data.OleDb.OleDbParameter("DLSDATA_SEARCHID", System.Data.OleDb.OleDbType.[Integer], 0, "DLSDATA_SEARCHID"), New System.Data.OleDb.OleDbParameter("DLSDATA_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "DLSDATA_STATUS"), New System.Data.OleDb.OleDbParameter("DLSDATA_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_VIN"), New System.Data.OleDb.OleDbParameter("DLSDATA_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_YEAR"), New System.Data.OleDb.OleDbParameter("Original_DLSDATA_ROWID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DLSDATA_ROWID", System.Data.DataRowVersion.Original, Nothing)})
        'DA_tbl_BILLING
        Me.DA_tbl_BILLING.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_BILLING.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_BILLING")})
        'OleDbSelectCommand1
        Me.OleDbSelectCommand1.CommandText = "SELECT BILLING_ACCT_REP, BILLING_ADDRESS, BILLING_BASE, BILLING_BILLING_ADDRESS, BILLING_BILLING_CIT" &
            "Y, BILLING_BILLING_STATE, BILLING_BILLING_ZIP, BILLING_CITY, BILLING_CODE, BILLING_COMMENTS, BILLING" &
            "_COMPANY, BILLING_DISCOUNT, BILLING_DROP_RATE, BILLING_EMAIL, BILLING_FAX, BILLING_MAILING_ADDRESS, " &
            "BILLING_MAILING_CITY, BILLING_MAILING_STATE, BILLING_MAILING_ZIP, BILLING_METHOD, BILLING_NAME, BILL" &
            "ING_PHONE, BILLING_PICKUP_RATE, BILLING_RATE, BILLING_SPID, BILLING_STATE, BILLING_ZIP, INACTIVE FRO" &
            "M tbl_BILLING"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        'DA_tbl_PRINT_MGR
        Me.DA_tbl_PRINT_MGR.DeleteCommand = Me.OleDbDeleteCommand6
        Me.DA_tbl_PRINT_MGR.InsertCommand = Me.OleDbInsertCommand6
        Me.DA_tbl_PRINT_MGR.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_PRINT_MGR.UpdateCommand = Me.OleDbUpdateCommand6
        Me.DA_tbl_PRINT_MGR.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_MGR")})
        'OleDbDeleteCommand6
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tbl_PRINT_MGR WHERE (PRINT_MGR_ID = ?)"
        Me.OleDbDeleteCommand6.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_MGR_ID", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_MGR_ID", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand6
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO tbl_PRINT_MGR(PRINT_MGR_DATE, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT_MGR_REPORT, PRINT_" &
            "MGR_STATUS) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_MGR_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "PRINT_MGR_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_QTY", System.Data.OleDb.OleDbType.VarWChar, 255, "PRINT_MGR_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_REPORT", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_REPORT"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_STATUS", System.Data.OleDb.OleDbType.VarWChar, 255, "PRINT_MGR_STATUS")})
        'OleDbSelectCommand4
        Me.OleDbSelectCommand4.CommandText = "SELECT PRINT_MGR_DATE, PRINT_MGR_ID, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT_MGR_REPORT, PRINT_MGR_S" &
            "TATUS FROM tbl_PRINT_MGR"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand6
        Me.OleDbUpdateCommand6.CommandText = "UPDATE tbl_PRINT_MGR SET PRINT_MGR_DATE = ?, PRINT_MGR_INVOICE = ?, PRINT_MGR_QTY = ?, PRINT_MGR_REP" &
            "ORT = ?, PRINT_MGR_STATUS = ? WHERE (PRINT_MGR_ID = ?)"
        Me.OleDbUpdateCommand6.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_MGR_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "PRINT_MGR_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_QTY", System.Data.OleDb.OleDbType.VarWChar, 255, "PRINT_MGR_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_REPORT", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_REPORT"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_STATUS", System.Data.OleDb.OleDbType.VarWChar, 255, "PRINT_MGR_STATUS"), New System.Data.OleDb.OleDbParameter("Original_PRINT_MGR_ID", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_MGR_ID", System.Data.DataRowVersion.Original, Nothing)})
        'DA_Linked_Files
        Me.DA_Linked_Files.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_Linked_Files.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_Linked_Files.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_Linked_Files.UpdateCommand = Me.OleDbUpdateCommand4
        Me.DA_Linked_Files.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LINKED_FILES")})
        'OleDbDeleteCommand4
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_LINKED_FILES WHERE (LINKED_FILE_ID = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand4
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tbl_LINKED_FILES(LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LIN" &
            "KED_FILE_TYPE) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE")})
        'OleDbSelectCommand5
        Me.OleDbSelectCommand5.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FI" &
            "LE_TYPE FROM tbl_LINKED_FILES"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand4
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tbl_LINKED_FILES SET LINKED_FILE_INVOICE_NUMBER = ?, LINKED_FILE_LOCATION = ?, LINKED_FILE_NA" &
            "ME = ?, LINKED_FILE_TYPE = ? WHERE (LINKED_FILE_ID = ?)"
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE"), New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        'DA_tbl_LIEN_CA
        Me.DA_tbl_LIEN_CA.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DA_tbl_LIEN_CA.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_LIEN_CA.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_tbl_LIEN_CA.UpdateCommand = Me.OleDbUpdateCommand5
        Me.DA_tbl_LIEN_CA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_CA")})
        'OleDbDeleteCommand5
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tbl_LIEN_CA WHERE (CA_ID = ?)"
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CA_ID", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand5
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO tbl_LIEN_CA(CA_ADVERTISE_DATE, CA_COURT_ACTION_FILED, CA_COURT_FILE_DATE, CA_DMV_RECORD," &
            " CA_INF1126_PRINT, CA_INF1126_RETURN, CA_INVOICE_NUMBER, CA_LIEN_SALE_APPROVED, CA_LSA_DATE, CA_LSU_" &
            "CONTACTED, CA_OPPOSITION, CA_OPPOSITION_CLEARED, CA_OPPOSITION_DATE, CA_OPP_CLEAR_COURT, CA_OPP_CLEA" &
            "R_CVC22851, CA_OPP_CLEAR_DATE, CA_OPP_CLEAR_RELEASE, CA_OPP_REQUEST_LS, CA_OPP_REQUEST_LS_DATE, CA_R" &
            "EG6xx_PRINT, CA_STOP, CA_STOP_CLEARED) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," &
            " ?, ?, ?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CA_ADVERTISE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_ADVERTISE_DATE"), New System.Data.OleDb.OleDbParameter("CA_COURT_ACTION_FILED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_COURT_ACTION_FILED"), New System.Data.OleDb.OleDbParameter("CA_COURT_FILE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_COURT_FILE_DATE"), New System.Data.OleDb.OleDbParameter("CA_DMV_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_DMV_RECORD"), New System.Data.OleDb.OleDbParameter("CA_INF1126_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_PRINT"), New System.Data.OleDb.OleDbParameter("CA_INF1126_RETURN", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_RETURN"), New System.Data.OleDb.OleDbParameter("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CA_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("CA_LIEN_SALE_APPROVED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_LIEN_SALE_APPROVED"), New System.Data.OleDb.OleDbParameter("CA_LSA_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_LSA_DATE"), New System.Data.OleDb.OleDbParameter("CA_LSU_CONTACTED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_LSU_CONTACTED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPPOSITION"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_CLEARED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPPOSITION_CLEARED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPPOSITION_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_COURT", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_COURT"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_CVC22851", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_CVC22851"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_CLEAR_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_RELEASE", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_RELEASE"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_REQUEST_LS"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_REQUEST_LS_DATE"), New System.Data.OleDb.OleDbParameter("CA_REG6xx_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_REG6xx_PRINT"), New System.Data.OleDb.OleDbParameter("CA_STOP", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_STOP"), New System.Data.OleDb.OleDbParameter("CA_STOP_CLEARED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_STOP_CLEARED")})
        'OleDbSelectCommand6
        Me.OleDbSelectCommand6.CommandText = "SELECT CA_ADVERTISE_DATE, CA_COURT_ACTION_FILED, CA_COURT_FILE_DATE, CA_DMV_RECORD, CA_ID, CA_INF112" &
            "6_PRINT, CA_INF1126_RETURN, CA_INVOICE_NUMBER, CA_LIEN_SALE_APPROVED, CA_LSA_DATE, CA_LSU_CONTACTED," &
            " CA_OPPOSITION, CA_OPPOSITION_CLEARED, CA_OPPOSITION_DATE, CA_OPP_CLEAR_COURT, CA_OPP_CLEAR_CVC22851" &
            ", CA_OPP_CLEAR_DATE, CA_OPP_CLEAR_RELEASE, CA_OPP_REQUEST_LS, CA_OPP_REQUEST_LS_DATE, CA_REG6xx_PRIN" &
            "T, CA_STOP, CA_STOP_CLEARED FROM tbl_LIEN_CA"
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand5
        Me.OleDbUpdateCommand5.CommandText = "UPDATE tbl_LIEN_CA SET CA_ADVERTISE_DATE = ?, CA_COURT_ACTION_FILED = ?, CA_COURT_FILE_DATE = ?, CA_" &
            "DMV_RECORD = ?, CA_INF1126_PRINT = ?, CA_INF1126_RETURN = ?, CA_INVOICE_NUMBER = ?, CA_LIEN_SALE_APP" &
            "ROVED = ?, CA_LSA_DATE = ?, CA_LSU_CONTACTED = ?, CA_OPPOSITION = ?, CA_OPPOSITION_CLEARED = ?, CA_O" &
            "PPOSITION_DATE = ?, CA_OPP_CLEAR_COURT = ?, CA_OPP_CLEAR_CVC22851 = ?, CA_OPP_CLEAR_DATE = ?, CA_OPP" &
            "_CLEAR_RELEASE = ?, CA_OPP_REQUEST_LS = ?, CA_OPP_REQUEST_LS_DATE = ?, CA_REG6xx_PRINT = ?, CA_STOP " &
            "= ?, CA_STOP_CLEARED = ? WHERE (CA_ID = ?)"
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CA_ADVERTISE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_ADVERTISE_DATE"), New System.Data.OleDb.OleDbParameter("CA_COURT_ACTION_FILED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_COURT_ACTION_FILED"), New System.Data.OleDb.OleDbParameter("CA_COURT_FILE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_COURT_FILE_DATE"), New System.Data.OleDb.OleDbParameter("CA_DMV_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_DMV_RECORD"), New System.Data.OleDb.OleDbParameter("CA_INF1126_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_PRINT"), New System.Data.OleDb.OleDbParameter("CA_INF1126_RETURN", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_RETURN"), New System.Data.OleDb.OleDbParameter("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CA_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("CA_LIEN_SALE_APPROVED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_LIEN_SALE_APPROVED"), New System.Data.OleDb.OleDbParameter("CA_LSA_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_LSA_DATE"), New System.Data.OleDb.OleDbParameter("CA_LSU_CONTACTED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_LSU_CONTACTED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPPOSITION"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_CLEARED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPPOSITION_CLEARED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPPOSITION_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_COURT", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_COURT"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_CVC22851", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_CVC22851"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_CLEAR_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_RELEASE", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_RELEASE"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_REQUEST_LS"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_REQUEST_LS_DATE"), New System.Data.OleDb.OleDbParameter("CA_REG6xx_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_REG6xx_PRINT"), New System.Data.OleDb.OleDbParameter("CA_STOP", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_STOP"), New System.Data.OleDb.OleDbParameter("CA_STOP_CLEARED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_STOP_CLEARED"), New System.Data.OleDb.OleDbParameter("Original_CA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CA_ID", System.Data.DataRowVersion.Original, Nothing)})
        'DA_tbl_COMPANY_INFO
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO")})
        'OleDbSelectCommand7
        Me.OleDbSelectCommand7.CommandText = "SELECT AUCTION_ADDRESS, AUCTION_CITY, AUCTION_STATE, AUCTION_TIME, AUCTION_ZIP, AUTHORIZED_AGENT, BA" &
            "SE_RATE, COMPANY_COUNTY, COMPANY_FAX, COMPANY_NAME, COMPANY_PHONE, COMPANY_STATE, FINANCE_CHARGE, LA" &
            "TE_FEE, MAILING_ADDRESS, MAILING_CITY, MAILING_STATE, MAILING_ZIP, MILEAGE_RATE, RTTO, SECURITY_PWD_" &
            "LIMIT_QTY, SECURITY_PWD_LIMIT_TIME, SECURITY_PWD_MINIMUM, SECURITY_PWD_RESET, SECURITY_PWD_STRONG, S" &
            "TREET_ADDRESS, STREET_CITY, STREET_STATE, STREET_ZIP, TAX_ID, TAX_RATE FROM tbl_COMPANY_INFO"
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        'DA_tbl_CHARGES
        Me.DA_tbl_CHARGES.DeleteCommand = Me.OleDbDeleteCommand7
        Me.DA_tbl_CHARGES.InsertCommand = Me.OleDbInsertCommand7
        Me.DA_tbl_CHARGES.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_tbl_CHARGES.UpdateCommand = Me.OleDbUpdateCommand7
        Me.DA_tbl_CHARGES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_CHARGES")})
        'OleDbDeleteCommand7
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM tbl_CHARGES WHERE (CHARGE_BASE = ?)"
        Me.OleDbDeleteCommand7.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CHARGE_BASE", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_BASE", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand7
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO tbl_CHARGES(CHARGE_BASE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_TAX) VALUES (?, ?, ?, ?" &
            ")"
        Me.OleDbInsertCommand7.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_BASE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_TAX")})
        'OleDbSelectCommand8
        Me.OleDbSelectCommand8.CommandText = "SELECT CHARGE_BASE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_TAX FROM tbl_CHARGES"
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand7
        Me.OleDbUpdateCommand7.CommandText = "UPDATE tbl_CHARGES SET CHARGE_BASE = ?, CHARGE_CODE = ?, CHARGE_DESCRIPTION = ?, CHARGE_TAX = ? WHER" &
            "E (CHARGE_BASE = ?)"
        Me.OleDbUpdateCommand7.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_BASE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_TAX"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_BASE", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_BASE", System.Data.DataRowVersion.Original, Nothing)})
        'DA_tbl_CHARGES_IMPOUND
        Me.DA_tbl_CHARGES_IMPOUND.DeleteCommand = Me.OleDbDeleteCommand8
        Me.DA_tbl_CHARGES_IMPOUND.InsertCommand = Me.OleDbInsertCommand8
        Me.DA_tbl_CHARGES_IMPOUND.SelectCommand = Me.OleDbSelectCommand9
        Me.DA_tbl_CHARGES_IMPOUND.UpdateCommand = Me.OleDbUpdateCommand8
        Me.DA_tbl_CHARGES_IMPOUND.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_CHARGES_IMPOUND")})
        'OleDbDeleteCommand8
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM tbl_CHARGES_IMPOUND WHERE (CHARGE_BASE_RATE = ?)"
        Me.OleDbDeleteCommand8.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_BASE_RATE", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand8
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO tbl_CHARGES_IMPOUND(CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION" &
            ", CHARGE_ID, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand8.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_COMMISSION", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_COMMISSION"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_ID", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_ID"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER")})
        'OleDbSelectCommand9
        Me.OleDbSelectCommand9.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, " &
            "CHARGE_TAX_RATE, INVOICE_NUMBER FROM tbl_CHARGES_IMPOUND"
        Me.OleDbSelectCommand9.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand8
        Me.OleDbUpdateCommand8.CommandText = "UPDATE tbl_CHARGES_IMPOUND SET CHARGE_BASE_RATE = ?, CHARGE_CODE = ?, CHARGE_COMMISSION = ?, CHARGE_" &
            "DESCRIPTION = ?, CHARGE_ID = ?, CHARGE_QTY = ?, CHARGE_TAX_RATE = ?, INVOICE_NUMBER = ? WHERE (CHARG" &
            "E_BASE_RATE = ?)"
        Me.OleDbUpdateCommand8.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_COMMISSION", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_COMMISSION"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_ID", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_ID"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.VarWChar, 255, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_BASE_RATE", System.Data.DataRowVersion.Original, Nothing)})
        'DA_tbl_WS_AUCTION_HISTORY
        Me.DA_tbl_WS_AUCTION_HISTORY.DeleteCommand = Me.OleDbDeleteCommand9
        Me.DA_tbl_WS_AUCTION_HISTORY.InsertCommand = Me.OleDbInsertCommand9
        Me.DA_tbl_WS_AUCTION_HISTORY.SelectCommand = Me.OleDbSelectCommand10
        Me.DA_tbl_WS_AUCTION_HISTORY.UpdateCommand = Me.OleDbUpdateCommand9
        Me.DA_tbl_WS_AUCTION_HISTORY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_WS_AUCTION_HISTORY")})
        'OleDbDeleteCommand9
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM tbl_WS_AUCTION_HISTORY WHERE (WS_AUCTION_HISTORY_ID = ?)"
        Me.OleDbDeleteCommand9.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_WS_AUCTION_HISTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand9
        Me.OleDbInsertCommand9.CommandText = "INSERT INTO tbl_WS_AUCTION_HISTORY(WS_AUCTION_HISTORY_AUCTION_DATE, WS_AUCTION_HISTORY_AUCTION_ID, W" &
            "S_AUCTION_HISTORY_FULL_VIN, WS_AUCTION_HISTORY_INVENTORY_ID, WS_AUCTION_HISTORY_INVOICE_NUMBER, WS_A" &
            "UCTION_HISTORY_MAKE, WS_AUCTION_HISTORY_MODEL, WS_AUCTION_HISTORY_STATUS, WS_AUCTION_HISTORY_UPLOAD_" &
            "DATE, WS_AUCTION_HISTORY_VIN5, WS_AUCTION_HISTORY_YEAR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand9.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_AUCTION_HISTORY_AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_ID", System.Data.OleDb.OleDbType.VarWChar, 15, "WS_AUCTION_HISTORY_AUCTION_ID"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_FULL_VIN", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_FULL_VIN"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVENTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVENTORY_ID"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MAKE", System.Data.OleDb.OleDbType.VarWChar, 10, "WS_AUCTION_HISTORY_MAKE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MODEL", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_MODEL"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_STATUS", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_AUCTION_HISTORY_STATUS"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_UPLOAD_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_AUCTION_HISTORY_UPLOAD_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_VIN5", System.Data.OleDb.OleDbType.VarWChar, 5, "WS_AUCTION_HISTORY_VIN5"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_YEAR", System.Data.OleDb.OleDbType.VarWChar, 4, "WS_AUCTION_HISTORY_YEAR")})
        'OleDbSelectCommand10
        Me.OleDbSelectCommand10.CommandText = "SELECT WS_AUCTION_HISTORY_AUCTION_DATE, WS_AUCTION_HISTORY_AUCTION_ID, WS_AUCTION_HISTORY_FULL_VIN, " &
            "WS_AUCTION_HISTORY_ID, WS_AUCTION_HISTORY_INVENTORY_ID, WS_AUCTION_HISTORY_INVOICE_NUMBER, WS_AUCTIO" &
            "N_HISTORY_MAKE, WS_AUCTION_HISTORY_MODEL, WS_AUCTION_HISTORY_STATUS, WS_AUCTION_HISTORY_UPLOAD_DATE," &
            " WS_AUCTION_HISTORY_VIN5, WS_AUCTION_HISTORY_YEAR FROM tbl_WS_AUCTION_HISTORY"
        Me.OleDbSelectCommand10.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand9
        Me.OleDbUpdateCommand9.CommandText = "UPDATE tbl_WS_AUCTION_HISTORY SET WS_AUCTION_HISTORY_AUCTION_DATE = ?, WS_AUCTION_HISTORY_AUCTION_ID" &
            " = ?, WS_AUCTION_HISTORY_FULL_VIN = ?, WS_AUCTION_HISTORY_INVENTORY_ID = ?, WS_AUCTION_HISTORY_INVOI" &
            "CE_NUMBER = ?, WS_AUCTION_HISTORY_MAKE = ?, WS_AUCTION_HISTORY_MODEL = ?, WS_AUCTION_HISTORY_STATUS " &
            "= ?, WS_AUCTION_HISTORY_UPLOAD_DATE = ?, WS_AUCTION_HISTORY_VIN5 = ?, WS_AUCTION_HISTORY_YEAR = ? WH" &
            "ERE (WS_AUCTION_HISTORY_ID = ?)"
        Me.OleDbUpdateCommand9.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_AUCTION_HISTORY_AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_ID", System.Data.OleDb.OleDbType.VarWChar, 15, "WS_AUCTION_HISTORY_AUCTION_ID"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_FULL_VIN", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_FULL_VIN"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVENTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVENTORY_ID"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MAKE", System.Data.OleDb.OleDbType.VarWChar, 10, "WS_AUCTION_HISTORY_MAKE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MODEL", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_MODEL"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_STATUS", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_AUCTION_HISTORY_STATUS"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_UPLOAD_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_AUCTION_HISTORY_UPLOAD_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_VIN5", System.Data.OleDb.OleDbType.VarWChar, 5, "WS_AUCTION_HISTORY_VIN5"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_YEAR", System.Data.OleDb.OleDbType.VarWChar, 4, "WS_AUCTION_HISTORY_YEAR"), New System.Data.OleDb.OleDbParameter("Original_WS_AUCTION_HISTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        'DA_tbl_WS_TOWWEB
        Me.DA_tbl_WS_TOWWEB.DeleteCommand = Me.OleDbDeleteCommand_TowWeb
        Me.DA_tbl_WS_TOWWEB.InsertCommand = Me.OleDbInsertCommand_TowWeb
        Me.DA_tbl_WS_TOWWEB.SelectCommand = Me.OleDbSelectCommand_TowWeb
        Me.DA_tbl_WS_TOWWEB.UpdateCommand = Me.OleDbUpdateCommand_TowWeb
        Me.DA_tbl_WS_TOWWEB.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_WS_TOWWEB")})
        'OleDbDeleteCommand_TowWeb
        Me.OleDbDeleteCommand_TowWeb.CommandText = "DELETE FROM tbl_WS_TOWWEB WHERE (WS_TOWWEB_ID = ?)"
        Me.OleDbDeleteCommand_TowWeb.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand_TowWeb.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_WS_TOWWEB_ID", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_TOWWEB_ID", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand_TowWeb
        Me.OleDbInsertCommand_TowWeb.CommandText = "INSERT INTO tbl_WS_TOWWEB(WS_TOWWEB_AUCTION_ACTIVE, WS_TOWWEB_AUCTION_ADDRESS, WS_TOWWEB_AUCTION_CIT" &
            "Y, WS_TOWWEB_AUCTION_COUNTY, WS_TOWWEB_AUCTION_STATE, WS_TOWWEB_AUCTION_ZIP, WS_TOWWEB_COMPANY_NAME," &
            " WS_TOWWEB_COMPANY_PHONE, WS_TOWWEB_LAST_SYNC, WS_TOWWEB_MEMBER, WS_TOWWEB_MEMBER_ID) VALUES (?, ?, " &
            "?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand_TowWeb.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand_TowWeb.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ACTIVE", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_TOWWEB_AUCTION_ACTIVE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_COUNTY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_LAST_SYNC", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_TOWWEB_LAST_SYNC"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_TOWWEB_MEMBER"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER_ID", System.Data.OleDb.OleDbType.VarWChar, 15, "WS_TOWWEB_MEMBER_ID")})
        'OleDbSelectCommand_TowWeb
        Me.OleDbSelectCommand_TowWeb.CommandText = "SELECT WS_TOWWEB_AUCTION_ACTIVE, WS_TOWWEB_AUCTION_ADDRESS, WS_TOWWEB_AUCTION_CITY, WS_TOWWEB_AUCTIO" &
            "N_COUNTY, WS_TOWWEB_AUCTION_STATE, WS_TOWWEB_AUCTION_ZIP, WS_TOWWEB_COMPANY_NAME, WS_TOWWEB_COMPANY_" &
            "PHONE, WS_TOWWEB_ID, WS_TOWWEB_LAST_SYNC, WS_TOWWEB_MEMBER, WS_TOWWEB_MEMBER_ID FROM tbl_WS_TOWWEB"
        Me.OleDbSelectCommand_TowWeb.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand_TowWeb
        Me.OleDbUpdateCommand_TowWeb.CommandText = "UPDATE tbl_WS_TOWWEB SET WS_TOWWEB_AUCTION_ACTIVE = ?, WS_TOWWEB_AUCTION_ADDRESS = ?, WS_TOWWEB_AUCT" &
            "ION_CITY = ?, WS_TOWWEB_AUCTION_COUNTY = ?, WS_TOWWEB_AUCTION_STATE = ?, WS_TOWWEB_AUCTION_ZIP = ?, " &
            "WS_TOWWEB_COMPANY_NAME = ?, WS_TOWWEB_COMPANY_PHONE = ?, WS_TOWWEB_LAST_SYNC = ?, WS_TOWWEB_MEMBER =" &
            " ?, WS_TOWWEB_MEMBER_ID = ? WHERE (WS_TOWWEB_ID = ?)"
        Me.OleDbUpdateCommand_TowWeb.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand_TowWeb.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ACTIVE", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_TOWWEB_AUCTION_ACTIVE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_COUNTY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_LAST_SYNC", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_TOWWEB_LAST_SYNC"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_TOWWEB_MEMBER"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER_ID", System.Data.OleDb.OleDbType.VarWChar, 15, "WS_TOWWEB_MEMBER_ID"), New System.Data.OleDb.OleDbParameter("Original_WS_TOWWEB_ID", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_TOWWEB_ID", System.Data.DataRowVersion.Original, Nothing)})
        'DS_IMP_Information1
        Me.DS_IMP_Information1.DataSetName = "DS_IMP_Information"
        Me.DS_IMP_Information1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_DLSData1
        Me.DS_DLSData1.DataSetName = "DS_DLSData"
        Me.DS_DLSData1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_IP1
        Me.DS_IP1.DataSetName = "DS_IP"
        Me.DS_IP1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_Linked_Files1
        Me.DS_Linked_Files1.DataSetName = "DS_Linked_Files"
        Me.DS_Linked_Files1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_LIEN_CA1
        Me.DS_tbl_LIEN_CA1.DataSetName = "DS_tbl_LIEN_CA"
        Me.DS_tbl_LIEN_CA1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_COMPANY_INFO1
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_CHARGES1
        Me.DS_tbl_CHARGES1.DataSetName = "DS_tbl_CHARGES"
        Me.DS_tbl_CHARGES1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_CHARGES_IMPOUND1
        Me.DS_tbl_CHARGES_IMPOUND1.DataSetName = "DS_tbl_CHARGES_IMPOUND"
        Me.DS_tbl_CHARGES_IMPOUND1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_DLSData2
        Me.DS_DLSData2.DataSetName = "DS_DLSData"
        Me.DS_DLSData2.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_BILLING1
        Me.DS_tbl_BILLING1.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_IMP_Information2
        Me.DS_IMP_Information2.DataSetName = "DS_IMP_Information"
        Me.DS_IMP_Information2.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_PRINT_MGR1
        Me.DS_tbl_PRINT_MGR1.DataSetName = "DS_tbl_PRINT_MGR"
        Me.DS_tbl_PRINT_MGR1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_WS_AUCTION_HISTORY1
        Me.DS_tbl_WS_AUCTION_HISTORY1.DataSetName = "DS_tbl_WS_AUCTION_HISTORY"
        Me.DS_tbl_WS_AUCTION_HISTORY1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_WS_TOWWEB1
        Me.DS_tbl_WS_TOWWEB1.DataSetName = "DS_tbl_WS_TOWWEB"
        Me.DS_tbl_WS_TOWWEB1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.INVlvwImpoundList.CheckBoxes = True
        Me.INVsplBase4Base5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.INVcboFilterList.Items.AddRange(New Object() {"Auction Date", "Lien Processing Status"})
        Me.INVcboBUList.Items.AddRange(New Object() {"Auction Date", "Certified Postal #", "Vehicle Value"})
        Me.INVcboAutoSetAuction.Items.AddRange(New Object() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"})
        Me.INVcboCustomerFilter.DataSource = Me.DS_tbl_BILLING1
        Me.INVcboCustomerFilter.DisplayMember = "tbl_BILLING.BILLING_NAME"
        Me.INVcboCustomerFilter.Enabled = False
        Me.INVbtnLoad.Enabled = False
        Me.INVdtpBUUpdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.INVdtpBUUpdate.CustomFormat = "dddd, MM/dd/yyyy HH:mm"
        Me.INVcboFilterEquals.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FNDcboSearchList.Items.AddRange(New Object() {"ALL IN PROGRESS", "ALL COMPLETE", "ALL CLEARED", "SEARCH ID", "INVOICE NUMBER", "VIN", "PLATE", "MAKE", "MODEL", "SEARCH DATE (yyyymmdd)"})
        'LienManagement
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlBase1})
        Me.Menu = Me.MainMenu1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lien Management Console"
        Me.Name = "LienManagement"
        CType(Me.DS_IMP_Information1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_DLSData1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Linked_Files1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_DLSData2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Information2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_MGR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBase1.ResumeLayout(False)
        Me.TPMain.ResumeLayout(False)
        Me.TPSearch.ResumeLayout(False)
        Me.FNDpnlBase.ResumeLayout(False)
        Me.FNDgbx3.ResumeLayout(False)
        Me.FNDpnlBase2.ResumeLayout(False)
        Me.FNDpnlBase1.ResumeLayout(False)
        Me.TPINV.ResumeLayout(False)
        Me.INVgbxImpoundList.ResumeLayout(False)
        Me.INVpnlBaseImp2.ResumeLayout(False)
        Me.INVpnlBaseImp1.ResumeLayout(False)
        Me.INVpnlBase1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class

