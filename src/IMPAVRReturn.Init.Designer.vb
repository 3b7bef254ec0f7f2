Partial Class IMPAVRReturn
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblInvoiceNumber = New System.Windows.Forms.Label()
        Me.lblInvoiceNumberData = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lvlAVRDate = New System.Windows.Forms.Label()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnCancelAll = New System.Windows.Forms.Button()
        Me.DA_AVR_Info = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_AVR_Info1 = New TowAdmin.DS_AVR_Info()
        Me.dtpAVRDate = New System.Windows.Forms.DateTimePicker()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.lblAVRDateData = New System.Windows.Forms.Label()
        Me.btnSaveAuctionDate = New System.Windows.Forms.Button()
        Me.lblAuctionDate = New System.Windows.Forms.Label()
        Me.dtpAuctionDate = New System.Windows.Forms.DateTimePicker()
        Me.btnClearAuction = New System.Windows.Forms.Button()
        Me.btnSaveAVR = New System.Windows.Forms.Button()
        Me.lblAuctionDateData = New System.Windows.Forms.Label()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.btnSaveAdvertise = New System.Windows.Forms.Button()
        Me.btnClearAdvertise = New System.Windows.Forms.Button()
        Me.lblAuctionAdvertiseDate = New System.Windows.Forms.Label()
        Me.lblAdvertiseDateData = New System.Windows.Forms.Label()
        Me.dtpAdvertiseDate = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DS_tbl_DB_PARAMETERS1 = New TowAdmin.DS_tbl_DB_PARAMETERS()
        Me.DA_tbl_WS_TOWWEB = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_WS_TOWWEB1 = New TowAdmin.DS_tbl_WS_TOWWEB()
        Me.DA_tbl_DB_PARAMETERS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_WS_AUCTION_HISTORY1 = New TowAdmin.DS_tbl_WS_AUCTION_HISTORY()
        Me.DA_tbl_WS_AUCTION_HISTORY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.chkPostToTowWeb = New System.Windows.Forms.CheckBox()
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.lblAuctionID = New System.Windows.Forms.Label()
        Me.txtAuctionID = New System.Windows.Forms.TextBox()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.DS_tbl_COMPANY_INFO1 = New TowAdmin.DS_tbl_COMPANY_INFO()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DS_AVR_Info1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'lblInvoiceNumber
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(8, 20)
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(190, 20)
        Me.lblInvoiceNumber.Name = "lblInvoiceNumber"
        Me.lblInvoiceNumber.Text = "Invoice #:"
        Me.lblInvoiceNumber.TabIndex = 0
        'lblInvoiceNumberData
        Me.lblInvoiceNumberData.Location = New System.Drawing.Point(204, 20)
        Me.lblInvoiceNumberData.Size = New System.Drawing.Size(190, 20)
        Me.lblInvoiceNumberData.Name = "lblInvoiceNumberData"
        Me.lblInvoiceNumberData.Text = ""
        Me.lblInvoiceNumberData.TabIndex = 1
        'GroupBox1
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblInvoiceNumber, Me.lblInvoiceNumberData, Me.lvlAVRDate, Me.dtpAVRDate, Me.btnClear, Me.lblAVRDateData, Me.btnSaveAuctionDate, Me.lblAuctionDate, Me.dtpAuctionDate, Me.btnClearAuction, Me.btnSaveAVR, Me.lblAuctionDateData, Me.btnSaveAdvertise, Me.btnClearAdvertise, Me.lblAuctionAdvertiseDate, Me.lblAdvertiseDateData, Me.dtpAdvertiseDate, Me.chkPostToTowWeb, Me.lblAuctionID, Me.txtAuctionID})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "Lien Process"
        Me.GroupBox1.TabIndex = 2
        'lvlAVRDate
        Me.lvlAVRDate.Location = New System.Drawing.Point(8, 46)
        Me.lvlAVRDate.Size = New System.Drawing.Size(190, 20)
        Me.lvlAVRDate.Name = "lvlAVRDate"
        Me.lvlAVRDate.Text = "AVR Returned:"
        Me.lvlAVRDate.TabIndex = 3
        'btnUpdate
        Me.btnUpdate.Location = New System.Drawing.Point(8, 6)
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Text = "OK"
        Me.btnUpdate.TabIndex = 4
        'btnCancelAll
        Me.btnCancelAll.Location = New System.Drawing.Point(89, 6)
        Me.btnCancelAll.Size = New System.Drawing.Size(75, 23)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Text = "Cancel"
        Me.btnCancelAll.TabIndex = 5
        'dtpAVRDate
        Me.dtpAVRDate.Location = New System.Drawing.Point(400, 46)
        Me.dtpAVRDate.Size = New System.Drawing.Size(150, 22)
        Me.dtpAVRDate.Name = "dtpAVRDate"
        Me.dtpAVRDate.TabIndex = 6
        'btnClear
        Me.btnClear.Location = New System.Drawing.Point(637, 46)
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Text = "Clear"
        Me.btnClear.TabIndex = 7
        'lblAVRDateData
        Me.lblAVRDateData.Location = New System.Drawing.Point(204, 46)
        Me.lblAVRDateData.Size = New System.Drawing.Size(190, 20)
        Me.lblAVRDateData.Name = "lblAVRDateData"
        Me.lblAVRDateData.Text = ""
        Me.lblAVRDateData.TabIndex = 8
        'btnSaveAuctionDate
        Me.btnSaveAuctionDate.Location = New System.Drawing.Point(556, 104)
        Me.btnSaveAuctionDate.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveAuctionDate.Name = "btnSaveAuctionDate"
        Me.btnSaveAuctionDate.Text = "Save"
        Me.btnSaveAuctionDate.TabIndex = 9
        'lblAuctionDate
        Me.lblAuctionDate.Location = New System.Drawing.Point(8, 104)
        Me.lblAuctionDate.Size = New System.Drawing.Size(190, 20)
        Me.lblAuctionDate.Name = "lblAuctionDate"
        Me.lblAuctionDate.Text = "Auction Date:"
        Me.lblAuctionDate.TabIndex = 10
        'dtpAuctionDate
        Me.dtpAuctionDate.Location = New System.Drawing.Point(400, 104)
        Me.dtpAuctionDate.Size = New System.Drawing.Size(150, 22)
        Me.dtpAuctionDate.Name = "dtpAuctionDate"
        Me.dtpAuctionDate.TabIndex = 11
        'btnClearAuction
        Me.btnClearAuction.Location = New System.Drawing.Point(637, 104)
        Me.btnClearAuction.Size = New System.Drawing.Size(75, 23)
        Me.btnClearAuction.Name = "btnClearAuction"
        Me.btnClearAuction.Text = "Clear"
        Me.btnClearAuction.TabIndex = 12
        'btnSaveAVR
        Me.btnSaveAVR.Location = New System.Drawing.Point(556, 46)
        Me.btnSaveAVR.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveAVR.Name = "btnSaveAVR"
        Me.btnSaveAVR.Text = "Save"
        Me.btnSaveAVR.TabIndex = 13
        'lblAuctionDateData
        Me.lblAuctionDateData.Location = New System.Drawing.Point(204, 104)
        Me.lblAuctionDateData.Size = New System.Drawing.Size(190, 20)
        Me.lblAuctionDateData.Name = "lblAuctionDateData"
        Me.lblAuctionDateData.Text = ""
        Me.lblAuctionDateData.TabIndex = 14
        'btnSaveAdvertise
        Me.btnSaveAdvertise.Location = New System.Drawing.Point(556, 75)
        Me.btnSaveAdvertise.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveAdvertise.Name = "btnSaveAdvertise"
        Me.btnSaveAdvertise.Text = "Save"
        Me.btnSaveAdvertise.TabIndex = 15
        'btnClearAdvertise
        Me.btnClearAdvertise.Location = New System.Drawing.Point(637, 75)
        Me.btnClearAdvertise.Size = New System.Drawing.Size(75, 23)
        Me.btnClearAdvertise.Name = "btnClearAdvertise"
        Me.btnClearAdvertise.Text = "Clear"
        Me.btnClearAdvertise.TabIndex = 16
        'lblAuctionAdvertiseDate
        Me.lblAuctionAdvertiseDate.Location = New System.Drawing.Point(8, 75)
        Me.lblAuctionAdvertiseDate.Size = New System.Drawing.Size(190, 20)
        Me.lblAuctionAdvertiseDate.Name = "lblAuctionAdvertiseDate"
        Me.lblAuctionAdvertiseDate.Text = "Auction Advertised:"
        Me.lblAuctionAdvertiseDate.TabIndex = 17
        'lblAdvertiseDateData
        Me.lblAdvertiseDateData.Location = New System.Drawing.Point(204, 75)
        Me.lblAdvertiseDateData.Size = New System.Drawing.Size(190, 20)
        Me.lblAdvertiseDateData.Name = "lblAdvertiseDateData"
        Me.lblAdvertiseDateData.Text = ""
        Me.lblAdvertiseDateData.TabIndex = 18
        'dtpAdvertiseDate
        Me.dtpAdvertiseDate.Location = New System.Drawing.Point(400, 75)
        Me.dtpAdvertiseDate.Size = New System.Drawing.Size(150, 22)
        Me.dtpAdvertiseDate.Name = "dtpAdvertiseDate"
        Me.dtpAdvertiseDate.TabIndex = 19
        'Panel1
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnUpdate, Me.btnCancelAll})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Size = New System.Drawing.Size(680, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 20
        'chkPostToTowWeb
        Me.chkPostToTowWeb.Location = New System.Drawing.Point(8, 133)
        Me.chkPostToTowWeb.Size = New System.Drawing.Size(190, 22)
        Me.chkPostToTowWeb.Name = "chkPostToTowWeb"
        Me.chkPostToTowWeb.Text = "Post Auction to the Cloud"
        Me.chkPostToTowWeb.TabIndex = 21
        'lblAuctionID
        Me.lblAuctionID.Location = New System.Drawing.Point(204, 133)
        Me.lblAuctionID.Size = New System.Drawing.Size(190, 20)
        Me.lblAuctionID.Name = "lblAuctionID"
        Me.lblAuctionID.Text = "Auction ID:"
        Me.lblAuctionID.Visible = False
        Me.lblAuctionID.TabIndex = 22
        'txtAuctionID
        Me.txtAuctionID.Location = New System.Drawing.Point(400, 133)
        Me.txtAuctionID.Size = New System.Drawing.Size(150, 22)
        Me.txtAuctionID.Name = "txtAuctionID"
        Me.txtAuctionID.Visible = False
        Me.txtAuctionID.TabIndex = 23
        'WebBrowser
        Me.WebBrowser.Location = New System.Drawing.Point(8, 6)
        Me.WebBrowser.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Visible = False
        Me.WebBrowser.TabIndex = 24
        'DA_AVR_Info
        Me.DA_AVR_Info.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_AVR_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS")})
        'OleDbSelectCommand1
        Me.OleDbSelectCommand1.CommandText = "SELECT AUCTION_ADVERTISED, AUCTION_DATE, AVR_RETURNED, INVOICE_NUMBER FROM tbl_IMPOUNDS"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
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
        'DA_tbl_IMPOUNDS
        Me.DA_tbl_IMPOUNDS.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DA_tbl_IMPOUNDS.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_IMPOUNDS.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_IMPOUNDS.UpdateCommand = Me.OleDbUpdateCommand5
        Me.DA_tbl_IMPOUNDS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS")})
        'OleDbDeleteCommand5
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand5
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO tbl_IMPOUNDS(ABANDONED, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENT_NAME, " &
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
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 0, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 0, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 0, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 0, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 0, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 0, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 0, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR")})
        'OleDbSelectCommand5
        Me.OleDbSelectCommand5.CommandText = "SELECT ABANDONED, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENT_NAME, AUCTION_ADVERTISED" &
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
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand5
        Me.OleDbUpdateCommand5.CommandText = "UPDATE tbl_IMPOUNDS SET ABANDONED = ?, AGENCY_DAILY_RATE = ?, AGENCY_HOURLY_RATE = ?, AGENCY_NAME = " &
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
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 0, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 0, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 0, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 0, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 0, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 0, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 0, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        'DA_tbl_COMPANY_INFO
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO")})
        'OleDbSelectCommand6
        Me.OleDbSelectCommand6.CommandText = "SELECT AUCTION_ADDRESS, AUCTION_CITY, AUCTION_STATE, AUCTION_TIME, AUCTION_ZIP, AUTHORIZED_AGENT, BA" &
            "SE_RATE, COMPANY_COUNTY, COMPANY_FAX, COMPANY_NAME, COMPANY_PHONE, COMPANY_STATE, FINANCE_CHARGE, LA" &
            "TE_FEE, MAILING_ADDRESS, MAILING_CITY, MAILING_STATE, MAILING_ZIP, MILEAGE_RATE, RTTO, SECURITY_PWD_" &
            "LIMIT_QTY, SECURITY_PWD_LIMIT_TIME, SECURITY_PWD_MINIMUM, SECURITY_PWD_RESET, SECURITY_PWD_STRONG, S" &
            "TREET_ADDRESS, STREET_CITY, STREET_STATE, STREET_ZIP, TAX_ID, TAX_RATE FROM tbl_COMPANY_INFO"
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        'DS_AVR_Info1
        Me.DS_AVR_Info1.DataSetName = "DS_AVR_Info"
        Me.DS_AVR_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_DB_PARAMETERS1
        Me.DS_tbl_DB_PARAMETERS1.DataSetName = "DS_tbl_DB_PARAMETERS"
        Me.DS_tbl_DB_PARAMETERS1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_WS_TOWWEB1
        Me.DS_tbl_WS_TOWWEB1.DataSetName = "DS_tbl_WS_TOWWEB"
        Me.DS_tbl_WS_TOWWEB1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_WS_AUCTION_HISTORY1
        Me.DS_tbl_WS_AUCTION_HISTORY1.DataSetName = "DS_tbl_WS_AUCTION_HISTORY"
        Me.DS_tbl_WS_AUCTION_HISTORY1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_IMPOUNDS1
        Me.DS_tbl_IMPOUNDS1.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        'DS_tbl_COMPANY_INFO1
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.btnUpdate.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelAll.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.chkPostToTowWeb.Enabled = False
        'IMPAVRReturn
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(720, 230)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.Panel1, Me.WebBrowser})
        Me.AcceptButton = Me.btnUpdate
        Me.CancelButton = Me.btnCancelAll
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lien Processing (WA)"
        Me.Name = "IMPAVRReturn"
        CType(Me.DS_AVR_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class

