Partial Class FINIMPSales
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    	Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FINIMPSales))
    	Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    	Me.lblVehicleStateData = New System.Windows.Forms.Label()
    	Me.DS_IMP_Print_Data1 = New DS_IMP_Print_Data()
    	Me.lblSalvageValue = New System.Windows.Forms.Label()
    	Me.lblCompanyNameData = New System.Windows.Forms.Label()
    	Me.DS_Company_Info1 = New DS_Company_Info()
    	Me.cboCompany = New System.Windows.Forms.ComboBox()
    	Me.Label5 = New System.Windows.Forms.Label()
    	Me.lblCollections = New System.Windows.Forms.Label()
    	Me.lblDropRate = New System.Windows.Forms.Label()
    	Me.lblDropDist = New System.Windows.Forms.Label()
    	Me.lblPickupRate = New System.Windows.Forms.Label()
    	Me.lblPickupDist = New System.Windows.Forms.Label()
    	Me.lblPaymentData = New System.Windows.Forms.Label()
    	Me.lblNoTimeData = New System.Windows.Forms.Label()
    	Me.lblAuctionData = New System.Windows.Forms.Label()
    	Me.lblReleaseData = New System.Windows.Forms.Label()
    	Me.lblRemoveData = New System.Windows.Forms.Label()
    	Me.lblEndData = New System.Windows.Forms.Label()
    	Me.lblMiscChargesData = New System.Windows.Forms.Label()
    	Me.lblAVRReturnData = New System.Windows.Forms.Label()
    	Me.lblStorageRateData = New System.Windows.Forms.Label()
    	Me.lblStartData = New System.Windows.Forms.Label()
    	Me.lblTotalTaxData = New System.Windows.Forms.Label()
    	Me.lblTaxRateData = New System.Windows.Forms.Label()
    	Me.lblBaseRateData = New System.Windows.Forms.Label()
    	Me.lblInvoiceChargeData = New System.Windows.Forms.Label()
    	Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    	Me.Label3 = New System.Windows.Forms.Label()
    	Me.cboAccountType = New System.Windows.Forms.ComboBox()
    	Me.Label4 = New System.Windows.Forms.Label()
    	Me.cboTransType = New System.Windows.Forms.ComboBox()
    	Me.lblNumberTrans = New System.Windows.Forms.Label()
    	Me.lblCreditData = New System.Windows.Forms.Label()
    	Me.DS_FIN_IMP_Income1 = New DS_FIN_IMP_Income()
    	Me.lblCheckData = New System.Windows.Forms.Label()
    	Me.lblCashData = New System.Windows.Forms.Label()
    	Me.lblDateData = New System.Windows.Forms.Label()
    	Me.lblTotalData = New System.Windows.Forms.Label()
    	Me.lblTaxData = New System.Windows.Forms.Label()
    	Me.lblBaseData = New System.Windows.Forms.Label()
    	Me.lblInvoiceCashData = New System.Windows.Forms.Label()
    	Me.ListView1 = New System.Windows.Forms.ListView()
    	Me.InvoiceNumber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    	Me.PaymentDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    	Me.BaseAmount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    	Me.PaymentTax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    	Me.TotalPaid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    	Me.PaymentMethod = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    	Me.btnPrint = New System.Windows.Forms.Button()
    	Me.btnShow = New System.Windows.Forms.Button()
    	Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    	Me.Label2 = New System.Windows.Forms.Label()
    	Me.Label1 = New System.Windows.Forms.Label()
    	Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
    	Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
    	Me.DS_FIN_IMP_AR1 = New DS_FIN_IMP_AR()
    	Me.btnClose = New System.Windows.Forms.Button()
    	Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
    	Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
    	Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
    	Me.OleDbDataAdapter2 = New System.Data.OleDb.OleDbDataAdapter()
    	Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
    	Me.OleDbDataAdapter3 = New System.Data.OleDb.OleDbDataAdapter()
    	Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
    	Me.DA_Lien_CA = New System.Data.OleDb.OleDbDataAdapter()
    	Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
    	Me.pnlBase1 = New System.Windows.Forms.Panel()
    	Me.DA_tbl_LIEN_IN = New System.Data.OleDb.OleDbDataAdapter()
    	Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
    	Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
    	Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
    	Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
    	Me.DS_tbl_PRINT_CONFIG1 = New DS_tbl_PRINT_CONFIG()
    	Me.DA_tbl_PRINT_CONFIG = New System.Data.OleDb.OleDbDataAdapter()
    	Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
    	Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
    	Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
    	Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
    	Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
    	Me.DA_tbl_VERSIONS = New System.Data.OleDb.OleDbDataAdapter()
    	Me.lblAgencyFlat = New System.Windows.Forms.Label()
    	Me.GroupBox1.SuspendLayout()
    	CType(Me.DS_IMP_Print_Data1, System.ComponentModel.ISupportInitialize).BeginInit()
    	CType(Me.DS_Company_Info1, System.ComponentModel.ISupportInitialize).BeginInit()
    	Me.GroupBox3.SuspendLayout()
    	CType(Me.DS_FIN_IMP_Income1, System.ComponentModel.ISupportInitialize).BeginInit()
    	Me.GroupBox2.SuspendLayout()
    	CType(Me.DS_FIN_IMP_AR1, System.ComponentModel.ISupportInitialize).BeginInit()
    	Me.pnlBase1.SuspendLayout()
    	CType(Me.DS_tbl_PRINT_CONFIG1, System.ComponentModel.ISupportInitialize).BeginInit()
    	Me.SuspendLayout()
    	'
    	'GroupBox1
    	'
    	Me.GroupBox1.Controls.Add(Me.lblAgencyFlat)
    	Me.GroupBox1.Controls.Add(Me.lblVehicleStateData)
    	Me.GroupBox1.Controls.Add(Me.lblSalvageValue)
    	Me.GroupBox1.Controls.Add(Me.lblCompanyNameData)
    	Me.GroupBox1.Controls.Add(Me.cboCompany)
    	Me.GroupBox1.Controls.Add(Me.Label5)
    	Me.GroupBox1.Controls.Add(Me.lblCollections)
    	Me.GroupBox1.Controls.Add(Me.lblDropRate)
    	Me.GroupBox1.Controls.Add(Me.lblDropDist)
    	Me.GroupBox1.Controls.Add(Me.lblPickupRate)
    	Me.GroupBox1.Controls.Add(Me.lblPickupDist)
    	Me.GroupBox1.Controls.Add(Me.lblPaymentData)
    	Me.GroupBox1.Controls.Add(Me.lblNoTimeData)
    	Me.GroupBox1.Controls.Add(Me.lblAuctionData)
    	Me.GroupBox1.Controls.Add(Me.lblReleaseData)
    	Me.GroupBox1.Controls.Add(Me.lblRemoveData)
    	Me.GroupBox1.Controls.Add(Me.lblEndData)
    	Me.GroupBox1.Controls.Add(Me.lblMiscChargesData)
    	Me.GroupBox1.Controls.Add(Me.lblAVRReturnData)
    	Me.GroupBox1.Controls.Add(Me.lblStorageRateData)
    	Me.GroupBox1.Controls.Add(Me.lblStartData)
    	Me.GroupBox1.Controls.Add(Me.lblTotalTaxData)
    	Me.GroupBox1.Controls.Add(Me.lblTaxRateData)
    	Me.GroupBox1.Controls.Add(Me.lblBaseRateData)
    	Me.GroupBox1.Controls.Add(Me.lblInvoiceChargeData)
    	Me.GroupBox1.Controls.Add(Me.GroupBox3)
    	Me.GroupBox1.Controls.Add(Me.lblNumberTrans)
    	Me.GroupBox1.Controls.Add(Me.lblCreditData)
    	Me.GroupBox1.Controls.Add(Me.lblCheckData)
    	Me.GroupBox1.Controls.Add(Me.lblCashData)
    	Me.GroupBox1.Controls.Add(Me.lblDateData)
    	Me.GroupBox1.Controls.Add(Me.lblTotalData)
    	Me.GroupBox1.Controls.Add(Me.lblTaxData)
    	Me.GroupBox1.Controls.Add(Me.lblBaseData)
    	Me.GroupBox1.Controls.Add(Me.lblInvoiceCashData)
    	Me.GroupBox1.Controls.Add(Me.ListView1)
    	Me.GroupBox1.Controls.Add(Me.btnPrint)
    	Me.GroupBox1.Controls.Add(Me.btnShow)
    	Me.GroupBox1.Controls.Add(Me.GroupBox2)
    	Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
    	Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
    	Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
    	Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
    	Me.GroupBox1.Name = "GroupBox1"
    	Me.GroupBox1.Size = New System.Drawing.Size(672, 360)
    	Me.GroupBox1.TabIndex = 1
    	Me.GroupBox1.TabStop = False
    	Me.GroupBox1.Text = "Impound Sales Journal"
    	'
    	'lblVehicleStateData
    	'
    	Me.lblVehicleStateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.VEHICLE_LICENSE_STATE", True))
    	Me.lblVehicleStateData.Location = New System.Drawing.Point(336, 180)
    	Me.lblVehicleStateData.Name = "lblVehicleStateData"
    	Me.lblVehicleStateData.Size = New System.Drawing.Size(0, 0)
    	Me.lblVehicleStateData.TabIndex = 59
    	'
    	'DS_IMP_Print_Data1
    	'
    	Me.DS_IMP_Print_Data1.DataSetName = "DS_IMP_Print_Data"
    	Me.DS_IMP_Print_Data1.Locale = New System.Globalization.CultureInfo("en-US")
    	Me.DS_IMP_Print_Data1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    	'
    	'lblSalvageValue
    	'
    	Me.lblSalvageValue.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.SALVAGE_VALUE", True))
    	Me.lblSalvageValue.Location = New System.Drawing.Point(500, 100)
    	Me.lblSalvageValue.Name = "lblSalvageValue"
    	Me.lblSalvageValue.Size = New System.Drawing.Size(0, 0)
    	Me.lblSalvageValue.TabIndex = 58
    	'
    	'lblCompanyNameData
    	'
    	Me.lblCompanyNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Company_Info1, "tbl_COMPANY_INFO.COMPANY_NAME", True))
    	Me.lblCompanyNameData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.lblCompanyNameData.Location = New System.Drawing.Point(500, 100)
    	Me.lblCompanyNameData.Name = "lblCompanyNameData"
    	Me.lblCompanyNameData.Size = New System.Drawing.Size(0, 0)
    	Me.lblCompanyNameData.TabIndex = 57
    	Me.lblCompanyNameData.Text = "Label4"
    	'
    	'DS_Company_Info1
    	'
    	Me.DS_Company_Info1.DataSetName = "DS_Company_Info"
    	Me.DS_Company_Info1.Locale = New System.Globalization.CultureInfo("en-US")
    	Me.DS_Company_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    	'
    	'cboCompany
    	'
    	Me.cboCompany.DataSource = Me.DS_Company_Info1
    	Me.cboCompany.DisplayMember = "tbl_COMPANY_INFO.COMPANY_NAME"
    	Me.cboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.cboCompany.ForeColor = System.Drawing.SystemColors.ControlText
    	Me.cboCompany.Location = New System.Drawing.Point(480, 56)
    	Me.cboCompany.Name = "cboCompany"
    	Me.cboCompany.Size = New System.Drawing.Size(184, 24)
    	Me.cboCompany.TabIndex = 2
    	'
    	'Label5
    	'
    	Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
    	Me.Label5.Location = New System.Drawing.Point(480, 32)
    	Me.Label5.Name = "Label5"
    	Me.Label5.Size = New System.Drawing.Size(184, 23)
    	Me.Label5.TabIndex = 56
    	Me.Label5.Text = "Company Name"
    	'
    	'lblCollections
    	'
    	Me.lblCollections.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.COLLECTIONS", True))
    	Me.lblCollections.Location = New System.Drawing.Point(20, 20)
    	Me.lblCollections.Name = "lblCollections"
    	Me.lblCollections.Size = New System.Drawing.Size(0, 0)
    	Me.lblCollections.TabIndex = 54
    	Me.lblCollections.Text = "lblCollections"
    	'
    	'lblDropRate
    	'
    	Me.lblDropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.DROP_RATE", True))
    	Me.lblDropRate.Location = New System.Drawing.Point(20, 20)
    	Me.lblDropRate.Name = "lblDropRate"
    	Me.lblDropRate.Size = New System.Drawing.Size(0, 0)
    	Me.lblDropRate.TabIndex = 53
    	Me.lblDropRate.Text = "lblDropRate"
    	'
    	'lblDropDist
    	'
    	Me.lblDropDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.DROP_DISTANCE", True))
    	Me.lblDropDist.Location = New System.Drawing.Point(20, 20)
    	Me.lblDropDist.Name = "lblDropDist"
    	Me.lblDropDist.Size = New System.Drawing.Size(0, 0)
    	Me.lblDropDist.TabIndex = 52
    	Me.lblDropDist.Text = "lblDropDist"
    	'
    	'lblPickupRate
    	'
    	Me.lblPickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.PICKUP_RATE", True))
    	Me.lblPickupRate.Location = New System.Drawing.Point(20, 20)
    	Me.lblPickupRate.Name = "lblPickupRate"
    	Me.lblPickupRate.Size = New System.Drawing.Size(0, 0)
    	Me.lblPickupRate.TabIndex = 51
    	Me.lblPickupRate.Text = "lblPickupRate"
    	'
    	'lblPickupDist
    	'
    	Me.lblPickupDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.PICKUP_DISTANCE", True))
    	Me.lblPickupDist.Location = New System.Drawing.Point(20, 20)
    	Me.lblPickupDist.Name = "lblPickupDist"
    	Me.lblPickupDist.Size = New System.Drawing.Size(0, 0)
    	Me.lblPickupDist.TabIndex = 50
    	Me.lblPickupDist.Text = "lblPickupDist"
    	'
    	'lblPaymentData
    	'
    	Me.lblPaymentData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.PAYMENTS_TOTAL", True))
    	Me.lblPaymentData.Location = New System.Drawing.Point(500, 100)
    	Me.lblPaymentData.Name = "lblPaymentData"
    	Me.lblPaymentData.Size = New System.Drawing.Size(0, 0)
    	Me.lblPaymentData.TabIndex = 49
    	'
    	'lblNoTimeData
    	'
    	Me.lblNoTimeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.NO_STORAGE_LIMIT", True))
    	Me.lblNoTimeData.Location = New System.Drawing.Point(500, 100)
    	Me.lblNoTimeData.Name = "lblNoTimeData"
    	Me.lblNoTimeData.Size = New System.Drawing.Size(0, 0)
    	Me.lblNoTimeData.TabIndex = 48
    	'
    	'lblAuctionData
    	'
    	Me.lblAuctionData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.AUCTION_DATE", True))
    	Me.lblAuctionData.Location = New System.Drawing.Point(500, 100)
    	Me.lblAuctionData.Name = "lblAuctionData"
    	Me.lblAuctionData.Size = New System.Drawing.Size(0, 0)
    	Me.lblAuctionData.TabIndex = 47
    	'
    	'lblReleaseData
    	'
    	Me.lblReleaseData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.RELEASE_DATE", True))
    	Me.lblReleaseData.Location = New System.Drawing.Point(500, 100)
    	Me.lblReleaseData.Name = "lblReleaseData"
    	Me.lblReleaseData.Size = New System.Drawing.Size(0, 0)
    	Me.lblReleaseData.TabIndex = 46
    	'
    	'lblRemoveData
    	'
    	Me.lblRemoveData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.REMOVE_STORAGE", True))
    	Me.lblRemoveData.Location = New System.Drawing.Point(500, 100)
    	Me.lblRemoveData.Name = "lblRemoveData"
    	Me.lblRemoveData.Size = New System.Drawing.Size(0, 0)
    	Me.lblRemoveData.TabIndex = 45
    	'
    	'lblEndData
    	'
    	Me.lblEndData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.IMPOUND_END", True))
    	Me.lblEndData.Location = New System.Drawing.Point(500, 100)
    	Me.lblEndData.Name = "lblEndData"
    	Me.lblEndData.Size = New System.Drawing.Size(0, 0)
    	Me.lblEndData.TabIndex = 44
    	'
    	'lblMiscChargesData
    	'
    	Me.lblMiscChargesData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.TOTAL_CHARGE", True))
    	Me.lblMiscChargesData.Location = New System.Drawing.Point(500, 100)
    	Me.lblMiscChargesData.Name = "lblMiscChargesData"
    	Me.lblMiscChargesData.Size = New System.Drawing.Size(0, 0)
    	Me.lblMiscChargesData.TabIndex = 43
    	'
    	'lblAVRReturnData
    	'
    	Me.lblAVRReturnData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.AVR_RETURNED", True))
    	Me.lblAVRReturnData.Location = New System.Drawing.Point(500, 100)
    	Me.lblAVRReturnData.Name = "lblAVRReturnData"
    	Me.lblAVRReturnData.Size = New System.Drawing.Size(0, 0)
    	Me.lblAVRReturnData.TabIndex = 42
    	'
    	'lblStorageRateData
    	'
    	Me.lblStorageRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.AGENCY_DAILY_RATE", True))
    	Me.lblStorageRateData.Location = New System.Drawing.Point(500, 100)
    	Me.lblStorageRateData.Name = "lblStorageRateData"
    	Me.lblStorageRateData.Size = New System.Drawing.Size(0, 0)
    	Me.lblStorageRateData.TabIndex = 41
    	'
    	'lblStartData
    	'
    	Me.lblStartData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.IMPOUND_START", True))
    	Me.lblStartData.Location = New System.Drawing.Point(500, 100)
    	Me.lblStartData.Name = "lblStartData"
    	Me.lblStartData.Size = New System.Drawing.Size(0, 0)
    	Me.lblStartData.TabIndex = 40
    	'
    	'lblTotalTaxData
    	'
    	Me.lblTotalTaxData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.TOTAL_TAX", True))
    	Me.lblTotalTaxData.Location = New System.Drawing.Point(500, 100)
    	Me.lblTotalTaxData.Name = "lblTotalTaxData"
    	Me.lblTotalTaxData.Size = New System.Drawing.Size(0, 0)
    	Me.lblTotalTaxData.TabIndex = 39
    	'
    	'lblTaxRateData
    	'
    	Me.lblTaxRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.TAX_RATE", True))
    	Me.lblTaxRateData.Location = New System.Drawing.Point(500, 100)
    	Me.lblTaxRateData.Name = "lblTaxRateData"
    	Me.lblTaxRateData.Size = New System.Drawing.Size(0, 0)
    	Me.lblTaxRateData.TabIndex = 38
    	'
    	'lblBaseRateData
    	'
    	Me.lblBaseRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.AGENCY_HOURLY_RATE", True))
    	Me.lblBaseRateData.Location = New System.Drawing.Point(500, 100)
    	Me.lblBaseRateData.Name = "lblBaseRateData"
    	Me.lblBaseRateData.Size = New System.Drawing.Size(0, 0)
    	Me.lblBaseRateData.TabIndex = 37
    	'
    	'lblInvoiceChargeData
    	'
    	Me.lblInvoiceChargeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.INVOICE_NUMBER", True))
    	Me.lblInvoiceChargeData.Location = New System.Drawing.Point(500, 100)
    	Me.lblInvoiceChargeData.Name = "lblInvoiceChargeData"
    	Me.lblInvoiceChargeData.Size = New System.Drawing.Size(0, 0)
    	Me.lblInvoiceChargeData.TabIndex = 36
    	'
    	'GroupBox3
    	'
    	Me.GroupBox3.Controls.Add(Me.Label3)
    	Me.GroupBox3.Controls.Add(Me.cboAccountType)
    	Me.GroupBox3.Controls.Add(Me.Label4)
    	Me.GroupBox3.Controls.Add(Me.cboTransType)
    	Me.GroupBox3.Location = New System.Drawing.Point(288, 24)
    	Me.GroupBox3.Name = "GroupBox3"
    	Me.GroupBox3.Size = New System.Drawing.Size(184, 128)
    	Me.GroupBox3.TabIndex = 1
    	Me.GroupBox3.TabStop = False
    	Me.GroupBox3.Text = "Report Criteria"
    	'
    	'Label3
    	'
    	Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
    	Me.Label3.Location = New System.Drawing.Point(16, 24)
    	Me.Label3.Name = "Label3"
    	Me.Label3.Size = New System.Drawing.Size(160, 23)
    	Me.Label3.TabIndex = 5
    	Me.Label3.Text = "Account Type"
    	'
    	'cboAccountType
    	'
    	Me.cboAccountType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.cboAccountType.Items.AddRange(New Object() {"Cash Account", "Charge Account"})
    	Me.cboAccountType.Location = New System.Drawing.Point(16, 48)
    	Me.cboAccountType.Name = "cboAccountType"
    	Me.cboAccountType.Size = New System.Drawing.Size(160, 24)
    	Me.cboAccountType.TabIndex = 8
    	'
    	'Label4
    	'
    	Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
    	Me.Label4.Location = New System.Drawing.Point(16, 72)
    	Me.Label4.Name = "Label4"
    	Me.Label4.Size = New System.Drawing.Size(160, 23)
    	Me.Label4.TabIndex = 3
    	Me.Label4.Text = "Transaction Type"
    	Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    	'
    	'cboTransType
    	'
    	Me.cboTransType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.cboTransType.Items.AddRange(New Object() {"All", "Retail", "Wholesale"})
    	Me.cboTransType.Location = New System.Drawing.Point(16, 96)
    	Me.cboTransType.Name = "cboTransType"
    	Me.cboTransType.Size = New System.Drawing.Size(160, 24)
    	Me.cboTransType.TabIndex = 9
    	'
    	'lblNumberTrans
    	'
    	Me.lblNumberTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.lblNumberTrans.ForeColor = System.Drawing.Color.DarkGreen
    	Me.lblNumberTrans.Location = New System.Drawing.Point(480, 120)
    	Me.lblNumberTrans.Name = "lblNumberTrans"
    	Me.lblNumberTrans.Size = New System.Drawing.Size(184, 32)
    	Me.lblNumberTrans.TabIndex = 14
    	Me.lblNumberTrans.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    	'
    	'lblCreditData
    	'
    	Me.lblCreditData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_FIN_IMP_Income1, "qry_FIN_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CREDIT_CARD", True))
    	Me.lblCreditData.Location = New System.Drawing.Point(500, 100)
    	Me.lblCreditData.Name = "lblCreditData"
    	Me.lblCreditData.Size = New System.Drawing.Size(0, 0)
    	Me.lblCreditData.TabIndex = 13
    	'
    	'DS_FIN_IMP_Income1
    	'
    	Me.DS_FIN_IMP_Income1.DataSetName = "DS_FIN_IMP_Income"
    	Me.DS_FIN_IMP_Income1.Locale = New System.Globalization.CultureInfo("en-US")
    	Me.DS_FIN_IMP_Income1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    	'
    	'lblCheckData
    	'
    	Me.lblCheckData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_FIN_IMP_Income1, "qry_FIN_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CHECK", True))
    	Me.lblCheckData.Location = New System.Drawing.Point(500, 100)
    	Me.lblCheckData.Name = "lblCheckData"
    	Me.lblCheckData.Size = New System.Drawing.Size(0, 0)
    	Me.lblCheckData.TabIndex = 12
    	'
    	'lblCashData
    	'
    	Me.lblCashData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_FIN_IMP_Income1, "qry_FIN_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CASH", True))
    	Me.lblCashData.Location = New System.Drawing.Point(500, 100)
    	Me.lblCashData.Name = "lblCashData"
    	Me.lblCashData.Size = New System.Drawing.Size(0, 0)
    	Me.lblCashData.TabIndex = 11
    	'
    	'lblDateData
    	'
    	Me.lblDateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_FIN_IMP_Income1, "qry_FIN_PAYMENTS_IMPOUND_TOTAL.PAYMENT_DATE", True))
    	Me.lblDateData.Location = New System.Drawing.Point(500, 100)
    	Me.lblDateData.Name = "lblDateData"
    	Me.lblDateData.Size = New System.Drawing.Size(0, 0)
    	Me.lblDateData.TabIndex = 10
    	'
    	'lblTotalData
    	'
    	Me.lblTotalData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_FIN_IMP_Income1, "qry_FIN_PAYMENTS_IMPOUND_TOTAL.PAYMENT_TOTAL", True))
    	Me.lblTotalData.Location = New System.Drawing.Point(500, 100)
    	Me.lblTotalData.Name = "lblTotalData"
    	Me.lblTotalData.Size = New System.Drawing.Size(0, 0)
    	Me.lblTotalData.TabIndex = 9
    	'
    	'lblTaxData
    	'
    	Me.lblTaxData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_FIN_IMP_Income1, "qry_FIN_PAYMENTS_IMPOUND_TOTAL.PAYMENT_TAX_PAID", True))
    	Me.lblTaxData.Location = New System.Drawing.Point(500, 100)
    	Me.lblTaxData.Name = "lblTaxData"
    	Me.lblTaxData.Size = New System.Drawing.Size(0, 0)
    	Me.lblTaxData.TabIndex = 8
    	'
    	'lblBaseData
    	'
    	Me.lblBaseData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_FIN_IMP_Income1, "qry_FIN_PAYMENTS_IMPOUND_TOTAL.PAYMENT_BASE_AMOUNT", True))
    	Me.lblBaseData.Location = New System.Drawing.Point(500, 100)
    	Me.lblBaseData.Name = "lblBaseData"
    	Me.lblBaseData.Size = New System.Drawing.Size(0, 0)
    	Me.lblBaseData.TabIndex = 7
    	'
    	'lblInvoiceCashData
    	'
    	Me.lblInvoiceCashData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_FIN_IMP_Income1, "qry_FIN_PAYMENTS_IMPOUND_TOTAL.INVOICE_NUMBER", True))
    	Me.lblInvoiceCashData.Location = New System.Drawing.Point(500, 100)
    	Me.lblInvoiceCashData.Name = "lblInvoiceCashData"
    	Me.lblInvoiceCashData.Size = New System.Drawing.Size(0, 0)
    	Me.lblInvoiceCashData.TabIndex = 6
    	'
    	'ListView1
    	'
    	Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.InvoiceNumber, Me.PaymentDate, Me.BaseAmount, Me.PaymentTax, Me.TotalPaid, Me.PaymentMethod})
    	Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.ListView1.GridLines = True
    	Me.ListView1.Location = New System.Drawing.Point(8, 160)
    	Me.ListView1.MultiSelect = False
    	Me.ListView1.Name = "ListView1"
    	Me.ListView1.Size = New System.Drawing.Size(656, 192)
    	Me.ListView1.TabIndex = 5
    	Me.ListView1.TabStop = False
    	Me.ListView1.UseCompatibleStateImageBehavior = False
    	Me.ListView1.View = System.Windows.Forms.View.Details
    	'
    	'InvoiceNumber
    	'
    	Me.InvoiceNumber.Text = "INVOICE NUMBER"
    	Me.InvoiceNumber.Width = 120
    	'
    	'PaymentDate
    	'
    	Me.PaymentDate.Text = "PAYMENT DATE"
    	Me.PaymentDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    	Me.PaymentDate.Width = 160
    	'
    	'BaseAmount
    	'
    	Me.BaseAmount.Text = "BASE PAYMENT"
    	Me.BaseAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    	Me.BaseAmount.Width = 100
    	'
    	'PaymentTax
    	'
    	Me.PaymentTax.Text = "TAX"
    	Me.PaymentTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    	'
    	'TotalPaid
    	'
    	Me.TotalPaid.Text = "TOTAL PAID"
    	Me.TotalPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    	Me.TotalPaid.Width = 100
    	'
    	'PaymentMethod
    	'
    	Me.PaymentMethod.Text = "METHOD"
    	Me.PaymentMethod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    	Me.PaymentMethod.Width = 100
    	'
    	'btnPrint
    	'
    	Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.btnPrint.ForeColor = System.Drawing.Color.Navy
    	Me.btnPrint.Location = New System.Drawing.Point(576, 88)
    	Me.btnPrint.Name = "btnPrint"
    	Me.btnPrint.Size = New System.Drawing.Size(88, 26)
    	Me.btnPrint.TabIndex = 4
    	Me.btnPrint.Text = "Print Report"
    	'
    	'btnShow
    	'
    	Me.btnShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.btnShow.ForeColor = System.Drawing.Color.Navy
    	Me.btnShow.Location = New System.Drawing.Point(480, 88)
    	Me.btnShow.Name = "btnShow"
    	Me.btnShow.Size = New System.Drawing.Size(88, 26)
    	Me.btnShow.TabIndex = 3
    	Me.btnShow.Text = "Show Results"
    	'
    	'GroupBox2
    	'
    	Me.GroupBox2.Controls.Add(Me.Label2)
    	Me.GroupBox2.Controls.Add(Me.Label1)
    	Me.GroupBox2.Controls.Add(Me.DateTimePicker2)
    	Me.GroupBox2.Controls.Add(Me.DateTimePicker1)
    	Me.GroupBox2.Location = New System.Drawing.Point(8, 24)
    	Me.GroupBox2.Name = "GroupBox2"
    	Me.GroupBox2.Size = New System.Drawing.Size(272, 128)
    	Me.GroupBox2.TabIndex = 0
    	Me.GroupBox2.TabStop = False
    	Me.GroupBox2.Text = "Select Time Frame"
    	'
    	'Label2
    	'
    	Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
    	Me.Label2.Location = New System.Drawing.Point(16, 72)
    	Me.Label2.Name = "Label2"
    	Me.Label2.Size = New System.Drawing.Size(240, 23)
    	Me.Label2.TabIndex = 3
    	Me.Label2.Text = "Last Day in Report"
    	Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    	'
    	'Label1
    	'
    	Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    	Me.Label1.Location = New System.Drawing.Point(16, 24)
    	Me.Label1.Name = "Label1"
    	Me.Label1.Size = New System.Drawing.Size(240, 23)
    	Me.Label1.TabIndex = 2
    	Me.Label1.Text = "First Day in Report"
    	'
    	'DateTimePicker2
    	'
    	Me.DateTimePicker2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.DateTimePicker2.Location = New System.Drawing.Point(16, 96)
    	Me.DateTimePicker2.Name = "DateTimePicker2"
    	Me.DateTimePicker2.Size = New System.Drawing.Size(248, 21)
    	Me.DateTimePicker2.TabIndex = 7
    	'
    	'DateTimePicker1
    	'
    	Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.DateTimePicker1.Location = New System.Drawing.Point(16, 48)
    	Me.DateTimePicker1.Name = "DateTimePicker1"
    	Me.DateTimePicker1.Size = New System.Drawing.Size(248, 21)
    	Me.DateTimePicker1.TabIndex = 6
    	'
    	'DS_FIN_IMP_AR1
    	'
    	Me.DS_FIN_IMP_AR1.DataSetName = "DS_FIN_IMP_AR"
    	Me.DS_FIN_IMP_AR1.Locale = New System.Globalization.CultureInfo("en-US")
    	Me.DS_FIN_IMP_AR1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    	'
    	'btnClose
    	'
    	Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    	Me.btnClose.ForeColor = System.Drawing.Color.Navy
    	Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
    	Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    	Me.btnClose.Location = New System.Drawing.Point(584, 366)
    	Me.btnClose.Name = "btnClose"
    	Me.btnClose.Size = New System.Drawing.Size(75, 26)
    	Me.btnClose.TabIndex = 5
    	Me.btnClose.Text = " Close"
    	Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    	Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    	'
    	'OleDbConnection1
    	'
    	Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
    	'
    	'OleDbDataAdapter1
    	'
    	Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
    	Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_FIN_PAYMENTS_IMPOUND_TOTAL", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_CASH", "PAYMENT_CASH"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK", "PAYMENT_CHECK"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD", "PAYMENT_CREDIT_CARD"), New System.Data.Common.DataColumnMapping("PAYMENT_DATE", "PAYMENT_DATE"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENT_TOTAL", "PAYMENT_TOTAL")})})
    	'
    	'OleDbSelectCommand1
    	'
    	Me.OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_C" & _
        "REDIT_CARD, PAYMENT_DATE, PAYMENT_TAX_PAID, PAYMENT_TOTAL FROM qry_FIN_PAYMENTS_I" & _
        "MPOUND_TOTAL"
    	Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
    	'
    	'OleDbDataAdapter2
    	'
    	Me.OleDbDataAdapter2.SelectCommand = Me.OleDbSelectCommand2
    	Me.OleDbDataAdapter2.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_IMPOUND_PRINT_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"), New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED"), New System.Data.Common.DataColumnMapping("REMOVE_STORAGE", "REMOVE_STORAGE"), New System.Data.Common.DataColumnMapping("RELEASE_DATE", "RELEASE_DATE"), New System.Data.Common.DataColumnMapping("AUCTION_DATE", "AUCTION_DATE"), New System.Data.Common.DataColumnMapping("NO_STORAGE_LIMIT", "NO_STORAGE_LIMIT"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_FLAT", "AGENCY_FLAT")})})
    	'
    	'OleDbSelectCommand2
    	'
    	Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
    	Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
    	'
    	'OleDbDataAdapter3
    	'
    	Me.OleDbDataAdapter3.SelectCommand = Me.OleDbCommand1
    	Me.OleDbDataAdapter3.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT")})})
    	'
    	'OleDbCommand1
    	'
    	Me.OleDbCommand1.CommandText = resources.GetString("OleDbCommand1.CommandText")
    	Me.OleDbCommand1.Connection = Me.OleDbConnection1
    	'
    	'DA_Lien_CA
    	'
    	Me.DA_Lien_CA.SelectCommand = Me.OleDbSelectCommand3
    	Me.DA_Lien_CA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_CA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CA_COURT_FILE_DATE", "CA_COURT_FILE_DATE"), New System.Data.Common.DataColumnMapping("CA_DMV_RECORD", "CA_DMV_RECORD"), New System.Data.Common.DataColumnMapping("CA_ID", "CA_ID"), New System.Data.Common.DataColumnMapping("CA_INF1126_PRINT", "CA_INF1126_PRINT"), New System.Data.Common.DataColumnMapping("CA_INF1126_RETURN", "CA_INF1126_RETURN"), New System.Data.Common.DataColumnMapping("CA_INVOICE_NUMBER", "CA_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_COURT", "CA_OPP_CLEAR_COURT"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_CVC22851", "CA_OPP_CLEAR_CVC22851"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_DATE", "CA_OPP_CLEAR_DATE"), New System.Data.Common.DataColumnMapping("CA_OPP_CLEAR_RELEASE", "CA_OPP_CLEAR_RELEASE"), New System.Data.Common.DataColumnMapping("CA_OPPOSITION", "CA_OPPOSITION"), New System.Data.Common.DataColumnMapping("CA_OPPOSITION_DATE", "CA_OPPOSITION_DATE"), New System.Data.Common.DataColumnMapping("CA_REG6xx_PRINT", "CA_REG6xx_PRINT"), New System.Data.Common.DataColumnMapping("CA_STOP", "CA_STOP"), New System.Data.Common.DataColumnMapping("CA_STOP_CLEARED", "CA_STOP_CLEARED")})})
    	'
    	'OleDbSelectCommand3
    	'
    	Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
    	Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
    	'
    	'pnlBase1
    	'
    	Me.pnlBase1.Controls.Add(Me.GroupBox1)
    	Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Top
    	Me.pnlBase1.Location = New System.Drawing.Point(0, 0)
    	Me.pnlBase1.Name = "pnlBase1"
    	Me.pnlBase1.Size = New System.Drawing.Size(672, 360)
    	Me.pnlBase1.TabIndex = 6
    	'
    	'DA_tbl_LIEN_IN
    	'
    	Me.DA_tbl_LIEN_IN.DeleteCommand = Me.OleDbDeleteCommand1
    	Me.DA_tbl_LIEN_IN.InsertCommand = Me.OleDbInsertCommand1
    	Me.DA_tbl_LIEN_IN.SelectCommand = Me.OleDbSelectCommand4
    	Me.DA_tbl_LIEN_IN.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_IN", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IN_AUCTION_NOTIFY_DATE", "IN_AUCTION_NOTIFY_DATE"), New System.Data.Common.DataColumnMapping("IN_BMV_OWNER_INFO_DATE", "IN_BMV_OWNER_INFO_DATE"), New System.Data.Common.DataColumnMapping("IN_BMV_RESPONSE_DATE", "IN_BMV_RESPONSE_DATE"), New System.Data.Common.DataColumnMapping("IN_ID", "IN_ID"), New System.Data.Common.DataColumnMapping("IN_INVOICE_NUMBER", "IN_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("IN_OWNER_NOTIFY_DATE", "IN_OWNER_NOTIFY_DATE")})})
    	Me.DA_tbl_LIEN_IN.UpdateCommand = Me.OleDbUpdateCommand1
    	'
    	'OleDbDeleteCommand1
    	'
    	Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_LIEN_IN WHERE (IN_ID = ?)"
    	Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
    	Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_IN_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IN_ID", System.Data.DataRowVersion.Original, Nothing)})
    	'
    	'OleDbInsertCommand1
    	'
    	Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_LIEN_IN(IN_AUCTION_NOTIFY_DATE, IN_BMV_OWNER_INFO_DATE, IN_BMV_RE" & _
        "SPONSE_DATE, IN_INVOICE_NUMBER, IN_OWNER_NOTIFY_DATE) VALUES (?, ?, ?, ?, ?)"
    	Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
    	Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IN_AUCTION_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_AUCTION_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_OWNER_INFO_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_OWNER_INFO_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_RESPONSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_RESPONSE_DATE"), New System.Data.OleDb.OleDbParameter("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IN_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IN_OWNER_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_OWNER_NOTIFY_DATE")})
    	'
    	'OleDbSelectCommand4
    	'
    	Me.OleDbSelectCommand4.CommandText = "SELECT IN_AUCTION_NOTIFY_DATE, IN_BMV_OWNER_INFO_DATE, IN_BMV_RESPONSE_DATE, IN_I" & _
        "D, IN_INVOICE_NUMBER, IN_OWNER_NOTIFY_DATE FROM tbl_LIEN_IN"
    	Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
    	'
    	'OleDbUpdateCommand1
    	'
    	Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_LIEN_IN SET IN_AUCTION_NOTIFY_DATE = ?, IN_BMV_OWNER_INFO_DATE = ?, IN_" & _
        "BMV_RESPONSE_DATE = ?, IN_INVOICE_NUMBER = ?, IN_OWNER_NOTIFY_DATE = ? WHERE (IN_" & _
        "ID = ?)"
    	Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
    	Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IN_AUCTION_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_AUCTION_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_OWNER_INFO_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_OWNER_INFO_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_RESPONSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_RESPONSE_DATE"), New System.Data.OleDb.OleDbParameter("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IN_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IN_OWNER_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_OWNER_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("Original_IN_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IN_ID", System.Data.DataRowVersion.Original, Nothing)})
    	'
    	'DS_tbl_PRINT_CONFIG1
    	'
    	Me.DS_tbl_PRINT_CONFIG1.DataSetName = "DS_tbl_PRINT_CONFIG"
    	Me.DS_tbl_PRINT_CONFIG1.Locale = New System.Globalization.CultureInfo("en-US")
    	Me.DS_tbl_PRINT_CONFIG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    	'
    	'DA_tbl_PRINT_CONFIG
    	'
    	Me.DA_tbl_PRINT_CONFIG.DeleteCommand = Me.OleDbDeleteCommand2
    	Me.DA_tbl_PRINT_CONFIG.InsertCommand = Me.OleDbInsertCommand2
    	Me.DA_tbl_PRINT_CONFIG.SelectCommand = Me.OleDbSelectCommand5
    	Me.DA_tbl_PRINT_CONFIG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_CONFIG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_DEFAULT_PRINTER", "PRINT_DEFAULT_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_DEFAULT_TRAY", "PRINT_DEFAULT_TRAY"), New System.Data.Common.DataColumnMapping("PRINT_ENV_PRINTER", "PRINT_ENV_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_ENV_TRAY", "PRINT_ENV_TRAY"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID"), New System.Data.Common.DataColumnMapping("PRINT_LABEL_PRINTER", "PRINT_LABEL_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_LABEL_TRAY", "PRINT_LABEL_TRAY")})})
    	Me.DA_tbl_PRINT_CONFIG.UpdateCommand = Me.OleDbUpdateCommand2
    	'
    	'OleDbDeleteCommand2
    	'
    	Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_PRINT_CONFIG WHERE (PRINT_ID = ?)"
    	Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
    	Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
    	'
    	'OleDbInsertCommand2
    	'
    	Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_PRINT_CONFIG(PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_" & _
        "PRINTER, PRINT_ENV_TRAY, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY) VALUES (?, ?, ?, " & _
        "?, ?, ?)"
    	Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
    	Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY")})
    	'
    	'OleDbSelectCommand5
    	'
    	Me.OleDbSelectCommand5.CommandText = "SELECT PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_PRINTER, PRINT_ENV_TRA" & _
        "Y, PRINT_ID, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY FROM tbl_PRINT_CONFIG"
    	Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
    	'
    	'OleDbUpdateCommand2
    	'
    	Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_PRINT_CONFIG SET PRINT_DEFAULT_PRINTER = ?, PRINT_DEFAULT_TRAY = ?, PRI" & _
        "NT_ENV_PRINTER = ?, PRINT_ENV_TRAY = ?, PRINT_LABEL_PRINTER = ?, PRINT_LABEL_TRAY" & _
        " = ? WHERE (PRINT_ID = ?)"
    	Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
    	Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
    	'
    	'OleDbSelectCommand6
    	'
    	Me.OleDbSelectCommand6.CommandText = "SELECT        VERSION_ID, VERSION_MAJOR, VERSION_DB, VERSION_BUILD, VERSION_4_16" & _
        "2_35" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_VERSIONS"
    	Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
    	'
    	'DA_tbl_VERSIONS
    	'
    	Me.DA_tbl_VERSIONS.SelectCommand = Me.OleDbSelectCommand6
    	Me.DA_tbl_VERSIONS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_VERSIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("VERSION_ID", "VERSION_ID"), New System.Data.Common.DataColumnMapping("VERSION_MAJOR", "VERSION_MAJOR"), New System.Data.Common.DataColumnMapping("VERSION_DB", "VERSION_DB"), New System.Data.Common.DataColumnMapping("VERSION_BUILD", "VERSION_BUILD"), New System.Data.Common.DataColumnMapping("VERSION_4_162_35", "VERSION_4_162_35")})})
    	'
    	'lblAgencyFlat
    	'
    	Me.lblAgencyFlat.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA.AGENCY_FLAT", True))
    	Me.lblAgencyFlat.Location = New System.Drawing.Point(20, 20)
    	Me.lblAgencyFlat.Name = "lblAgencyFlat"
    	Me.lblAgencyFlat.Size = New System.Drawing.Size(0, 0)
    	Me.lblAgencyFlat.TabIndex = 60
    	Me.lblAgencyFlat.Text = "Label6"
    	'
    	'FINIMPSales
    	'
    	Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    	Me.ClientSize = New System.Drawing.Size(672, 397)
    	Me.Controls.Add(Me.pnlBase1)
    	Me.Controls.Add(Me.btnClose)
    	Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    	Me.MaximizeBox = False
    	Me.MinimizeBox = False
    	Me.Name = "FINIMPSales"
    	Me.ShowInTaskbar = False
    	Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    	Me.Text = "Impound Sales Journal"
    	Me.ControlBox = False
    	Me.GroupBox1.ResumeLayout(False)
    	CType(Me.DS_IMP_Print_Data1, System.ComponentModel.ISupportInitialize).EndInit()
    	CType(Me.DS_Company_Info1, System.ComponentModel.ISupportInitialize).EndInit()
    	Me.GroupBox3.ResumeLayout(False)
    	CType(Me.DS_FIN_IMP_Income1, System.ComponentModel.ISupportInitialize).EndInit()
    	Me.GroupBox2.ResumeLayout(False)
    	CType(Me.DS_FIN_IMP_AR1, System.ComponentModel.ISupportInitialize).EndInit()
    	Me.pnlBase1.ResumeLayout(False)
    	CType(Me.DS_tbl_PRINT_CONFIG1, System.ComponentModel.ISupportInitialize).EndInit()
    	Me.ResumeLayout(False)

    End Sub

End Class
