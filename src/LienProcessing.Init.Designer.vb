Partial Class LienProcessing
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuClose = New System.Windows.Forms.MenuItem()
        Me.mnuPrint = New System.Windows.Forms.MenuItem()
        Me.mnuCA = New System.Windows.Forms.MenuItem()
        Me.mnuWA = New System.Windows.Forms.MenuItem()
        Me.LIENpnlBase1 = New System.Windows.Forms.Panel()
        Me.TPMain = New System.Windows.Forms.TabControl()
        Me.CA_TabPage = New System.Windows.Forms.TabPage()
        Me.CApnlBase = New System.Windows.Forms.Panel()
        Me.CAgbxStatus = New System.Windows.Forms.GroupBox()
        Me.LIENpnlBase2 = New System.Windows.Forms.Panel()
        Me.LIENbtnApply = New System.Windows.Forms.Button()
        Me.LIENlblInvoiceNumber = New System.Windows.Forms.Label()
        Me.LIENcalDateChooser = New System.Windows.Forms.MonthCalendar()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_Lien_CA = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_Lien_CA1 = New TowAdmin.DS_Lien_CA()
        Me.DA_tbl_Impounds = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_IMP_Information1 = New TowAdmin.DS_IMP_Information()
        Me.CAlblData_InvoiceNumber = New System.Windows.Forms.Label()
        Me.CAlblData_INF1126Print = New System.Windows.Forms.Label()
        Me.CAlblData_INF1126Return = New System.Windows.Forms.Label()
        Me.CAlblData_DMVStop = New System.Windows.Forms.Label()
        Me.CAlblData_StopClearDate = New System.Windows.Forms.Label()
        Me.CAlblData_NoDMVRecord = New System.Windows.Forms.Label()
        Me.CAlblData_REG6xxPrint = New System.Windows.Forms.Label()
        Me.CAlblData_Opposition = New System.Windows.Forms.Label()
        Me.CAlblData_OppositionDate = New System.Windows.Forms.Label()
        Me.CAlblData_CourtFileDate = New System.Windows.Forms.Label()
        Me.CAlblData_OppClearDate = New System.Windows.Forms.Label()
        Me.CAlblData_OppClearRelease = New System.Windows.Forms.Label()
        Me.CAlblData_OppClearCourt = New System.Windows.Forms.Label()
        Me.CAlblData_OppClearCVC2285 = New System.Windows.Forms.Label()
        Me.CApnlBase1 = New System.Windows.Forms.Panel()
        Me.CApnlBase2 = New System.Windows.Forms.Panel()
        Me.CAgbx1 = New System.Windows.Forms.GroupBox()
        Me.CAlblINF1126Print_Date = New System.Windows.Forms.Label()
        Me.CAlblINF1126Print_Action = New System.Windows.Forms.Label()
        Me.CAbtnClear1126Print = New System.Windows.Forms.Button()
        Me.CAbtnSave1126Print = New System.Windows.Forms.Button()
        Me.CAlblINF1126Print = New System.Windows.Forms.Label()
        Me.CAlblCurrentStatus = New System.Windows.Forms.Label()
        Me.CApnlBase3 = New System.Windows.Forms.Panel()
        Me.CApnlBase4 = New System.Windows.Forms.Panel()
        Me.CAlblINF1126Return_Date = New System.Windows.Forms.Label()
        Me.CAlblINF1126Return_Action = New System.Windows.Forms.Label()
        Me.CAbtnClear1126Return = New System.Windows.Forms.Button()
        Me.CAbtnSave1126Return = New System.Windows.Forms.Button()
        Me.CAlblINF1126Return = New System.Windows.Forms.Label()
        Me.CApnlBase5 = New System.Windows.Forms.Panel()
        Me.CAchkLSUContacted = New System.Windows.Forms.CheckBox()
        Me.CAlblStopClearDate_Date = New System.Windows.Forms.Label()
        Me.CAbtnClearStopCleared = New System.Windows.Forms.Button()
        Me.CAbtnSaveStopCleared = New System.Windows.Forms.Button()
        Me.CAchkNoDMV = New System.Windows.Forms.CheckBox()
        Me.CAlblStopClearDate = New System.Windows.Forms.Label()
        Me.CAchkStop = New System.Windows.Forms.CheckBox()
        Me.CApnlBase6 = New System.Windows.Forms.Panel()
        Me.CAlblOppositionDate_Date = New System.Windows.Forms.Label()
        Me.CAbtnClearOppositionDate = New System.Windows.Forms.Button()
        Me.CAbtnSaveOppositionDate = New System.Windows.Forms.Button()
        Me.CAlblOppositionDate = New System.Windows.Forms.Label()
        Me.CAchkOpposition = New System.Windows.Forms.CheckBox()
        Me.CApnlBase7 = New System.Windows.Forms.Panel()
        Me.CAlblCourtDate_Date = New System.Windows.Forms.Label()
        Me.CAlblOppositionClear_Date = New System.Windows.Forms.Label()
        Me.CAlblOppositionClear_Action = New System.Windows.Forms.Label()
        Me.CAlblCourtDate_Action = New System.Windows.Forms.Label()
        Me.CAbtnClearCourtAction = New System.Windows.Forms.Button()
        Me.CAbtnSaveCourtAction = New System.Windows.Forms.Button()
        Me.CAbtnClearOppositionCleared = New System.Windows.Forms.Button()
        Me.CAbtnSaveOppositionCleared = New System.Windows.Forms.Button()
        Me.CAlblOppositionClear = New System.Windows.Forms.Label()
        Me.CAchkOppositionCleared = New System.Windows.Forms.CheckBox()
        Me.CAlblCourtDate = New System.Windows.Forms.Label()
        Me.CAchkCourtAction = New System.Windows.Forms.CheckBox()
        Me.OleDbSelectCommand_IMP = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand_IMP = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand_IMP = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand_IMP = New System.Data.OleDb.OleDbCommand()
        Me.CAlblData_LSUContacted = New System.Windows.Forms.Label()
        Me.LIENlblData_AuctionDate = New System.Windows.Forms.Label()
        Me.CAchkLienSaleApproved = New System.Windows.Forms.CheckBox()
        Me.CAlblData_LienSaleApproved = New System.Windows.Forms.Label()
        Me.CAlblLienSaleApproved_Date = New System.Windows.Forms.Label()
        Me.CAbtnClearLienSaleApproved = New System.Windows.Forms.Button()
        Me.CAbtnSaveLienSaleApproved = New System.Windows.Forms.Button()
        Me.CAlblData_LienSaleApprovedDate = New System.Windows.Forms.Label()
        Me.CAlblLienSaleApproved = New System.Windows.Forms.Label()
        Me.CAlblAdvertiseDate = New System.Windows.Forms.Label()
        Me.CAbtnClearAdvertiseDate = New System.Windows.Forms.Button()
        Me.CAbtnSaveAdvertiseDate = New System.Windows.Forms.Button()
        Me.CAlblAdvertiseDate_Date = New System.Windows.Forms.Label()
        Me.CAlblAdvertiseDate_Action = New System.Windows.Forms.Label()
        Me.CAlblData_AdvertiseDate = New System.Windows.Forms.Label()
        Me.CAchkOC_CVC22851 = New System.Windows.Forms.CheckBox()
        Me.CAchkOC_Release = New System.Windows.Forms.CheckBox()
        Me.CAlblData_OppositionCleared = New System.Windows.Forms.Label()
        Me.CAlblData_CourtActionFiled = New System.Windows.Forms.Label()
        Me.CAradOC_Release = New System.Windows.Forms.RadioButton()
        Me.CAradOC_Court = New System.Windows.Forms.RadioButton()
        Me.CAradOC_CVC22851 = New System.Windows.Forms.RadioButton()
        Me.CAradOC_Clear = New System.Windows.Forms.RadioButton()
        Me.CAlblREG6xxPrint_Date = New System.Windows.Forms.Label()
        Me.CAlblREG6xxPrint_Action = New System.Windows.Forms.Label()
        Me.CAbtnClearREG684Print = New System.Windows.Forms.Button()
        Me.CAbtnSaveREG684Print = New System.Windows.Forms.Button()
        Me.CAlblREG6xxPrint = New System.Windows.Forms.Label()
        Me.CAlblAuctionDate_Action = New System.Windows.Forms.Label()
        Me.CAlblAuctionDate_Date = New System.Windows.Forms.Label()
        Me.CAbtnClearAuctionDate = New System.Windows.Forms.Button()
        Me.CAbtnSaveAuctionDate = New System.Windows.Forms.Button()
        Me.CAlblAuctionDate = New System.Windows.Forms.Label()
        Me.CAlblRequestLienSale_Date = New System.Windows.Forms.Label()
        Me.CAlblRequestLienSale_Action = New System.Windows.Forms.Label()
        Me.CAbtnSaveRequestLS = New System.Windows.Forms.Button()
        Me.CAlblRequestLienSale = New System.Windows.Forms.Label()
        Me.CAchkRequestLienSale = New System.Windows.Forms.CheckBox()
        Me.CAbtnClearRequestLS = New System.Windows.Forms.Button()
        Me.CAlblData_RequestLS = New System.Windows.Forms.Label()
        Me.CAlblData_RequestLSDate = New System.Windows.Forms.Label()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.CAchkPostToTowWeb = New System.Windows.Forms.CheckBox()
        Me.DA_tbl_WS_TOWWEB = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_WS_TOWWEB1 = New TowAdmin.DS_tbl_WS_TOWWEB()
        Me.DS_tbl_DB_PARAMETERS1 = New TowAdmin.DS_tbl_DB_PARAMETERS()
        Me.DA_tbl_DB_PARAMETERS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_WS_AUCTION_HISTORY = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_WS_AUCTION_HISTORY1 = New TowAdmin.DS_tbl_WS_AUCTION_HISTORY()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.IN_TabPage = New System.Windows.Forms.TabPage()
        Me.INgbxStatus = New System.Windows.Forms.GroupBox()
        Me.INpnlCurrentStatus = New System.Windows.Forms.Panel()
        Me.INlblCurrentStatus = New System.Windows.Forms.Label()
        Me.INgbx1 = New System.Windows.Forms.GroupBox()
        Me.DA_tbl_LIEN_IN = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_LIEN_IN1 = New TowAdmin.DS_tbl_LIEN_IN()
        Me.INlblBMVInfo_Action = New System.Windows.Forms.Label()
        Me.INlblBMVInfo = New System.Windows.Forms.Label()
        Me.INlblBMVInfo_Date = New System.Windows.Forms.Label()
        Me.INbtnBMVInfo_Clear = New System.Windows.Forms.Button()
        Me.INbtnBMVInfo_Save = New System.Windows.Forms.Button()
        Me.INpnlBMVInfo = New System.Windows.Forms.Panel()
        Me.INpnlBMVInfoReturn = New System.Windows.Forms.Panel()
        Me.INlblBMVInfoReturn_Date = New System.Windows.Forms.Label()
        Me.INlblBMVInfoReturn_Action = New System.Windows.Forms.Label()
        Me.INbtnBMVInfoReturn_Clear = New System.Windows.Forms.Button()
        Me.INbtnBMVInfoReturn_Save = New System.Windows.Forms.Button()
        Me.INlblBMVInfoReturn = New System.Windows.Forms.Label()
        Me.INpnlAuctionNotice = New System.Windows.Forms.Panel()
        Me.INpnlImpoundNotice = New System.Windows.Forms.Panel()
        Me.INpnlAuction = New System.Windows.Forms.Panel()
        Me.INlblImpoundNotice_Date = New System.Windows.Forms.Label()
        Me.INlblImpoundNotice_Action = New System.Windows.Forms.Label()
        Me.INbtnImpoundNotice_Clear = New System.Windows.Forms.Button()
        Me.INbtnImpoundNotice_Save = New System.Windows.Forms.Button()
        Me.INlblImpoundNotice = New System.Windows.Forms.Label()
        Me.INlblAuctionNotice_Date = New System.Windows.Forms.Label()
        Me.INlblAuctionNotice_Action = New System.Windows.Forms.Label()
        Me.INbtnAuctionNotice_Clear = New System.Windows.Forms.Button()
        Me.INbtnAuctionNotice_Save = New System.Windows.Forms.Button()
        Me.INlblAuctionNotice = New System.Windows.Forms.Label()
        Me.INchkTowWeb = New System.Windows.Forms.CheckBox()
        Me.INlblAuctionDate_Date = New System.Windows.Forms.Label()
        Me.INbtnAuctionDate_Clear = New System.Windows.Forms.Button()
        Me.INbtnAuctionDate_Save = New System.Windows.Forms.Button()
        Me.INlblAuctionDate = New System.Windows.Forms.Label()
        Me.INlblAuctionDate_Action = New System.Windows.Forms.Label()
        Me.INlblAuctionAd = New System.Windows.Forms.Label()
        Me.INbtnAuctionAd_Clear = New System.Windows.Forms.Button()
        Me.INbtnAuctionAd_Save = New System.Windows.Forms.Button()
        Me.INlblAuctionAd_Date = New System.Windows.Forms.Label()
        Me.INlblAuctionAd_Action = New System.Windows.Forms.Label()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.mnuIN = New System.Windows.Forms.MenuItem()
        Me.INgbxAuctionChecklist = New System.Windows.Forms.GroupBox()
        Me.INchkPoliceCheck = New System.Windows.Forms.CheckBox()
        Me.INchkPublishersAffidavit = New System.Windows.Forms.CheckBox()
        Me.INchkNoINRecord = New System.Windows.Forms.CheckBox()
        Me.INchkNoOtherRecord = New System.Windows.Forms.CheckBox()
        Me.INbtnExternalSearch_Clear = New System.Windows.Forms.Button()
        Me.INbtnPoliceCheck_Clear = New System.Windows.Forms.Button()
        Me.INbtnPoliceCheck_Save = New System.Windows.Forms.Button()
        Me.INbtnPublishersAffidavit_Clear = New System.Windows.Forms.Button()
        Me.INbtnPublishersAffidavit_Save = New System.Windows.Forms.Button()
        Me.INlblPoliceCheck = New System.Windows.Forms.Label()
        Me.INlblPublishersAffidavit = New System.Windows.Forms.Label()
        Me.INlblExternalSearch_Date = New System.Windows.Forms.Label()
        Me.INbtnExternalSearch_Save = New System.Windows.Forms.Button()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.LIENpnlBase1.SuspendLayout()
        Me.TPMain.SuspendLayout()
        Me.CA_TabPage.SuspendLayout()
        Me.CApnlBase.SuspendLayout()
        Me.CAgbxStatus.SuspendLayout()
        Me.LIENpnlBase2.SuspendLayout()
        Me.CApnlBase1.SuspendLayout()
        Me.CApnlBase2.SuspendLayout()
        Me.CAgbx1.SuspendLayout()
        Me.CApnlBase3.SuspendLayout()
        Me.CApnlBase4.SuspendLayout()
        Me.CApnlBase5.SuspendLayout()
        Me.CApnlBase6.SuspendLayout()
        Me.CApnlBase7.SuspendLayout()
        Me.IN_TabPage.SuspendLayout()
        Me.INgbxStatus.SuspendLayout()
        Me.INpnlCurrentStatus.SuspendLayout()
        Me.INgbx1.SuspendLayout()
        Me.INpnlBMVInfo.SuspendLayout()
        Me.INpnlBMVInfoReturn.SuspendLayout()
        Me.INpnlAuctionNotice.SuspendLayout()
        Me.INpnlImpoundNotice.SuspendLayout()
        Me.INpnlAuction.SuspendLayout()
        Me.INgbxAuctionChecklist.SuspendLayout()
        CType(Me.DS_Lien_CA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IMP_Information1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'MainMenu1
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuPrint})
        'mnuFile
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuClose})
        Me.mnuFile.Text = "&File"
        'mnuClose
        Me.mnuClose.Index = 0
        Me.mnuClose.Text = "&Close"
        Me.mnuFile.Index = 0
        'mnuPrint
        Me.mnuPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCA, Me.mnuIN, Me.mnuWA})
        Me.mnuPrint.Text = "&Print"
        'mnuCA
        Me.mnuCA.Index = 0
        Me.mnuCA.Text = "California Lien Forms"
        'mnuIN
        Me.mnuIN.Index = 1
        Me.mnuIN.Text = "Indiana Lien Forms"
        'mnuWA
        Me.mnuWA.Index = 2
        Me.mnuWA.Text = "Washington Forms"
        Me.mnuPrint.Index = 1
        'LIENpnlBase1
        Me.LIENpnlBase1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TPMain, Me.LIENpnlBase2})
        Me.LIENpnlBase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LIENpnlBase1.Name = "LIENpnlBase1"
        Me.LIENpnlBase1.TabIndex = 0
        'TPMain
        Me.TPMain.Controls.AddRange(New System.Windows.Forms.Control() {Me.CA_TabPage, Me.IN_TabPage})
        Me.TPMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TPMain.Name = "TPMain"
        Me.TPMain.TabIndex = 1
        'CA_TabPage
        Me.CA_TabPage.Controls.AddRange(New System.Windows.Forms.Control() {Me.CApnlBase})
        Me.CA_TabPage.Name = "CA_TabPage"
        Me.CA_TabPage.Text = "California"
        'CApnlBase
        Me.CApnlBase.Controls.AddRange(New System.Windows.Forms.Control() {Me.CAgbx1, Me.CAgbxStatus})
        Me.CApnlBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CApnlBase.Name = "CApnlBase"
        Me.CApnlBase.TabIndex = 2
        'CAgbxStatus
        Me.CAgbxStatus.Controls.AddRange(New System.Windows.Forms.Control() {Me.CAlblCurrentStatus})
        Me.CAgbxStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAgbxStatus.Size = New System.Drawing.Size(680, 46)
        Me.CAgbxStatus.Name = "CAgbxStatus"
        Me.CAgbxStatus.Text = "Current Status"
        Me.CAgbxStatus.TabIndex = 3
        'LIENpnlBase2
        Me.LIENpnlBase2.Controls.AddRange(New System.Windows.Forms.Control() {Me.LIENbtnApply, Me.LIENlblInvoiceNumber, Me.LIENlblData_AuctionDate})
        Me.LIENpnlBase2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LIENpnlBase2.Size = New System.Drawing.Size(680, 87)
        Me.LIENpnlBase2.Name = "LIENpnlBase2"
        Me.LIENpnlBase2.TabIndex = 4
        'LIENbtnApply
        Me.LIENbtnApply.Location = New System.Drawing.Point(8, 6)
        Me.LIENbtnApply.Size = New System.Drawing.Size(75, 23)
        Me.LIENbtnApply.Name = "LIENbtnApply"
        Me.LIENbtnApply.Text = "Close"
        Me.LIENbtnApply.TabIndex = 5
        'LIENlblInvoiceNumber
        Me.LIENlblInvoiceNumber.Location = New System.Drawing.Point(8, 35)
        Me.LIENlblInvoiceNumber.Size = New System.Drawing.Size(190, 20)
        Me.LIENlblInvoiceNumber.Name = "LIENlblInvoiceNumber"
        Me.LIENlblInvoiceNumber.Text = "Invoice Number"
        Me.LIENlblInvoiceNumber.TabIndex = 6
        'LIENcalDateChooser
        Me.LIENcalDateChooser.Location = New System.Drawing.Point(8, 6)
        Me.LIENcalDateChooser.Size = New System.Drawing.Size(230, 160)
        Me.LIENcalDateChooser.Name = "LIENcalDateChooser"
        Me.LIENcalDateChooser.Visible = False
        Me.LIENcalDateChooser.TabIndex = 7
        'CAlblData_InvoiceNumber
        Me.CAlblData_InvoiceNumber.Location = New System.Drawing.Point(8, 20)
        Me.CAlblData_InvoiceNumber.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_InvoiceNumber.Name = "CAlblData_InvoiceNumber"
        Me.CAlblData_InvoiceNumber.Text = ""
        Me.CAlblData_InvoiceNumber.Visible = False
        Me.CAlblData_InvoiceNumber.TabIndex = 8
        'CAlblData_INF1126Print
        Me.CAlblData_INF1126Print.Location = New System.Drawing.Point(8, 46)
        Me.CAlblData_INF1126Print.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_INF1126Print.Name = "CAlblData_INF1126Print"
        Me.CAlblData_INF1126Print.Text = ""
        Me.CAlblData_INF1126Print.Visible = False
        Me.CAlblData_INF1126Print.TabIndex = 9
        'CAlblData_INF1126Return
        Me.CAlblData_INF1126Return.Location = New System.Drawing.Point(8, 72)
        Me.CAlblData_INF1126Return.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_INF1126Return.Name = "CAlblData_INF1126Return"
        Me.CAlblData_INF1126Return.Text = ""
        Me.CAlblData_INF1126Return.Visible = False
        Me.CAlblData_INF1126Return.TabIndex = 10
        'CAlblData_DMVStop
        Me.CAlblData_DMVStop.Location = New System.Drawing.Point(8, 98)
        Me.CAlblData_DMVStop.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_DMVStop.Name = "CAlblData_DMVStop"
        Me.CAlblData_DMVStop.Text = ""
        Me.CAlblData_DMVStop.Visible = False
        Me.CAlblData_DMVStop.TabIndex = 11
        'CAlblData_StopClearDate
        Me.CAlblData_StopClearDate.Location = New System.Drawing.Point(8, 124)
        Me.CAlblData_StopClearDate.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_StopClearDate.Name = "CAlblData_StopClearDate"
        Me.CAlblData_StopClearDate.Text = ""
        Me.CAlblData_StopClearDate.Visible = False
        Me.CAlblData_StopClearDate.TabIndex = 12
        'CAlblData_NoDMVRecord
        Me.CAlblData_NoDMVRecord.Location = New System.Drawing.Point(8, 150)
        Me.CAlblData_NoDMVRecord.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_NoDMVRecord.Name = "CAlblData_NoDMVRecord"
        Me.CAlblData_NoDMVRecord.Text = ""
        Me.CAlblData_NoDMVRecord.Visible = False
        Me.CAlblData_NoDMVRecord.TabIndex = 13
        'CAlblData_REG6xxPrint
        Me.CAlblData_REG6xxPrint.Location = New System.Drawing.Point(8, 176)
        Me.CAlblData_REG6xxPrint.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_REG6xxPrint.Name = "CAlblData_REG6xxPrint"
        Me.CAlblData_REG6xxPrint.Text = ""
        Me.CAlblData_REG6xxPrint.Visible = False
        Me.CAlblData_REG6xxPrint.TabIndex = 14
        'CAlblData_Opposition
        Me.CAlblData_Opposition.Location = New System.Drawing.Point(8, 202)
        Me.CAlblData_Opposition.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_Opposition.Name = "CAlblData_Opposition"
        Me.CAlblData_Opposition.Text = ""
        Me.CAlblData_Opposition.Visible = False
        Me.CAlblData_Opposition.TabIndex = 15
        'CAlblData_OppositionDate
        Me.CAlblData_OppositionDate.Location = New System.Drawing.Point(204, 202)
        Me.CAlblData_OppositionDate.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_OppositionDate.Name = "CAlblData_OppositionDate"
        Me.CAlblData_OppositionDate.Text = ""
        Me.CAlblData_OppositionDate.Visible = False
        Me.CAlblData_OppositionDate.TabIndex = 16
        'CAlblData_CourtFileDate
        Me.CAlblData_CourtFileDate.Location = New System.Drawing.Point(8, 228)
        Me.CAlblData_CourtFileDate.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_CourtFileDate.Name = "CAlblData_CourtFileDate"
        Me.CAlblData_CourtFileDate.Text = ""
        Me.CAlblData_CourtFileDate.Visible = False
        Me.CAlblData_CourtFileDate.TabIndex = 17
        'CAlblData_OppClearDate
        Me.CAlblData_OppClearDate.Location = New System.Drawing.Point(8, 254)
        Me.CAlblData_OppClearDate.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_OppClearDate.Name = "CAlblData_OppClearDate"
        Me.CAlblData_OppClearDate.Text = ""
        Me.CAlblData_OppClearDate.Visible = False
        Me.CAlblData_OppClearDate.TabIndex = 18
        'CAlblData_OppClearRelease
        Me.CAlblData_OppClearRelease.Location = New System.Drawing.Point(8, 280)
        Me.CAlblData_OppClearRelease.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_OppClearRelease.Name = "CAlblData_OppClearRelease"
        Me.CAlblData_OppClearRelease.Text = ""
        Me.CAlblData_OppClearRelease.Visible = False
        Me.CAlblData_OppClearRelease.TabIndex = 19
        'CAlblData_OppClearCourt
        Me.CAlblData_OppClearCourt.Location = New System.Drawing.Point(8, 306)
        Me.CAlblData_OppClearCourt.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_OppClearCourt.Name = "CAlblData_OppClearCourt"
        Me.CAlblData_OppClearCourt.Text = ""
        Me.CAlblData_OppClearCourt.Visible = False
        Me.CAlblData_OppClearCourt.TabIndex = 20
        'CAlblData_OppClearCVC2285
        Me.CAlblData_OppClearCVC2285.Location = New System.Drawing.Point(8, 332)
        Me.CAlblData_OppClearCVC2285.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_OppClearCVC2285.Name = "CAlblData_OppClearCVC2285"
        Me.CAlblData_OppClearCVC2285.Text = ""
        Me.CAlblData_OppClearCVC2285.Visible = False
        Me.CAlblData_OppClearCVC2285.TabIndex = 21
        'CApnlBase1
        Me.CApnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CApnlBase1.Size = New System.Drawing.Size(680, 30)
        Me.CApnlBase1.Name = "CApnlBase1"
        Me.CApnlBase1.TabIndex = 22
        'CApnlBase2
        Me.CApnlBase2.Controls.AddRange(New System.Windows.Forms.Control() {Me.CAlblINF1126Print_Date, Me.CAlblINF1126Print_Action, Me.CAbtnClear1126Print, Me.CAbtnSave1126Print, Me.CAlblINF1126Print})
        Me.CApnlBase2.Dock = System.Windows.Forms.DockStyle.Top
        Me.CApnlBase2.Size = New System.Drawing.Size(680, 61)
        Me.CApnlBase2.Name = "CApnlBase2"
        Me.CApnlBase2.TabIndex = 23
        'CAgbx1
        Me.CAgbx1.Controls.AddRange(New System.Windows.Forms.Control() {Me.CApnlBase7, Me.CApnlBase6, Me.CApnlBase5, Me.CApnlBase4, Me.CApnlBase3, Me.CApnlBase2, Me.CApnlBase1, Me.CAlblData_InvoiceNumber, Me.CAlblData_INF1126Print, Me.CAlblData_INF1126Return, Me.CAlblData_DMVStop, Me.CAlblData_StopClearDate, Me.CAlblData_NoDMVRecord, Me.CAlblData_REG6xxPrint, Me.CAlblData_Opposition, Me.CAlblData_OppositionDate, Me.CAlblData_CourtFileDate, Me.CAlblData_OppClearDate, Me.CAlblData_OppClearRelease, Me.CAlblData_OppClearCourt, Me.CAlblData_OppClearCVC2285, Me.CAlblData_LSUContacted, Me.CAlblData_LienSaleApproved, Me.CAlblData_LienSaleApprovedDate, Me.CAlblData_AdvertiseDate, Me.CAlblData_OppositionCleared, Me.CAlblData_CourtActionFiled, Me.CAlblData_RequestLS, Me.CAlblData_RequestLSDate})
        Me.CAgbx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAgbx1.Size = New System.Drawing.Size(680, 1461)
        Me.CAgbx1.Name = "CAgbx1"
        Me.CAgbx1.Text = "Lien Process"
        Me.CAgbx1.TabIndex = 24
        'CAlblINF1126Print_Date
        Me.CAlblINF1126Print_Date.Location = New System.Drawing.Point(8, 6)
        Me.CAlblINF1126Print_Date.Size = New System.Drawing.Size(190, 20)
        Me.CAlblINF1126Print_Date.Name = "CAlblINF1126Print_Date"
        Me.CAlblINF1126Print_Date.Text = ""
        Me.CAlblINF1126Print_Date.TabIndex = 25
        'CAlblINF1126Print_Action
        Me.CAlblINF1126Print_Action.Location = New System.Drawing.Point(204, 6)
        Me.CAlblINF1126Print_Action.Size = New System.Drawing.Size(190, 20)
        Me.CAlblINF1126Print_Action.Name = "CAlblINF1126Print_Action"
        Me.CAlblINF1126Print_Action.Text = "Action"
        Me.CAlblINF1126Print_Action.TabIndex = 26
        'CAbtnClear1126Print
        Me.CAbtnClear1126Print.Location = New System.Drawing.Point(8, 32)
        Me.CAbtnClear1126Print.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnClear1126Print.Name = "CAbtnClear1126Print"
        Me.CAbtnClear1126Print.Text = "Clear"
        Me.CAbtnClear1126Print.TabIndex = 27
        'CAbtnSave1126Print
        Me.CAbtnSave1126Print.Location = New System.Drawing.Point(89, 32)
        Me.CAbtnSave1126Print.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnSave1126Print.Name = "CAbtnSave1126Print"
        Me.CAbtnSave1126Print.Text = "Save"
        Me.CAbtnSave1126Print.TabIndex = 28
        'CAlblINF1126Print
        Me.CAlblINF1126Print.Location = New System.Drawing.Point(400, 6)
        Me.CAlblINF1126Print.Size = New System.Drawing.Size(190, 20)
        Me.CAlblINF1126Print.Name = "CAlblINF1126Print"
        Me.CAlblINF1126Print.Text = "INF 1126 Print Date:"
        Me.CAlblINF1126Print.TabIndex = 29
        'CAlblCurrentStatus
        Me.CAlblCurrentStatus.Location = New System.Drawing.Point(8, 20)
        Me.CAlblCurrentStatus.Size = New System.Drawing.Size(190, 20)
        Me.CAlblCurrentStatus.Name = "CAlblCurrentStatus"
        Me.CAlblCurrentStatus.Text = "Current Status"
        Me.CAlblCurrentStatus.TabIndex = 30
        'CApnlBase3
        Me.CApnlBase3.Dock = System.Windows.Forms.DockStyle.Top
        Me.CApnlBase3.Size = New System.Drawing.Size(680, 30)
        Me.CApnlBase3.Name = "CApnlBase3"
        Me.CApnlBase3.TabIndex = 31
        'CApnlBase4
        Me.CApnlBase4.Controls.AddRange(New System.Windows.Forms.Control() {Me.CAlblINF1126Return_Date, Me.CAlblINF1126Return_Action, Me.CAbtnClear1126Return, Me.CAbtnSave1126Return, Me.CAlblINF1126Return})
        Me.CApnlBase4.Dock = System.Windows.Forms.DockStyle.Top
        Me.CApnlBase4.Size = New System.Drawing.Size(680, 61)
        Me.CApnlBase4.Name = "CApnlBase4"
        Me.CApnlBase4.TabIndex = 32
        'CAlblINF1126Return_Date
        Me.CAlblINF1126Return_Date.Location = New System.Drawing.Point(8, 6)
        Me.CAlblINF1126Return_Date.Size = New System.Drawing.Size(190, 20)
        Me.CAlblINF1126Return_Date.Name = "CAlblINF1126Return_Date"
        Me.CAlblINF1126Return_Date.Text = ""
        Me.CAlblINF1126Return_Date.TabIndex = 33
        'CAlblINF1126Return_Action
        Me.CAlblINF1126Return_Action.Location = New System.Drawing.Point(204, 6)
        Me.CAlblINF1126Return_Action.Size = New System.Drawing.Size(190, 20)
        Me.CAlblINF1126Return_Action.Name = "CAlblINF1126Return_Action"
        Me.CAlblINF1126Return_Action.Text = "Action"
        Me.CAlblINF1126Return_Action.TabIndex = 34
        'CAbtnClear1126Return
        Me.CAbtnClear1126Return.Location = New System.Drawing.Point(8, 32)
        Me.CAbtnClear1126Return.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnClear1126Return.Name = "CAbtnClear1126Return"
        Me.CAbtnClear1126Return.Text = "Clear"
        Me.CAbtnClear1126Return.TabIndex = 35
        'CAbtnSave1126Return
        Me.CAbtnSave1126Return.Location = New System.Drawing.Point(89, 32)
        Me.CAbtnSave1126Return.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnSave1126Return.Name = "CAbtnSave1126Return"
        Me.CAbtnSave1126Return.Text = "Save"
        Me.CAbtnSave1126Return.TabIndex = 36
        'CAlblINF1126Return
        Me.CAlblINF1126Return.Location = New System.Drawing.Point(400, 6)
        Me.CAlblINF1126Return.Size = New System.Drawing.Size(190, 20)
        Me.CAlblINF1126Return.Name = "CAlblINF1126Return"
        Me.CAlblINF1126Return.Text = "INF 1126 Return Date:"
        Me.CAlblINF1126Return.TabIndex = 37
        'CApnlBase5
        Me.CApnlBase5.Controls.AddRange(New System.Windows.Forms.Control() {Me.CAchkLSUContacted, Me.CAlblStopClearDate_Date, Me.CAbtnClearStopCleared, Me.CAbtnSaveStopCleared, Me.CAchkNoDMV, Me.CAlblStopClearDate, Me.CAchkStop})
        Me.CApnlBase5.Dock = System.Windows.Forms.DockStyle.Top
        Me.CApnlBase5.Size = New System.Drawing.Size(680, 171)
        Me.CApnlBase5.Name = "CApnlBase5"
        Me.CApnlBase5.TabIndex = 38
        'CAchkLSUContacted
        Me.CAchkLSUContacted.Location = New System.Drawing.Point(8, 6)
        Me.CAchkLSUContacted.Size = New System.Drawing.Size(190, 22)
        Me.CAchkLSUContacted.Name = "CAchkLSUContacted"
        Me.CAchkLSUContacted.Text = "LSUContacted"
        Me.CAchkLSUContacted.TabIndex = 39
        'CAlblStopClearDate_Date
        Me.CAlblStopClearDate_Date.Location = New System.Drawing.Point(8, 34)
        Me.CAlblStopClearDate_Date.Size = New System.Drawing.Size(190, 20)
        Me.CAlblStopClearDate_Date.Name = "CAlblStopClearDate_Date"
        Me.CAlblStopClearDate_Date.Text = ""
        Me.CAlblStopClearDate_Date.TabIndex = 40
        'CAbtnClearStopCleared
        Me.CAbtnClearStopCleared.Location = New System.Drawing.Point(8, 60)
        Me.CAbtnClearStopCleared.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnClearStopCleared.Name = "CAbtnClearStopCleared"
        Me.CAbtnClearStopCleared.Text = "Clear"
        Me.CAbtnClearStopCleared.TabIndex = 41
        'CAbtnSaveStopCleared
        Me.CAbtnSaveStopCleared.Location = New System.Drawing.Point(89, 60)
        Me.CAbtnSaveStopCleared.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnSaveStopCleared.Name = "CAbtnSaveStopCleared"
        Me.CAbtnSaveStopCleared.Text = "Clear"
        Me.CAbtnSaveStopCleared.TabIndex = 42
        'CAchkNoDMV
        Me.CAchkNoDMV.Location = New System.Drawing.Point(8, 89)
        Me.CAchkNoDMV.Size = New System.Drawing.Size(190, 22)
        Me.CAchkNoDMV.Name = "CAchkNoDMV"
        Me.CAchkNoDMV.Text = "No DMV"
        Me.CAchkNoDMV.TabIndex = 43
        'CAlblStopClearDate
        Me.CAlblStopClearDate.Location = New System.Drawing.Point(8, 117)
        Me.CAlblStopClearDate.Size = New System.Drawing.Size(190, 20)
        Me.CAlblStopClearDate.Name = "CAlblStopClearDate"
        Me.CAlblStopClearDate.Text = "Stop Clear Date"
        Me.CAlblStopClearDate.TabIndex = 44
        'CAchkStop
        Me.CAchkStop.Location = New System.Drawing.Point(8, 143)
        Me.CAchkStop.Size = New System.Drawing.Size(190, 22)
        Me.CAchkStop.Name = "CAchkStop"
        Me.CAchkStop.Text = "Stop"
        Me.CAchkStop.TabIndex = 45
        'CApnlBase6
        Me.CApnlBase6.Controls.AddRange(New System.Windows.Forms.Control() {Me.CAlblOppositionDate_Date, Me.CAbtnClearOppositionDate, Me.CAbtnSaveOppositionDate, Me.CAlblOppositionDate, Me.CAchkOpposition})
        Me.CApnlBase6.Dock = System.Windows.Forms.DockStyle.Top
        Me.CApnlBase6.Size = New System.Drawing.Size(680, 61)
        Me.CApnlBase6.Name = "CApnlBase6"
        Me.CApnlBase6.TabIndex = 46
        'CAlblOppositionDate_Date
        Me.CAlblOppositionDate_Date.Location = New System.Drawing.Point(8, 6)
        Me.CAlblOppositionDate_Date.Size = New System.Drawing.Size(190, 20)
        Me.CAlblOppositionDate_Date.Name = "CAlblOppositionDate_Date"
        Me.CAlblOppositionDate_Date.Text = ""
        Me.CAlblOppositionDate_Date.TabIndex = 47
        'CAbtnClearOppositionDate
        Me.CAbtnClearOppositionDate.Location = New System.Drawing.Point(8, 32)
        Me.CAbtnClearOppositionDate.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnClearOppositionDate.Name = "CAbtnClearOppositionDate"
        Me.CAbtnClearOppositionDate.Text = "Clear"
        Me.CAbtnClearOppositionDate.TabIndex = 48
        'CAbtnSaveOppositionDate
        Me.CAbtnSaveOppositionDate.Location = New System.Drawing.Point(89, 32)
        Me.CAbtnSaveOppositionDate.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnSaveOppositionDate.Name = "CAbtnSaveOppositionDate"
        Me.CAbtnSaveOppositionDate.Text = "Save"
        Me.CAbtnSaveOppositionDate.TabIndex = 49
        'CAlblOppositionDate
        Me.CAlblOppositionDate.Location = New System.Drawing.Point(170, 32)
        Me.CAlblOppositionDate.Size = New System.Drawing.Size(190, 20)
        Me.CAlblOppositionDate.Name = "CAlblOppositionDate"
        Me.CAlblOppositionDate.Text = "Opposition Date"
        Me.CAlblOppositionDate.TabIndex = 50
        'CAchkOpposition
        Me.CAchkOpposition.Location = New System.Drawing.Point(366, 32)
        Me.CAchkOpposition.Size = New System.Drawing.Size(190, 22)
        Me.CAchkOpposition.Name = "CAchkOpposition"
        Me.CAchkOpposition.Text = "Opposition"
        Me.CAchkOpposition.TabIndex = 51
        'CApnlBase7
        Me.CApnlBase7.Controls.AddRange(New System.Windows.Forms.Control() {Me.CAlblCourtDate_Date, Me.CAlblOppositionClear_Date, Me.CAlblOppositionClear_Action, Me.CAlblCourtDate_Action, Me.CAbtnClearCourtAction, Me.CAbtnSaveCourtAction, Me.CAbtnClearOppositionCleared, Me.CAbtnSaveOppositionCleared, Me.CAlblOppositionClear, Me.CAchkOppositionCleared, Me.CAlblCourtDate, Me.CAchkCourtAction, Me.CAchkLienSaleApproved, Me.CAlblLienSaleApproved_Date, Me.CAbtnClearLienSaleApproved, Me.CAbtnSaveLienSaleApproved, Me.CAlblLienSaleApproved, Me.CAlblAdvertiseDate, Me.CAbtnClearAdvertiseDate, Me.CAbtnSaveAdvertiseDate, Me.CAlblAdvertiseDate_Date, Me.CAlblAdvertiseDate_Action, Me.CAchkOC_CVC22851, Me.CAchkOC_Release, Me.CAradOC_Release, Me.CAradOC_Court, Me.CAradOC_CVC22851, Me.CAradOC_Clear, Me.CAlblREG6xxPrint_Date, Me.CAlblREG6xxPrint_Action, Me.CAbtnClearREG684Print, Me.CAbtnSaveREG684Print, Me.CAlblREG6xxPrint, Me.CAlblAuctionDate_Action, Me.CAlblAuctionDate_Date, Me.CAbtnClearAuctionDate, Me.CAbtnSaveAuctionDate, Me.CAlblAuctionDate, Me.CAlblRequestLienSale_Date, Me.CAlblRequestLienSale_Action, Me.CAbtnSaveRequestLS, Me.CAlblRequestLienSale, Me.CAchkRequestLienSale, Me.CAbtnClearRequestLS, Me.CAchkPostToTowWeb})
        Me.CApnlBase7.Dock = System.Windows.Forms.DockStyle.Top
        Me.CApnlBase7.Size = New System.Drawing.Size(680, 533)
        Me.CApnlBase7.Name = "CApnlBase7"
        Me.CApnlBase7.TabIndex = 52
        'CAlblCourtDate_Date
        Me.CAlblCourtDate_Date.Location = New System.Drawing.Point(8, 6)
        Me.CAlblCourtDate_Date.Size = New System.Drawing.Size(190, 20)
        Me.CAlblCourtDate_Date.Name = "CAlblCourtDate_Date"
        Me.CAlblCourtDate_Date.Text = ""
        Me.CAlblCourtDate_Date.TabIndex = 53
        'CAlblOppositionClear_Date
        Me.CAlblOppositionClear_Date.Location = New System.Drawing.Point(8, 32)
        Me.CAlblOppositionClear_Date.Size = New System.Drawing.Size(190, 20)
        Me.CAlblOppositionClear_Date.Name = "CAlblOppositionClear_Date"
        Me.CAlblOppositionClear_Date.Text = ""
        Me.CAlblOppositionClear_Date.TabIndex = 54
        'CAlblOppositionClear_Action
        Me.CAlblOppositionClear_Action.Location = New System.Drawing.Point(204, 32)
        Me.CAlblOppositionClear_Action.Size = New System.Drawing.Size(190, 20)
        Me.CAlblOppositionClear_Action.Name = "CAlblOppositionClear_Action"
        Me.CAlblOppositionClear_Action.Text = "Action"
        Me.CAlblOppositionClear_Action.TabIndex = 55
        'CAlblCourtDate_Action
        Me.CAlblCourtDate_Action.Location = New System.Drawing.Point(204, 6)
        Me.CAlblCourtDate_Action.Size = New System.Drawing.Size(190, 20)
        Me.CAlblCourtDate_Action.Name = "CAlblCourtDate_Action"
        Me.CAlblCourtDate_Action.Text = "Action"
        Me.CAlblCourtDate_Action.TabIndex = 56
        'CAbtnClearCourtAction
        Me.CAbtnClearCourtAction.Location = New System.Drawing.Point(8, 58)
        Me.CAbtnClearCourtAction.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnClearCourtAction.Name = "CAbtnClearCourtAction"
        Me.CAbtnClearCourtAction.Text = "Clear"
        Me.CAbtnClearCourtAction.TabIndex = 57
        'CAbtnSaveCourtAction
        Me.CAbtnSaveCourtAction.Location = New System.Drawing.Point(89, 58)
        Me.CAbtnSaveCourtAction.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnSaveCourtAction.Name = "CAbtnSaveCourtAction"
        Me.CAbtnSaveCourtAction.Text = "Save"
        Me.CAbtnSaveCourtAction.TabIndex = 58
        'CAbtnClearOppositionCleared
        Me.CAbtnClearOppositionCleared.Location = New System.Drawing.Point(8, 87)
        Me.CAbtnClearOppositionCleared.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnClearOppositionCleared.Name = "CAbtnClearOppositionCleared"
        Me.CAbtnClearOppositionCleared.Text = "Clear"
        Me.CAbtnClearOppositionCleared.TabIndex = 59
        'CAbtnSaveOppositionCleared
        Me.CAbtnSaveOppositionCleared.Location = New System.Drawing.Point(89, 87)
        Me.CAbtnSaveOppositionCleared.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnSaveOppositionCleared.Name = "CAbtnSaveOppositionCleared"
        Me.CAbtnSaveOppositionCleared.Text = "Clear"
        Me.CAbtnSaveOppositionCleared.TabIndex = 60
        'CAlblOppositionClear
        Me.CAlblOppositionClear.Location = New System.Drawing.Point(8, 116)
        Me.CAlblOppositionClear.Size = New System.Drawing.Size(190, 20)
        Me.CAlblOppositionClear.Name = "CAlblOppositionClear"
        Me.CAlblOppositionClear.Text = "Opposition Clear"
        Me.CAlblOppositionClear.TabIndex = 61
        'CAchkOppositionCleared
        Me.CAchkOppositionCleared.Location = New System.Drawing.Point(170, 87)
        Me.CAchkOppositionCleared.Size = New System.Drawing.Size(190, 22)
        Me.CAchkOppositionCleared.Name = "CAchkOppositionCleared"
        Me.CAchkOppositionCleared.Text = "Opposition Cleared"
        Me.CAchkOppositionCleared.TabIndex = 62
        'CAlblCourtDate
        Me.CAlblCourtDate.Location = New System.Drawing.Point(170, 58)
        Me.CAlblCourtDate.Size = New System.Drawing.Size(190, 20)
        Me.CAlblCourtDate.Name = "CAlblCourtDate"
        Me.CAlblCourtDate.Text = "Court Date"
        Me.CAlblCourtDate.TabIndex = 63
        'CAchkCourtAction
        Me.CAchkCourtAction.Location = New System.Drawing.Point(366, 58)
        Me.CAchkCourtAction.Size = New System.Drawing.Size(190, 22)
        Me.CAchkCourtAction.Name = "CAchkCourtAction"
        Me.CAchkCourtAction.Text = "Court Action"
        Me.CAchkCourtAction.TabIndex = 64
        'CAlblData_LSUContacted
        Me.CAlblData_LSUContacted.Location = New System.Drawing.Point(8, 358)
        Me.CAlblData_LSUContacted.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_LSUContacted.Name = "CAlblData_LSUContacted"
        Me.CAlblData_LSUContacted.Text = ""
        Me.CAlblData_LSUContacted.Visible = False
        Me.CAlblData_LSUContacted.TabIndex = 65
        'LIENlblData_AuctionDate
        Me.LIENlblData_AuctionDate.Location = New System.Drawing.Point(8, 61)
        Me.LIENlblData_AuctionDate.Size = New System.Drawing.Size(190, 20)
        Me.LIENlblData_AuctionDate.Name = "LIENlblData_AuctionDate"
        Me.LIENlblData_AuctionDate.Text = ""
        Me.LIENlblData_AuctionDate.Visible = False
        Me.LIENlblData_AuctionDate.TabIndex = 66
        'CAchkLienSaleApproved
        Me.CAchkLienSaleApproved.Location = New System.Drawing.Point(8, 142)
        Me.CAchkLienSaleApproved.Size = New System.Drawing.Size(190, 22)
        Me.CAchkLienSaleApproved.Name = "CAchkLienSaleApproved"
        Me.CAchkLienSaleApproved.Text = "Lien Sale Approved"
        Me.CAchkLienSaleApproved.TabIndex = 67
        'CAlblData_LienSaleApproved
        Me.CAlblData_LienSaleApproved.Location = New System.Drawing.Point(8, 384)
        Me.CAlblData_LienSaleApproved.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_LienSaleApproved.Name = "CAlblData_LienSaleApproved"
        Me.CAlblData_LienSaleApproved.Text = ""
        Me.CAlblData_LienSaleApproved.Visible = False
        Me.CAlblData_LienSaleApproved.TabIndex = 68
        'CAlblLienSaleApproved_Date
        Me.CAlblLienSaleApproved_Date.Location = New System.Drawing.Point(204, 142)
        Me.CAlblLienSaleApproved_Date.Size = New System.Drawing.Size(190, 20)
        Me.CAlblLienSaleApproved_Date.Name = "CAlblLienSaleApproved_Date"
        Me.CAlblLienSaleApproved_Date.Text = ""
        Me.CAlblLienSaleApproved_Date.TabIndex = 69
        'CAbtnClearLienSaleApproved
        Me.CAbtnClearLienSaleApproved.Location = New System.Drawing.Point(400, 142)
        Me.CAbtnClearLienSaleApproved.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnClearLienSaleApproved.Name = "CAbtnClearLienSaleApproved"
        Me.CAbtnClearLienSaleApproved.Text = "Clear"
        Me.CAbtnClearLienSaleApproved.TabIndex = 70
        'CAbtnSaveLienSaleApproved
        Me.CAbtnSaveLienSaleApproved.Location = New System.Drawing.Point(481, 142)
        Me.CAbtnSaveLienSaleApproved.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnSaveLienSaleApproved.Name = "CAbtnSaveLienSaleApproved"
        Me.CAbtnSaveLienSaleApproved.Text = "Save"
        Me.CAbtnSaveLienSaleApproved.TabIndex = 71
        'CAlblData_LienSaleApprovedDate
        Me.CAlblData_LienSaleApprovedDate.Location = New System.Drawing.Point(204, 384)
        Me.CAlblData_LienSaleApprovedDate.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_LienSaleApprovedDate.Name = "CAlblData_LienSaleApprovedDate"
        Me.CAlblData_LienSaleApprovedDate.Text = ""
        Me.CAlblData_LienSaleApprovedDate.Visible = False
        Me.CAlblData_LienSaleApprovedDate.TabIndex = 72
        'CAlblLienSaleApproved
        Me.CAlblLienSaleApproved.Location = New System.Drawing.Point(562, 142)
        Me.CAlblLienSaleApproved.Size = New System.Drawing.Size(190, 20)
        Me.CAlblLienSaleApproved.Name = "CAlblLienSaleApproved"
        Me.CAlblLienSaleApproved.Text = "Lien Sale Approved"
        Me.CAlblLienSaleApproved.TabIndex = 73
        'CAlblAdvertiseDate
        Me.CAlblAdvertiseDate.Location = New System.Drawing.Point(8, 171)
        Me.CAlblAdvertiseDate.Size = New System.Drawing.Size(190, 20)
        Me.CAlblAdvertiseDate.Name = "CAlblAdvertiseDate"
        Me.CAlblAdvertiseDate.Text = "Advertise Date"
        Me.CAlblAdvertiseDate.TabIndex = 74
        'CAbtnClearAdvertiseDate
        Me.CAbtnClearAdvertiseDate.Location = New System.Drawing.Point(204, 171)
        Me.CAbtnClearAdvertiseDate.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnClearAdvertiseDate.Name = "CAbtnClearAdvertiseDate"
        Me.CAbtnClearAdvertiseDate.Text = "Clear"
        Me.CAbtnClearAdvertiseDate.TabIndex = 75
        'CAbtnSaveAdvertiseDate
        Me.CAbtnSaveAdvertiseDate.Location = New System.Drawing.Point(285, 171)
        Me.CAbtnSaveAdvertiseDate.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnSaveAdvertiseDate.Name = "CAbtnSaveAdvertiseDate"
        Me.CAbtnSaveAdvertiseDate.Text = "Save"
        Me.CAbtnSaveAdvertiseDate.TabIndex = 76
        'CAlblAdvertiseDate_Date
        Me.CAlblAdvertiseDate_Date.Location = New System.Drawing.Point(8, 200)
        Me.CAlblAdvertiseDate_Date.Size = New System.Drawing.Size(190, 20)
        Me.CAlblAdvertiseDate_Date.Name = "CAlblAdvertiseDate_Date"
        Me.CAlblAdvertiseDate_Date.Text = ""
        Me.CAlblAdvertiseDate_Date.TabIndex = 77
        'CAlblAdvertiseDate_Action
        Me.CAlblAdvertiseDate_Action.Location = New System.Drawing.Point(204, 200)
        Me.CAlblAdvertiseDate_Action.Size = New System.Drawing.Size(190, 20)
        Me.CAlblAdvertiseDate_Action.Name = "CAlblAdvertiseDate_Action"
        Me.CAlblAdvertiseDate_Action.Text = "Action"
        Me.CAlblAdvertiseDate_Action.TabIndex = 78
        'CAlblData_AdvertiseDate
        Me.CAlblData_AdvertiseDate.Location = New System.Drawing.Point(8, 410)
        Me.CAlblData_AdvertiseDate.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_AdvertiseDate.Name = "CAlblData_AdvertiseDate"
        Me.CAlblData_AdvertiseDate.Text = ""
        Me.CAlblData_AdvertiseDate.Visible = False
        Me.CAlblData_AdvertiseDate.TabIndex = 79
        'CAchkOC_CVC22851
        Me.CAchkOC_CVC22851.Location = New System.Drawing.Point(8, 226)
        Me.CAchkOC_CVC22851.Size = New System.Drawing.Size(190, 22)
        Me.CAchkOC_CVC22851.Name = "CAchkOC_CVC22851"
        Me.CAchkOC_CVC22851.Text = "OC CVC22851"
        Me.CAchkOC_CVC22851.TabIndex = 80
        'CAchkOC_Release
        Me.CAchkOC_Release.Location = New System.Drawing.Point(8, 254)
        Me.CAchkOC_Release.Size = New System.Drawing.Size(190, 22)
        Me.CAchkOC_Release.Name = "CAchkOC_Release"
        Me.CAchkOC_Release.Text = "OC Release"
        Me.CAchkOC_Release.TabIndex = 81
        'CAlblData_OppositionCleared
        Me.CAlblData_OppositionCleared.Location = New System.Drawing.Point(8, 436)
        Me.CAlblData_OppositionCleared.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_OppositionCleared.Name = "CAlblData_OppositionCleared"
        Me.CAlblData_OppositionCleared.Text = ""
        Me.CAlblData_OppositionCleared.Visible = False
        Me.CAlblData_OppositionCleared.TabIndex = 82
        'CAlblData_CourtActionFiled
        Me.CAlblData_CourtActionFiled.Location = New System.Drawing.Point(8, 462)
        Me.CAlblData_CourtActionFiled.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_CourtActionFiled.Name = "CAlblData_CourtActionFiled"
        Me.CAlblData_CourtActionFiled.Text = ""
        Me.CAlblData_CourtActionFiled.Visible = False
        Me.CAlblData_CourtActionFiled.TabIndex = 83
        'CAradOC_Release
        Me.CAradOC_Release.Location = New System.Drawing.Point(204, 254)
        Me.CAradOC_Release.Size = New System.Drawing.Size(150, 22)
        Me.CAradOC_Release.Name = "CAradOC_Release"
        Me.CAradOC_Release.Text = "OC Release"
        Me.CAradOC_Release.TabIndex = 84
        'CAradOC_Court
        Me.CAradOC_Court.Location = New System.Drawing.Point(8, 282)
        Me.CAradOC_Court.Size = New System.Drawing.Size(150, 22)
        Me.CAradOC_Court.Name = "CAradOC_Court"
        Me.CAradOC_Court.Text = "OC Court"
        Me.CAradOC_Court.TabIndex = 85
        'CAradOC_CVC22851
        Me.CAradOC_CVC22851.Location = New System.Drawing.Point(204, 226)
        Me.CAradOC_CVC22851.Size = New System.Drawing.Size(150, 22)
        Me.CAradOC_CVC22851.Name = "CAradOC_CVC22851"
        Me.CAradOC_CVC22851.Text = "OC CVC22851"
        Me.CAradOC_CVC22851.TabIndex = 86
        'CAradOC_Clear
        Me.CAradOC_Clear.Location = New System.Drawing.Point(8, 310)
        Me.CAradOC_Clear.Size = New System.Drawing.Size(150, 22)
        Me.CAradOC_Clear.Name = "CAradOC_Clear"
        Me.CAradOC_Clear.Text = "OC Clear"
        Me.CAradOC_Clear.TabIndex = 87
        'CAlblREG6xxPrint_Date
        Me.CAlblREG6xxPrint_Date.Location = New System.Drawing.Point(8, 338)
        Me.CAlblREG6xxPrint_Date.Size = New System.Drawing.Size(190, 20)
        Me.CAlblREG6xxPrint_Date.Name = "CAlblREG6xxPrint_Date"
        Me.CAlblREG6xxPrint_Date.Text = ""
        Me.CAlblREG6xxPrint_Date.TabIndex = 88
        'CAlblREG6xxPrint_Action
        Me.CAlblREG6xxPrint_Action.Location = New System.Drawing.Point(204, 338)
        Me.CAlblREG6xxPrint_Action.Size = New System.Drawing.Size(190, 20)
        Me.CAlblREG6xxPrint_Action.Name = "CAlblREG6xxPrint_Action"
        Me.CAlblREG6xxPrint_Action.Text = "Action"
        Me.CAlblREG6xxPrint_Action.TabIndex = 89
        'CAbtnClearREG684Print
        Me.CAbtnClearREG684Print.Location = New System.Drawing.Point(8, 364)
        Me.CAbtnClearREG684Print.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnClearREG684Print.Name = "CAbtnClearREG684Print"
        Me.CAbtnClearREG684Print.Text = "Clear"
        Me.CAbtnClearREG684Print.TabIndex = 90
        'CAbtnSaveREG684Print
        Me.CAbtnSaveREG684Print.Location = New System.Drawing.Point(89, 364)
        Me.CAbtnSaveREG684Print.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnSaveREG684Print.Name = "CAbtnSaveREG684Print"
        Me.CAbtnSaveREG684Print.Text = "Save"
        Me.CAbtnSaveREG684Print.TabIndex = 91
        'CAlblREG6xxPrint
        Me.CAlblREG6xxPrint.Location = New System.Drawing.Point(400, 338)
        Me.CAlblREG6xxPrint.Size = New System.Drawing.Size(190, 20)
        Me.CAlblREG6xxPrint.Name = "CAlblREG6xxPrint"
        Me.CAlblREG6xxPrint.Text = "REG6xx Print"
        Me.CAlblREG6xxPrint.TabIndex = 92
        'CAlblAuctionDate_Action
        Me.CAlblAuctionDate_Action.Location = New System.Drawing.Point(8, 393)
        Me.CAlblAuctionDate_Action.Size = New System.Drawing.Size(190, 20)
        Me.CAlblAuctionDate_Action.Name = "CAlblAuctionDate_Action"
        Me.CAlblAuctionDate_Action.Text = "Action"
        Me.CAlblAuctionDate_Action.TabIndex = 93
        'CAlblAuctionDate_Date
        Me.CAlblAuctionDate_Date.Location = New System.Drawing.Point(204, 393)
        Me.CAlblAuctionDate_Date.Size = New System.Drawing.Size(190, 20)
        Me.CAlblAuctionDate_Date.Name = "CAlblAuctionDate_Date"
        Me.CAlblAuctionDate_Date.Text = ""
        Me.CAlblAuctionDate_Date.TabIndex = 94
        'CAbtnClearAuctionDate
        Me.CAbtnClearAuctionDate.Location = New System.Drawing.Point(8, 419)
        Me.CAbtnClearAuctionDate.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnClearAuctionDate.Name = "CAbtnClearAuctionDate"
        Me.CAbtnClearAuctionDate.Text = "Clear"
        Me.CAbtnClearAuctionDate.TabIndex = 95
        'CAbtnSaveAuctionDate
        Me.CAbtnSaveAuctionDate.Location = New System.Drawing.Point(89, 419)
        Me.CAbtnSaveAuctionDate.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnSaveAuctionDate.Name = "CAbtnSaveAuctionDate"
        Me.CAbtnSaveAuctionDate.Text = "Save"
        Me.CAbtnSaveAuctionDate.TabIndex = 96
        'CAlblAuctionDate
        Me.CAlblAuctionDate.Location = New System.Drawing.Point(170, 419)
        Me.CAlblAuctionDate.Size = New System.Drawing.Size(190, 20)
        Me.CAlblAuctionDate.Name = "CAlblAuctionDate"
        Me.CAlblAuctionDate.Text = "Auction Date"
        Me.CAlblAuctionDate.TabIndex = 97
        'CAlblRequestLienSale_Date
        Me.CAlblRequestLienSale_Date.Location = New System.Drawing.Point(8, 448)
        Me.CAlblRequestLienSale_Date.Size = New System.Drawing.Size(190, 20)
        Me.CAlblRequestLienSale_Date.Name = "CAlblRequestLienSale_Date"
        Me.CAlblRequestLienSale_Date.Text = ""
        Me.CAlblRequestLienSale_Date.TabIndex = 98
        'CAlblRequestLienSale_Action
        Me.CAlblRequestLienSale_Action.Location = New System.Drawing.Point(204, 448)
        Me.CAlblRequestLienSale_Action.Size = New System.Drawing.Size(190, 20)
        Me.CAlblRequestLienSale_Action.Name = "CAlblRequestLienSale_Action"
        Me.CAlblRequestLienSale_Action.Text = "Action"
        Me.CAlblRequestLienSale_Action.TabIndex = 99
        'CAbtnSaveRequestLS
        Me.CAbtnSaveRequestLS.Location = New System.Drawing.Point(8, 476)
        Me.CAbtnSaveRequestLS.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnSaveRequestLS.Name = "CAbtnSaveRequestLS"
        Me.CAbtnSaveRequestLS.Text = "Save"
        Me.CAbtnSaveRequestLS.TabIndex = 100
        'CAlblRequestLienSale
        Me.CAlblRequestLienSale.Location = New System.Drawing.Point(400, 448)
        Me.CAlblRequestLienSale.Size = New System.Drawing.Size(190, 20)
        Me.CAlblRequestLienSale.Name = "CAlblRequestLienSale"
        Me.CAlblRequestLienSale.Text = "Request Lien Sale"
        Me.CAlblRequestLienSale.TabIndex = 101
        'CAchkRequestLienSale
        Me.CAchkRequestLienSale.Location = New System.Drawing.Point(596, 448)
        Me.CAchkRequestLienSale.Size = New System.Drawing.Size(190, 22)
        Me.CAchkRequestLienSale.Name = "CAchkRequestLienSale"
        Me.CAchkRequestLienSale.Text = "Request Lien Sale"
        Me.CAchkRequestLienSale.TabIndex = 102
        'CAbtnClearRequestLS
        Me.CAbtnClearRequestLS.Location = New System.Drawing.Point(89, 476)
        Me.CAbtnClearRequestLS.Size = New System.Drawing.Size(75, 23)
        Me.CAbtnClearRequestLS.Name = "CAbtnClearRequestLS"
        Me.CAbtnClearRequestLS.Text = "Clear"
        Me.CAbtnClearRequestLS.TabIndex = 103
        'CAlblData_RequestLS
        Me.CAlblData_RequestLS.Location = New System.Drawing.Point(8, 488)
        Me.CAlblData_RequestLS.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_RequestLS.Name = "CAlblData_RequestLS"
        Me.CAlblData_RequestLS.Text = ""
        Me.CAlblData_RequestLS.Visible = False
        Me.CAlblData_RequestLS.TabIndex = 104
        'CAlblData_RequestLSDate
        Me.CAlblData_RequestLSDate.Location = New System.Drawing.Point(204, 488)
        Me.CAlblData_RequestLSDate.Size = New System.Drawing.Size(190, 20)
        Me.CAlblData_RequestLSDate.Name = "CAlblData_RequestLSDate"
        Me.CAlblData_RequestLSDate.Text = ""
        Me.CAlblData_RequestLSDate.Visible = False
        Me.CAlblData_RequestLSDate.TabIndex = 105
        'CAchkPostToTowWeb
        Me.CAchkPostToTowWeb.Location = New System.Drawing.Point(8, 505)
        Me.CAchkPostToTowWeb.Size = New System.Drawing.Size(190, 22)
        Me.CAchkPostToTowWeb.Name = "CAchkPostToTowWeb"
        Me.CAchkPostToTowWeb.Text = "Post To Tow Web"
        Me.CAchkPostToTowWeb.TabIndex = 106
        'IN_TabPage
        Me.IN_TabPage.Controls.AddRange(New System.Windows.Forms.Control() {Me.INgbxAuctionChecklist, Me.INgbx1, Me.INgbxStatus})
        Me.IN_TabPage.Name = "IN_TabPage"
        Me.IN_TabPage.Text = "Indiana"
        'INgbxStatus
        Me.INgbxStatus.Controls.AddRange(New System.Windows.Forms.Control() {Me.INpnlCurrentStatus})
        Me.INgbxStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.INgbxStatus.Size = New System.Drawing.Size(680, 30)
        Me.INgbxStatus.Name = "INgbxStatus"
        Me.INgbxStatus.Text = "Current Status"
        Me.INgbxStatus.TabIndex = 107
        'INpnlCurrentStatus
        Me.INpnlCurrentStatus.Controls.AddRange(New System.Windows.Forms.Control() {Me.INlblCurrentStatus})
        Me.INpnlCurrentStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.INpnlCurrentStatus.Name = "INpnlCurrentStatus"
        Me.INpnlCurrentStatus.TabIndex = 108
        'INlblCurrentStatus
        Me.INlblCurrentStatus.Location = New System.Drawing.Point(8, 6)
        Me.INlblCurrentStatus.Size = New System.Drawing.Size(190, 20)
        Me.INlblCurrentStatus.Name = "INlblCurrentStatus"
        Me.INlblCurrentStatus.Text = "Current Status"
        Me.INlblCurrentStatus.TabIndex = 109
        'INgbx1
        Me.INgbx1.Controls.AddRange(New System.Windows.Forms.Control() {Me.INpnlAuction, Me.INpnlImpoundNotice, Me.INpnlAuctionNotice, Me.INpnlBMVInfoReturn, Me.INpnlBMVInfo})
        Me.INgbx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.INgbx1.Size = New System.Drawing.Size(680, 363)
        Me.INgbx1.Name = "INgbx1"
        Me.INgbx1.Text = "Lien Process"
        Me.INgbx1.TabIndex = 110
        'INlblBMVInfo_Action
        Me.INlblBMVInfo_Action.Location = New System.Drawing.Point(8, 6)
        Me.INlblBMVInfo_Action.Size = New System.Drawing.Size(190, 20)
        Me.INlblBMVInfo_Action.Name = "INlblBMVInfo_Action"
        Me.INlblBMVInfo_Action.Text = "Action"
        Me.INlblBMVInfo_Action.TabIndex = 111
        'INlblBMVInfo
        Me.INlblBMVInfo.Location = New System.Drawing.Point(204, 6)
        Me.INlblBMVInfo.Size = New System.Drawing.Size(190, 20)
        Me.INlblBMVInfo.Name = "INlblBMVInfo"
        Me.INlblBMVInfo.Text = "BMVInfo"
        Me.INlblBMVInfo.TabIndex = 112
        'INlblBMVInfo_Date
        Me.INlblBMVInfo_Date.Location = New System.Drawing.Point(400, 6)
        Me.INlblBMVInfo_Date.Size = New System.Drawing.Size(190, 20)
        Me.INlblBMVInfo_Date.Name = "INlblBMVInfo_Date"
        Me.INlblBMVInfo_Date.Text = ""
        Me.INlblBMVInfo_Date.TabIndex = 113
        'INbtnBMVInfo_Clear
        Me.INbtnBMVInfo_Clear.Location = New System.Drawing.Point(596, 6)
        Me.INbtnBMVInfo_Clear.Size = New System.Drawing.Size(75, 23)
        Me.INbtnBMVInfo_Clear.Name = "INbtnBMVInfo_Clear"
        Me.INbtnBMVInfo_Clear.Text = "Clear"
        Me.INbtnBMVInfo_Clear.TabIndex = 114
        'INbtnBMVInfo_Save
        Me.INbtnBMVInfo_Save.Location = New System.Drawing.Point(677, 6)
        Me.INbtnBMVInfo_Save.Size = New System.Drawing.Size(75, 23)
        Me.INbtnBMVInfo_Save.Name = "INbtnBMVInfo_Save"
        Me.INbtnBMVInfo_Save.Text = "Save"
        Me.INbtnBMVInfo_Save.TabIndex = 115
        'INpnlBMVInfo
        Me.INpnlBMVInfo.Controls.AddRange(New System.Windows.Forms.Control() {Me.INlblBMVInfo_Action, Me.INlblBMVInfo, Me.INlblBMVInfo_Date, Me.INbtnBMVInfo_Clear, Me.INbtnBMVInfo_Save, Me.INchkNoINRecord, Me.INchkNoOtherRecord, Me.INbtnExternalSearch_Clear, Me.INlblExternalSearch_Date, Me.INbtnExternalSearch_Save})
        Me.INpnlBMVInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.INpnlBMVInfo.Size = New System.Drawing.Size(680, 120)
        Me.INpnlBMVInfo.Name = "INpnlBMVInfo"
        Me.INpnlBMVInfo.TabIndex = 116
        'INpnlBMVInfoReturn
        Me.INpnlBMVInfoReturn.Controls.AddRange(New System.Windows.Forms.Control() {Me.INlblBMVInfoReturn_Date, Me.INlblBMVInfoReturn_Action, Me.INbtnBMVInfoReturn_Clear, Me.INbtnBMVInfoReturn_Save, Me.INlblBMVInfoReturn})
        Me.INpnlBMVInfoReturn.Dock = System.Windows.Forms.DockStyle.Top
        Me.INpnlBMVInfoReturn.Size = New System.Drawing.Size(680, 35)
        Me.INpnlBMVInfoReturn.Name = "INpnlBMVInfoReturn"
        Me.INpnlBMVInfoReturn.TabIndex = 117
        'INlblBMVInfoReturn_Date
        Me.INlblBMVInfoReturn_Date.Location = New System.Drawing.Point(8, 6)
        Me.INlblBMVInfoReturn_Date.Size = New System.Drawing.Size(190, 20)
        Me.INlblBMVInfoReturn_Date.Name = "INlblBMVInfoReturn_Date"
        Me.INlblBMVInfoReturn_Date.Text = ""
        Me.INlblBMVInfoReturn_Date.TabIndex = 118
        'INlblBMVInfoReturn_Action
        Me.INlblBMVInfoReturn_Action.Location = New System.Drawing.Point(204, 6)
        Me.INlblBMVInfoReturn_Action.Size = New System.Drawing.Size(190, 20)
        Me.INlblBMVInfoReturn_Action.Name = "INlblBMVInfoReturn_Action"
        Me.INlblBMVInfoReturn_Action.Text = "Action"
        Me.INlblBMVInfoReturn_Action.TabIndex = 119
        'INbtnBMVInfoReturn_Clear
        Me.INbtnBMVInfoReturn_Clear.Location = New System.Drawing.Point(400, 6)
        Me.INbtnBMVInfoReturn_Clear.Size = New System.Drawing.Size(75, 23)
        Me.INbtnBMVInfoReturn_Clear.Name = "INbtnBMVInfoReturn_Clear"
        Me.INbtnBMVInfoReturn_Clear.Text = "Clear"
        Me.INbtnBMVInfoReturn_Clear.TabIndex = 120
        'INbtnBMVInfoReturn_Save
        Me.INbtnBMVInfoReturn_Save.Location = New System.Drawing.Point(481, 6)
        Me.INbtnBMVInfoReturn_Save.Size = New System.Drawing.Size(75, 23)
        Me.INbtnBMVInfoReturn_Save.Name = "INbtnBMVInfoReturn_Save"
        Me.INbtnBMVInfoReturn_Save.Text = "Save"
        Me.INbtnBMVInfoReturn_Save.TabIndex = 121
        'INlblBMVInfoReturn
        Me.INlblBMVInfoReturn.Location = New System.Drawing.Point(562, 6)
        Me.INlblBMVInfoReturn.Size = New System.Drawing.Size(190, 20)
        Me.INlblBMVInfoReturn.Name = "INlblBMVInfoReturn"
        Me.INlblBMVInfoReturn.Text = "BMVInfo Return"
        Me.INlblBMVInfoReturn.TabIndex = 122
        'INpnlAuctionNotice
        Me.INpnlAuctionNotice.Controls.AddRange(New System.Windows.Forms.Control() {Me.INlblAuctionNotice_Date, Me.INlblAuctionNotice_Action, Me.INbtnAuctionNotice_Clear, Me.INbtnAuctionNotice_Save, Me.INlblAuctionNotice})
        Me.INpnlAuctionNotice.Dock = System.Windows.Forms.DockStyle.Top
        Me.INpnlAuctionNotice.Size = New System.Drawing.Size(680, 35)
        Me.INpnlAuctionNotice.Name = "INpnlAuctionNotice"
        Me.INpnlAuctionNotice.TabIndex = 123
        'INpnlImpoundNotice
        Me.INpnlImpoundNotice.Controls.AddRange(New System.Windows.Forms.Control() {Me.INlblImpoundNotice_Date, Me.INlblImpoundNotice_Action, Me.INbtnImpoundNotice_Clear, Me.INbtnImpoundNotice_Save, Me.INlblImpoundNotice})
        Me.INpnlImpoundNotice.Dock = System.Windows.Forms.DockStyle.Top
        Me.INpnlImpoundNotice.Size = New System.Drawing.Size(680, 35)
        Me.INpnlImpoundNotice.Name = "INpnlImpoundNotice"
        Me.INpnlImpoundNotice.TabIndex = 124
        'INpnlAuction
        Me.INpnlAuction.Controls.AddRange(New System.Windows.Forms.Control() {Me.INchkTowWeb, Me.INlblAuctionDate_Date, Me.INbtnAuctionDate_Clear, Me.INbtnAuctionDate_Save, Me.INlblAuctionDate, Me.INlblAuctionDate_Action, Me.INlblAuctionAd, Me.INbtnAuctionAd_Clear, Me.INbtnAuctionAd_Save, Me.INlblAuctionAd_Date, Me.INlblAuctionAd_Action})
        Me.INpnlAuction.Dock = System.Windows.Forms.DockStyle.Top
        Me.INpnlAuction.Size = New System.Drawing.Size(680, 118)
        Me.INpnlAuction.Name = "INpnlAuction"
        Me.INpnlAuction.TabIndex = 125
        'INlblImpoundNotice_Date
        Me.INlblImpoundNotice_Date.Location = New System.Drawing.Point(8, 6)
        Me.INlblImpoundNotice_Date.Size = New System.Drawing.Size(190, 20)
        Me.INlblImpoundNotice_Date.Name = "INlblImpoundNotice_Date"
        Me.INlblImpoundNotice_Date.Text = ""
        Me.INlblImpoundNotice_Date.TabIndex = 126
        'INlblImpoundNotice_Action
        Me.INlblImpoundNotice_Action.Location = New System.Drawing.Point(204, 6)
        Me.INlblImpoundNotice_Action.Size = New System.Drawing.Size(190, 20)
        Me.INlblImpoundNotice_Action.Name = "INlblImpoundNotice_Action"
        Me.INlblImpoundNotice_Action.Text = "Action"
        Me.INlblImpoundNotice_Action.TabIndex = 127
        'INbtnImpoundNotice_Clear
        Me.INbtnImpoundNotice_Clear.Location = New System.Drawing.Point(400, 6)
        Me.INbtnImpoundNotice_Clear.Size = New System.Drawing.Size(75, 23)
        Me.INbtnImpoundNotice_Clear.Name = "INbtnImpoundNotice_Clear"
        Me.INbtnImpoundNotice_Clear.Text = "Clear"
        Me.INbtnImpoundNotice_Clear.TabIndex = 128
        'INbtnImpoundNotice_Save
        Me.INbtnImpoundNotice_Save.Location = New System.Drawing.Point(481, 6)
        Me.INbtnImpoundNotice_Save.Size = New System.Drawing.Size(75, 23)
        Me.INbtnImpoundNotice_Save.Name = "INbtnImpoundNotice_Save"
        Me.INbtnImpoundNotice_Save.Text = "Save"
        Me.INbtnImpoundNotice_Save.TabIndex = 129
        'INlblImpoundNotice
        Me.INlblImpoundNotice.Location = New System.Drawing.Point(562, 6)
        Me.INlblImpoundNotice.Size = New System.Drawing.Size(190, 20)
        Me.INlblImpoundNotice.Name = "INlblImpoundNotice"
        Me.INlblImpoundNotice.Text = "Impound Notice"
        Me.INlblImpoundNotice.TabIndex = 130
        'INlblAuctionNotice_Date
        Me.INlblAuctionNotice_Date.Location = New System.Drawing.Point(8, 6)
        Me.INlblAuctionNotice_Date.Size = New System.Drawing.Size(190, 20)
        Me.INlblAuctionNotice_Date.Name = "INlblAuctionNotice_Date"
        Me.INlblAuctionNotice_Date.Text = ""
        Me.INlblAuctionNotice_Date.TabIndex = 131
        'INlblAuctionNotice_Action
        Me.INlblAuctionNotice_Action.Location = New System.Drawing.Point(204, 6)
        Me.INlblAuctionNotice_Action.Size = New System.Drawing.Size(190, 20)
        Me.INlblAuctionNotice_Action.Name = "INlblAuctionNotice_Action"
        Me.INlblAuctionNotice_Action.Text = "Action"
        Me.INlblAuctionNotice_Action.TabIndex = 132
        'INbtnAuctionNotice_Clear
        Me.INbtnAuctionNotice_Clear.Location = New System.Drawing.Point(400, 6)
        Me.INbtnAuctionNotice_Clear.Size = New System.Drawing.Size(75, 23)
        Me.INbtnAuctionNotice_Clear.Name = "INbtnAuctionNotice_Clear"
        Me.INbtnAuctionNotice_Clear.Text = "Clear"
        Me.INbtnAuctionNotice_Clear.TabIndex = 133
        'INbtnAuctionNotice_Save
        Me.INbtnAuctionNotice_Save.Location = New System.Drawing.Point(481, 6)
        Me.INbtnAuctionNotice_Save.Size = New System.Drawing.Size(75, 23)
        Me.INbtnAuctionNotice_Save.Name = "INbtnAuctionNotice_Save"
        Me.INbtnAuctionNotice_Save.Text = "Save"
        Me.INbtnAuctionNotice_Save.TabIndex = 134
        'INlblAuctionNotice
        Me.INlblAuctionNotice.Location = New System.Drawing.Point(562, 6)
        Me.INlblAuctionNotice.Size = New System.Drawing.Size(190, 20)
        Me.INlblAuctionNotice.Name = "INlblAuctionNotice"
        Me.INlblAuctionNotice.Text = "Auction Notice"
        Me.INlblAuctionNotice.TabIndex = 135
        'INchkTowWeb
        Me.INchkTowWeb.Location = New System.Drawing.Point(8, 6)
        Me.INchkTowWeb.Size = New System.Drawing.Size(190, 22)
        Me.INchkTowWeb.Name = "INchkTowWeb"
        Me.INchkTowWeb.Text = "Tow Web"
        Me.INchkTowWeb.TabIndex = 136
        'INlblAuctionDate_Date
        Me.INlblAuctionDate_Date.Location = New System.Drawing.Point(8, 34)
        Me.INlblAuctionDate_Date.Size = New System.Drawing.Size(190, 20)
        Me.INlblAuctionDate_Date.Name = "INlblAuctionDate_Date"
        Me.INlblAuctionDate_Date.Text = ""
        Me.INlblAuctionDate_Date.TabIndex = 137
        'INbtnAuctionDate_Clear
        Me.INbtnAuctionDate_Clear.Location = New System.Drawing.Point(204, 34)
        Me.INbtnAuctionDate_Clear.Size = New System.Drawing.Size(75, 23)
        Me.INbtnAuctionDate_Clear.Name = "INbtnAuctionDate_Clear"
        Me.INbtnAuctionDate_Clear.Text = "Clear"
        Me.INbtnAuctionDate_Clear.TabIndex = 138
        'INbtnAuctionDate_Save
        Me.INbtnAuctionDate_Save.Location = New System.Drawing.Point(285, 34)
        Me.INbtnAuctionDate_Save.Size = New System.Drawing.Size(75, 23)
        Me.INbtnAuctionDate_Save.Name = "INbtnAuctionDate_Save"
        Me.INbtnAuctionDate_Save.Text = "Save"
        Me.INbtnAuctionDate_Save.TabIndex = 139
        'INlblAuctionDate
        Me.INlblAuctionDate.Location = New System.Drawing.Point(8, 63)
        Me.INlblAuctionDate.Size = New System.Drawing.Size(190, 20)
        Me.INlblAuctionDate.Name = "INlblAuctionDate"
        Me.INlblAuctionDate.Text = "Auction Date"
        Me.INlblAuctionDate.TabIndex = 140
        'INlblAuctionDate_Action
        Me.INlblAuctionDate_Action.Location = New System.Drawing.Point(366, 34)
        Me.INlblAuctionDate_Action.Size = New System.Drawing.Size(190, 20)
        Me.INlblAuctionDate_Action.Name = "INlblAuctionDate_Action"
        Me.INlblAuctionDate_Action.Text = "Action"
        Me.INlblAuctionDate_Action.TabIndex = 141
        'INlblAuctionAd
        Me.INlblAuctionAd.Location = New System.Drawing.Point(8, 89)
        Me.INlblAuctionAd.Size = New System.Drawing.Size(190, 20)
        Me.INlblAuctionAd.Name = "INlblAuctionAd"
        Me.INlblAuctionAd.Text = "Auction Ad"
        Me.INlblAuctionAd.TabIndex = 142
        'INbtnAuctionAd_Clear
        Me.INbtnAuctionAd_Clear.Location = New System.Drawing.Point(204, 89)
        Me.INbtnAuctionAd_Clear.Size = New System.Drawing.Size(75, 23)
        Me.INbtnAuctionAd_Clear.Name = "INbtnAuctionAd_Clear"
        Me.INbtnAuctionAd_Clear.Text = "Clear"
        Me.INbtnAuctionAd_Clear.TabIndex = 143
        'INbtnAuctionAd_Save
        Me.INbtnAuctionAd_Save.Location = New System.Drawing.Point(285, 89)
        Me.INbtnAuctionAd_Save.Size = New System.Drawing.Size(75, 23)
        Me.INbtnAuctionAd_Save.Name = "INbtnAuctionAd_Save"
        Me.INbtnAuctionAd_Save.Text = "Save"
        Me.INbtnAuctionAd_Save.TabIndex = 144
        'INlblAuctionAd_Date
        Me.INlblAuctionAd_Date.Location = New System.Drawing.Point(366, 89)
        Me.INlblAuctionAd_Date.Size = New System.Drawing.Size(190, 20)
        Me.INlblAuctionAd_Date.Name = "INlblAuctionAd_Date"
        Me.INlblAuctionAd_Date.Text = ""
        Me.INlblAuctionAd_Date.TabIndex = 145
        'INlblAuctionAd_Action
        Me.INlblAuctionAd_Action.Location = New System.Drawing.Point(562, 89)
        Me.INlblAuctionAd_Action.Size = New System.Drawing.Size(190, 20)
        Me.INlblAuctionAd_Action.Name = "INlblAuctionAd_Action"
        Me.INlblAuctionAd_Action.Text = "Action"
        Me.INlblAuctionAd_Action.TabIndex = 146
        'INgbxAuctionChecklist
        Me.INgbxAuctionChecklist.Controls.AddRange(New System.Windows.Forms.Control() {Me.INchkPoliceCheck, Me.INchkPublishersAffidavit, Me.INbtnPoliceCheck_Clear, Me.INbtnPoliceCheck_Save, Me.INbtnPublishersAffidavit_Clear, Me.INbtnPublishersAffidavit_Save, Me.INlblPoliceCheck, Me.INlblPublishersAffidavit})
        Me.INgbxAuctionChecklist.Dock = System.Windows.Forms.DockStyle.Top
        Me.INgbxAuctionChecklist.Size = New System.Drawing.Size(680, 78)
        Me.INgbxAuctionChecklist.Name = "INgbxAuctionChecklist"
        Me.INgbxAuctionChecklist.Text = "Auction Checklist"
        Me.INgbxAuctionChecklist.TabIndex = 147
        'INchkPoliceCheck
        Me.INchkPoliceCheck.Location = New System.Drawing.Point(8, 20)
        Me.INchkPoliceCheck.Size = New System.Drawing.Size(190, 22)
        Me.INchkPoliceCheck.Name = "INchkPoliceCheck"
        Me.INchkPoliceCheck.Text = "Police Check"
        Me.INchkPoliceCheck.TabIndex = 148
        'INchkPublishersAffidavit
        Me.INchkPublishersAffidavit.Location = New System.Drawing.Point(8, 49)
        Me.INchkPublishersAffidavit.Size = New System.Drawing.Size(190, 22)
        Me.INchkPublishersAffidavit.Name = "INchkPublishersAffidavit"
        Me.INchkPublishersAffidavit.Text = "Publishers Affidavit"
        Me.INchkPublishersAffidavit.TabIndex = 149
        'INchkNoINRecord
        Me.INchkNoINRecord.Location = New System.Drawing.Point(8, 35)
        Me.INchkNoINRecord.Size = New System.Drawing.Size(190, 22)
        Me.INchkNoINRecord.Name = "INchkNoINRecord"
        Me.INchkNoINRecord.Text = "No INRecord"
        Me.INchkNoINRecord.TabIndex = 150
        'INchkNoOtherRecord
        Me.INchkNoOtherRecord.Location = New System.Drawing.Point(8, 63)
        Me.INchkNoOtherRecord.Size = New System.Drawing.Size(190, 22)
        Me.INchkNoOtherRecord.Name = "INchkNoOtherRecord"
        Me.INchkNoOtherRecord.Text = "No Other Record"
        Me.INchkNoOtherRecord.TabIndex = 151
        'INbtnExternalSearch_Clear
        Me.INbtnExternalSearch_Clear.Location = New System.Drawing.Point(8, 91)
        Me.INbtnExternalSearch_Clear.Size = New System.Drawing.Size(75, 23)
        Me.INbtnExternalSearch_Clear.Name = "INbtnExternalSearch_Clear"
        Me.INbtnExternalSearch_Clear.Text = "Clear"
        Me.INbtnExternalSearch_Clear.TabIndex = 152
        'INbtnPoliceCheck_Clear
        Me.INbtnPoliceCheck_Clear.Location = New System.Drawing.Point(204, 20)
        Me.INbtnPoliceCheck_Clear.Size = New System.Drawing.Size(75, 23)
        Me.INbtnPoliceCheck_Clear.Name = "INbtnPoliceCheck_Clear"
        Me.INbtnPoliceCheck_Clear.Text = "Clear"
        Me.INbtnPoliceCheck_Clear.TabIndex = 153
        'INbtnPoliceCheck_Save
        Me.INbtnPoliceCheck_Save.Location = New System.Drawing.Point(285, 20)
        Me.INbtnPoliceCheck_Save.Size = New System.Drawing.Size(75, 23)
        Me.INbtnPoliceCheck_Save.Name = "INbtnPoliceCheck_Save"
        Me.INbtnPoliceCheck_Save.Text = "Save"
        Me.INbtnPoliceCheck_Save.TabIndex = 154
        'INbtnPublishersAffidavit_Clear
        Me.INbtnPublishersAffidavit_Clear.Location = New System.Drawing.Point(204, 49)
        Me.INbtnPublishersAffidavit_Clear.Size = New System.Drawing.Size(75, 23)
        Me.INbtnPublishersAffidavit_Clear.Name = "INbtnPublishersAffidavit_Clear"
        Me.INbtnPublishersAffidavit_Clear.Text = "Clear"
        Me.INbtnPublishersAffidavit_Clear.TabIndex = 155
        'INbtnPublishersAffidavit_Save
        Me.INbtnPublishersAffidavit_Save.Location = New System.Drawing.Point(285, 49)
        Me.INbtnPublishersAffidavit_Save.Size = New System.Drawing.Size(75, 23)
        Me.INbtnPublishersAffidavit_Save.Name = "INbtnPublishersAffidavit_Save"
        Me.INbtnPublishersAffidavit_Save.Text = "Save"
        Me.INbtnPublishersAffidavit_Save.TabIndex = 156
        'INlblPoliceCheck
        Me.INlblPoliceCheck.Location = New System.Drawing.Point(366, 20)
        Me.INlblPoliceCheck.Size = New System.Drawing.Size(190, 20)
        Me.INlblPoliceCheck.Name = "INlblPoliceCheck"
        Me.INlblPoliceCheck.Text = "Police Check"
        Me.INlblPoliceCheck.TabIndex = 157
        'INlblPublishersAffidavit
        Me.INlblPublishersAffidavit.Location = New System.Drawing.Point(366, 49)
        Me.INlblPublishersAffidavit.Size = New System.Drawing.Size(190, 20)
        Me.INlblPublishersAffidavit.Name = "INlblPublishersAffidavit"
        Me.INlblPublishersAffidavit.Text = "Publishers Affidavit"
        Me.INlblPublishersAffidavit.TabIndex = 158
        'INlblExternalSearch_Date
        Me.INlblExternalSearch_Date.Location = New System.Drawing.Point(89, 91)
        Me.INlblExternalSearch_Date.Size = New System.Drawing.Size(190, 20)
        Me.INlblExternalSearch_Date.Name = "INlblExternalSearch_Date"
        Me.INlblExternalSearch_Date.Text = ""
        Me.INlblExternalSearch_Date.TabIndex = 159
        'INbtnExternalSearch_Save
        Me.INbtnExternalSearch_Save.Location = New System.Drawing.Point(285, 91)
        Me.INbtnExternalSearch_Save.Size = New System.Drawing.Size(75, 23)
        Me.INbtnExternalSearch_Save.Name = "INbtnExternalSearch_Save"
        Me.INbtnExternalSearch_Save.Text = "Save"
        Me.INbtnExternalSearch_Save.TabIndex = 160
        'WebBrowser
        Me.WebBrowser.Location = New System.Drawing.Point(8, 172)
        Me.WebBrowser.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Visible = False
        Me.WebBrowser.TabIndex = 161
        Me.CAlblData_InvoiceNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_INVOICE_NUMBER"))
        Me.CAlblData_INF1126Print.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_INF1126_PRINT"))
        Me.CAlblData_INF1126Return.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_INF1126_RETURN"))
        Me.CAlblData_DMVStop.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_STOP"))
        Me.CAlblData_LSUContacted.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_LSU_CONTACTED"))
        Me.CAlblData_StopClearDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_STOP_CLEARED"))
        Me.CAlblData_NoDMVRecord.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_DMV_RECORD"))
        Me.CAlblData_REG6xxPrint.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_REG6xx_PRINT"))
        Me.CAlblData_LienSaleApproved.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_LIEN_SALE_APPROVED"))
        Me.CAlblData_LienSaleApprovedDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_LSA_DATE"))
        Me.CAlblData_AdvertiseDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_ADVERTISE_DATE"))
        Me.CAlblData_Opposition.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_OPPOSITION"))
        Me.CAlblData_OppositionDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_OPPOSITION_DATE"))
        Me.CAlblData_CourtActionFiled.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_COURT_ACTION_FILED"))
        Me.CAlblData_CourtFileDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_COURT_FILE_DATE"))
        Me.CAlblData_OppositionCleared.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_OPPOSITION_CLEARED"))
        Me.CAlblData_OppClearDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_OPP_CLEAR_DATE"))
        Me.CAlblData_OppClearRelease.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_OPP_CLEAR_RELEASE"))
        Me.CAlblData_OppClearCourt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_OPP_CLEAR_COURT"))
        Me.CAlblData_OppClearCVC2285.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_OPP_CLEAR_CVC22851"))
        Me.CAlblData_RequestLS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_OPP_REQUEST_LS"))
        Me.CAlblData_RequestLSDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Lien_CA1, "tbl_LIEN_CA.CA_OPP_REQUEST_LS_DATE"))
        Me.LIENlblData_AuctionDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AUCTION_DATE"))
        'DA_Lien_CA
        Me.DA_Lien_CA.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_Lien_CA.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_Lien_CA.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_Lien_CA.UpdateCommand = Me.OleDbUpdateCommand1
        Me.DA_Lien_CA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_CA")})
        'OleDbDeleteCommand1
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_LIEN_CA WHERE (CA_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CA_ID", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand1
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_LIEN_CA(CA_ADVERTISE_DATE, CA_COURT_ACTION_FILED, CA_COURT_FILE_DATE, CA_DMV_RECORD," &
            " CA_INF1126_PRINT, CA_INF1126_RETURN, CA_INVOICE_NUMBER, CA_LIEN_SALE_APPROVED, CA_LSA_DATE, CA_LSU_" &
            "CONTACTED, CA_OPPOSITION, CA_OPPOSITION_CLEARED, CA_OPPOSITION_DATE, CA_OPP_CLEAR_COURT, CA_OPP_CLEA" &
            "R_CVC22851, CA_OPP_CLEAR_DATE, CA_OPP_CLEAR_RELEASE, CA_OPP_REQUEST_LS, CA_OPP_REQUEST_LS_DATE, CA_R" &
            "EG6xx_PRINT, CA_STOP, CA_STOP_CLEARED) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," &
            " ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CA_ADVERTISE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_ADVERTISE_DATE"), New System.Data.OleDb.OleDbParameter("CA_COURT_ACTION_FILED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_COURT_ACTION_FILED"), New System.Data.OleDb.OleDbParameter("CA_COURT_FILE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_COURT_FILE_DATE"), New System.Data.OleDb.OleDbParameter("CA_DMV_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_DMV_RECORD"), New System.Data.OleDb.OleDbParameter("CA_INF1126_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_PRINT"), New System.Data.OleDb.OleDbParameter("CA_INF1126_RETURN", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_RETURN"), New System.Data.OleDb.OleDbParameter("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CA_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("CA_LIEN_SALE_APPROVED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_LIEN_SALE_APPROVED"), New System.Data.OleDb.OleDbParameter("CA_LSA_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_LSA_DATE"), New System.Data.OleDb.OleDbParameter("CA_LSU_CONTACTED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_LSU_CONTACTED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPPOSITION"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_CLEARED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPPOSITION_CLEARED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPPOSITION_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_COURT", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_COURT"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_CVC22851", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_CVC22851"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_CLEAR_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_RELEASE", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_RELEASE"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_REQUEST_LS"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_REQUEST_LS_DATE"), New System.Data.OleDb.OleDbParameter("CA_REG6xx_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_REG6xx_PRINT"), New System.Data.OleDb.OleDbParameter("CA_STOP", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_STOP"), New System.Data.OleDb.OleDbParameter("CA_STOP_CLEARED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_STOP_CLEARED")})
        'OleDbSelectCommand1
        Me.OleDbSelectCommand1.CommandText = "SELECT CA_ADVERTISE_DATE, CA_COURT_ACTION_FILED, CA_COURT_FILE_DATE, CA_DMV_RECORD, CA_ID, CA_INF112" &
            "6_PRINT, CA_INF1126_RETURN, CA_INVOICE_NUMBER, CA_LIEN_SALE_APPROVED, CA_LSA_DATE, CA_LSU_CONTACTED," &
            " CA_OPPOSITION, CA_OPPOSITION_CLEARED, CA_OPPOSITION_DATE, CA_OPP_CLEAR_COURT, CA_OPP_CLEAR_CVC22851" &
            ", CA_OPP_CLEAR_DATE, CA_OPP_CLEAR_RELEASE, CA_OPP_REQUEST_LS, CA_OPP_REQUEST_LS_DATE, CA_REG6xx_PRIN" &
            "T, CA_STOP, CA_STOP_CLEARED FROM tbl_LIEN_CA"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand1
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_LIEN_CA SET CA_ADVERTISE_DATE = ?, CA_COURT_ACTION_FILED = ?, CA_COURT_FILE_DATE = ?, CA_" &
            "DMV_RECORD = ?, CA_INF1126_PRINT = ?, CA_INF1126_RETURN = ?, CA_INVOICE_NUMBER = ?, CA_LIEN_SALE_APP" &
            "ROVED = ?, CA_LSA_DATE = ?, CA_LSU_CONTACTED = ?, CA_OPPOSITION = ?, CA_OPPOSITION_CLEARED = ?, CA_O" &
            "PPOSITION_DATE = ?, CA_OPP_CLEAR_COURT = ?, CA_OPP_CLEAR_CVC22851 = ?, CA_OPP_CLEAR_DATE = ?, CA_OPP" &
            "_CLEAR_RELEASE = ?, CA_OPP_REQUEST_LS = ?, CA_OPP_REQUEST_LS_DATE = ?, CA_REG6xx_PRINT = ?, CA_STOP " &
            "= ?, CA_STOP_CLEARED = ? WHERE (CA_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CA_ADVERTISE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_ADVERTISE_DATE"), New System.Data.OleDb.OleDbParameter("CA_COURT_ACTION_FILED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_COURT_ACTION_FILED"), New System.Data.OleDb.OleDbParameter("CA_COURT_FILE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_COURT_FILE_DATE"), New System.Data.OleDb.OleDbParameter("CA_DMV_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_DMV_RECORD"), New System.Data.OleDb.OleDbParameter("CA_INF1126_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_PRINT"), New System.Data.OleDb.OleDbParameter("CA_INF1126_RETURN", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_RETURN"), New System.Data.OleDb.OleDbParameter("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CA_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("CA_LIEN_SALE_APPROVED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_LIEN_SALE_APPROVED"), New System.Data.OleDb.OleDbParameter("CA_LSA_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_LSA_DATE"), New System.Data.OleDb.OleDbParameter("CA_LSU_CONTACTED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_LSU_CONTACTED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPPOSITION"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_CLEARED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPPOSITION_CLEARED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPPOSITION_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_COURT", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_COURT"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_CVC22851", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_CVC22851"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_CLEAR_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_RELEASE", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_RELEASE"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_REQUEST_LS"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_REQUEST_LS_DATE"), New System.Data.OleDb.OleDbParameter("CA_REG6xx_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_REG6xx_PRINT"), New System.Data.OleDb.OleDbParameter("CA_STOP", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_STOP"), New System.Data.OleDb.OleDbParameter("CA_STOP_CLEARED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_STOP_CLEARED"), New System.Data.OleDb.OleDbParameter("Original_CA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CA_ID", System.Data.DataRowVersion.Original, Nothing)})
        'DA_tbl_Impounds
        Me.DA_tbl_Impounds.DeleteCommand = Me.OleDbDeleteCommand_IMP
        Me.DA_tbl_Impounds.InsertCommand = Me.OleDbInsertCommand_IMP
        Me.DA_tbl_Impounds.SelectCommand = Me.OleDbSelectCommand_IMP
        Me.DA_tbl_Impounds.UpdateCommand = Me.OleDbUpdateCommand_IMP
        Me.DA_tbl_Impounds.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS")})
        'OleDbDeleteCommand_IMP
        Me.OleDbDeleteCommand_IMP.CommandText = "DELETE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand_IMP.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand_IMP.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand_IMP
        Me.OleDbInsertCommand_IMP.CommandText = "INSERT INTO tbl_IMPOUNDS(ABANDONED, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENT_NAME, " &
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
        Me.OleDbInsertCommand_IMP.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand_IMP.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 0, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 0, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 0, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 0, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 0, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 0, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 0, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR")})
        'OleDbSelectCommand_IMP
        Me.OleDbSelectCommand_IMP.CommandText = "SELECT ABANDONED, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENT_NAME, AUCTION_ADVERTISED" &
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
        Me.OleDbSelectCommand_IMP.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand_IMP
        Me.OleDbUpdateCommand_IMP.CommandText = "UPDATE tbl_IMPOUNDS SET ABANDONED = ?, AGENCY_DAILY_RATE = ?, AGENCY_HOURLY_RATE = ?, AGENCY_NAME = " &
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
        Me.OleDbUpdateCommand_IMP.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand_IMP.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 0, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 0, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 0, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 0, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 0, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 0, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 0, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        'DA_tbl_WS_TOWWEB
        Me.DA_tbl_WS_TOWWEB.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_WS_TOWWEB.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_WS_TOWWEB")})
        'OleDbSelectCommand2
        Me.OleDbSelectCommand2.CommandText = "SELECT WS_TOWWEB_AUCTION_ACTIVE, WS_TOWWEB_AUCTION_ADDRESS, WS_TOWWEB_AUCTION_CITY, WS_TOWWEB_AUCTIO" &
            "N_COUNTY, WS_TOWWEB_AUCTION_STATE, WS_TOWWEB_AUCTION_ZIP, WS_TOWWEB_COMPANY_NAME, WS_TOWWEB_COMPANY_" &
            "PHONE, WS_TOWWEB_ID, WS_TOWWEB_LAST_SYNC, WS_TOWWEB_MEMBER, WS_TOWWEB_MEMBER_ID FROM tbl_WS_TOWWEB"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        'DA_tbl_DB_PARAMETERS
        Me.DA_tbl_DB_PARAMETERS.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_DB_PARAMETERS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DB_PARAMETERS")})
        'OleDbSelectCommand3
        Me.OleDbSelectCommand3.CommandText = "SELECT EXPIRATION_CODE1, EXPIRATION_CODE2, EXPIRATION_CODE3, EXPIRATION_CODE4, EXPIRATION_CODE5, LF_" &
            "NETWORK_LOCATION, NETWORK_LOCATION, ROW_ID, SHOW_CONFIG_WIZ, SHOW_HELP, SQL_SERVER_ID, SQL_WORKSTATI" &
            "ON_ID, USE_NETWORK, USE_NETWORK_LF, USE_SQL FROM tbl_DB_PARAMETERS"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        'DA_tbl_WS_AUCTION_HISTORY
        Me.DA_tbl_WS_AUCTION_HISTORY.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_tbl_WS_AUCTION_HISTORY.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_tbl_WS_AUCTION_HISTORY.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_WS_AUCTION_HISTORY.UpdateCommand = Me.OleDbUpdateCommand4
        Me.DA_tbl_WS_AUCTION_HISTORY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_WS_AUCTION_HISTORY")})
        'OleDbDeleteCommand4
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_WS_AUCTION_HISTORY WHERE (WS_AUCTION_HISTORY_ID = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_WS_AUCTION_HISTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand4
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tbl_WS_AUCTION_HISTORY(WS_AUCTION_HISTORY_AUCTION_DATE, WS_AUCTION_HISTORY_AUCTION_ID, W" &
            "S_AUCTION_HISTORY_FULL_VIN, WS_AUCTION_HISTORY_INVENTORY_ID, WS_AUCTION_HISTORY_INVOICE_NUMBER, WS_A" &
            "UCTION_HISTORY_MAKE, WS_AUCTION_HISTORY_MODEL, WS_AUCTION_HISTORY_STATUS, WS_AUCTION_HISTORY_UPLOAD_" &
            "DATE, WS_AUCTION_HISTORY_VIN5, WS_AUCTION_HISTORY_YEAR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_AUCTION_HISTORY_AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_ID", System.Data.OleDb.OleDbType.VarWChar, 15, "WS_AUCTION_HISTORY_AUCTION_ID"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_FULL_VIN", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_FULL_VIN"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVENTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVENTORY_ID"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MAKE", System.Data.OleDb.OleDbType.VarWChar, 10, "WS_AUCTION_HISTORY_MAKE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MODEL", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_MODEL"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_STATUS", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_AUCTION_HISTORY_STATUS"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_UPLOAD_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_AUCTION_HISTORY_UPLOAD_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_VIN5", System.Data.OleDb.OleDbType.VarWChar, 5, "WS_AUCTION_HISTORY_VIN5"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_YEAR", System.Data.OleDb.OleDbType.VarWChar, 4, "WS_AUCTION_HISTORY_YEAR")})
        'OleDbSelectCommand4
        Me.OleDbSelectCommand4.CommandText = "SELECT WS_AUCTION_HISTORY_AUCTION_DATE, WS_AUCTION_HISTORY_AUCTION_ID, WS_AUCTION_HISTORY_FULL_VIN, " &
            "WS_AUCTION_HISTORY_ID, WS_AUCTION_HISTORY_INVENTORY_ID, WS_AUCTION_HISTORY_INVOICE_NUMBER, WS_AUCTIO" &
            "N_HISTORY_MAKE, WS_AUCTION_HISTORY_MODEL, WS_AUCTION_HISTORY_STATUS, WS_AUCTION_HISTORY_UPLOAD_DATE," &
            " WS_AUCTION_HISTORY_VIN5, WS_AUCTION_HISTORY_YEAR FROM tbl_WS_AUCTION_HISTORY"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand4
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tbl_WS_AUCTION_HISTORY SET WS_AUCTION_HISTORY_AUCTION_DATE = ?, WS_AUCTION_HISTORY_AUCTION_ID" &
            " = ?, WS_AUCTION_HISTORY_FULL_VIN = ?, WS_AUCTION_HISTORY_INVENTORY_ID = ?, WS_AUCTION_HISTORY_INVOI" &
            "CE_NUMBER = ?, WS_AUCTION_HISTORY_MAKE = ?, WS_AUCTION_HISTORY_MODEL = ?, WS_AUCTION_HISTORY_STATUS " &
            "= ?, WS_AUCTION_HISTORY_UPLOAD_DATE = ?, WS_AUCTION_HISTORY_VIN5 = ?, WS_AUCTION_HISTORY_YEAR = ? WH" &
            "ERE (WS_AUCTION_HISTORY_ID = ?)"
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_AUCTION_HISTORY_AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_ID", System.Data.OleDb.OleDbType.VarWChar, 15, "WS_AUCTION_HISTORY_AUCTION_ID"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_FULL_VIN", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_FULL_VIN"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVENTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVENTORY_ID"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MAKE", System.Data.OleDb.OleDbType.VarWChar, 10, "WS_AUCTION_HISTORY_MAKE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MODEL", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_MODEL"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_STATUS", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_AUCTION_HISTORY_STATUS"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_UPLOAD_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "WS_AUCTION_HISTORY_UPLOAD_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_VIN5", System.Data.OleDb.OleDbType.VarWChar, 5, "WS_AUCTION_HISTORY_VIN5"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_YEAR", System.Data.OleDb.OleDbType.VarWChar, 4, "WS_AUCTION_HISTORY_YEAR"), New System.Data.OleDb.OleDbParameter("Original_WS_AUCTION_HISTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        'DA_tbl_LIEN_IN
        Me.DA_tbl_LIEN_IN.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DA_tbl_LIEN_IN.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_LIEN_IN.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_LIEN_IN.UpdateCommand = Me.OleDbUpdateCommand5
        Me.DA_tbl_LIEN_IN.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_IN")})
        'OleDbDeleteCommand5
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tbl_LIEN_IN WHERE (IN_ID = ?)"
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_IN_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IN_ID", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand5
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO tbl_LIEN_IN(IN_AUCTION_NOTIFY_DATE, IN_BMV_OWNER_INFO_DATE, IN_BMV_RESPONSE_DATE, IN_INV" &
            "OICE_NUMBER, IN_NO_IN_RECORD, IN_NO_OTHER_RECORD, IN_OWNER_NOTIFY_DATE, IN_POLICE_CHECK, IN_POLICE_C" &
            "HECK_DATE, IN_PUB_AFFIDAVIT, IN_PUB_AFFIDAVIT_DATE, IN_SEARCH_OTHER, IN_SEARCH_OTHER_DATE) VALUES (?" &
            ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IN_AUCTION_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_AUCTION_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_OWNER_INFO_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_OWNER_INFO_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_RESPONSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_RESPONSE_DATE"), New System.Data.OleDb.OleDbParameter("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IN_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IN_NO_IN_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_NO_IN_RECORD"), New System.Data.OleDb.OleDbParameter("IN_NO_OTHER_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_NO_OTHER_RECORD"), New System.Data.OleDb.OleDbParameter("IN_OWNER_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_OWNER_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_POLICE_CHECK"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_POLICE_CHECK_DATE"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_PUB_AFFIDAVIT"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_PUB_AFFIDAVIT_DATE"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_SEARCH_OTHER"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_SEARCH_OTHER_DATE")})
        'OleDbSelectCommand5
        Me.OleDbSelectCommand5.CommandText = "SELECT IN_AUCTION_NOTIFY_DATE, IN_BMV_OWNER_INFO_DATE, IN_BMV_RESPONSE_DATE, IN_ID, IN_INVOICE_NUMBE" &
            "R, IN_NO_IN_RECORD, IN_NO_OTHER_RECORD, IN_OWNER_NOTIFY_DATE, IN_POLICE_CHECK, IN_POLICE_CHECK_DATE," &
            " IN_PUB_AFFIDAVIT, IN_PUB_AFFIDAVIT_DATE, IN_SEARCH_OTHER, IN_SEARCH_OTHER_DATE FROM tbl_LIEN_IN"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand5
        Me.OleDbUpdateCommand5.CommandText = "UPDATE tbl_LIEN_IN SET IN_AUCTION_NOTIFY_DATE = ?, IN_BMV_OWNER_INFO_DATE = ?, IN_BMV_RESPONSE_DATE " &
            "= ?, IN_INVOICE_NUMBER = ?, IN_NO_IN_RECORD = ?, IN_NO_OTHER_RECORD = ?, IN_OWNER_NOTIFY_DATE = ?, I" &
            "N_POLICE_CHECK = ?, IN_POLICE_CHECK_DATE = ?, IN_PUB_AFFIDAVIT = ?, IN_PUB_AFFIDAVIT_DATE = ?, IN_SE" &
            "ARCH_OTHER = ?, IN_SEARCH_OTHER_DATE = ? WHERE (IN_ID = ?)"
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IN_AUCTION_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_AUCTION_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_OWNER_INFO_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_OWNER_INFO_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_RESPONSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_RESPONSE_DATE"), New System.Data.OleDb.OleDbParameter("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IN_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IN_NO_IN_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_NO_IN_RECORD"), New System.Data.OleDb.OleDbParameter("IN_NO_OTHER_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_NO_OTHER_RECORD"), New System.Data.OleDb.OleDbParameter("IN_OWNER_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_OWNER_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_POLICE_CHECK"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_POLICE_CHECK_DATE"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_PUB_AFFIDAVIT"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_PUB_AFFIDAVIT_DATE"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_SEARCH_OTHER"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_SEARCH_OTHER_DATE"), New System.Data.OleDb.OleDbParameter("Original_IN_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IN_ID", System.Data.DataRowVersion.Original, Nothing)})
        'DS_Lien_CA1
        Me.DS_Lien_CA1.DataSetName = "DS_Lien_CA"
        Me.DS_Lien_CA1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_IMP_Information1
        Me.DS_IMP_Information1.DataSetName = "DS_IMP_Information"
        Me.DS_IMP_Information1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_WS_TOWWEB1
        Me.DS_tbl_WS_TOWWEB1.DataSetName = "DS_tbl_WS_TOWWEB"
        Me.DS_tbl_WS_TOWWEB1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_DB_PARAMETERS1
        Me.DS_tbl_DB_PARAMETERS1.DataSetName = "DS_tbl_DB_PARAMETERS"
        Me.DS_tbl_DB_PARAMETERS1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_WS_AUCTION_HISTORY1
        Me.DS_tbl_WS_AUCTION_HISTORY1.DataSetName = "DS_tbl_WS_AUCTION_HISTORY"
        Me.DS_tbl_WS_AUCTION_HISTORY1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_LIEN_IN1
        Me.DS_tbl_LIEN_IN1.DataSetName = "DS_tbl_LIEN_IN"
        Me.DS_tbl_LIEN_IN1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_IMPOUNDS1
        Me.DS_tbl_IMPOUNDS1.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.CApnlBase.AutoScroll = True
        Me.IN_TabPage.AutoScroll = True
        'LienProcessing
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(698, 498)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LIENpnlBase1, Me.LIENcalDateChooser, Me.WebBrowser})
        Me.Menu = Me.MainMenu1
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lien Processing"
        Me.Name = "LienProcessing"
        CType(Me.DS_Lien_CA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Information1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LIENpnlBase1.ResumeLayout(False)
        Me.TPMain.ResumeLayout(False)
        Me.CA_TabPage.ResumeLayout(False)
        Me.CApnlBase.ResumeLayout(False)
        Me.CAgbxStatus.ResumeLayout(False)
        Me.LIENpnlBase2.ResumeLayout(False)
        Me.CApnlBase1.ResumeLayout(False)
        Me.CApnlBase2.ResumeLayout(False)
        Me.CAgbx1.ResumeLayout(False)
        Me.CApnlBase3.ResumeLayout(False)
        Me.CApnlBase4.ResumeLayout(False)
        Me.CApnlBase5.ResumeLayout(False)
        Me.CApnlBase6.ResumeLayout(False)
        Me.CApnlBase7.ResumeLayout(False)
        Me.IN_TabPage.ResumeLayout(False)
        Me.INgbxStatus.ResumeLayout(False)
        Me.INpnlCurrentStatus.ResumeLayout(False)
        Me.INgbx1.ResumeLayout(False)
        Me.INpnlBMVInfo.ResumeLayout(False)
        Me.INpnlBMVInfoReturn.ResumeLayout(False)
        Me.INpnlAuctionNotice.ResumeLayout(False)
        Me.INpnlImpoundNotice.ResumeLayout(False)
        Me.INpnlAuction.ResumeLayout(False)
        Me.INgbxAuctionChecklist.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class

