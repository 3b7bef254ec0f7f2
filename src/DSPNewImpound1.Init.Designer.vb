Partial Class DSPNewImpound1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.DS_IMP_Invoice1 = New TowAdmin.DS_IMP_Invoice()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.btnAutoNumber = New System.Windows.Forms.Button()
        Me.lblIMPInvoiceNumber = New System.Windows.Forms.Label()
        Me.lblIMPAgencyHourlyRate = New System.Windows.Forms.Label()
        Me.lblIMPBillingName = New System.Windows.Forms.Label()
        Me.lblIMPCallNumber = New System.Windows.Forms.Label()
        Me.lblIMPComments = New System.Windows.Forms.Label()
        Me.lblIMPCompanyName = New System.Windows.Forms.Label()
        Me.lblIMPEmployeeName = New System.Windows.Forms.Label()
        Me.lblIMPImpoundEnd = New System.Windows.Forms.Label()
        Me.lblIMPImpoundLoc = New System.Windows.Forms.Label()
        Me.lblIMPImpoundLocCity = New System.Windows.Forms.Label()
        Me.lblIMPImpoundLocStAdd = New System.Windows.Forms.Label()
        Me.lblIMPImpoundLocState = New System.Windows.Forms.Label()
        Me.lblIMPImpoundLocZip = New System.Windows.Forms.Label()
        Me.lblIMPImpoundStart = New System.Windows.Forms.Label()
        Me.lblIMPPONumber = New System.Windows.Forms.Label()
        Me.lblIMPTaxRate = New System.Windows.Forms.Label()
        Me.lblIMPTruckNumber = New System.Windows.Forms.Label()
        Me.lblIMPVehicleBody = New System.Windows.Forms.Label()
        Me.lblIMPVehicleColor = New System.Windows.Forms.Label()
        Me.lblIMPVehicleDriverNumber = New System.Windows.Forms.Label()
        Me.lblIMPVehicleDriverState = New System.Windows.Forms.Label()
        Me.lblIMPVehicleLicenseNumber = New System.Windows.Forms.Label()
        Me.lblIMPVehicleLicenseState = New System.Windows.Forms.Label()
        Me.lblIMPVehicleLicenseType = New System.Windows.Forms.Label()
        Me.lblIMPVehicleLicenseYear = New System.Windows.Forms.Label()
        Me.lblIMPVehicleMake = New System.Windows.Forms.Label()
        Me.lblIMPVehicleModel = New System.Windows.Forms.Label()
        Me.lblIMPVehicleVIN = New System.Windows.Forms.Label()
        Me.lblIMPVehicleYear = New System.Windows.Forms.Label()
        Me.DS_DSP_New_Imp_Disp1 = New TowAdmin.DS_DSP_New_Imp_Disp()
        Me.lblDSPBaseRate = New System.Windows.Forms.Label()
        Me.lblDSPBillingName = New System.Windows.Forms.Label()
        Me.lblDSPCallNumber = New System.Windows.Forms.Label()
        Me.lblDSPComments = New System.Windows.Forms.Label()
        Me.lblDSPCompanyName = New System.Windows.Forms.Label()
        Me.lblDSPDropTimeActual = New System.Windows.Forms.Label()
        Me.lblDSPEmployeeCode = New System.Windows.Forms.Label()
        Me.lblDSPInvoiceNumber = New System.Windows.Forms.Label()
        Me.lblDSPPickupAddress = New System.Windows.Forms.Label()
        Me.lblDSPPickupCity = New System.Windows.Forms.Label()
        Me.lblDSPPickupLocation = New System.Windows.Forms.Label()
        Me.lblDSPPickupState = New System.Windows.Forms.Label()
        Me.lblDSPPickupTime = New System.Windows.Forms.Label()
        Me.lblDSPPickupZip = New System.Windows.Forms.Label()
        Me.lblDSPPONumber = New System.Windows.Forms.Label()
        Me.lblDSPTaxRate = New System.Windows.Forms.Label()
        Me.lblDSPTruckNumber = New System.Windows.Forms.Label()
        Me.lblDSPVehicleBody = New System.Windows.Forms.Label()
        Me.lblDSPVehicleColor = New System.Windows.Forms.Label()
        Me.lblDSPVehicleDriverNumber = New System.Windows.Forms.Label()
        Me.lblDSPVehicleDriverState = New System.Windows.Forms.Label()
        Me.lblDSPVehicleLicenseNumber = New System.Windows.Forms.Label()
        Me.lblDSPVehicleLicenseState = New System.Windows.Forms.Label()
        Me.lblDSPVehicleLicenseType = New System.Windows.Forms.Label()
        Me.lblDSPVehicleLicenseYear = New System.Windows.Forms.Label()
        Me.lblDSPVehicleMake = New System.Windows.Forms.Label()
        Me.lblDSPVehicleModel = New System.Windows.Forms.Label()
        Me.lblDSPVehicleVIN = New System.Windows.Forms.Label()
        Me.lblDSPVehicleYear = New System.Windows.Forms.Label()
        Me.lblDSPDispatchComplete = New System.Windows.Forms.Label()
        Me.lblDSPQueueCurrent = New System.Windows.Forms.Label()
        Me.lblDSPQueueNew = New System.Windows.Forms.Label()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DS_DSP_New_Impound1 = New TowAdmin.DS_DSP_New_Impound()
        Me.lblDSPDropRate = New System.Windows.Forms.Label()
        Me.lblDSPDropDist = New System.Windows.Forms.Label()
        Me.lblDSPPickupRate = New System.Windows.Forms.Label()
        Me.lblDSPPickupDist = New System.Windows.Forms.Label()
        Me.lblIMPDropRate = New System.Windows.Forms.Label()
        Me.lblIMPDropDist = New System.Windows.Forms.Label()
        Me.lblIMPPickupRate = New System.Windows.Forms.Label()
        Me.lblIMPPickupDist = New System.Windows.Forms.Label()
        Me.DA_tbl_LIEN_CA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_LIEN_CA1 = New TowAdmin.DS_tbl_LIEN_CA()
        Me.CAlblData_InvoiceNumber = New System.Windows.Forms.Label()
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2 = New TowAdmin.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER()
        Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1 = New TowAdmin.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER()
        Me.DA_tbl_IMPOUNDS_max_INVOICE_NUMBER = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH()
        Me.DA_tbl_LIEN_IN = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_LIEN_IN1 = New TowAdmin.DS_tbl_LIEN_IN()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.lblAutoType = New System.Windows.Forms.Label()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand23 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECLOG1 = New TowAdmin.DS_tbl_SECLOG()
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        CType(Me.DS_IMP_Invoice1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_DSP_New_Imp_Disp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_DSP_New_Impound1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand3
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand3
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand3
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand3
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Text = "Impound Invoice Number"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 110)
        '
        'txtInvoiceNumber
        '
        Me.txtInvoiceNumber.Location = New System.Drawing.Point(8, 20)
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Size = New System.Drawing.Size(180, 24)
        '
        'DS_IMP_Invoice1
        '
        Me.DS_IMP_Invoice1.DataSetName = "DS_IMP_Invoice"
        Me.DS_IMP_Invoice1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(194, 20)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(180, 24)
        Me.btnCancel.Text = "btnCancel"
        Me.btnCancel.Text = "Cancel"
        '
        'btnAddNew
        '
        Me.btnAddNew.Location = New System.Drawing.Point(380, 20)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(180, 24)
        Me.btnAddNew.Text = "btnAddNew"
        Me.btnAddNew.Text = "Add New"
        '
        'btnAutoNumber
        '
        Me.btnAutoNumber.Location = New System.Drawing.Point(566, 20)
        Me.btnAutoNumber.Name = "btnAutoNumber"
        Me.btnAutoNumber.Size = New System.Drawing.Size(180, 24)
        Me.btnAutoNumber.Text = "btnAutoNumber"
        Me.btnAutoNumber.Text = "Auto Number"
        '
        'lblIMPInvoiceNumber
        '
        Me.lblIMPInvoiceNumber.Location = New System.Drawing.Point(8, 124)
        Me.lblIMPInvoiceNumber.Name = "lblIMPInvoiceNumber"
        Me.lblIMPInvoiceNumber.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPInvoiceNumber.Visible = False
        '
        'lblIMPAgencyHourlyRate
        '
        Me.lblIMPAgencyHourlyRate.Location = New System.Drawing.Point(194, 124)
        Me.lblIMPAgencyHourlyRate.Name = "lblIMPAgencyHourlyRate"
        Me.lblIMPAgencyHourlyRate.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPAgencyHourlyRate.Visible = False
        '
        'lblIMPBillingName
        '
        Me.lblIMPBillingName.Location = New System.Drawing.Point(380, 124)
        Me.lblIMPBillingName.Name = "lblIMPBillingName"
        Me.lblIMPBillingName.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPBillingName.Visible = False
        '
        'lblIMPCallNumber
        '
        Me.lblIMPCallNumber.Location = New System.Drawing.Point(566, 124)
        Me.lblIMPCallNumber.Name = "lblIMPCallNumber"
        Me.lblIMPCallNumber.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPCallNumber.Visible = False
        '
        'lblIMPComments
        '
        Me.lblIMPComments.Location = New System.Drawing.Point(8, 152)
        Me.lblIMPComments.Name = "lblIMPComments"
        Me.lblIMPComments.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPComments.Visible = False
        '
        'lblIMPCompanyName
        '
        Me.lblIMPCompanyName.Location = New System.Drawing.Point(194, 152)
        Me.lblIMPCompanyName.Name = "lblIMPCompanyName"
        Me.lblIMPCompanyName.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPCompanyName.Visible = False
        '
        'lblIMPEmployeeName
        '
        Me.lblIMPEmployeeName.Location = New System.Drawing.Point(380, 152)
        Me.lblIMPEmployeeName.Name = "lblIMPEmployeeName"
        Me.lblIMPEmployeeName.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPEmployeeName.Visible = False
        '
        'lblIMPImpoundEnd
        '
        Me.lblIMPImpoundEnd.Location = New System.Drawing.Point(566, 152)
        Me.lblIMPImpoundEnd.Name = "lblIMPImpoundEnd"
        Me.lblIMPImpoundEnd.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPImpoundEnd.Visible = False
        '
        'lblIMPImpoundLoc
        '
        Me.lblIMPImpoundLoc.Location = New System.Drawing.Point(8, 180)
        Me.lblIMPImpoundLoc.Name = "lblIMPImpoundLoc"
        Me.lblIMPImpoundLoc.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPImpoundLoc.Visible = False
        '
        'lblIMPImpoundLocCity
        '
        Me.lblIMPImpoundLocCity.Location = New System.Drawing.Point(194, 180)
        Me.lblIMPImpoundLocCity.Name = "lblIMPImpoundLocCity"
        Me.lblIMPImpoundLocCity.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPImpoundLocCity.Visible = False
        '
        'lblIMPImpoundLocStAdd
        '
        Me.lblIMPImpoundLocStAdd.Location = New System.Drawing.Point(380, 180)
        Me.lblIMPImpoundLocStAdd.Name = "lblIMPImpoundLocStAdd"
        Me.lblIMPImpoundLocStAdd.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPImpoundLocStAdd.Visible = False
        '
        'lblIMPImpoundLocState
        '
        Me.lblIMPImpoundLocState.Location = New System.Drawing.Point(566, 180)
        Me.lblIMPImpoundLocState.Name = "lblIMPImpoundLocState"
        Me.lblIMPImpoundLocState.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPImpoundLocState.Visible = False
        '
        'lblIMPImpoundLocZip
        '
        Me.lblIMPImpoundLocZip.Location = New System.Drawing.Point(8, 208)
        Me.lblIMPImpoundLocZip.Name = "lblIMPImpoundLocZip"
        Me.lblIMPImpoundLocZip.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPImpoundLocZip.Visible = False
        '
        'lblIMPImpoundStart
        '
        Me.lblIMPImpoundStart.Location = New System.Drawing.Point(194, 208)
        Me.lblIMPImpoundStart.Name = "lblIMPImpoundStart"
        Me.lblIMPImpoundStart.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPImpoundStart.Visible = False
        '
        'lblIMPPONumber
        '
        Me.lblIMPPONumber.Location = New System.Drawing.Point(380, 208)
        Me.lblIMPPONumber.Name = "lblIMPPONumber"
        Me.lblIMPPONumber.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPPONumber.Visible = False
        '
        'lblIMPTaxRate
        '
        Me.lblIMPTaxRate.Location = New System.Drawing.Point(566, 208)
        Me.lblIMPTaxRate.Name = "lblIMPTaxRate"
        Me.lblIMPTaxRate.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPTaxRate.Visible = False
        '
        'lblIMPTruckNumber
        '
        Me.lblIMPTruckNumber.Location = New System.Drawing.Point(8, 236)
        Me.lblIMPTruckNumber.Name = "lblIMPTruckNumber"
        Me.lblIMPTruckNumber.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPTruckNumber.Visible = False
        '
        'lblIMPVehicleBody
        '
        Me.lblIMPVehicleBody.Location = New System.Drawing.Point(194, 236)
        Me.lblIMPVehicleBody.Name = "lblIMPVehicleBody"
        Me.lblIMPVehicleBody.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPVehicleBody.Visible = False
        '
        'lblIMPVehicleColor
        '
        Me.lblIMPVehicleColor.Location = New System.Drawing.Point(380, 236)
        Me.lblIMPVehicleColor.Name = "lblIMPVehicleColor"
        Me.lblIMPVehicleColor.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPVehicleColor.Visible = False
        '
        'lblIMPVehicleDriverNumber
        '
        Me.lblIMPVehicleDriverNumber.Location = New System.Drawing.Point(566, 236)
        Me.lblIMPVehicleDriverNumber.Name = "lblIMPVehicleDriverNumber"
        Me.lblIMPVehicleDriverNumber.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPVehicleDriverNumber.Visible = False
        '
        'lblIMPVehicleDriverState
        '
        Me.lblIMPVehicleDriverState.Location = New System.Drawing.Point(8, 264)
        Me.lblIMPVehicleDriverState.Name = "lblIMPVehicleDriverState"
        Me.lblIMPVehicleDriverState.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPVehicleDriverState.Visible = False
        '
        'lblIMPVehicleLicenseNumber
        '
        Me.lblIMPVehicleLicenseNumber.Location = New System.Drawing.Point(194, 264)
        Me.lblIMPVehicleLicenseNumber.Name = "lblIMPVehicleLicenseNumber"
        Me.lblIMPVehicleLicenseNumber.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPVehicleLicenseNumber.Visible = False
        '
        'lblIMPVehicleLicenseState
        '
        Me.lblIMPVehicleLicenseState.Location = New System.Drawing.Point(380, 264)
        Me.lblIMPVehicleLicenseState.Name = "lblIMPVehicleLicenseState"
        Me.lblIMPVehicleLicenseState.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPVehicleLicenseState.Visible = False
        '
        'lblIMPVehicleLicenseType
        '
        Me.lblIMPVehicleLicenseType.Location = New System.Drawing.Point(566, 264)
        Me.lblIMPVehicleLicenseType.Name = "lblIMPVehicleLicenseType"
        Me.lblIMPVehicleLicenseType.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPVehicleLicenseType.Visible = False
        '
        'lblIMPVehicleLicenseYear
        '
        Me.lblIMPVehicleLicenseYear.Location = New System.Drawing.Point(8, 292)
        Me.lblIMPVehicleLicenseYear.Name = "lblIMPVehicleLicenseYear"
        Me.lblIMPVehicleLicenseYear.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPVehicleLicenseYear.Visible = False
        '
        'lblIMPVehicleMake
        '
        Me.lblIMPVehicleMake.Location = New System.Drawing.Point(194, 292)
        Me.lblIMPVehicleMake.Name = "lblIMPVehicleMake"
        Me.lblIMPVehicleMake.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPVehicleMake.Visible = False
        '
        'lblIMPVehicleModel
        '
        Me.lblIMPVehicleModel.Location = New System.Drawing.Point(380, 292)
        Me.lblIMPVehicleModel.Name = "lblIMPVehicleModel"
        Me.lblIMPVehicleModel.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPVehicleModel.Visible = False
        '
        'lblIMPVehicleVIN
        '
        Me.lblIMPVehicleVIN.Location = New System.Drawing.Point(566, 292)
        Me.lblIMPVehicleVIN.Name = "lblIMPVehicleVIN"
        Me.lblIMPVehicleVIN.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPVehicleVIN.Visible = False
        '
        'lblIMPVehicleYear
        '
        Me.lblIMPVehicleYear.Location = New System.Drawing.Point(8, 320)
        Me.lblIMPVehicleYear.Name = "lblIMPVehicleYear"
        Me.lblIMPVehicleYear.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPVehicleYear.Visible = False
        '
        'DS_DSP_New_Imp_Disp1
        '
        Me.DS_DSP_New_Imp_Disp1.DataSetName = "DS_DSP_New_Imp_Disp"
        Me.DS_DSP_New_Imp_Disp1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'lblDSPBaseRate
        '
        Me.lblDSPBaseRate.Location = New System.Drawing.Point(194, 320)
        Me.lblDSPBaseRate.Name = "lblDSPBaseRate"
        Me.lblDSPBaseRate.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPBaseRate.Visible = False
        '
        'lblDSPBillingName
        '
        Me.lblDSPBillingName.Location = New System.Drawing.Point(380, 320)
        Me.lblDSPBillingName.Name = "lblDSPBillingName"
        Me.lblDSPBillingName.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPBillingName.Visible = False
        '
        'lblDSPCallNumber
        '
        Me.lblDSPCallNumber.Location = New System.Drawing.Point(566, 320)
        Me.lblDSPCallNumber.Name = "lblDSPCallNumber"
        Me.lblDSPCallNumber.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPCallNumber.Visible = False
        '
        'lblDSPComments
        '
        Me.lblDSPComments.Location = New System.Drawing.Point(8, 348)
        Me.lblDSPComments.Name = "lblDSPComments"
        Me.lblDSPComments.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPComments.Visible = False
        '
        'lblDSPCompanyName
        '
        Me.lblDSPCompanyName.Location = New System.Drawing.Point(194, 348)
        Me.lblDSPCompanyName.Name = "lblDSPCompanyName"
        Me.lblDSPCompanyName.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPCompanyName.Visible = False
        '
        'lblDSPDropTimeActual
        '
        Me.lblDSPDropTimeActual.Location = New System.Drawing.Point(380, 348)
        Me.lblDSPDropTimeActual.Name = "lblDSPDropTimeActual"
        Me.lblDSPDropTimeActual.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPDropTimeActual.Visible = False
        '
        'lblDSPEmployeeCode
        '
        Me.lblDSPEmployeeCode.Location = New System.Drawing.Point(566, 348)
        Me.lblDSPEmployeeCode.Name = "lblDSPEmployeeCode"
        Me.lblDSPEmployeeCode.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPEmployeeCode.Visible = False
        '
        'lblDSPInvoiceNumber
        '
        Me.lblDSPInvoiceNumber.Location = New System.Drawing.Point(8, 376)
        Me.lblDSPInvoiceNumber.Name = "lblDSPInvoiceNumber"
        Me.lblDSPInvoiceNumber.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPInvoiceNumber.Visible = False
        '
        'lblDSPPickupAddress
        '
        Me.lblDSPPickupAddress.Location = New System.Drawing.Point(194, 376)
        Me.lblDSPPickupAddress.Name = "lblDSPPickupAddress"
        Me.lblDSPPickupAddress.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPPickupAddress.Visible = False
        '
        'lblDSPPickupCity
        '
        Me.lblDSPPickupCity.Location = New System.Drawing.Point(380, 376)
        Me.lblDSPPickupCity.Name = "lblDSPPickupCity"
        Me.lblDSPPickupCity.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPPickupCity.Visible = False
        '
        'lblDSPPickupLocation
        '
        Me.lblDSPPickupLocation.Location = New System.Drawing.Point(566, 376)
        Me.lblDSPPickupLocation.Name = "lblDSPPickupLocation"
        Me.lblDSPPickupLocation.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPPickupLocation.Visible = False
        '
        'lblDSPPickupState
        '
        Me.lblDSPPickupState.Location = New System.Drawing.Point(8, 404)
        Me.lblDSPPickupState.Name = "lblDSPPickupState"
        Me.lblDSPPickupState.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPPickupState.Visible = False
        '
        'lblDSPPickupTime
        '
        Me.lblDSPPickupTime.Location = New System.Drawing.Point(194, 404)
        Me.lblDSPPickupTime.Name = "lblDSPPickupTime"
        Me.lblDSPPickupTime.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPPickupTime.Visible = False
        '
        'lblDSPPickupZip
        '
        Me.lblDSPPickupZip.Location = New System.Drawing.Point(380, 404)
        Me.lblDSPPickupZip.Name = "lblDSPPickupZip"
        Me.lblDSPPickupZip.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPPickupZip.Visible = False
        '
        'lblDSPPONumber
        '
        Me.lblDSPPONumber.Location = New System.Drawing.Point(566, 404)
        Me.lblDSPPONumber.Name = "lblDSPPONumber"
        Me.lblDSPPONumber.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPPONumber.Visible = False
        '
        'lblDSPTaxRate
        '
        Me.lblDSPTaxRate.Location = New System.Drawing.Point(8, 432)
        Me.lblDSPTaxRate.Name = "lblDSPTaxRate"
        Me.lblDSPTaxRate.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPTaxRate.Visible = False
        '
        'lblDSPTruckNumber
        '
        Me.lblDSPTruckNumber.Location = New System.Drawing.Point(194, 432)
        Me.lblDSPTruckNumber.Name = "lblDSPTruckNumber"
        Me.lblDSPTruckNumber.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPTruckNumber.Visible = False
        '
        'lblDSPVehicleBody
        '
        Me.lblDSPVehicleBody.Location = New System.Drawing.Point(380, 432)
        Me.lblDSPVehicleBody.Name = "lblDSPVehicleBody"
        Me.lblDSPVehicleBody.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPVehicleBody.Visible = False
        '
        'lblDSPVehicleColor
        '
        Me.lblDSPVehicleColor.Location = New System.Drawing.Point(566, 432)
        Me.lblDSPVehicleColor.Name = "lblDSPVehicleColor"
        Me.lblDSPVehicleColor.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPVehicleColor.Visible = False
        '
        'lblDSPVehicleDriverNumber
        '
        Me.lblDSPVehicleDriverNumber.Location = New System.Drawing.Point(8, 460)
        Me.lblDSPVehicleDriverNumber.Name = "lblDSPVehicleDriverNumber"
        Me.lblDSPVehicleDriverNumber.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPVehicleDriverNumber.Visible = False
        '
        'lblDSPVehicleDriverState
        '
        Me.lblDSPVehicleDriverState.Location = New System.Drawing.Point(194, 460)
        Me.lblDSPVehicleDriverState.Name = "lblDSPVehicleDriverState"
        Me.lblDSPVehicleDriverState.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPVehicleDriverState.Visible = False
        '
        'lblDSPVehicleLicenseNumber
        '
        Me.lblDSPVehicleLicenseNumber.Location = New System.Drawing.Point(380, 460)
        Me.lblDSPVehicleLicenseNumber.Name = "lblDSPVehicleLicenseNumber"
        Me.lblDSPVehicleLicenseNumber.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPVehicleLicenseNumber.Visible = False
        '
        'lblDSPVehicleLicenseState
        '
        Me.lblDSPVehicleLicenseState.Location = New System.Drawing.Point(566, 460)
        Me.lblDSPVehicleLicenseState.Name = "lblDSPVehicleLicenseState"
        Me.lblDSPVehicleLicenseState.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPVehicleLicenseState.Visible = False
        '
        'lblDSPVehicleLicenseType
        '
        Me.lblDSPVehicleLicenseType.Location = New System.Drawing.Point(8, 488)
        Me.lblDSPVehicleLicenseType.Name = "lblDSPVehicleLicenseType"
        Me.lblDSPVehicleLicenseType.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPVehicleLicenseType.Visible = False
        '
        'lblDSPVehicleLicenseYear
        '
        Me.lblDSPVehicleLicenseYear.Location = New System.Drawing.Point(194, 488)
        Me.lblDSPVehicleLicenseYear.Name = "lblDSPVehicleLicenseYear"
        Me.lblDSPVehicleLicenseYear.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPVehicleLicenseYear.Visible = False
        '
        'lblDSPVehicleMake
        '
        Me.lblDSPVehicleMake.Location = New System.Drawing.Point(380, 488)
        Me.lblDSPVehicleMake.Name = "lblDSPVehicleMake"
        Me.lblDSPVehicleMake.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPVehicleMake.Visible = False
        '
        'lblDSPVehicleModel
        '
        Me.lblDSPVehicleModel.Location = New System.Drawing.Point(566, 488)
        Me.lblDSPVehicleModel.Name = "lblDSPVehicleModel"
        Me.lblDSPVehicleModel.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPVehicleModel.Visible = False
        '
        'lblDSPVehicleVIN
        '
        Me.lblDSPVehicleVIN.Location = New System.Drawing.Point(8, 516)
        Me.lblDSPVehicleVIN.Name = "lblDSPVehicleVIN"
        Me.lblDSPVehicleVIN.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPVehicleVIN.Visible = False
        '
        'lblDSPVehicleYear
        '
        Me.lblDSPVehicleYear.Location = New System.Drawing.Point(194, 516)
        Me.lblDSPVehicleYear.Name = "lblDSPVehicleYear"
        Me.lblDSPVehicleYear.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPVehicleYear.Visible = False
        '
        'lblDSPDispatchComplete
        '
        Me.lblDSPDispatchComplete.Location = New System.Drawing.Point(380, 516)
        Me.lblDSPDispatchComplete.Name = "lblDSPDispatchComplete"
        Me.lblDSPDispatchComplete.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPDispatchComplete.Visible = False
        '
        'lblDSPQueueCurrent
        '
        Me.lblDSPQueueCurrent.Location = New System.Drawing.Point(566, 516)
        Me.lblDSPQueueCurrent.Name = "lblDSPQueueCurrent"
        Me.lblDSPQueueCurrent.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPQueueCurrent.Visible = False
        '
        'lblDSPQueueNew
        '
        Me.lblDSPQueueNew.Location = New System.Drawing.Point(8, 544)
        Me.lblDSPQueueNew.Name = "lblDSPQueueNew"
        Me.lblDSPQueueNew.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPQueueNew.Visible = False
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand1.CommandText = "SELECT BASE_RATE, BILLING_NAME, CALL_NUMBER, CALL_TIME, COMMENTS, COMPANY_NAME, CONTACT_NAME, CONTACT_PHONE, CURRENT_STATUS, DISPATCH_COMPLETE, DROP_ADDRESS, DROP_CITY, DROP_DISTANCE, DROP_LOCATION, DROP_RATE, DROP_STATE, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, DROP_ZIP, EMPLOYEE_CODE, ESTIMATED_TRANSIT_TIME, EXTRA_MILES, EXTRA_MILES_RATE, INVOICE_NUMBER, PICKUP_ADDRESS, PICKUP_CITY, PICKUP_DISTANCE, PICKUP_LOCATION, PICKUP_RATE, PICKUP_STATE, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_REQUESTED, PICKUP_ZIP, PO_NUMBER, QUEUE_ORDER_CURRENT, QUEUE_ORDER_NEW, TAX_RATE, TOTAL_DISTANCE, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICLE_DRIVER_STATE, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VEHICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YEAR, ACCT_REFERENCE, DEPT_RECORD, PD_CODE, REASON_CODE, ZONE_NUMBER, ODOMETER_END, ODOMETER_START, DISPATCH_LAST_UPDATED, TDCOM_CALL_ID, TDCOM_LOGISTICS_ID FROM tbl_DISPATCH"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_DISPATCH(BASE_RATE, BILLING_NAME, CALL_NUMBER, CALL_TIME, COMMENTS, COMPANY_NAME, CONTACT_NAME, CONTACT_PHONE, CURRENT_STATUS, DISPATCH_COMPLETE, DROP_ADDRESS, DROP_CITY, DROP_DISTANCE, DROP_LOCATION, DROP_RATE, DROP_STATE, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, DROP_ZIP, EMPLOYEE_CODE, ESTIMATED_TRANSIT_TIME, EXTRA_MILES, EXTRA_MILES_RATE, INVOICE_NUMBER, PICKUP_ADDRESS, PICKUP_CITY, PICKUP_DISTANCE, PICKUP_LOCATION, PICKUP_RATE, PICKUP_STATE, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_REQUESTED, PICKUP_ZIP, PO_NUMBER, QUEUE_ORDER_CURRENT, QUEUE_ORDER_NEW, TAX_RATE, TOTAL_DISTANCE, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICLE_DRIVER_STATE, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VEHICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YEAR, ACCT_REFERENCE, DEPT_RECORD, PD_CODE, REASON_CODE, ZONE_NUMBER, ODOMETER_END, ODOMETER_START, DISPATCH_LAST_UPDATED, TDCOM_CALL_ID, TDCOM_LOGISTICS_ID) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.[Date], 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "DROP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "DROP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "ESTIMATED_TRANSIT_TIME", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "EXTRA_MILES", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "EXTRA_MILES_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "PICKUP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PICKUP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_CURRENT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_NEW", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TOTAL_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_END", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_START", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DISPATCH_LAST_UPDATED", System.Data.OleDb.OleDbType.[Date], 0, "DISPATCH_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("TDCOM_CALL_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_CALL_ID"), New System.Data.OleDb.OleDbParameter("TDCOM_LOGISTICS_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_LOGISTICS_ID")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_DISPATCH SET BASE_RATE = ?, BILLING_NAME = ?, CALL_NUMBER = ?, CALL_TIME = ?, COMMENTS = ?, COMPANY_NAME = ?, CONTACT_NAME = ?, CONTACT_PHONE = ?, CURRENT_STATUS = ?, DISPATCH_COMPLETE = ?, DROP_ADDRESS = ?, DROP_CITY = ?, DROP_DISTANCE = ?, DROP_LOCATION = ?, DROP_RATE = ?, DROP_STATE = ?, DROP_TIME_ACTUAL = ?, DROP_TIME_ESTIMATED = ?, DROP_ZIP = ?, EMPLOYEE_CODE = ?, ESTIMATED_TRANSIT_TIME = ?, EXTRA_MILES = ?, EXTRA_MILES_RATE = ?, INVOICE_NUMBER = ?, PICKUP_ADDRESS = ?, PICKUP_CITY = ?, PICKUP_DISTANCE = ?, PICKUP_LOCATION = ?, PICKUP_RATE = ?, PICKUP_STATE = ?, PICKUP_TIME_ACTUAL = ?, PICKUP_TIME_ESTIMATED = ?, PICKUP_TIME_REQUESTED = ?, PICKUP_ZIP = ?, PO_NUMBER = ?, QUEUE_ORDER_CURRENT = ?, QUEUE_ORDER_NEW = ?, TAX_RATE = ?, TOTAL_DISTANCE = ?, TRUCK_NUMBER = ?, VEHICLE_BODY = ?, VEHICLE_COLOR = ?, VEHICLE_DRIVER_NUMBER = ?, VEHICLE_DRIVER_STATE = ?, VEHICLE_LICENSE_NUMBER = ?, VEHICLE_LICENSE_STATE = ?, VEHICLE_LICENSE_TYPE = ?, VEHICLE_LICENSE_YEAR = ?, VEHICLE_MAKE = ?, VEHICLE_MODEL = ?, VEHICLE_VIN = ?, VEHICLE_YEAR = ?, ACCT_REFERENCE = ?, DEPT_RECORD = ?, PD_CODE = ?, REASON_CODE = ?, ZONE_NUMBER = ?, ODOMETER_END = ?, ODOMETER_START = ?, DISPATCH_LAST_UPDATED = ?, TDCOM_CALL_ID = ?, TDCOM_LOGISTICS_ID = ? WHERE (CALL_NUMBER = ?)"
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.[Date], 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "DROP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "DROP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "ESTIMATED_TRANSIT_TIME", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "EXTRA_MILES", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "EXTRA_MILES_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "PICKUP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PICKUP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_CURRENT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_NEW", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TOTAL_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_END", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_START", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DISPATCH_LAST_UPDATED", System.Data.OleDb.OleDbType.[Date], 0, "DISPATCH_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("TDCOM_CALL_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_CALL_ID"), New System.Data.OleDb.OleDbParameter("TDCOM_LOGISTICS_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_LOGISTICS_ID"), New System.Data.OleDb.OleDbParameter("Original_CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_DISPATCH" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (CALL_NUMBER = ?)"
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbConnection1
        '
        '
        'DS_DSP_New_Impound1
        '
        Me.DS_DSP_New_Impound1.DataSetName = "DS_DSP_New_Impound"
        Me.DS_DSP_New_Impound1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'lblDSPDropRate
        '
        Me.lblDSPDropRate.Location = New System.Drawing.Point(194, 544)
        Me.lblDSPDropRate.Name = "lblDSPDropRate"
        Me.lblDSPDropRate.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPDropRate.Visible = False
        '
        'lblDSPDropDist
        '
        Me.lblDSPDropDist.Location = New System.Drawing.Point(380, 544)
        Me.lblDSPDropDist.Name = "lblDSPDropDist"
        Me.lblDSPDropDist.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPDropDist.Visible = False
        '
        'lblDSPPickupRate
        '
        Me.lblDSPPickupRate.Location = New System.Drawing.Point(566, 544)
        Me.lblDSPPickupRate.Name = "lblDSPPickupRate"
        Me.lblDSPPickupRate.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPPickupRate.Visible = False
        '
        'lblDSPPickupDist
        '
        Me.lblDSPPickupDist.Location = New System.Drawing.Point(8, 572)
        Me.lblDSPPickupDist.Name = "lblDSPPickupDist"
        Me.lblDSPPickupDist.Size = New System.Drawing.Size(180, 24)
        Me.lblDSPPickupDist.Visible = False
        '
        'lblIMPDropRate
        '
        Me.lblIMPDropRate.Location = New System.Drawing.Point(194, 572)
        Me.lblIMPDropRate.Name = "lblIMPDropRate"
        Me.lblIMPDropRate.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPDropRate.Visible = False
        '
        'lblIMPDropDist
        '
        Me.lblIMPDropDist.Location = New System.Drawing.Point(380, 572)
        Me.lblIMPDropDist.Name = "lblIMPDropDist"
        Me.lblIMPDropDist.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPDropDist.Visible = False
        '
        'lblIMPPickupRate
        '
        Me.lblIMPPickupRate.Location = New System.Drawing.Point(566, 572)
        Me.lblIMPPickupRate.Name = "lblIMPPickupRate"
        Me.lblIMPPickupRate.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPPickupRate.Visible = False
        '
        'lblIMPPickupDist
        '
        Me.lblIMPPickupDist.Location = New System.Drawing.Point(8, 600)
        Me.lblIMPPickupDist.Name = "lblIMPPickupDist"
        Me.lblIMPPickupDist.Size = New System.Drawing.Size(180, 24)
        Me.lblIMPPickupDist.Visible = False
        '
        'DA_tbl_LIEN_CA
        '
        Me.DA_tbl_LIEN_CA.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_tbl_LIEN_CA.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_tbl_LIEN_CA.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_LIEN_CA.UpdateCommand = Me.OleDbUpdateCommand4
        Me.DA_tbl_LIEN_CA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_CA")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand4.CommandText = "SELECT CA_ADVERTISE_DATE, CA_COURT_ACTION_FILED, CA_COURT_FILE_DATE, CA_DMV_RECORD, CA_ID, CA_INF112" &
        "6_PRINT, CA_INF1126_RETURN, CA_INVOICE_NUMBER, CA_LIEN_SALE_APPROVED, CA_LSA_DATE, CA_LSU_CONTACTED," &
        " CA_OPPOSITION, CA_OPPOSITION_CLEARED, CA_OPPOSITION_DATE, CA_OPP_CLEAR_COURT, CA_OPP_CLEAR_CVC22851" &
        ", CA_OPP_CLEAR_DATE, CA_OPP_CLEAR_RELEASE, CA_OPP_REQUEST_LS, CA_OPP_REQUEST_LS_DATE, CA_REG6xx_PRIN" &
        "T, CA_STOP, CA_STOP_CLEARED FROM tbl_LIEN_CA"
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tbl_LIEN_CA(CA_ADVERTISE_DATE, CA_COURT_ACTION_FILED, CA_COURT_FILE_DATE, CA_DMV_RECORD," &
        " CA_INF1126_PRINT, CA_INF1126_RETURN, CA_INVOICE_NUMBER, CA_LIEN_SALE_APPROVED, CA_LSA_DATE, CA_LSU_" &
        "CONTACTED, CA_OPPOSITION, CA_OPPOSITION_CLEARED, CA_OPPOSITION_DATE, CA_OPP_CLEAR_COURT, CA_OPP_CLEA" &
        "R_CVC22851, CA_OPP_CLEAR_DATE, CA_OPP_CLEAR_RELEASE, CA_OPP_REQUEST_LS, CA_OPP_REQUEST_LS_DATE, CA_R" &
        "EG6xx_PRINT, CA_STOP, CA_STOP_CLEARED) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," &
        " ?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CA_ADVERTISE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_ADVERTISE_DATE"), New System.Data.OleDb.OleDbParameter("CA_COURT_ACTION_FILED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_COURT_ACTION_FILED"), New System.Data.OleDb.OleDbParameter("CA_COURT_FILE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_COURT_FILE_DATE"), New System.Data.OleDb.OleDbParameter("CA_DMV_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_DMV_RECORD"), New System.Data.OleDb.OleDbParameter("CA_INF1126_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_PRINT"), New System.Data.OleDb.OleDbParameter("CA_INF1126_RETURN", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_RETURN"), New System.Data.OleDb.OleDbParameter("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CA_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("CA_LIEN_SALE_APPROVED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_LIEN_SALE_APPROVED"), New System.Data.OleDb.OleDbParameter("CA_LSA_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_LSA_DATE"), New System.Data.OleDb.OleDbParameter("CA_LSU_CONTACTED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_LSU_CONTACTED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPPOSITION"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_CLEARED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPPOSITION_CLEARED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPPOSITION_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_COURT", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_COURT"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_CVC22851", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_CVC22851"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_CLEAR_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_RELEASE", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_RELEASE"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_REQUEST_LS"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_REQUEST_LS_DATE"), New System.Data.OleDb.OleDbParameter("CA_REG6xx_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_REG6xx_PRINT"), New System.Data.OleDb.OleDbParameter("CA_STOP", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_STOP"), New System.Data.OleDb.OleDbParameter("CA_STOP_CLEARED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_STOP_CLEARED")})
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tbl_LIEN_CA SET CA_ADVERTISE_DATE = ?, CA_COURT_ACTION_FILED = ?, CA_COURT_FILE_DATE = ?, CA_" &
        "DMV_RECORD = ?, CA_INF1126_PRINT = ?, CA_INF1126_RETURN = ?, CA_INVOICE_NUMBER = ?, CA_LIEN_SALE_APP" &
        "ROVED = ?, CA_LSA_DATE = ?, CA_LSU_CONTACTED = ?, CA_OPPOSITION = ?, CA_OPPOSITION_CLEARED = ?, CA_O" &
        "PPOSITION_DATE = ?, CA_OPP_CLEAR_COURT = ?, CA_OPP_CLEAR_CVC22851 = ?, CA_OPP_CLEAR_DATE = ?, CA_OPP" &
        "_CLEAR_RELEASE = ?, CA_OPP_REQUEST_LS = ?, CA_OPP_REQUEST_LS_DATE = ?, CA_REG6xx_PRINT = ?, CA_STOP " &
        "= ?, CA_STOP_CLEARED = ? WHERE (CA_ID = ?)"
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CA_ADVERTISE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_ADVERTISE_DATE"), New System.Data.OleDb.OleDbParameter("CA_COURT_ACTION_FILED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_COURT_ACTION_FILED"), New System.Data.OleDb.OleDbParameter("CA_COURT_FILE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_COURT_FILE_DATE"), New System.Data.OleDb.OleDbParameter("CA_DMV_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_DMV_RECORD"), New System.Data.OleDb.OleDbParameter("CA_INF1126_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_PRINT"), New System.Data.OleDb.OleDbParameter("CA_INF1126_RETURN", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_INF1126_RETURN"), New System.Data.OleDb.OleDbParameter("CA_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CA_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("CA_LIEN_SALE_APPROVED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_LIEN_SALE_APPROVED"), New System.Data.OleDb.OleDbParameter("CA_LSA_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_LSA_DATE"), New System.Data.OleDb.OleDbParameter("CA_LSU_CONTACTED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_LSU_CONTACTED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPPOSITION"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_CLEARED", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPPOSITION_CLEARED"), New System.Data.OleDb.OleDbParameter("CA_OPPOSITION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPPOSITION_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_COURT", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_COURT"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_CVC22851", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_CVC22851"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_CLEAR_DATE"), New System.Data.OleDb.OleDbParameter("CA_OPP_CLEAR_RELEASE", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_CLEAR_RELEASE"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_OPP_REQUEST_LS"), New System.Data.OleDb.OleDbParameter("CA_OPP_REQUEST_LS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_OPP_REQUEST_LS_DATE"), New System.Data.OleDb.OleDbParameter("CA_REG6xx_PRINT", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_REG6xx_PRINT"), New System.Data.OleDb.OleDbParameter("CA_STOP", System.Data.OleDb.OleDbType.[Boolean], 0, "CA_STOP"), New System.Data.OleDb.OleDbParameter("CA_STOP_CLEARED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CA_STOP_CLEARED"), New System.Data.OleDb.OleDbParameter("Original_CA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_LIEN_CA WHERE (CA_ID = ?)"
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CA_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CA_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_LIEN_CA1
        '
        Me.DS_tbl_LIEN_CA1.DataSetName = "DS_tbl_LIEN_CA"
        Me.DS_tbl_LIEN_CA1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'CAlblData_InvoiceNumber
        '
        Me.CAlblData_InvoiceNumber.Location = New System.Drawing.Point(194, 600)
        Me.CAlblData_InvoiceNumber.Name = "CAlblData_InvoiceNumber"
        Me.CAlblData_InvoiceNumber.Size = New System.Drawing.Size(180, 24)
        Me.CAlblData_InvoiceNumber.Visible = False
        '
        'DA_tbl_IMPOUNDS
        '
        Me.DA_tbl_IMPOUNDS.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DA_tbl_IMPOUNDS.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_IMPOUNDS.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_IMPOUNDS.UpdateCommand = Me.OleDbUpdateCommand5
        Me.DA_tbl_IMPOUNDS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS")})
        '
        'DS_tbl_IMPOUNDS1
        '
        Me.DS_tbl_IMPOUNDS1.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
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
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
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
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 0, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 0, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 0, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 0, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 0, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 0, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 0, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR")})
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1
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
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 0, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 0, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 0, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 0, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 0, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 0, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 0, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2
        '
        Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2.DataSetName = "DS_tbl_IMPOUNDS_max_INVOICE_NUMBER"
        Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1
        '
        Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.DataSetName = "DS_tbl_IMPOUNDS_max_INVOICE_NUMBER"
        Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DA_tbl_IMPOUNDS_max_INVOICE_NUMBER
        '
        Me.DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.TableMappings.Add("Table", "tbl_IMPOUNDS")
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'DA_tbl_DISPATCH
        '
        Me.DA_tbl_DISPATCH.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_DISPATCH.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_DISPATCH.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_DISPATCH.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DISPATCH", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"), New System.Data.Common.DataColumnMapping("CALL_TIME", "CALL_TIME"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("CURRENT_STATUS", "CURRENT_STATUS"), New System.Data.Common.DataColumnMapping("DISPATCH_COMPLETE", "DISPATCH_COMPLETE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_TIME_ACTUAL", "DROP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("DROP_TIME_ESTIMATED", "DROP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("ESTIMATED_TRANSIT_TIME", "ESTIMATED_TRANSIT_TIME"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ACTUAL", "PICKUP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ESTIMATED", "PICKUP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_REQUESTED", "PICKUP_TIME_REQUESTED"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_CURRENT", "QUEUE_ORDER_CURRENT"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_NEW", "QUEUE_ORDER_NEW"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("ACCT_REFERENCE", "ACCT_REFERENCE"), New System.Data.Common.DataColumnMapping("DEPT_RECORD", "DEPT_RECORD"), New System.Data.Common.DataColumnMapping("PD_CODE", "PD_CODE"), New System.Data.Common.DataColumnMapping("REASON_CODE", "REASON_CODE"), New System.Data.Common.DataColumnMapping("ZONE_NUMBER", "ZONE_NUMBER"), New System.Data.Common.DataColumnMapping("ODOMETER_END", "ODOMETER_END"), New System.Data.Common.DataColumnMapping("ODOMETER_START", "ODOMETER_START"), New System.Data.Common.DataColumnMapping("DISPATCH_LAST_UPDATED", "DISPATCH_LAST_UPDATED"), New System.Data.Common.DataColumnMapping("TDCOM_CALL_ID", "TDCOM_CALL_ID"), New System.Data.Common.DataColumnMapping("TDCOM_LOGISTICS_ID", "TDCOM_LOGISTICS_ID")})})
        Me.DA_tbl_DISPATCH.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'DS_tbl_DISPATCH1
        '
        Me.DS_tbl_DISPATCH1.DataSetName = "DS_tbl_DISPATCH"
        Me.DS_tbl_DISPATCH1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DA_tbl_LIEN_IN
        '
        Me.DA_tbl_LIEN_IN.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_LIEN_IN.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_LIEN_IN.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_LIEN_IN.UpdateCommand = Me.OleDbUpdateCommand2
        Me.DA_tbl_LIEN_IN.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_IN")})
        '
        'DS_tbl_LIEN_IN1
        '
        Me.DS_tbl_LIEN_IN1.DataSetName = "DS_tbl_LIEN_IN"
        Me.DS_tbl_LIEN_IN1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand2.CommandText = "SELECT IN_AUCTION_NOTIFY_DATE, IN_BMV_OWNER_INFO_DATE, IN_BMV_RESPONSE_DATE, IN_ID, IN_INVOICE_NUMBE" &
        "R, IN_NO_IN_RECORD, IN_NO_OTHER_RECORD, IN_OWNER_NOTIFY_DATE, IN_POLICE_CHECK, IN_POLICE_CHECK_DATE," &
        " IN_PUB_AFFIDAVIT, IN_PUB_AFFIDAVIT_DATE, IN_SEARCH_OTHER, IN_SEARCH_OTHER_DATE FROM tbl_LIEN_IN"
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_LIEN_IN(IN_AUCTION_NOTIFY_DATE, IN_BMV_OWNER_INFO_DATE, IN_BMV_RESPONSE_DATE, IN_INV" &
        "OICE_NUMBER, IN_NO_IN_RECORD, IN_NO_OTHER_RECORD, IN_OWNER_NOTIFY_DATE, IN_POLICE_CHECK, IN_POLICE_C" &
        "HECK_DATE, IN_PUB_AFFIDAVIT, IN_PUB_AFFIDAVIT_DATE, IN_SEARCH_OTHER, IN_SEARCH_OTHER_DATE) VALUES (?" &
        ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IN_AUCTION_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_AUCTION_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_OWNER_INFO_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_OWNER_INFO_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_RESPONSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_RESPONSE_DATE"), New System.Data.OleDb.OleDbParameter("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IN_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IN_NO_IN_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_NO_IN_RECORD"), New System.Data.OleDb.OleDbParameter("IN_NO_OTHER_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_NO_OTHER_RECORD"), New System.Data.OleDb.OleDbParameter("IN_OWNER_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_OWNER_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_POLICE_CHECK"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_POLICE_CHECK_DATE"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_PUB_AFFIDAVIT"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_PUB_AFFIDAVIT_DATE"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_SEARCH_OTHER"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_SEARCH_OTHER_DATE")})
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_LIEN_IN SET IN_AUCTION_NOTIFY_DATE = ?, IN_BMV_OWNER_INFO_DATE = ?, IN_BMV_RESPONSE_DATE " &
        "= ?, IN_INVOICE_NUMBER = ?, IN_NO_IN_RECORD = ?, IN_NO_OTHER_RECORD = ?, IN_OWNER_NOTIFY_DATE = ?, I" &
        "N_POLICE_CHECK = ?, IN_POLICE_CHECK_DATE = ?, IN_PUB_AFFIDAVIT = ?, IN_PUB_AFFIDAVIT_DATE = ?, IN_SE" &
        "ARCH_OTHER = ?, IN_SEARCH_OTHER_DATE = ? WHERE (IN_ID = ?)"
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IN_AUCTION_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_AUCTION_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_OWNER_INFO_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_OWNER_INFO_DATE"), New System.Data.OleDb.OleDbParameter("IN_BMV_RESPONSE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_BMV_RESPONSE_DATE"), New System.Data.OleDb.OleDbParameter("IN_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IN_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("IN_NO_IN_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_NO_IN_RECORD"), New System.Data.OleDb.OleDbParameter("IN_NO_OTHER_RECORD", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_NO_OTHER_RECORD"), New System.Data.OleDb.OleDbParameter("IN_OWNER_NOTIFY_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_OWNER_NOTIFY_DATE"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_POLICE_CHECK"), New System.Data.OleDb.OleDbParameter("IN_POLICE_CHECK_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_POLICE_CHECK_DATE"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_PUB_AFFIDAVIT"), New System.Data.OleDb.OleDbParameter("IN_PUB_AFFIDAVIT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_PUB_AFFIDAVIT_DATE"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER", System.Data.OleDb.OleDbType.[Boolean], 0, "IN_SEARCH_OTHER"), New System.Data.OleDb.OleDbParameter("IN_SEARCH_OTHER_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IN_SEARCH_OTHER_DATE"), New System.Data.OleDb.OleDbParameter("Original_IN_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IN_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_LIEN_IN WHERE (IN_ID = ?)"
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_IN_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IN_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'lblAutoType
        '
        Me.lblAutoType.Location = New System.Drawing.Point(8, 48)
        Me.lblAutoType.Name = "lblAutoType"
        Me.lblAutoType.Size = New System.Drawing.Size(180, 24)
        Me.lblAutoType.Text = ""
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        '
        'DA_tbl_SECLOG
        '
        Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbDeleteCommand14
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand23
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
        Me.DA_tbl_SECLOG.UpdateCommand = Me.OleDbUpdateCommand14
        '
        'OleDbDeleteCommand14
        '
        Me.OleDbDeleteCommand14.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand14.CommandText = "DELETE FROM tbl_SECLOG" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (SECLOG_ID = ?)"
        Me.OleDbDeleteCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbSelectCommand23
        '
        Me.OleDbSelectCommand23.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand23.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECL" & _
        "OG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FR" & _
        "OM tbl_SECLOG"
        '
        'OleDbUpdateCommand14
        '
        Me.OleDbUpdateCommand14.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand14.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLO" & _
        "G_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_ROWID = ?, SECLOG_TABLE = ?, SECLOG_" & _
        "DID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
        Me.OleDbUpdateCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR"), New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_SECLOG1
        '
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand.CommandText = "INSERT INTO tbl_SECLOG(SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, " & _
        "SECLOG_OLDVALUE, SECLOG_ROWID, SECLOG_TABLE, SECLOG_DID, SECLOG_TID, SECLOG_CLEA" & _
        "R) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        '
        'DSPNewImpound1
        '
        Me.GroupBox1.Controls.Add(Me.txtInvoiceNumber)
        Me.GroupBox1.Controls.Add(Me.btnCancel)
        Me.GroupBox1.Controls.Add(Me.btnAddNew)
        Me.GroupBox1.Controls.Add(Me.btnAutoNumber)
        Me.GroupBox1.Controls.Add(Me.lblAutoType)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(420, 130)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblIMPInvoiceNumber)
        Me.Controls.Add(Me.lblIMPAgencyHourlyRate)
        Me.Controls.Add(Me.lblIMPBillingName)
        Me.Controls.Add(Me.lblIMPCallNumber)
        Me.Controls.Add(Me.lblIMPComments)
        Me.Controls.Add(Me.lblIMPCompanyName)
        Me.Controls.Add(Me.lblIMPEmployeeName)
        Me.Controls.Add(Me.lblIMPImpoundEnd)
        Me.Controls.Add(Me.lblIMPImpoundLoc)
        Me.Controls.Add(Me.lblIMPImpoundLocCity)
        Me.Controls.Add(Me.lblIMPImpoundLocStAdd)
        Me.Controls.Add(Me.lblIMPImpoundLocState)
        Me.Controls.Add(Me.lblIMPImpoundLocZip)
        Me.Controls.Add(Me.lblIMPImpoundStart)
        Me.Controls.Add(Me.lblIMPPONumber)
        Me.Controls.Add(Me.lblIMPTaxRate)
        Me.Controls.Add(Me.lblIMPTruckNumber)
        Me.Controls.Add(Me.lblIMPVehicleBody)
        Me.Controls.Add(Me.lblIMPVehicleColor)
        Me.Controls.Add(Me.lblIMPVehicleDriverNumber)
        Me.Controls.Add(Me.lblIMPVehicleDriverState)
        Me.Controls.Add(Me.lblIMPVehicleLicenseNumber)
        Me.Controls.Add(Me.lblIMPVehicleLicenseState)
        Me.Controls.Add(Me.lblIMPVehicleLicenseType)
        Me.Controls.Add(Me.lblIMPVehicleLicenseYear)
        Me.Controls.Add(Me.lblIMPVehicleMake)
        Me.Controls.Add(Me.lblIMPVehicleModel)
        Me.Controls.Add(Me.lblIMPVehicleVIN)
        Me.Controls.Add(Me.lblIMPVehicleYear)
        Me.Controls.Add(Me.lblDSPBaseRate)
        Me.Controls.Add(Me.lblDSPBillingName)
        Me.Controls.Add(Me.lblDSPCallNumber)
        Me.Controls.Add(Me.lblDSPComments)
        Me.Controls.Add(Me.lblDSPCompanyName)
        Me.Controls.Add(Me.lblDSPDropTimeActual)
        Me.Controls.Add(Me.lblDSPEmployeeCode)
        Me.Controls.Add(Me.lblDSPInvoiceNumber)
        Me.Controls.Add(Me.lblDSPPickupAddress)
        Me.Controls.Add(Me.lblDSPPickupCity)
        Me.Controls.Add(Me.lblDSPPickupLocation)
        Me.Controls.Add(Me.lblDSPPickupState)
        Me.Controls.Add(Me.lblDSPPickupTime)
        Me.Controls.Add(Me.lblDSPPickupZip)
        Me.Controls.Add(Me.lblDSPPONumber)
        Me.Controls.Add(Me.lblDSPTaxRate)
        Me.Controls.Add(Me.lblDSPTruckNumber)
        Me.Controls.Add(Me.lblDSPVehicleBody)
        Me.Controls.Add(Me.lblDSPVehicleColor)
        Me.Controls.Add(Me.lblDSPVehicleDriverNumber)
        Me.Controls.Add(Me.lblDSPVehicleDriverState)
        Me.Controls.Add(Me.lblDSPVehicleLicenseNumber)
        Me.Controls.Add(Me.lblDSPVehicleLicenseState)
        Me.Controls.Add(Me.lblDSPVehicleLicenseType)
        Me.Controls.Add(Me.lblDSPVehicleLicenseYear)
        Me.Controls.Add(Me.lblDSPVehicleMake)
        Me.Controls.Add(Me.lblDSPVehicleModel)
        Me.Controls.Add(Me.lblDSPVehicleVIN)
        Me.Controls.Add(Me.lblDSPVehicleYear)
        Me.Controls.Add(Me.lblDSPDispatchComplete)
        Me.Controls.Add(Me.lblDSPQueueCurrent)
        Me.Controls.Add(Me.lblDSPQueueNew)
        Me.Controls.Add(Me.lblDSPDropRate)
        Me.Controls.Add(Me.lblDSPDropDist)
        Me.Controls.Add(Me.lblDSPPickupRate)
        Me.Controls.Add(Me.lblDSPPickupDist)
        Me.Controls.Add(Me.lblIMPDropRate)
        Me.Controls.Add(Me.lblIMPDropDist)
        Me.Controls.Add(Me.lblIMPPickupRate)
        Me.Controls.Add(Me.lblIMPPickupDist)
        Me.Controls.Add(Me.CAlblData_InvoiceNumber)
        Me.Name = "DSPNewImpound1"
        Me.AcceptButton = Me.btnAddNew
        Me.CancelButton = Me.btnCancel
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Impound Invoice from Dispatch"
        CType(Me.DS_IMP_Invoice1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_DSP_New_Imp_Disp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_DSP_New_Impound1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
