Partial Class ConfigManager
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigManager))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuClose = New System.Windows.Forms.MenuItem()
        Me.mnuAdd = New System.Windows.Forms.MenuItem()
        Me.mnuAddEmployee = New System.Windows.Forms.MenuItem()
        Me.mnuAddVehicle = New System.Windows.Forms.MenuItem()
        Me.mnuAddAgency = New System.Windows.Forms.MenuItem()
        Me.mnuAddCourt = New System.Windows.Forms.MenuItem()
        Me.mnuEdit = New System.Windows.Forms.MenuItem()
        Me.mnuEditCompany = New System.Windows.Forms.MenuItem()
        Me.mnuEditEmployee = New System.Windows.Forms.MenuItem()
        Me.mnuEditVehicle = New System.Windows.Forms.MenuItem()
        Me.mnuEditAgency = New System.Windows.Forms.MenuItem()
        Me.mnuEditCourt = New System.Windows.Forms.MenuItem()
        Me.CFGpnlBase1 = New System.Windows.Forms.Panel()
        Me.TC_Main = New System.Windows.Forms.TabControl()
        Me.TP_Company = New System.Windows.Forms.TabPage()
        Me.COMgbxCompanyInfo = New System.Windows.Forms.GroupBox()
        Me.COMlvwCompanyInfo = New System.Windows.Forms.ListView()
        Me.COMcolCompanyName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COMcolPhone = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COMcolStAddress = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COMcolStCity = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COMcolState = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COMcolZip = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COMpnlBase2 = New System.Windows.Forms.Panel()
        Me.COMpnlBase202 = New System.Windows.Forms.Panel()
        Me.COMpnlBase2022 = New System.Windows.Forms.Panel()
        Me.LinkRefund = New System.Windows.Forms.LinkLabel()
        Me.LinkPrivacy = New System.Windows.Forms.LinkLabel()
        Me.LinkAUP = New System.Windows.Forms.LinkLabel()
        Me.LinkToS = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.COMdtp16235 = New System.Windows.Forms.DateTimePicker()
        Me.COMbtn16235 = New System.Windows.Forms.Button()
        Me.COMpnlBase2021 = New System.Windows.Forms.Panel()
        Me.COMbtnEditCompany = New System.Windows.Forms.Button()
        Me.COMchkEnableTowDispatch = New System.Windows.Forms.CheckBox()
        Me.COMpnlBase201 = New System.Windows.Forms.Panel()
        Me.COMpnlBase2012 = New System.Windows.Forms.Panel()
        Me.COMbtnTowWebSave = New System.Windows.Forms.Button()
        Me.COMtxtTowWebMemberID = New System.Windows.Forms.TextBox()
        Me.COMtxtAuctionPhone = New System.Windows.Forms.TextBox()
        Me.COMtxtAuctionCounty = New System.Windows.Forms.TextBox()
        Me.COMtxtAuctionZip = New System.Windows.Forms.TextBox()
        Me.COMtxtAuctionState = New System.Windows.Forms.TextBox()
        Me.COMtxtAuctionCity = New System.Windows.Forms.TextBox()
        Me.COMtxtAuctionAddress = New System.Windows.Forms.TextBox()
        Me.COMtxtCompanyName = New System.Windows.Forms.TextBox()
        Me.COMlblTowWebMemberID = New System.Windows.Forms.Label()
        Me.COMchkTowWebMember = New System.Windows.Forms.CheckBox()
        Me.COMlblCompanyName = New System.Windows.Forms.Label()
        Me.COMlblAuctionCounty = New System.Windows.Forms.Label()
        Me.COMlblAuctionPhone = New System.Windows.Forms.Label()
        Me.COMlblAuctionZip = New System.Windows.Forms.Label()
        Me.COMlblAuctionState = New System.Windows.Forms.Label()
        Me.COMlblAuctionCity = New System.Windows.Forms.Label()
        Me.COMlblAuctionAddress = New System.Windows.Forms.Label()
        Me.COMlblAuctionLocation = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.COMpnlBase2011 = New System.Windows.Forms.Panel()
        Me.COMchkEnableTowWeb = New System.Windows.Forms.CheckBox()
        Me.TP_Employees = New System.Windows.Forms.TabPage()
        Me.EMPgbxEmployeeInfo = New System.Windows.Forms.GroupBox()
        Me.EMPlvwEmployeeInfo = New System.Windows.Forms.ListView()
        Me.EMPcolID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EMPcolName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EMPcolTextMsg = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EMPcolHomePhone = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EMPcolAddress = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EMPcolCity = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EMPcolState = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EMPcolZip = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EMPcolActive = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TP_Vehicle = New System.Windows.Forms.TabPage()
        Me.VEHgbxVehicleInfo = New System.Windows.Forms.GroupBox()
        Me.VEHlvwVehicleInfo = New System.Windows.Forms.ListView()
        Me.VEHcolID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolBody = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolLicense = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolVIN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolComments = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolActive = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TP_Agency = New System.Windows.Forms.TabPage()
        Me.AGNgbxAgencyInfo = New System.Windows.Forms.GroupBox()
        Me.AGNlvwAgencyInfo = New System.Windows.Forms.ListView()
        Me.AGNcolID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AGNcolName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AGNcolPhone = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AGNcolAddress = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AGNcolCity = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AGNcolState = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AGNcolZip = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AGNcolHourlyRate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AGNcolDailyRate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AGNcolActive = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TP_Court = New System.Windows.Forms.TabPage()
        Me.CRTgbxCourtInfo = New System.Windows.Forms.GroupBox()
        Me.CRTlvwCourtInfo = New System.Windows.Forms.ListView()
        Me.CRTcolID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CRTcolName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CRTcolPhone = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CRTcolAddress = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CRTcolCity = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CRTcolState = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CRTcolZIP = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CRTcolActive = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CFGpnlBase2 = New System.Windows.Forms.Panel()
        Me.chkShowInactive = New System.Windows.Forms.CheckBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMPANY_INFO1 = New TowAdmin.DS_tbl_COMPANY_INFO()
        Me.DA_tbl_EMPLOYEE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_EMPLOYEE1 = New TowAdmin.DS_tbl_EMPLOYEE()
        Me.DA_tbl_TRUCK = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TRUCK1 = New TowAdmin.DS_tbl_TRUCK()
        Me.DA_tbl_AGENCY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_AGENCY1 = New TowAdmin.DS_tbl_AGENCY()
        Me.DA_tbl_COURT = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COURT1 = New TowAdmin.DS_tbl_COURT()
        Me.DA_tbl_WS_TOWWEB = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_DB_PARAMETERS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_DB_PARAMETERS1 = New TowAdmin.DS_tbl_DB_PARAMETERS()
        Me.DS_tbl_WS_TOWWEB1 = New TowAdmin.DS_tbl_WS_TOWWEB()
        Me.DA_tbl_VERSIONS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_VERSIONS1 = New TowAdmin.DS_tbl_VERSIONS()
        Me.DA_tbl_WS_AUCTION_HISTORY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_WS_AUCTION_HISTORY1 = New TowAdmin.DS_tbl_WS_AUCTION_HISTORY()
        Me.CFGpnlBase1.SuspendLayout()
        Me.TC_Main.SuspendLayout()
        Me.TP_Company.SuspendLayout()
        Me.COMgbxCompanyInfo.SuspendLayout()
        Me.COMpnlBase2.SuspendLayout()
        Me.COMpnlBase202.SuspendLayout()
        Me.COMpnlBase2022.SuspendLayout()
        Me.COMpnlBase2021.SuspendLayout()
        Me.COMpnlBase201.SuspendLayout()
        Me.COMpnlBase2012.SuspendLayout()
        Me.COMpnlBase2011.SuspendLayout()
        Me.TP_Employees.SuspendLayout()
        Me.EMPgbxEmployeeInfo.SuspendLayout()
        Me.TP_Vehicle.SuspendLayout()
        Me.VEHgbxVehicleInfo.SuspendLayout()
        Me.TP_Agency.SuspendLayout()
        Me.AGNgbxAgencyInfo.SuspendLayout()
        Me.TP_Court.SuspendLayout()
        Me.CRTgbxCourtInfo.SuspendLayout()
        Me.CFGpnlBase2.SuspendLayout()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRUCK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_AGENCY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COURT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_VERSIONS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuAdd, Me.mnuEdit})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuClose})
        Me.mnuFile.Text = "File"
        '
        'mnuClose
        '
        Me.mnuClose.Index = 0
        Me.mnuClose.Text = "Close"
        '
        'mnuAdd
        '
        Me.mnuAdd.Index = 1
        Me.mnuAdd.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddEmployee, Me.mnuAddVehicle, Me.mnuAddAgency, Me.mnuAddCourt})
        Me.mnuAdd.Text = "Add New"
        '
        'mnuAddEmployee
        '
        Me.mnuAddEmployee.Index = 0
        Me.mnuAddEmployee.Text = "New Employee"
        '
        'mnuAddVehicle
        '
        Me.mnuAddVehicle.Index = 1
        Me.mnuAddVehicle.Text = "New Vehicle"
        '
        'mnuAddAgency
        '
        Me.mnuAddAgency.Index = 2
        Me.mnuAddAgency.Text = "New Agency"
        '
        'mnuAddCourt
        '
        Me.mnuAddCourt.Index = 3
        Me.mnuAddCourt.Text = "New Court"
        '
        'mnuEdit
        '
        Me.mnuEdit.Index = 2
        Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditCompany, Me.mnuEditEmployee, Me.mnuEditVehicle, Me.mnuEditAgency, Me.mnuEditCourt})
        Me.mnuEdit.Text = "Edit Existing"
        '
        'mnuEditCompany
        '
        Me.mnuEditCompany.Index = 0
        Me.mnuEditCompany.Text = "Edit Company"
        '
        'mnuEditEmployee
        '
        Me.mnuEditEmployee.Index = 1
        Me.mnuEditEmployee.Text = "Edit Employee"
        '
        'mnuEditVehicle
        '
        Me.mnuEditVehicle.Index = 2
        Me.mnuEditVehicle.Text = "Edit Vehicle"
        '
        'mnuEditAgency
        '
        Me.mnuEditAgency.Index = 3
        Me.mnuEditAgency.Text = "Edit Agency"
        '
        'mnuEditCourt
        '
        Me.mnuEditCourt.Index = 4
        Me.mnuEditCourt.Text = "Edit Court"
        '
        'CFGpnlBase1
        '
        Me.CFGpnlBase1.Controls.Add(Me.TC_Main)
        Me.CFGpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CFGpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.CFGpnlBase1.Name = "CFGpnlBase1"
        Me.CFGpnlBase1.Size = New System.Drawing.Size(692, 413)
        Me.CFGpnlBase1.TabIndex = 0
        '
        'TC_Main
        '
        Me.TC_Main.Controls.Add(Me.TP_Company)
        Me.TC_Main.Controls.Add(Me.TP_Employees)
        Me.TC_Main.Controls.Add(Me.TP_Vehicle)
        Me.TC_Main.Controls.Add(Me.TP_Agency)
        Me.TC_Main.Controls.Add(Me.TP_Court)
        Me.TC_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TC_Main.Location = New System.Drawing.Point(0, 0)
        Me.TC_Main.Name = "TC_Main"
        Me.TC_Main.SelectedIndex = 0
        Me.TC_Main.Size = New System.Drawing.Size(692, 413)
        Me.TC_Main.TabIndex = 0
        '
        'TP_Company
        '
        Me.TP_Company.Controls.Add(Me.COMgbxCompanyInfo)
        Me.TP_Company.Location = New System.Drawing.Point(4, 22)
        Me.TP_Company.Name = "TP_Company"
        Me.TP_Company.Size = New System.Drawing.Size(684, 387)
        Me.TP_Company.TabIndex = 0
        Me.TP_Company.Text = "Company Information"
        '
        'COMgbxCompanyInfo
        '
        Me.COMgbxCompanyInfo.Controls.Add(Me.COMlvwCompanyInfo)
        Me.COMgbxCompanyInfo.Controls.Add(Me.COMpnlBase2)
        Me.COMgbxCompanyInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.COMgbxCompanyInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMgbxCompanyInfo.ForeColor = System.Drawing.Color.Navy
        Me.COMgbxCompanyInfo.Location = New System.Drawing.Point(0, 0)
        Me.COMgbxCompanyInfo.Name = "COMgbxCompanyInfo"
        Me.COMgbxCompanyInfo.Size = New System.Drawing.Size(684, 387)
        Me.COMgbxCompanyInfo.TabIndex = 1
        Me.COMgbxCompanyInfo.TabStop = False
        Me.COMgbxCompanyInfo.Text = "Double-Click on a Company to Edit Additional Details"
        '
        'COMlvwCompanyInfo
        '
        Me.COMlvwCompanyInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.COMcolCompanyName, Me.COMcolPhone, Me.COMcolStAddress, Me.COMcolStCity, Me.COMcolState, Me.COMcolZip})
        Me.COMlvwCompanyInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.COMlvwCompanyInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlvwCompanyInfo.FullRowSelect = True
        Me.COMlvwCompanyInfo.GridLines = True
        Me.COMlvwCompanyInfo.HideSelection = False
        Me.COMlvwCompanyInfo.Location = New System.Drawing.Point(3, 18)
        Me.COMlvwCompanyInfo.Name = "COMlvwCompanyInfo"
        Me.COMlvwCompanyInfo.Size = New System.Drawing.Size(678, 116)
        Me.COMlvwCompanyInfo.TabIndex = 1
        Me.COMlvwCompanyInfo.UseCompatibleStateImageBehavior = False
        Me.COMlvwCompanyInfo.View = System.Windows.Forms.View.Details
        '
        'COMcolCompanyName
        '
        Me.COMcolCompanyName.Text = "COMPANY NAME"
        Me.COMcolCompanyName.Width = 200
        '
        'COMcolPhone
        '
        Me.COMcolPhone.Text = "PHONE"
        Me.COMcolPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.COMcolPhone.Width = 80
        '
        'COMcolStAddress
        '
        Me.COMcolStAddress.Text = "STREET ADDRESS"
        Me.COMcolStAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.COMcolStAddress.Width = 200
        '
        'COMcolStCity
        '
        Me.COMcolStCity.Text = "CITY"
        Me.COMcolStCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.COMcolStCity.Width = 150
        '
        'COMcolState
        '
        Me.COMcolState.Text = "STATE"
        Me.COMcolState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.COMcolState.Width = 50
        '
        'COMcolZip
        '
        Me.COMcolZip.Text = "ZIP"
        Me.COMcolZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.COMcolZip.Width = 70
        '
        'COMpnlBase2
        '
        Me.COMpnlBase2.Controls.Add(Me.COMpnlBase202)
        Me.COMpnlBase2.Controls.Add(Me.COMpnlBase201)
        Me.COMpnlBase2.Location = New System.Drawing.Point(3, 140)
        Me.COMpnlBase2.Name = "COMpnlBase2"
        Me.COMpnlBase2.Size = New System.Drawing.Size(678, 244)
        Me.COMpnlBase2.TabIndex = 3
        '
        'COMpnlBase202
        '
        Me.COMpnlBase202.Controls.Add(Me.COMpnlBase2022)
        Me.COMpnlBase202.Controls.Add(Me.COMpnlBase2021)
        Me.COMpnlBase202.Dock = System.Windows.Forms.DockStyle.Fill
        Me.COMpnlBase202.Location = New System.Drawing.Point(336, 0)
        Me.COMpnlBase202.Name = "COMpnlBase202"
        Me.COMpnlBase202.Size = New System.Drawing.Size(342, 244)
        Me.COMpnlBase202.TabIndex = 2
        '
        'COMpnlBase2022
        '
        Me.COMpnlBase2022.Controls.Add(Me.LinkRefund)
        Me.COMpnlBase2022.Controls.Add(Me.LinkPrivacy)
        Me.COMpnlBase2022.Controls.Add(Me.LinkAUP)
        Me.COMpnlBase2022.Controls.Add(Me.LinkToS)
        Me.COMpnlBase2022.Controls.Add(Me.Label2)
        Me.COMpnlBase2022.Controls.Add(Me.COMdtp16235)
        Me.COMpnlBase2022.Controls.Add(Me.COMbtn16235)
        Me.COMpnlBase2022.Dock = System.Windows.Forms.DockStyle.Fill
        Me.COMpnlBase2022.Location = New System.Drawing.Point(0, 32)
        Me.COMpnlBase2022.Name = "COMpnlBase2022"
        Me.COMpnlBase2022.Size = New System.Drawing.Size(342, 212)
        Me.COMpnlBase2022.TabIndex = 23
        '
        'LinkRefund
        '
        Me.LinkRefund.AutoSize = True
        Me.LinkRefund.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkRefund.Location = New System.Drawing.Point(7, 136)
        Me.LinkRefund.Name = "LinkRefund"
        Me.LinkRefund.Size = New System.Drawing.Size(189, 21)
        Me.LinkRefund.TabIndex = 26
        Me.LinkRefund.TabStop = True
        Me.LinkRefund.Text = "TALVETIA Refund Policy"
        '
        'LinkPrivacy
        '
        Me.LinkPrivacy.AutoSize = True
        Me.LinkPrivacy.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkPrivacy.Location = New System.Drawing.Point(7, 109)
        Me.LinkPrivacy.Name = "LinkPrivacy"
        Me.LinkPrivacy.Size = New System.Drawing.Size(190, 21)
        Me.LinkPrivacy.TabIndex = 25
        Me.LinkPrivacy.TabStop = True
        Me.LinkPrivacy.Text = "TALVETIA Privacy Policy"
        '
        'LinkAUP
        '
        Me.LinkAUP.AutoSize = True
        Me.LinkAUP.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkAUP.Location = New System.Drawing.Point(7, 82)
        Me.LinkAUP.Name = "LinkAUP"
        Me.LinkAUP.Size = New System.Drawing.Size(261, 21)
        Me.LinkAUP.TabIndex = 24
        Me.LinkAUP.TabStop = True
        Me.LinkAUP.Text = "TALVETIA Acceptable User Policy"
        '
        'LinkToS
        '
        Me.LinkToS.AutoSize = True
        Me.LinkToS.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkToS.Location = New System.Drawing.Point(7, 55)
        Me.LinkToS.Name = "LinkToS"
        Me.LinkToS.Size = New System.Drawing.Size(212, 21)
        Me.LinkToS.TabIndex = 23
        Me.LinkToS.TabStop = True
        Me.LinkToS.Text = "TALVETIA Terms of Service"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(3, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(323, 42)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Additionally, you also acknowledge you" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "have read and agree with the following:"
        '
        'COMdtp16235
        '
        Me.COMdtp16235.Enabled = False
        Me.COMdtp16235.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMdtp16235.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.COMdtp16235.Location = New System.Drawing.Point(154, 180)
        Me.COMdtp16235.Name = "COMdtp16235"
        Me.COMdtp16235.Size = New System.Drawing.Size(105, 22)
        Me.COMdtp16235.TabIndex = 21
        Me.COMdtp16235.Visible = False
        '
        'COMbtn16235
        '
        Me.COMbtn16235.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMbtn16235.ForeColor = System.Drawing.Color.Navy
        Me.COMbtn16235.Image = CType(resources.GetObject("COMbtn16235.Image"), System.Drawing.Image)
        Me.COMbtn16235.Location = New System.Drawing.Point(265, 180)
        Me.COMbtn16235.Name = "COMbtn16235"
        Me.COMbtn16235.Size = New System.Drawing.Size(72, 26)
        Me.COMbtn16235.TabIndex = 20
        Me.COMbtn16235.Text = "Edit"
        Me.COMbtn16235.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.COMbtn16235.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.COMbtn16235.Visible = False
        '
        'COMpnlBase2021
        '
        Me.COMpnlBase2021.Controls.Add(Me.COMbtnEditCompany)
        Me.COMpnlBase2021.Controls.Add(Me.COMchkEnableTowDispatch)
        Me.COMpnlBase2021.Dock = System.Windows.Forms.DockStyle.Top
        Me.COMpnlBase2021.Location = New System.Drawing.Point(0, 0)
        Me.COMpnlBase2021.Name = "COMpnlBase2021"
        Me.COMpnlBase2021.Size = New System.Drawing.Size(342, 32)
        Me.COMpnlBase2021.TabIndex = 21
        '
        'COMbtnEditCompany
        '
        Me.COMbtnEditCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMbtnEditCompany.ForeColor = System.Drawing.Color.Navy
        Me.COMbtnEditCompany.Image = CType(resources.GetObject("COMbtnEditCompany.Image"), System.Drawing.Image)
        Me.COMbtnEditCompany.Location = New System.Drawing.Point(229, 3)
        Me.COMbtnEditCompany.Name = "COMbtnEditCompany"
        Me.COMbtnEditCompany.Size = New System.Drawing.Size(108, 26)
        Me.COMbtnEditCompany.TabIndex = 22
        Me.COMbtnEditCompany.Text = "Edit Company"
        Me.COMbtnEditCompany.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.COMbtnEditCompany.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'COMchkEnableTowDispatch
        '
        Me.COMchkEnableTowDispatch.Enabled = False
        Me.COMchkEnableTowDispatch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMchkEnableTowDispatch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMchkEnableTowDispatch.Location = New System.Drawing.Point(6, 8)
        Me.COMchkEnableTowDispatch.Name = "COMchkEnableTowDispatch"
        Me.COMchkEnableTowDispatch.Size = New System.Drawing.Size(249, 24)
        Me.COMchkEnableTowDispatch.TabIndex = 1
        Me.COMchkEnableTowDispatch.Text = "Enable Cloud Integration"
        Me.COMchkEnableTowDispatch.Visible = False
        '
        'COMpnlBase201
        '
        Me.COMpnlBase201.Controls.Add(Me.COMpnlBase2012)
        Me.COMpnlBase201.Controls.Add(Me.Label1)
        Me.COMpnlBase201.Controls.Add(Me.COMpnlBase2011)
        Me.COMpnlBase201.Dock = System.Windows.Forms.DockStyle.Left
        Me.COMpnlBase201.Location = New System.Drawing.Point(0, 0)
        Me.COMpnlBase201.Name = "COMpnlBase201"
        Me.COMpnlBase201.Size = New System.Drawing.Size(336, 244)
        Me.COMpnlBase201.TabIndex = 0
        '
        'COMpnlBase2012
        '
        Me.COMpnlBase2012.Controls.Add(Me.COMbtnTowWebSave)
        Me.COMpnlBase2012.Controls.Add(Me.COMtxtTowWebMemberID)
        Me.COMpnlBase2012.Controls.Add(Me.COMtxtAuctionPhone)
        Me.COMpnlBase2012.Controls.Add(Me.COMtxtAuctionCounty)
        Me.COMpnlBase2012.Controls.Add(Me.COMtxtAuctionZip)
        Me.COMpnlBase2012.Controls.Add(Me.COMtxtAuctionState)
        Me.COMpnlBase2012.Controls.Add(Me.COMtxtAuctionCity)
        Me.COMpnlBase2012.Controls.Add(Me.COMtxtAuctionAddress)
        Me.COMpnlBase2012.Controls.Add(Me.COMtxtCompanyName)
        Me.COMpnlBase2012.Controls.Add(Me.COMlblTowWebMemberID)
        Me.COMpnlBase2012.Controls.Add(Me.COMchkTowWebMember)
        Me.COMpnlBase2012.Controls.Add(Me.COMlblCompanyName)
        Me.COMpnlBase2012.Controls.Add(Me.COMlblAuctionCounty)
        Me.COMpnlBase2012.Controls.Add(Me.COMlblAuctionPhone)
        Me.COMpnlBase2012.Controls.Add(Me.COMlblAuctionZip)
        Me.COMpnlBase2012.Controls.Add(Me.COMlblAuctionState)
        Me.COMpnlBase2012.Controls.Add(Me.COMlblAuctionCity)
        Me.COMpnlBase2012.Controls.Add(Me.COMlblAuctionAddress)
        Me.COMpnlBase2012.Controls.Add(Me.COMlblAuctionLocation)
        Me.COMpnlBase2012.Enabled = False
        Me.COMpnlBase2012.Location = New System.Drawing.Point(0, 32)
        Me.COMpnlBase2012.Name = "COMpnlBase2012"
        Me.COMpnlBase2012.Size = New System.Drawing.Size(336, 212)
        Me.COMpnlBase2012.TabIndex = 22
        Me.COMpnlBase2012.Visible = False
        '
        'COMbtnTowWebSave
        '
        Me.COMbtnTowWebSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMbtnTowWebSave.ForeColor = System.Drawing.Color.Navy
        Me.COMbtnTowWebSave.Image = CType(resources.GetObject("COMbtnTowWebSave.Image"), System.Drawing.Image)
        Me.COMbtnTowWebSave.Location = New System.Drawing.Point(256, 180)
        Me.COMbtnTowWebSave.Name = "COMbtnTowWebSave"
        Me.COMbtnTowWebSave.Size = New System.Drawing.Size(72, 26)
        Me.COMbtnTowWebSave.TabIndex = 21
        Me.COMbtnTowWebSave.Text = "Apply"
        Me.COMbtnTowWebSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.COMbtnTowWebSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'COMtxtTowWebMemberID
        '
        Me.COMtxtTowWebMemberID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMtxtTowWebMemberID.Location = New System.Drawing.Point(126, 152)
        Me.COMtxtTowWebMemberID.Name = "COMtxtTowWebMemberID"
        Me.COMtxtTowWebMemberID.Size = New System.Drawing.Size(202, 22)
        Me.COMtxtTowWebMemberID.TabIndex = 20
        Me.COMtxtTowWebMemberID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COMtxtAuctionPhone
        '
        Me.COMtxtAuctionPhone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMtxtAuctionPhone.Location = New System.Drawing.Point(216, 104)
        Me.COMtxtAuctionPhone.Name = "COMtxtAuctionPhone"
        Me.COMtxtAuctionPhone.Size = New System.Drawing.Size(112, 22)
        Me.COMtxtAuctionPhone.TabIndex = 18
        Me.COMtxtAuctionPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COMtxtAuctionCounty
        '
        Me.COMtxtAuctionCounty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMtxtAuctionCounty.Location = New System.Drawing.Point(56, 104)
        Me.COMtxtAuctionCounty.Name = "COMtxtAuctionCounty"
        Me.COMtxtAuctionCounty.Size = New System.Drawing.Size(112, 22)
        Me.COMtxtAuctionCounty.TabIndex = 17
        Me.COMtxtAuctionCounty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COMtxtAuctionZip
        '
        Me.COMtxtAuctionZip.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMtxtAuctionZip.Location = New System.Drawing.Point(280, 80)
        Me.COMtxtAuctionZip.Name = "COMtxtAuctionZip"
        Me.COMtxtAuctionZip.Size = New System.Drawing.Size(48, 22)
        Me.COMtxtAuctionZip.TabIndex = 16
        Me.COMtxtAuctionZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COMtxtAuctionState
        '
        Me.COMtxtAuctionState.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMtxtAuctionState.Location = New System.Drawing.Point(216, 80)
        Me.COMtxtAuctionState.Name = "COMtxtAuctionState"
        Me.COMtxtAuctionState.Size = New System.Drawing.Size(32, 22)
        Me.COMtxtAuctionState.TabIndex = 15
        Me.COMtxtAuctionState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COMtxtAuctionCity
        '
        Me.COMtxtAuctionCity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMtxtAuctionCity.Location = New System.Drawing.Point(40, 80)
        Me.COMtxtAuctionCity.Name = "COMtxtAuctionCity"
        Me.COMtxtAuctionCity.Size = New System.Drawing.Size(128, 22)
        Me.COMtxtAuctionCity.TabIndex = 14
        Me.COMtxtAuctionCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COMtxtAuctionAddress
        '
        Me.COMtxtAuctionAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMtxtAuctionAddress.Location = New System.Drawing.Point(72, 56)
        Me.COMtxtAuctionAddress.Name = "COMtxtAuctionAddress"
        Me.COMtxtAuctionAddress.Size = New System.Drawing.Size(256, 22)
        Me.COMtxtAuctionAddress.TabIndex = 13
        Me.COMtxtAuctionAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COMtxtCompanyName
        '
        Me.COMtxtCompanyName.Enabled = False
        Me.COMtxtCompanyName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMtxtCompanyName.Location = New System.Drawing.Point(72, 8)
        Me.COMtxtCompanyName.Name = "COMtxtCompanyName"
        Me.COMtxtCompanyName.Size = New System.Drawing.Size(256, 22)
        Me.COMtxtCompanyName.TabIndex = 11
        Me.COMtxtCompanyName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COMlblTowWebMemberID
        '
        Me.COMlblTowWebMemberID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblTowWebMemberID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblTowWebMemberID.Location = New System.Drawing.Point(8, 152)
        Me.COMlblTowWebMemberID.Name = "COMlblTowWebMemberID"
        Me.COMlblTowWebMemberID.Size = New System.Drawing.Size(112, 23)
        Me.COMlblTowWebMemberID.TabIndex = 10
        Me.COMlblTowWebMemberID.Text = "Integration Code"
        Me.COMlblTowWebMemberID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COMchkTowWebMember
        '
        Me.COMchkTowWebMember.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMchkTowWebMember.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMchkTowWebMember.Location = New System.Drawing.Point(8, 128)
        Me.COMchkTowWebMember.Name = "COMchkTowWebMember"
        Me.COMchkTowWebMember.Size = New System.Drawing.Size(320, 24)
        Me.COMchkTowWebMember.TabIndex = 19
        Me.COMchkTowWebMember.Text = "Enable Cloud Data Synchronization"
        Me.COMchkTowWebMember.Visible = False
        '
        'COMlblCompanyName
        '
        Me.COMlblCompanyName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblCompanyName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblCompanyName.Location = New System.Drawing.Point(8, 8)
        Me.COMlblCompanyName.Name = "COMlblCompanyName"
        Me.COMlblCompanyName.Size = New System.Drawing.Size(64, 23)
        Me.COMlblCompanyName.TabIndex = 8
        Me.COMlblCompanyName.Text = "Company"
        Me.COMlblCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COMlblAuctionCounty
        '
        Me.COMlblAuctionCounty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblAuctionCounty.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblAuctionCounty.Location = New System.Drawing.Point(8, 104)
        Me.COMlblAuctionCounty.Name = "COMlblAuctionCounty"
        Me.COMlblAuctionCounty.Size = New System.Drawing.Size(48, 23)
        Me.COMlblAuctionCounty.TabIndex = 7
        Me.COMlblAuctionCounty.Text = "County"
        Me.COMlblAuctionCounty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COMlblAuctionPhone
        '
        Me.COMlblAuctionPhone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblAuctionPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblAuctionPhone.Location = New System.Drawing.Point(168, 104)
        Me.COMlblAuctionPhone.Name = "COMlblAuctionPhone"
        Me.COMlblAuctionPhone.Size = New System.Drawing.Size(48, 23)
        Me.COMlblAuctionPhone.TabIndex = 6
        Me.COMlblAuctionPhone.Text = "Phone"
        Me.COMlblAuctionPhone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'COMlblAuctionZip
        '
        Me.COMlblAuctionZip.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblAuctionZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblAuctionZip.Location = New System.Drawing.Point(254, 80)
        Me.COMlblAuctionZip.Name = "COMlblAuctionZip"
        Me.COMlblAuctionZip.Size = New System.Drawing.Size(26, 23)
        Me.COMlblAuctionZip.TabIndex = 5
        Me.COMlblAuctionZip.Text = "Zip"
        Me.COMlblAuctionZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'COMlblAuctionState
        '
        Me.COMlblAuctionState.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblAuctionState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblAuctionState.Location = New System.Drawing.Point(176, 80)
        Me.COMlblAuctionState.Name = "COMlblAuctionState"
        Me.COMlblAuctionState.Size = New System.Drawing.Size(40, 23)
        Me.COMlblAuctionState.TabIndex = 4
        Me.COMlblAuctionState.Text = "State"
        Me.COMlblAuctionState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COMlblAuctionCity
        '
        Me.COMlblAuctionCity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblAuctionCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblAuctionCity.Location = New System.Drawing.Point(8, 80)
        Me.COMlblAuctionCity.Name = "COMlblAuctionCity"
        Me.COMlblAuctionCity.Size = New System.Drawing.Size(32, 23)
        Me.COMlblAuctionCity.TabIndex = 3
        Me.COMlblAuctionCity.Text = "City"
        Me.COMlblAuctionCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COMlblAuctionAddress
        '
        Me.COMlblAuctionAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblAuctionAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblAuctionAddress.Location = New System.Drawing.Point(8, 56)
        Me.COMlblAuctionAddress.Name = "COMlblAuctionAddress"
        Me.COMlblAuctionAddress.Size = New System.Drawing.Size(56, 23)
        Me.COMlblAuctionAddress.TabIndex = 2
        Me.COMlblAuctionAddress.Text = "Address"
        Me.COMlblAuctionAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COMlblAuctionLocation
        '
        Me.COMlblAuctionLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblAuctionLocation.Location = New System.Drawing.Point(8, 32)
        Me.COMlblAuctionLocation.Name = "COMlblAuctionLocation"
        Me.COMlblAuctionLocation.Size = New System.Drawing.Size(320, 23)
        Me.COMlblAuctionLocation.TabIndex = 1
        Me.COMlblAuctionLocation.Text = "Auction Location:"
        Me.COMlblAuctionLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(8, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(299, 126)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "By Enabling Cloud Integrations, you" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will be synchronizing your data" &
    " with" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the following services:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "· Y" &
    "our Inventory with inventoryhub.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "· Auction vehicles with inventoryhub.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  and" &
    " vehiclesales.example"
        '
        'COMpnlBase2011
        '
        Me.COMpnlBase2011.Controls.Add(Me.COMchkEnableTowWeb)
        Me.COMpnlBase2011.Dock = System.Windows.Forms.DockStyle.Top
        Me.COMpnlBase2011.Location = New System.Drawing.Point(0, 0)
        Me.COMpnlBase2011.Name = "COMpnlBase2011"
        Me.COMpnlBase2011.Size = New System.Drawing.Size(336, 32)
        Me.COMpnlBase2011.TabIndex = 20
        '
        'COMchkEnableTowWeb
        '
        Me.COMchkEnableTowWeb.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMchkEnableTowWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMchkEnableTowWeb.Location = New System.Drawing.Point(8, 8)
        Me.COMchkEnableTowWeb.Name = "COMchkEnableTowWeb"
        Me.COMchkEnableTowWeb.Size = New System.Drawing.Size(312, 24)
        Me.COMchkEnableTowWeb.TabIndex = 0
        Me.COMchkEnableTowWeb.Text = "Enable Cloud Integrations"
        '
        'TP_Employees
        '
        Me.TP_Employees.Controls.Add(Me.EMPgbxEmployeeInfo)
        Me.TP_Employees.Location = New System.Drawing.Point(4, 22)
        Me.TP_Employees.Name = "TP_Employees"
        Me.TP_Employees.Size = New System.Drawing.Size(684, 387)
        Me.TP_Employees.TabIndex = 3
        Me.TP_Employees.Text = "Employee Information"
        '
        'EMPgbxEmployeeInfo
        '
        Me.EMPgbxEmployeeInfo.Controls.Add(Me.EMPlvwEmployeeInfo)
        Me.EMPgbxEmployeeInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EMPgbxEmployeeInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EMPgbxEmployeeInfo.ForeColor = System.Drawing.Color.Navy
        Me.EMPgbxEmployeeInfo.Location = New System.Drawing.Point(0, 0)
        Me.EMPgbxEmployeeInfo.Name = "EMPgbxEmployeeInfo"
        Me.EMPgbxEmployeeInfo.Size = New System.Drawing.Size(684, 387)
        Me.EMPgbxEmployeeInfo.TabIndex = 2
        Me.EMPgbxEmployeeInfo.TabStop = False
        Me.EMPgbxEmployeeInfo.Text = "Double-Click an Item to View Additional Details"
        '
        'EMPlvwEmployeeInfo
        '
        Me.EMPlvwEmployeeInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.EMPcolID, Me.EMPcolName, Me.EMPcolTextMsg, Me.EMPcolHomePhone, Me.EMPcolAddress, Me.EMPcolCity, Me.EMPcolState, Me.EMPcolZip, Me.EMPcolActive})
        Me.EMPlvwEmployeeInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EMPlvwEmployeeInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EMPlvwEmployeeInfo.FullRowSelect = True
        Me.EMPlvwEmployeeInfo.GridLines = True
        Me.EMPlvwEmployeeInfo.HideSelection = False
        Me.EMPlvwEmployeeInfo.Location = New System.Drawing.Point(3, 18)
        Me.EMPlvwEmployeeInfo.Name = "EMPlvwEmployeeInfo"
        Me.EMPlvwEmployeeInfo.Size = New System.Drawing.Size(678, 366)
        Me.EMPlvwEmployeeInfo.TabIndex = 1
        Me.EMPlvwEmployeeInfo.UseCompatibleStateImageBehavior = False
        Me.EMPlvwEmployeeInfo.View = System.Windows.Forms.View.Details
        '
        'EMPcolID
        '
        Me.EMPcolID.Text = "ID #"
        '
        'EMPcolName
        '
        Me.EMPcolName.Text = "EMPLOYEE NAME"
        Me.EMPcolName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EMPcolName.Width = 200
        '
        'EMPcolTextMsg
        '
        Me.EMPcolTextMsg.Text = "TXTMSG"
        Me.EMPcolTextMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EMPcolHomePhone
        '
        Me.EMPcolHomePhone.Text = "HOME PHONE"
        Me.EMPcolHomePhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EMPcolHomePhone.Width = 90
        '
        'EMPcolAddress
        '
        Me.EMPcolAddress.Text = "ADDRESS"
        Me.EMPcolAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EMPcolAddress.Width = 200
        '
        'EMPcolCity
        '
        Me.EMPcolCity.Text = "CITY"
        Me.EMPcolCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EMPcolCity.Width = 150
        '
        'EMPcolState
        '
        Me.EMPcolState.Text = "STATE"
        Me.EMPcolState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EMPcolState.Width = 50
        '
        'EMPcolZip
        '
        Me.EMPcolZip.Text = "ZIP"
        Me.EMPcolZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EMPcolZip.Width = 70
        '
        'EMPcolActive
        '
        Me.EMPcolActive.Text = "ACTIVE"
        Me.EMPcolActive.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TP_Vehicle
        '
        Me.TP_Vehicle.Controls.Add(Me.VEHgbxVehicleInfo)
        Me.TP_Vehicle.Location = New System.Drawing.Point(4, 22)
        Me.TP_Vehicle.Name = "TP_Vehicle"
        Me.TP_Vehicle.Size = New System.Drawing.Size(684, 387)
        Me.TP_Vehicle.TabIndex = 4
        Me.TP_Vehicle.Text = "Vehicle Information"
        '
        'VEHgbxVehicleInfo
        '
        Me.VEHgbxVehicleInfo.Controls.Add(Me.VEHlvwVehicleInfo)
        Me.VEHgbxVehicleInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VEHgbxVehicleInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHgbxVehicleInfo.ForeColor = System.Drawing.Color.Navy
        Me.VEHgbxVehicleInfo.Location = New System.Drawing.Point(0, 0)
        Me.VEHgbxVehicleInfo.Name = "VEHgbxVehicleInfo"
        Me.VEHgbxVehicleInfo.Size = New System.Drawing.Size(684, 387)
        Me.VEHgbxVehicleInfo.TabIndex = 2
        Me.VEHgbxVehicleInfo.TabStop = False
        Me.VEHgbxVehicleInfo.Text = "Double-Click an Item to View Additional Details"
        '
        'VEHlvwVehicleInfo
        '
        Me.VEHlvwVehicleInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.VEHcolID, Me.VEHcolBody, Me.VEHcolLicense, Me.VEHcolVIN, Me.VEHcolComments, Me.VEHcolActive})
        Me.VEHlvwVehicleInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VEHlvwVehicleInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlvwVehicleInfo.FullRowSelect = True
        Me.VEHlvwVehicleInfo.GridLines = True
        Me.VEHlvwVehicleInfo.HideSelection = False
        Me.VEHlvwVehicleInfo.Location = New System.Drawing.Point(3, 18)
        Me.VEHlvwVehicleInfo.Name = "VEHlvwVehicleInfo"
        Me.VEHlvwVehicleInfo.Size = New System.Drawing.Size(678, 366)
        Me.VEHlvwVehicleInfo.TabIndex = 1
        Me.VEHlvwVehicleInfo.UseCompatibleStateImageBehavior = False
        Me.VEHlvwVehicleInfo.View = System.Windows.Forms.View.Details
        '
        'VEHcolID
        '
        Me.VEHcolID.Text = "TRUCK #"
        '
        'VEHcolBody
        '
        Me.VEHcolBody.Text = "BODY/CLASS"
        Me.VEHcolBody.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHcolBody.Width = 100
        '
        'VEHcolLicense
        '
        Me.VEHcolLicense.Text = "LICENSE"
        Me.VEHcolLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHcolLicense.Width = 80
        '
        'VEHcolVIN
        '
        Me.VEHcolVIN.Text = "VIN"
        Me.VEHcolVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHcolVIN.Width = 150
        '
        'VEHcolComments
        '
        Me.VEHcolComments.Text = "NOTES"
        Me.VEHcolComments.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHcolComments.Width = 200
        '
        'VEHcolActive
        '
        Me.VEHcolActive.Text = "ACTIVE"
        Me.VEHcolActive.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TP_Agency
        '
        Me.TP_Agency.Controls.Add(Me.AGNgbxAgencyInfo)
        Me.TP_Agency.Location = New System.Drawing.Point(4, 22)
        Me.TP_Agency.Name = "TP_Agency"
        Me.TP_Agency.Size = New System.Drawing.Size(684, 387)
        Me.TP_Agency.TabIndex = 1
        Me.TP_Agency.Text = "Public Agency Information"
        '
        'AGNgbxAgencyInfo
        '
        Me.AGNgbxAgencyInfo.Controls.Add(Me.AGNlvwAgencyInfo)
        Me.AGNgbxAgencyInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AGNgbxAgencyInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AGNgbxAgencyInfo.ForeColor = System.Drawing.Color.Navy
        Me.AGNgbxAgencyInfo.Location = New System.Drawing.Point(0, 0)
        Me.AGNgbxAgencyInfo.Name = "AGNgbxAgencyInfo"
        Me.AGNgbxAgencyInfo.Size = New System.Drawing.Size(684, 387)
        Me.AGNgbxAgencyInfo.TabIndex = 2
        Me.AGNgbxAgencyInfo.TabStop = False
        Me.AGNgbxAgencyInfo.Text = "Double-Click an Item to View Additional Details"
        '
        'AGNlvwAgencyInfo
        '
        Me.AGNlvwAgencyInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.AGNcolID, Me.AGNcolName, Me.AGNcolPhone, Me.AGNcolAddress, Me.AGNcolCity, Me.AGNcolState, Me.AGNcolZip, Me.AGNcolHourlyRate, Me.AGNcolDailyRate, Me.AGNcolActive})
        Me.AGNlvwAgencyInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AGNlvwAgencyInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AGNlvwAgencyInfo.FullRowSelect = True
        Me.AGNlvwAgencyInfo.GridLines = True
        Me.AGNlvwAgencyInfo.HideSelection = False
        Me.AGNlvwAgencyInfo.Location = New System.Drawing.Point(3, 18)
        Me.AGNlvwAgencyInfo.Name = "AGNlvwAgencyInfo"
        Me.AGNlvwAgencyInfo.Size = New System.Drawing.Size(678, 366)
        Me.AGNlvwAgencyInfo.TabIndex = 2
        Me.AGNlvwAgencyInfo.UseCompatibleStateImageBehavior = False
        Me.AGNlvwAgencyInfo.View = System.Windows.Forms.View.Details
        '
        'AGNcolID
        '
        Me.AGNcolID.Text = "ID #"
        '
        'AGNcolName
        '
        Me.AGNcolName.Text = "AGENCY NAME"
        Me.AGNcolName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AGNcolName.Width = 200
        '
        'AGNcolPhone
        '
        Me.AGNcolPhone.Text = "PHONE"
        Me.AGNcolPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AGNcolPhone.Width = 80
        '
        'AGNcolAddress
        '
        Me.AGNcolAddress.Text = "ADDRESS"
        Me.AGNcolAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AGNcolAddress.Width = 200
        '
        'AGNcolCity
        '
        Me.AGNcolCity.Text = "CITY"
        Me.AGNcolCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AGNcolCity.Width = 150
        '
        'AGNcolState
        '
        Me.AGNcolState.Text = "STATE"
        Me.AGNcolState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AGNcolState.Width = 50
        '
        'AGNcolZip
        '
        Me.AGNcolZip.Text = "ZIP"
        Me.AGNcolZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AGNcolZip.Width = 70
        '
        'AGNcolHourlyRate
        '
        Me.AGNcolHourlyRate.Text = "BASE RATE"
        Me.AGNcolHourlyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AGNcolHourlyRate.Width = 100
        '
        'AGNcolDailyRate
        '
        Me.AGNcolDailyRate.Text = "STORAGE RATE"
        Me.AGNcolDailyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AGNcolDailyRate.Width = 100
        '
        'AGNcolActive
        '
        Me.AGNcolActive.Text = "ACTIVE"
        Me.AGNcolActive.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TP_Court
        '
        Me.TP_Court.Controls.Add(Me.CRTgbxCourtInfo)
        Me.TP_Court.Location = New System.Drawing.Point(4, 22)
        Me.TP_Court.Name = "TP_Court"
        Me.TP_Court.Size = New System.Drawing.Size(684, 387)
        Me.TP_Court.TabIndex = 2
        Me.TP_Court.Text = "Court Information"
        '
        'CRTgbxCourtInfo
        '
        Me.CRTgbxCourtInfo.Controls.Add(Me.CRTlvwCourtInfo)
        Me.CRTgbxCourtInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRTgbxCourtInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTgbxCourtInfo.ForeColor = System.Drawing.Color.Navy
        Me.CRTgbxCourtInfo.Location = New System.Drawing.Point(0, 0)
        Me.CRTgbxCourtInfo.Name = "CRTgbxCourtInfo"
        Me.CRTgbxCourtInfo.Size = New System.Drawing.Size(684, 387)
        Me.CRTgbxCourtInfo.TabIndex = 2
        Me.CRTgbxCourtInfo.TabStop = False
        Me.CRTgbxCourtInfo.Text = "Double-Click an Item to View Additional Details"
        '
        'CRTlvwCourtInfo
        '
        Me.CRTlvwCourtInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CRTcolID, Me.CRTcolName, Me.CRTcolPhone, Me.CRTcolAddress, Me.CRTcolCity, Me.CRTcolState, Me.CRTcolZIP, Me.CRTcolActive})
        Me.CRTlvwCourtInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRTlvwCourtInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTlvwCourtInfo.FullRowSelect = True
        Me.CRTlvwCourtInfo.GridLines = True
        Me.CRTlvwCourtInfo.HideSelection = False
        Me.CRTlvwCourtInfo.Location = New System.Drawing.Point(3, 18)
        Me.CRTlvwCourtInfo.Name = "CRTlvwCourtInfo"
        Me.CRTlvwCourtInfo.Size = New System.Drawing.Size(678, 366)
        Me.CRTlvwCourtInfo.TabIndex = 2
        Me.CRTlvwCourtInfo.UseCompatibleStateImageBehavior = False
        Me.CRTlvwCourtInfo.View = System.Windows.Forms.View.Details
        '
        'CRTcolID
        '
        Me.CRTcolID.Text = "ID #"
        '
        'CRTcolName
        '
        Me.CRTcolName.Text = "COURT NAME"
        Me.CRTcolName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CRTcolName.Width = 200
        '
        'CRTcolPhone
        '
        Me.CRTcolPhone.Text = "PHONE"
        Me.CRTcolPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CRTcolPhone.Width = 90
        '
        'CRTcolAddress
        '
        Me.CRTcolAddress.Text = "ADDRESS"
        Me.CRTcolAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CRTcolAddress.Width = 200
        '
        'CRTcolCity
        '
        Me.CRTcolCity.Text = "CITY"
        Me.CRTcolCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CRTcolCity.Width = 150
        '
        'CRTcolState
        '
        Me.CRTcolState.Text = "STATE"
        Me.CRTcolState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CRTcolState.Width = 50
        '
        'CRTcolZIP
        '
        Me.CRTcolZIP.Text = "ZIP"
        Me.CRTcolZIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CRTcolZIP.Width = 70
        '
        'CRTcolActive
        '
        Me.CRTcolActive.Text = "ACTIVE"
        Me.CRTcolActive.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CFGpnlBase2
        '
        Me.CFGpnlBase2.Controls.Add(Me.chkShowInactive)
        Me.CFGpnlBase2.Controls.Add(Me.btnClose)
        Me.CFGpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CFGpnlBase2.Location = New System.Drawing.Point(0, 413)
        Me.CFGpnlBase2.Name = "CFGpnlBase2"
        Me.CFGpnlBase2.Size = New System.Drawing.Size(692, 64)
        Me.CFGpnlBase2.TabIndex = 2
        '
        'chkShowInactive
        '
        Me.chkShowInactive.Location = New System.Drawing.Point(12, 9)
        Me.chkShowInactive.Name = "chkShowInactive"
        Me.chkShowInactive.Size = New System.Drawing.Size(104, 24)
        Me.chkShowInactive.TabIndex = 1
        Me.chkShowInactive.Text = "Show Inactive"
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(605, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_COMPANY_INFO.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("COMPANY_COUNTY", "COMPANY_COUNTY"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("COMPANY_STATE", "COMPANY_STATE"), New System.Data.Common.DataColumnMapping("FINANCE_CHARGE", "FINANCE_CHARGE"), New System.Data.Common.DataColumnMapping("LATE_FEE", "LATE_FEE"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_RESET", "SECURITY_PWD_RESET"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_TIME", "SECURITY_PWD_LIMIT_TIME"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_QTY", "SECURITY_PWD_LIMIT_QTY"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_MINIMUM", "SECURITY_PWD_MINIMUM"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_STRONG", "SECURITY_PWD_STRONG")})})
        Me.DA_tbl_COMPANY_INFO.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_COMPANY_INFO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (COMPANY_NAME = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG"), New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_COMPANY_INFO1
        '
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMPANY_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_EMPLOYEE
        '
        Me.DA_tbl_EMPLOYEE.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_EMPLOYEE.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_EMPLOYEE.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_EMPLOYEE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_EMPLOYEE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ADDRESS", "EMPLOYEE_ADDRESS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CITY", "EMPLOYEE_CITY"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT", "EMPLOYEE_CONTACT"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT_NUMBER", "EMPLOYEE_CONTACT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_HOME_NUMBER", "EMPLOYEE_HOME_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_LICENSE", "EMPLOYEE_LICENSE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), New System.Data.Common.DataColumnMapping("EMPLOYEE_STATE", "EMPLOYEE_STATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_ENABLED", "EMPLOYEE_TEXT_ENABLED"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_NUMBER", "EMPLOYEE_TEXT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ZIP", "EMPLOYEE_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_EMPLOYEE.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_EMPLOYEE WHERE (EMPLOYEE_CODE = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EMPLOYEE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = resources.GetString("OleDbInsertCommand2.CommandText")
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_ADDRESS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CITY", System.Data.OleDb.OleDbType.VarWChar, 75, "EMPLOYEE_CITY"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_CONTACT"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CONTACT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_HOME_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_HOME_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_LICENSE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "EMPLOYEE_STATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_ENABLED", System.Data.OleDb.OleDbType.[Boolean], 2, "EMPLOYEE_TEXT_ENABLED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_TEXT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ZIP", System.Data.OleDb.OleDbType.VarWChar, 20, "EMPLOYEE_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_ADDRESS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CITY", System.Data.OleDb.OleDbType.VarWChar, 75, "EMPLOYEE_CITY"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_CONTACT"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CONTACT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_HOME_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_HOME_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_LICENSE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "EMPLOYEE_STATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_ENABLED", System.Data.OleDb.OleDbType.[Boolean], 2, "EMPLOYEE_TEXT_ENABLED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_TEXT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ZIP", System.Data.OleDb.OleDbType.VarWChar, 20, "EMPLOYEE_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EMPLOYEE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_EMPLOYEE1
        '
        Me.DS_tbl_EMPLOYEE1.DataSetName = "DS_tbl_EMPLOYEE"
        Me.DS_tbl_EMPLOYEE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_EMPLOYEE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_TRUCK
        '
        Me.DA_tbl_TRUCK.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_TRUCK.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_TRUCK.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_TRUCK.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRUCK", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("TRUCK_BODY", "TRUCK_BODY"), New System.Data.Common.DataColumnMapping("TRUCK_COLOR", "TRUCK_COLOR"), New System.Data.Common.DataColumnMapping("TRUCK_COMMENTS", "TRUCK_COMMENTS"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_NUMBER", "TRUCK_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_STATE", "TRUCK_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_TYPE", "TRUCK_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_YEAR", "TRUCK_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("TRUCK_MAKE", "TRUCK_MAKE"), New System.Data.Common.DataColumnMapping("TRUCK_MODEL", "TRUCK_MODEL"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("TRUCK_VIN", "TRUCK_VIN"), New System.Data.Common.DataColumnMapping("TRUCK_YEAR", "TRUCK_YEAR")})})
        Me.DA_tbl_TRUCK.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_TRUCK WHERE (TRUCK_NUMBER = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TRUCK_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("TRUCK_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_BODY"), New System.Data.OleDb.OleDbParameter("TRUCK_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_COLOR"), New System.Data.OleDb.OleDbParameter("TRUCK_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_COMMENTS"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("TRUCK_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MAKE"), New System.Data.OleDb.OleDbParameter("TRUCK_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MODEL"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_VIN"), New System.Data.OleDb.OleDbParameter("TRUCK_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_YEAR")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("TRUCK_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_BODY"), New System.Data.OleDb.OleDbParameter("TRUCK_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_COLOR"), New System.Data.OleDb.OleDbParameter("TRUCK_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_COMMENTS"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("TRUCK_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MAKE"), New System.Data.OleDb.OleDbParameter("TRUCK_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MODEL"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_VIN"), New System.Data.OleDb.OleDbParameter("TRUCK_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_YEAR"), New System.Data.OleDb.OleDbParameter("Original_TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TRUCK_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_TRUCK1
        '
        Me.DS_tbl_TRUCK1.DataSetName = "DS_tbl_TRUCK"
        Me.DS_tbl_TRUCK1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRUCK1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_AGENCY
        '
        Me.DA_tbl_AGENCY.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_tbl_AGENCY.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_tbl_AGENCY.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_AGENCY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_AGENCY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AGENCY_ADDRESS", "AGENCY_ADDRESS"), New System.Data.Common.DataColumnMapping("AGENCY_CITY", "AGENCY_CITY"), New System.Data.Common.DataColumnMapping("AGENCY_CODE", "AGENCY_CODE"), New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("AGENCY_PHONE", "AGENCY_PHONE"), New System.Data.Common.DataColumnMapping("AGENCY_STATE", "AGENCY_STATE"), New System.Data.Common.DataColumnMapping("AGENCY_ZIP", "AGENCY_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_AGENCY.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_AGENCY WHERE (AGENCY_CODE = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AGENCY_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = resources.GetString("OleDbInsertCommand4.CommandText")
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AGENCY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ADDRESS"), New System.Data.OleDb.OleDbParameter("AGENCY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CITY"), New System.Data.OleDb.OleDbParameter("AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CODE"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENCY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_PHONE"), New System.Data.OleDb.OleDbParameter("AGENCY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_STATE"), New System.Data.OleDb.OleDbParameter("AGENCY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT AGENCY_ADDRESS, AGENCY_CITY, AGENCY_CODE, AGENCY_DAILY_RATE, AGENCY_HOURLY" &
    "_RATE, AGENCY_NAME, AGENCY_PHONE, AGENCY_STATE, AGENCY_ZIP, INACTIVE FROM tbl_AG" &
    "ENCY"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = resources.GetString("OleDbUpdateCommand4.CommandText")
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AGENCY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ADDRESS"), New System.Data.OleDb.OleDbParameter("AGENCY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CITY"), New System.Data.OleDb.OleDbParameter("AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CODE"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENCY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_PHONE"), New System.Data.OleDb.OleDbParameter("AGENCY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_STATE"), New System.Data.OleDb.OleDbParameter("AGENCY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AGENCY_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_AGENCY1
        '
        Me.DS_tbl_AGENCY1.DataSetName = "DS_tbl_AGENCY"
        Me.DS_tbl_AGENCY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_AGENCY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_COURT
        '
        Me.DA_tbl_COURT.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DA_tbl_COURT.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_COURT.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_COURT.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COURT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COURT_ADDRESS", "COURT_ADDRESS"), New System.Data.Common.DataColumnMapping("COURT_CITY", "COURT_CITY"), New System.Data.Common.DataColumnMapping("COURT_CODE", "COURT_CODE"), New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), New System.Data.Common.DataColumnMapping("COURT_PHONE", "COURT_PHONE"), New System.Data.Common.DataColumnMapping("COURT_STATE", "COURT_STATE"), New System.Data.Common.DataColumnMapping("COURT_ZIP", "COURT_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_COURT.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tbl_COURT WHERE (COURT_CODE = ?)"
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COURT_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO tbl_COURT(COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PH" &
    "ONE, COURT_STATE, COURT_ZIP, INACTIVE) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COURT_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ADDRESS"), New System.Data.OleDb.OleDbParameter("COURT_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CITY"), New System.Data.OleDb.OleDbParameter("COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CODE"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("COURT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_PHONE"), New System.Data.OleDb.OleDbParameter("COURT_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_STATE"), New System.Data.OleDb.OleDbParameter("COURT_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PHONE, COURT_STA" &
    "TE, COURT_ZIP, INACTIVE FROM tbl_COURT"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE tbl_COURT SET COURT_ADDRESS = ?, COURT_CITY = ?, COURT_CODE = ?, COURT_NAM" &
    "E = ?, COURT_PHONE = ?, COURT_STATE = ?, COURT_ZIP = ?, INACTIVE = ? WHERE (COUR" &
    "T_CODE = ?)"
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COURT_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ADDRESS"), New System.Data.OleDb.OleDbParameter("COURT_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CITY"), New System.Data.OleDb.OleDbParameter("COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CODE"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("COURT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_PHONE"), New System.Data.OleDb.OleDbParameter("COURT_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_STATE"), New System.Data.OleDb.OleDbParameter("COURT_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COURT_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_COURT1
        '
        Me.DS_tbl_COURT1.DataSetName = "DS_tbl_COURT"
        Me.DS_tbl_COURT1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COURT1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_WS_TOWWEB
        '
        Me.DA_tbl_WS_TOWWEB.DeleteCommand = Me.OleDbDeleteCommand6
        Me.DA_tbl_WS_TOWWEB.InsertCommand = Me.OleDbInsertCommand6
        Me.DA_tbl_WS_TOWWEB.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_tbl_WS_TOWWEB.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_WS_TOWWEB", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_ACTIVE", "WS_TOWWEB_AUCTION_ACTIVE"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_ADDRESS", "WS_TOWWEB_AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_CITY", "WS_TOWWEB_AUCTION_CITY"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_COUNTY", "WS_TOWWEB_AUCTION_COUNTY"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_STATE", "WS_TOWWEB_AUCTION_STATE"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_AUCTION_ZIP", "WS_TOWWEB_AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_COMPANY_NAME", "WS_TOWWEB_COMPANY_NAME"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_COMPANY_PHONE", "WS_TOWWEB_COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_ID", "WS_TOWWEB_ID"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_MEMBER", "WS_TOWWEB_MEMBER"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_MEMBER_ID", "WS_TOWWEB_MEMBER_ID"), New System.Data.Common.DataColumnMapping("WS_TOWWEB_LAST_SYNC", "WS_TOWWEB_LAST_SYNC")})})
        Me.DA_tbl_WS_TOWWEB.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tbl_WS_TOWWEB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (WS_TOWWEB_ID = ?)"
        Me.OleDbDeleteCommand6.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_TOWWEB_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_TOWWEB_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = resources.GetString("OleDbInsertCommand6.CommandText")
        Me.OleDbInsertCommand6.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "WS_TOWWEB_AUCTION_ACTIVE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_COUNTY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER", System.Data.OleDb.OleDbType.[Boolean], 2, "WS_TOWWEB_MEMBER"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_MEMBER_ID"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_LAST_SYNC", System.Data.OleDb.OleDbType.[Date], 0, "WS_TOWWEB_LAST_SYNC")})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = resources.GetString("OleDbSelectCommand6.CommandText")
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = resources.GetString("OleDbUpdateCommand6.CommandText")
        Me.OleDbUpdateCommand6.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "WS_TOWWEB_AUCTION_ACTIVE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_COUNTY"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER", System.Data.OleDb.OleDbType.[Boolean], 2, "WS_TOWWEB_MEMBER"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_MEMBER_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_TOWWEB_MEMBER_ID"), New System.Data.OleDb.OleDbParameter("WS_TOWWEB_LAST_SYNC", System.Data.OleDb.OleDbType.[Date], 0, "WS_TOWWEB_LAST_SYNC"), New System.Data.OleDb.OleDbParameter("Original_WS_TOWWEB_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_TOWWEB_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_DB_PARAMETERS
        '
        Me.DA_tbl_DB_PARAMETERS.DeleteCommand = Me.OleDbDeleteCommand7
        Me.DA_tbl_DB_PARAMETERS.InsertCommand = Me.OleDbInsertCommand7
        Me.DA_tbl_DB_PARAMETERS.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_tbl_DB_PARAMETERS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DB_PARAMETERS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EXPIRATION_CODE1", "EXPIRATION_CODE1"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE2", "EXPIRATION_CODE2"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE3", "EXPIRATION_CODE3"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE4", "EXPIRATION_CODE4"), New System.Data.Common.DataColumnMapping("EXPIRATION_CODE5", "EXPIRATION_CODE5"), New System.Data.Common.DataColumnMapping("NETWORK_LOCATION", "NETWORK_LOCATION"), New System.Data.Common.DataColumnMapping("ROW_ID", "ROW_ID"), New System.Data.Common.DataColumnMapping("SHOW_CONFIG_WIZ", "SHOW_CONFIG_WIZ"), New System.Data.Common.DataColumnMapping("SHOW_HELP", "SHOW_HELP"), New System.Data.Common.DataColumnMapping("USE_NETWORK", "USE_NETWORK")})})
        Me.DA_tbl_DB_PARAMETERS.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM tbl_DB_PARAMETERS WHERE (ROW_ID = ?)"
        Me.OleDbDeleteCommand7.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = resources.GetString("OleDbInsertCommand7.CommandText")
        Me.OleDbInsertCommand7.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK")})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT EXPIRATION_CODE1, EXPIRATION_CODE2, EXPIRATION_CODE3, EXPIRATION_CODE4, EX" &
    "PIRATION_CODE5, NETWORK_LOCATION, ROW_ID, SHOW_CONFIG_WIZ, SHOW_HELP, USE_NETWOR" &
    "K FROM tbl_DB_PARAMETERS"
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = resources.GetString("OleDbUpdateCommand7.CommandText")
        Me.OleDbUpdateCommand7.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE1", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE1"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE2", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE2"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE3", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE3"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE4", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE4"), New System.Data.OleDb.OleDbParameter("EXPIRATION_CODE5", System.Data.OleDb.OleDbType.VarWChar, 50, "EXPIRATION_CODE5"), New System.Data.OleDb.OleDbParameter("NETWORK_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 250, "NETWORK_LOCATION"), New System.Data.OleDb.OleDbParameter("SHOW_CONFIG_WIZ", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_CONFIG_WIZ"), New System.Data.OleDb.OleDbParameter("SHOW_HELP", System.Data.OleDb.OleDbType.[Boolean], 2, "SHOW_HELP"), New System.Data.OleDb.OleDbParameter("USE_NETWORK", System.Data.OleDb.OleDbType.[Boolean], 2, "USE_NETWORK"), New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_DB_PARAMETERS1
        '
        Me.DS_tbl_DB_PARAMETERS1.DataSetName = "DS_tbl_DB_PARAMETERS"
        Me.DS_tbl_DB_PARAMETERS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DB_PARAMETERS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_WS_TOWWEB1
        '
        Me.DS_tbl_WS_TOWWEB1.DataSetName = "DS_tbl_WS_TOWWEB"
        Me.DS_tbl_WS_TOWWEB1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_WS_TOWWEB1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_VERSIONS
        '
        Me.DA_tbl_VERSIONS.DeleteCommand = Me.OleDbDeleteCommand
        Me.DA_tbl_VERSIONS.InsertCommand = Me.OleDbInsertCommand
        Me.DA_tbl_VERSIONS.SelectCommand = Me.OleDbSelectCommand14
        Me.DA_tbl_VERSIONS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_VERSIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("VERSION_ID", "VERSION_ID"), New System.Data.Common.DataColumnMapping("VERSION_MAJOR", "VERSION_MAJOR"), New System.Data.Common.DataColumnMapping("VERSION_DB", "VERSION_DB"), New System.Data.Common.DataColumnMapping("VERSION_BUILD", "VERSION_BUILD"), New System.Data.Common.DataColumnMapping("VERSION_4_162_35", "VERSION_4_162_35")})})
        Me.DA_tbl_VERSIONS.UpdateCommand = Me.OleDbUpdateCommand
        '
        'OleDbDeleteCommand
        '
        Me.OleDbDeleteCommand.CommandText = "DELETE FROM tbl_VERSIONS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (VERSION_ID = ?)"
        Me.OleDbDeleteCommand.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("VERSION_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "VERSION_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.CommandText = "INSERT INTO tbl_VERSIONS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         (VERSION_MAJOR, VERSION_DB, VERSION_BUILD, VERSION_4_162_35)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES        (?, ?, ?, ?)"
        Me.OleDbInsertCommand.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("VERSION_MAJOR", System.Data.OleDb.OleDbType.[Integer], 0, "VERSION_MAJOR"), New System.Data.OleDb.OleDbParameter("VERSION_DB", System.Data.OleDb.OleDbType.[Integer], 0, "VERSION_DB"), New System.Data.OleDb.OleDbParameter("VERSION_BUILD", System.Data.OleDb.OleDbType.[Integer], 0, "VERSION_BUILD"), New System.Data.OleDb.OleDbParameter("VERSION_4_162_35", System.Data.OleDb.OleDbType.[Date], 0, "VERSION_4_162_35")})
        '
        'OleDbSelectCommand14
        '
        Me.OleDbSelectCommand14.CommandText = "SELECT        VERSION_ID, VERSION_MAJOR, VERSION_DB, VERSION_BUILD, VERSION_4_162_35" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_VERSIONS"
        Me.OleDbSelectCommand14.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand
        '
        Me.OleDbUpdateCommand.CommandText = "UPDATE       tbl_VERSIONS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SET                VERSION_MAJOR = ?, VERSION_DB = ?, VERSION_BUILD = ?, VERSION_4_162_35 = ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (VERSION_ID = ?)"
        Me.OleDbUpdateCommand.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("VERSION_MAJOR", System.Data.OleDb.OleDbType.[Integer], 0, "VERSION_MAJOR"), New System.Data.OleDb.OleDbParameter("VERSION_DB", System.Data.OleDb.OleDbType.[Integer], 0, "VERSION_DB"), New System.Data.OleDb.OleDbParameter("VERSION_BUILD", System.Data.OleDb.OleDbType.[Integer], 0, "VERSION_BUILD"), New System.Data.OleDb.OleDbParameter("VERSION_4_162_35", System.Data.OleDb.OleDbType.[Date], 0, "VERSION_4_162_35"), New System.Data.OleDb.OleDbParameter("Original_VERSION_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "VERSION_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_VERSIONS1
        '
        Me.DS_tbl_VERSIONS1.DataSetName = "DS_tbl_VERSIONS"
        Me.DS_tbl_VERSIONS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_WS_AUCTION_HISTORY
        '
        Me.DA_tbl_WS_AUCTION_HISTORY.DeleteCommand = Me.OleDbCommand1
        Me.DA_tbl_WS_AUCTION_HISTORY.InsertCommand = Me.OleDbCommand2
        Me.DA_tbl_WS_AUCTION_HISTORY.SelectCommand = Me.OleDbSelectCommand13
        Me.DA_tbl_WS_AUCTION_HISTORY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_WS_AUCTION_HISTORY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_AUCTION_DATE", "WS_AUCTION_HISTORY_AUCTION_DATE"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_AUCTION_ID", "WS_AUCTION_HISTORY_AUCTION_ID"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_FULL_VIN", "WS_AUCTION_HISTORY_FULL_VIN"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_ID", "WS_AUCTION_HISTORY_ID"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_INVOICE_NUMBER", "WS_AUCTION_HISTORY_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_MAKE", "WS_AUCTION_HISTORY_MAKE"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_MODEL", "WS_AUCTION_HISTORY_MODEL"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_STATUS", "WS_AUCTION_HISTORY_STATUS"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_UPLOAD_DATE", "WS_AUCTION_HISTORY_UPLOAD_DATE"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_VIN5", "WS_AUCTION_HISTORY_VIN5"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_YEAR", "WS_AUCTION_HISTORY_YEAR"), New System.Data.Common.DataColumnMapping("WS_AUCTION_HISTORY_INVENTORY_ID", "WS_AUCTION_HISTORY_INVENTORY_ID")})})
        Me.DA_tbl_WS_AUCTION_HISTORY.UpdateCommand = Me.OleDbCommand3
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM tbl_WS_AUCTION_HISTORY WHERE (WS_AUCTION_HISTORY_ID = ?)"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_WS_AUCTION_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = resources.GetString("OleDbCommand2.CommandText")
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "WS_AUCTION_HISTORY_AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_AUCTION_ID"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_FULL_VIN", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_FULL_VIN"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MAKE", System.Data.OleDb.OleDbType.VarWChar, 10, "WS_AUCTION_HISTORY_MAKE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MODEL", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_MODEL"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_STATUS", System.Data.OleDb.OleDbType.[Decimal], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_STATUS", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_UPLOAD_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "WS_AUCTION_HISTORY_UPLOAD_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_VIN5", System.Data.OleDb.OleDbType.VarWChar, 5, "WS_AUCTION_HISTORY_VIN5"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_YEAR", System.Data.OleDb.OleDbType.VarWChar, 4, "WS_AUCTION_HISTORY_YEAR"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVENTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVENTORY_ID")})
        '
        'OleDbSelectCommand13
        '
        Me.OleDbSelectCommand13.CommandText = resources.GetString("OleDbSelectCommand13.CommandText")
        Me.OleDbSelectCommand13.Connection = Me.OleDbConnection1
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = resources.GetString("OleDbCommand3.CommandText")
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        Me.OleDbCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "WS_AUCTION_HISTORY_AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_AUCTION_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_AUCTION_ID"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_FULL_VIN", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_FULL_VIN"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MAKE", System.Data.OleDb.OleDbType.VarWChar, 10, "WS_AUCTION_HISTORY_MAKE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_MODEL", System.Data.OleDb.OleDbType.VarWChar, 20, "WS_AUCTION_HISTORY_MODEL"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_STATUS", System.Data.OleDb.OleDbType.[Decimal], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_STATUS", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_UPLOAD_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "WS_AUCTION_HISTORY_UPLOAD_DATE"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_VIN5", System.Data.OleDb.OleDbType.VarWChar, 5, "WS_AUCTION_HISTORY_VIN5"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_YEAR", System.Data.OleDb.OleDbType.VarWChar, 4, "WS_AUCTION_HISTORY_YEAR"), New System.Data.OleDb.OleDbParameter("WS_AUCTION_HISTORY_INVENTORY_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "WS_AUCTION_HISTORY_INVENTORY_ID"), New System.Data.OleDb.OleDbParameter("Original_WS_AUCTION_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WS_AUCTION_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_WS_AUCTION_HISTORY1
        '
        Me.DS_tbl_WS_AUCTION_HISTORY1.DataSetName = "DS_tbl_WS_AUCTION_HISTORY"
        Me.DS_tbl_WS_AUCTION_HISTORY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_WS_AUCTION_HISTORY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ConfigManager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(692, 477)
        Me.ControlBox = False
        Me.Controls.Add(Me.CFGpnlBase2)
        Me.Controls.Add(Me.CFGpnlBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "ConfigManager"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tow Administrator Configuration Manager"
        Me.CFGpnlBase1.ResumeLayout(False)
        Me.TC_Main.ResumeLayout(False)
        Me.TP_Company.ResumeLayout(False)
        Me.COMgbxCompanyInfo.ResumeLayout(False)
        Me.COMpnlBase2.ResumeLayout(False)
        Me.COMpnlBase202.ResumeLayout(False)
        Me.COMpnlBase2022.ResumeLayout(False)
        Me.COMpnlBase2022.PerformLayout()
        Me.COMpnlBase2021.ResumeLayout(False)
        Me.COMpnlBase201.ResumeLayout(False)
        Me.COMpnlBase201.PerformLayout()
        Me.COMpnlBase2012.ResumeLayout(False)
        Me.COMpnlBase2012.PerformLayout()
        Me.COMpnlBase2011.ResumeLayout(False)
        Me.TP_Employees.ResumeLayout(False)
        Me.EMPgbxEmployeeInfo.ResumeLayout(False)
        Me.TP_Vehicle.ResumeLayout(False)
        Me.VEHgbxVehicleInfo.ResumeLayout(False)
        Me.TP_Agency.ResumeLayout(False)
        Me.AGNgbxAgencyInfo.ResumeLayout(False)
        Me.TP_Court.ResumeLayout(False)
        Me.CRTgbxCourtInfo.ResumeLayout(False)
        Me.CFGpnlBase2.ResumeLayout(False)
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRUCK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_AGENCY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COURT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_TOWWEB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_VERSIONS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_WS_AUCTION_HISTORY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
