Partial Public Class DSPNewTransport1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DSPNewTransport1))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DS_TRN_Invoice1 = New TowAdmin.DS_TRN_Invoice()
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblAutoType = New System.Windows.Forms.Label()
        Me.btnAutoNumber = New System.Windows.Forms.Button()
        Me.txtInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.DS_DSP_New_Transport1 = New TowAdmin.DS_DSP_New_Transport()
        Me.DS_DSP_New_Tra_Disp1 = New TowAdmin.DS_DSP_New_Tra_Disp()
        Me.lblTRABaseRate = New System.Windows.Forms.Label()
        Me.lblTRABillingName = New System.Windows.Forms.Label()
        Me.lblTRACallNumber = New System.Windows.Forms.Label()
        Me.lblTRAComments = New System.Windows.Forms.Label()
        Me.lblTRACompanyName = New System.Windows.Forms.Label()
        Me.lblTRAContactName = New System.Windows.Forms.Label()
        Me.lblTRAContactPhone = New System.Windows.Forms.Label()
        Me.lblTRADropAddress = New System.Windows.Forms.Label()
        Me.lblTRADropCity = New System.Windows.Forms.Label()
        Me.lblTRADropLocation = New System.Windows.Forms.Label()
        Me.lblTRAEmployee = New System.Windows.Forms.Label()
        Me.lblTRAExtraMiles = New System.Windows.Forms.Label()
        Me.lblTRAExtraMilesRate = New System.Windows.Forms.Label()
        Me.lblTRAInvoiceNumber = New System.Windows.Forms.Label()
        Me.lblTRAPickupAddress = New System.Windows.Forms.Label()
        Me.lblTRAPickupCity = New System.Windows.Forms.Label()
        Me.lblTRAPickupLocation = New System.Windows.Forms.Label()
        Me.lblTRAPONumber = New System.Windows.Forms.Label()
        Me.lblTRATaxRate = New System.Windows.Forms.Label()
        Me.lblTRATotalDistance = New System.Windows.Forms.Label()
        Me.lblTRATowEnd = New System.Windows.Forms.Label()
        Me.lblTRATowStart = New System.Windows.Forms.Label()
        Me.lblTRATruckNumber = New System.Windows.Forms.Label()
        Me.lblTRAVehicleBody = New System.Windows.Forms.Label()
        Me.lblTRAVehicleColor = New System.Windows.Forms.Label()
        Me.lblTRAVehicleDriverNumber = New System.Windows.Forms.Label()
        Me.lblTRAVehicleDriverState = New System.Windows.Forms.Label()
        Me.lblTRAVehicleLicenseNumber = New System.Windows.Forms.Label()
        Me.lblTRAVehicleLicenseState = New System.Windows.Forms.Label()
        Me.lblTRAVehicleLicenseType = New System.Windows.Forms.Label()
        Me.lblTRAVehicleLicenseYear = New System.Windows.Forms.Label()
        Me.lblTRAVehicleMake = New System.Windows.Forms.Label()
        Me.lblTRAVehicleModel = New System.Windows.Forms.Label()
        Me.lblTRAVehicleVIN = New System.Windows.Forms.Label()
        Me.lblTRAVehicleYear = New System.Windows.Forms.Label()
        Me.lblDSPBaseRate = New System.Windows.Forms.Label()
        Me.lblDSPBillingName = New System.Windows.Forms.Label()
        Me.lblDSPCallNumber = New System.Windows.Forms.Label()
        Me.lblDSPComments = New System.Windows.Forms.Label()
        Me.lblDSPCompanyName = New System.Windows.Forms.Label()
        Me.lblDSPContactName = New System.Windows.Forms.Label()
        Me.lblDSPContactPhone = New System.Windows.Forms.Label()
        Me.lblDSPDropAddress = New System.Windows.Forms.Label()
        Me.lblDSPDropCity = New System.Windows.Forms.Label()
        Me.lblDSPDropLocation = New System.Windows.Forms.Label()
        Me.lblDSPDropTime = New System.Windows.Forms.Label()
        Me.lblDSPEmployee = New System.Windows.Forms.Label()
        Me.lblDSPExtraMiles = New System.Windows.Forms.Label()
        Me.lblDSPExtraMilesRate = New System.Windows.Forms.Label()
        Me.lblDSPInvoiceNumber = New System.Windows.Forms.Label()
        Me.lblDSPPickupAddress = New System.Windows.Forms.Label()
        Me.lblDSPPickupCity = New System.Windows.Forms.Label()
        Me.lblDSPPickupLocation = New System.Windows.Forms.Label()
        Me.lblDSPPickupTime = New System.Windows.Forms.Label()
        Me.lblDSPPONumber = New System.Windows.Forms.Label()
        Me.lblDSPTaxRate = New System.Windows.Forms.Label()
        Me.lblDSPTotalDistance = New System.Windows.Forms.Label()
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
        Me.lblDSPQueueNew = New System.Windows.Forms.Label()
        Me.lblDSPQueueCurrent = New System.Windows.Forms.Label()
        Me.lblTRAPickupState = New System.Windows.Forms.Label()
        Me.lblDSPPickupState = New System.Windows.Forms.Label()
        Me.lblDSPPickupZip = New System.Windows.Forms.Label()
        Me.lblTRAPickupZip = New System.Windows.Forms.Label()
        Me.lblDSPDropState = New System.Windows.Forms.Label()
        Me.lblTRADropState = New System.Windows.Forms.Label()
        Me.lblDSPDropZip = New System.Windows.Forms.Label()
        Me.lblTRADropZip = New System.Windows.Forms.Label()
        Me.lblTRAPickupDist = New System.Windows.Forms.Label()
        Me.lblTRAPickupRate = New System.Windows.Forms.Label()
        Me.lblTRADropDist = New System.Windows.Forms.Label()
        Me.lblTRADropRate = New System.Windows.Forms.Label()
        Me.lblDSPPickupDist = New System.Windows.Forms.Label()
        Me.lblDSPPickupRate = New System.Windows.Forms.Label()
        Me.lblDSPDropDist = New System.Windows.Forms.Label()
        Me.lblDSPDropRate = New System.Windows.Forms.Label()
        Me.DA_tbl_TRANSPORTS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TRANSPORTS1 = New TowAdmin.DS_tbl_TRANSPORTS()
        Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2 = New TowAdmin.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER()
        Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1 = New TowAdmin.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER()
        Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH()
        Me.DA_tbl_BILLING = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_BILLING1 = New TowAdmin.DS_tbl_BILLING()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand23 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECLOG1 = New TowAdmin.DS_tbl_SECLOG()
        CType(Me.DS_TRN_Invoice1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_DSP_New_Transport1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_DSP_New_Tra_Disp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DS_TRN_Invoice1
        '
        Me.DS_TRN_Invoice1.DataSetName = "DS_TRN_Invoice"
        Me.DS_TRN_Invoice1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_TRN_Invoice1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnAddNew
        '
        Me.btnAddNew.ForeColor = System.Drawing.Color.Navy
        Me.btnAddNew.Image = CType(resources.GetObject("btnAddNew.Image"), System.Drawing.Image)
        Me.btnAddNew.Location = New System.Drawing.Point(179, 91)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(75, 26)
        Me.btnAddNew.TabIndex = 2
        Me.btnAddNew.Text = "Create"
        Me.btnAddNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancel
        '
        Me.btnCancel.ForeColor = System.Drawing.Color.Navy
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(12, 91)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = " Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblAutoType)
        Me.GroupBox1.Controls.Add(Me.btnAutoNumber)
        Me.GroupBox1.Controls.Add(Me.txtInvoiceNumber)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(266, 85)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Enter Invoice Number"
        '
        'lblAutoType
        '
        Me.lblAutoType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAutoType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAutoType.Location = New System.Drawing.Point(142, 49)
        Me.lblAutoType.Name = "lblAutoType"
        Me.lblAutoType.Size = New System.Drawing.Size(112, 28)
        Me.lblAutoType.TabIndex = 3
        Me.lblAutoType.Text = "Auto-Number Type: Sequential"
        Me.lblAutoType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAutoNumber
        '
        Me.btnAutoNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutoNumber.ForeColor = System.Drawing.Color.Navy
        Me.btnAutoNumber.Location = New System.Drawing.Point(12, 49)
        Me.btnAutoNumber.Name = "btnAutoNumber"
        Me.btnAutoNumber.Size = New System.Drawing.Size(88, 26)
        Me.btnAutoNumber.TabIndex = 2
        Me.btnAutoNumber.Text = "Auto-Number"
        '
        'txtInvoiceNumber
        '
        Me.txtInvoiceNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Invoice1, "tbl_TRANSPORTS.INVOICE_NUMBER", True))
        Me.txtInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceNumber.Location = New System.Drawing.Point(12, 21)
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Size = New System.Drawing.Size(242, 22)
        Me.txtInvoiceNumber.TabIndex = 1
        Me.txtInvoiceNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_DSP_New_Transport1
        '
        Me.DS_DSP_New_Transport1.DataSetName = "DS_DSP_New_Transport"
        Me.DS_DSP_New_Transport1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DSP_New_Transport1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_DSP_New_Tra_Disp1
        '
        Me.DS_DSP_New_Tra_Disp1.DataSetName = "DS_DSP_New_Tra_Disp"
        Me.DS_DSP_New_Tra_Disp1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DSP_New_Tra_Disp1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblTRABaseRate
        '
        Me.lblTRABaseRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.BASE_RATE", True))
        Me.lblTRABaseRate.Location = New System.Drawing.Point(100, 100)
        Me.lblTRABaseRate.Name = "lblTRABaseRate"
        Me.lblTRABaseRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTRABaseRate.TabIndex = 4
        Me.lblTRABaseRate.Text = "lblTRABaseRate"
        '
        'lblTRABillingName
        '
        Me.lblTRABillingName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.BILLING_NAME", True))
        Me.lblTRABillingName.Location = New System.Drawing.Point(100, 100)
        Me.lblTRABillingName.Name = "lblTRABillingName"
        Me.lblTRABillingName.Size = New System.Drawing.Size(0, 0)
        Me.lblTRABillingName.TabIndex = 5
        Me.lblTRABillingName.Text = "lblTRABillingName"
        '
        'lblTRACallNumber
        '
        Me.lblTRACallNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.CALL_NUMBER", True))
        Me.lblTRACallNumber.Location = New System.Drawing.Point(100, 100)
        Me.lblTRACallNumber.Name = "lblTRACallNumber"
        Me.lblTRACallNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblTRACallNumber.TabIndex = 6
        Me.lblTRACallNumber.Text = "lblTRACallNumber"
        '
        'lblTRAComments
        '
        Me.lblTRAComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.COMMENTS", True))
        Me.lblTRAComments.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAComments.Name = "lblTRAComments"
        Me.lblTRAComments.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAComments.TabIndex = 7
        Me.lblTRAComments.Text = "lblTRAComments"
        '
        'lblTRACompanyName
        '
        Me.lblTRACompanyName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.COMPANY_NAME", True))
        Me.lblTRACompanyName.Location = New System.Drawing.Point(100, 100)
        Me.lblTRACompanyName.Name = "lblTRACompanyName"
        Me.lblTRACompanyName.Size = New System.Drawing.Size(0, 0)
        Me.lblTRACompanyName.TabIndex = 8
        Me.lblTRACompanyName.Text = "lblTRACompanyName"
        '
        'lblTRAContactName
        '
        Me.lblTRAContactName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.CONTACT_NAME", True))
        Me.lblTRAContactName.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAContactName.Name = "lblTRAContactName"
        Me.lblTRAContactName.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAContactName.TabIndex = 9
        Me.lblTRAContactName.Text = "lblTRAContactName"
        '
        'lblTRAContactPhone
        '
        Me.lblTRAContactPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.CONTACT_PHONE", True))
        Me.lblTRAContactPhone.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAContactPhone.Name = "lblTRAContactPhone"
        Me.lblTRAContactPhone.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAContactPhone.TabIndex = 10
        Me.lblTRAContactPhone.Text = "lblTRAContactPhone"
        '
        'lblTRADropAddress
        '
        Me.lblTRADropAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.DROP_ADDRESS", True))
        Me.lblTRADropAddress.Location = New System.Drawing.Point(100, 100)
        Me.lblTRADropAddress.Name = "lblTRADropAddress"
        Me.lblTRADropAddress.Size = New System.Drawing.Size(0, 0)
        Me.lblTRADropAddress.TabIndex = 11
        Me.lblTRADropAddress.Text = "lblTRADropAddress"
        '
        'lblTRADropCity
        '
        Me.lblTRADropCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.DROP_CITY", True))
        Me.lblTRADropCity.Location = New System.Drawing.Point(100, 100)
        Me.lblTRADropCity.Name = "lblTRADropCity"
        Me.lblTRADropCity.Size = New System.Drawing.Size(0, 0)
        Me.lblTRADropCity.TabIndex = 12
        Me.lblTRADropCity.Text = "lblTRADropCity"
        '
        'lblTRADropLocation
        '
        Me.lblTRADropLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.DROP_LOCATION", True))
        Me.lblTRADropLocation.Location = New System.Drawing.Point(100, 100)
        Me.lblTRADropLocation.Name = "lblTRADropLocation"
        Me.lblTRADropLocation.Size = New System.Drawing.Size(0, 0)
        Me.lblTRADropLocation.TabIndex = 13
        Me.lblTRADropLocation.Text = "lblTRADropLocation"
        '
        'lblTRAEmployee
        '
        Me.lblTRAEmployee.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.EMPLOYEE_CODE", True))
        Me.lblTRAEmployee.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAEmployee.Name = "lblTRAEmployee"
        Me.lblTRAEmployee.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAEmployee.TabIndex = 14
        Me.lblTRAEmployee.Text = "lblTRAEmployee"
        '
        'lblTRAExtraMiles
        '
        Me.lblTRAExtraMiles.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.EXTRA_MILES", True))
        Me.lblTRAExtraMiles.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAExtraMiles.Name = "lblTRAExtraMiles"
        Me.lblTRAExtraMiles.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAExtraMiles.TabIndex = 15
        Me.lblTRAExtraMiles.Text = "lblTRAExtraMiles"
        '
        'lblTRAExtraMilesRate
        '
        Me.lblTRAExtraMilesRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.EXTRA_MILES_RATE", True))
        Me.lblTRAExtraMilesRate.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAExtraMilesRate.Name = "lblTRAExtraMilesRate"
        Me.lblTRAExtraMilesRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAExtraMilesRate.TabIndex = 16
        Me.lblTRAExtraMilesRate.Text = "lblTRAExtraMilesRate"
        '
        'lblTRAInvoiceNumber
        '
        Me.lblTRAInvoiceNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.INVOICE_NUMBER", True))
        Me.lblTRAInvoiceNumber.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAInvoiceNumber.Name = "lblTRAInvoiceNumber"
        Me.lblTRAInvoiceNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAInvoiceNumber.TabIndex = 17
        Me.lblTRAInvoiceNumber.Text = "lblTRAInvoiceNumber"
        '
        'lblTRAPickupAddress
        '
        Me.lblTRAPickupAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.PICKUP_ADDRESS", True))
        Me.lblTRAPickupAddress.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAPickupAddress.Name = "lblTRAPickupAddress"
        Me.lblTRAPickupAddress.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAPickupAddress.TabIndex = 18
        Me.lblTRAPickupAddress.Text = "lblTRAPickupAddress"
        '
        'lblTRAPickupCity
        '
        Me.lblTRAPickupCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.PICKUP_CITY", True))
        Me.lblTRAPickupCity.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAPickupCity.Name = "lblTRAPickupCity"
        Me.lblTRAPickupCity.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAPickupCity.TabIndex = 19
        Me.lblTRAPickupCity.Text = "lblTRAPickupCity"
        '
        'lblTRAPickupLocation
        '
        Me.lblTRAPickupLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.PICKUP_LOCATION", True))
        Me.lblTRAPickupLocation.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAPickupLocation.Name = "lblTRAPickupLocation"
        Me.lblTRAPickupLocation.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAPickupLocation.TabIndex = 20
        Me.lblTRAPickupLocation.Text = "lblTRAPickupLocation"
        '
        'lblTRAPONumber
        '
        Me.lblTRAPONumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.PO_NUMBER", True))
        Me.lblTRAPONumber.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAPONumber.Name = "lblTRAPONumber"
        Me.lblTRAPONumber.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAPONumber.TabIndex = 21
        Me.lblTRAPONumber.Text = "lblTRAPONumber"
        '
        'lblTRATaxRate
        '
        Me.lblTRATaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.TAX_RATE", True))
        Me.lblTRATaxRate.Location = New System.Drawing.Point(100, 100)
        Me.lblTRATaxRate.Name = "lblTRATaxRate"
        Me.lblTRATaxRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTRATaxRate.TabIndex = 22
        Me.lblTRATaxRate.Text = "lblTRATaxRate"
        '
        'lblTRATotalDistance
        '
        Me.lblTRATotalDistance.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.TOTAL_DISTANCE", True))
        Me.lblTRATotalDistance.Location = New System.Drawing.Point(100, 100)
        Me.lblTRATotalDistance.Name = "lblTRATotalDistance"
        Me.lblTRATotalDistance.Size = New System.Drawing.Size(0, 0)
        Me.lblTRATotalDistance.TabIndex = 23
        Me.lblTRATotalDistance.Text = "lblTRATotalDistance"
        '
        'lblTRATowEnd
        '
        Me.lblTRATowEnd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.TOW_END", True))
        Me.lblTRATowEnd.Location = New System.Drawing.Point(100, 100)
        Me.lblTRATowEnd.Name = "lblTRATowEnd"
        Me.lblTRATowEnd.Size = New System.Drawing.Size(0, 0)
        Me.lblTRATowEnd.TabIndex = 24
        Me.lblTRATowEnd.Text = "lblTRATowEnd"
        '
        'lblTRATowStart
        '
        Me.lblTRATowStart.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.TOW_START", True))
        Me.lblTRATowStart.Location = New System.Drawing.Point(100, 100)
        Me.lblTRATowStart.Name = "lblTRATowStart"
        Me.lblTRATowStart.Size = New System.Drawing.Size(0, 0)
        Me.lblTRATowStart.TabIndex = 25
        Me.lblTRATowStart.Text = "lblTRATowStart"
        '
        'lblTRATruckNumber
        '
        Me.lblTRATruckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.TRUCK_NUMBER", True))
        Me.lblTRATruckNumber.Location = New System.Drawing.Point(100, 100)
        Me.lblTRATruckNumber.Name = "lblTRATruckNumber"
        Me.lblTRATruckNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblTRATruckNumber.TabIndex = 26
        Me.lblTRATruckNumber.Text = "lblTRATruckNumber"
        '
        'lblTRAVehicleBody
        '
        Me.lblTRAVehicleBody.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.VEHICLE_BODY", True))
        Me.lblTRAVehicleBody.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAVehicleBody.Name = "lblTRAVehicleBody"
        Me.lblTRAVehicleBody.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAVehicleBody.TabIndex = 27
        Me.lblTRAVehicleBody.Text = "lblTRAVehicleBody"
        '
        'lblTRAVehicleColor
        '
        Me.lblTRAVehicleColor.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.VEHICLE_COLOR", True))
        Me.lblTRAVehicleColor.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAVehicleColor.Name = "lblTRAVehicleColor"
        Me.lblTRAVehicleColor.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAVehicleColor.TabIndex = 28
        Me.lblTRAVehicleColor.Text = "lblTRAVehicleColor"
        '
        'lblTRAVehicleDriverNumber
        '
        Me.lblTRAVehicleDriverNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.VEHICLE_DRIVER_NUMBER", True))
        Me.lblTRAVehicleDriverNumber.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAVehicleDriverNumber.Name = "lblTRAVehicleDriverNumber"
        Me.lblTRAVehicleDriverNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAVehicleDriverNumber.TabIndex = 29
        Me.lblTRAVehicleDriverNumber.Text = "lblTRAVehicleDriverNumber"
        '
        'lblTRAVehicleDriverState
        '
        Me.lblTRAVehicleDriverState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.VEHICLE_DRIVER_STATE", True))
        Me.lblTRAVehicleDriverState.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAVehicleDriverState.Name = "lblTRAVehicleDriverState"
        Me.lblTRAVehicleDriverState.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAVehicleDriverState.TabIndex = 30
        Me.lblTRAVehicleDriverState.Text = "lblTRAVehicleDriverState"
        '
        'lblTRAVehicleLicenseNumber
        '
        Me.lblTRAVehicleLicenseNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.VEHICLE_LICENSE_NUMBER", True))
        Me.lblTRAVehicleLicenseNumber.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAVehicleLicenseNumber.Name = "lblTRAVehicleLicenseNumber"
        Me.lblTRAVehicleLicenseNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAVehicleLicenseNumber.TabIndex = 31
        Me.lblTRAVehicleLicenseNumber.Text = "lblTRAVehicleLicenseNumber"
        '
        'lblTRAVehicleLicenseState
        '
        Me.lblTRAVehicleLicenseState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.VEHICLE_LICENSE_STATE", True))
        Me.lblTRAVehicleLicenseState.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAVehicleLicenseState.Name = "lblTRAVehicleLicenseState"
        Me.lblTRAVehicleLicenseState.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAVehicleLicenseState.TabIndex = 32
        Me.lblTRAVehicleLicenseState.Text = "lblTRAVehicleLicenseState"
        '
        'lblTRAVehicleLicenseType
        '
        Me.lblTRAVehicleLicenseType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.VEHICLE_LICENSE_TYPE", True))
        Me.lblTRAVehicleLicenseType.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAVehicleLicenseType.Name = "lblTRAVehicleLicenseType"
        Me.lblTRAVehicleLicenseType.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAVehicleLicenseType.TabIndex = 33
        Me.lblTRAVehicleLicenseType.Text = "lblTRAVehicleLicenseType"
        '
        'lblTRAVehicleLicenseYear
        '
        Me.lblTRAVehicleLicenseYear.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.VEHICLE_LICENSE_YEAR", True))
        Me.lblTRAVehicleLicenseYear.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAVehicleLicenseYear.Name = "lblTRAVehicleLicenseYear"
        Me.lblTRAVehicleLicenseYear.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAVehicleLicenseYear.TabIndex = 34
        Me.lblTRAVehicleLicenseYear.Text = "lblTRAVehicleLicenseYear"
        '
        'lblTRAVehicleMake
        '
        Me.lblTRAVehicleMake.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.VEHICLE_MAKE", True))
        Me.lblTRAVehicleMake.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAVehicleMake.Name = "lblTRAVehicleMake"
        Me.lblTRAVehicleMake.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAVehicleMake.TabIndex = 35
        Me.lblTRAVehicleMake.Text = "lblTRAVehicleMake"
        '
        'lblTRAVehicleModel
        '
        Me.lblTRAVehicleModel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.VEHICLE_MODEL", True))
        Me.lblTRAVehicleModel.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAVehicleModel.Name = "lblTRAVehicleModel"
        Me.lblTRAVehicleModel.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAVehicleModel.TabIndex = 36
        Me.lblTRAVehicleModel.Text = "lblTRAVehicleModel"
        '
        'lblTRAVehicleVIN
        '
        Me.lblTRAVehicleVIN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.VEHICLE_VIN", True))
        Me.lblTRAVehicleVIN.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAVehicleVIN.Name = "lblTRAVehicleVIN"
        Me.lblTRAVehicleVIN.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAVehicleVIN.TabIndex = 37
        Me.lblTRAVehicleVIN.Text = "lblTRAVehicleVIN"
        '
        'lblTRAVehicleYear
        '
        Me.lblTRAVehicleYear.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.VEHICLE_YEAR", True))
        Me.lblTRAVehicleYear.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAVehicleYear.Name = "lblTRAVehicleYear"
        Me.lblTRAVehicleYear.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAVehicleYear.TabIndex = 38
        Me.lblTRAVehicleYear.Text = "lblTRAVehicleYear"
        '
        'lblDSPBaseRate
        '
        Me.lblDSPBaseRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.BASE_RATE", True))
        Me.lblDSPBaseRate.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPBaseRate.Name = "lblDSPBaseRate"
        Me.lblDSPBaseRate.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPBaseRate.TabIndex = 39
        Me.lblDSPBaseRate.Text = "lblDSPBaseRate"
        '
        'lblDSPBillingName
        '
        Me.lblDSPBillingName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.BILLING_NAME", True))
        Me.lblDSPBillingName.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPBillingName.Name = "lblDSPBillingName"
        Me.lblDSPBillingName.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPBillingName.TabIndex = 40
        Me.lblDSPBillingName.Text = "lblDSPBillingName"
        '
        'lblDSPCallNumber
        '
        Me.lblDSPCallNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.CALL_NUMBER", True))
        Me.lblDSPCallNumber.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPCallNumber.Name = "lblDSPCallNumber"
        Me.lblDSPCallNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPCallNumber.TabIndex = 41
        Me.lblDSPCallNumber.Text = "lblDSPCallNumber"
        '
        'lblDSPComments
        '
        Me.lblDSPComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.COMMENTS", True))
        Me.lblDSPComments.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPComments.Name = "lblDSPComments"
        Me.lblDSPComments.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPComments.TabIndex = 42
        Me.lblDSPComments.Text = "lblDSPComments"
        '
        'lblDSPCompanyName
        '
        Me.lblDSPCompanyName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.COMPANY_NAME", True))
        Me.lblDSPCompanyName.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPCompanyName.Name = "lblDSPCompanyName"
        Me.lblDSPCompanyName.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPCompanyName.TabIndex = 43
        Me.lblDSPCompanyName.Text = "lblDSPCompanyName"
        '
        'lblDSPContactName
        '
        Me.lblDSPContactName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.CONTACT_NAME", True))
        Me.lblDSPContactName.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPContactName.Name = "lblDSPContactName"
        Me.lblDSPContactName.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPContactName.TabIndex = 44
        Me.lblDSPContactName.Text = "lblDSPContactName"
        '
        'lblDSPContactPhone
        '
        Me.lblDSPContactPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.CONTACT_PHONE", True))
        Me.lblDSPContactPhone.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPContactPhone.Name = "lblDSPContactPhone"
        Me.lblDSPContactPhone.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPContactPhone.TabIndex = 45
        Me.lblDSPContactPhone.Text = "lblDSPContactPhone"
        '
        'lblDSPDropAddress
        '
        Me.lblDSPDropAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.DROP_ADDRESS", True))
        Me.lblDSPDropAddress.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPDropAddress.Name = "lblDSPDropAddress"
        Me.lblDSPDropAddress.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPDropAddress.TabIndex = 46
        Me.lblDSPDropAddress.Text = "lblDSPDropAddress"
        '
        'lblDSPDropCity
        '
        Me.lblDSPDropCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.DROP_CITY", True))
        Me.lblDSPDropCity.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPDropCity.Name = "lblDSPDropCity"
        Me.lblDSPDropCity.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPDropCity.TabIndex = 47
        Me.lblDSPDropCity.Text = "lblDSPDropCity"
        '
        'lblDSPDropLocation
        '
        Me.lblDSPDropLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.DROP_LOCATION", True))
        Me.lblDSPDropLocation.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPDropLocation.Name = "lblDSPDropLocation"
        Me.lblDSPDropLocation.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPDropLocation.TabIndex = 48
        Me.lblDSPDropLocation.Text = "lblDSPDropLocation"
        '
        'lblDSPDropTime
        '
        Me.lblDSPDropTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.DROP_TIME_ACTUAL", True))
        Me.lblDSPDropTime.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPDropTime.Name = "lblDSPDropTime"
        Me.lblDSPDropTime.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPDropTime.TabIndex = 49
        Me.lblDSPDropTime.Text = "lblDSPDropTime"
        '
        'lblDSPEmployee
        '
        Me.lblDSPEmployee.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.EMPLOYEE_CODE", True))
        Me.lblDSPEmployee.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPEmployee.Name = "lblDSPEmployee"
        Me.lblDSPEmployee.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPEmployee.TabIndex = 50
        Me.lblDSPEmployee.Text = "lblDSPEmployee"
        '
        'lblDSPExtraMiles
        '
        Me.lblDSPExtraMiles.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.EXTRA_MILES", True))
        Me.lblDSPExtraMiles.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPExtraMiles.Name = "lblDSPExtraMiles"
        Me.lblDSPExtraMiles.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPExtraMiles.TabIndex = 51
        Me.lblDSPExtraMiles.Text = "lblDSPExtraMiles"
        '
        'lblDSPExtraMilesRate
        '
        Me.lblDSPExtraMilesRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.EXTRA_MILES_RATE", True))
        Me.lblDSPExtraMilesRate.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPExtraMilesRate.Name = "lblDSPExtraMilesRate"
        Me.lblDSPExtraMilesRate.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPExtraMilesRate.TabIndex = 52
        Me.lblDSPExtraMilesRate.Text = "lblDSPExtraMilesRate"
        '
        'lblDSPInvoiceNumber
        '
        Me.lblDSPInvoiceNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.INVOICE_NUMBER", True))
        Me.lblDSPInvoiceNumber.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPInvoiceNumber.Name = "lblDSPInvoiceNumber"
        Me.lblDSPInvoiceNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPInvoiceNumber.TabIndex = 53
        Me.lblDSPInvoiceNumber.Text = "lblDSPInvoiceNumber"
        '
        'lblDSPPickupAddress
        '
        Me.lblDSPPickupAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.PICKUP_ADDRESS", True))
        Me.lblDSPPickupAddress.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPPickupAddress.Name = "lblDSPPickupAddress"
        Me.lblDSPPickupAddress.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPPickupAddress.TabIndex = 54
        Me.lblDSPPickupAddress.Text = "lblDSPPickupAddress"
        '
        'lblDSPPickupCity
        '
        Me.lblDSPPickupCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.PICKUP_CITY", True))
        Me.lblDSPPickupCity.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPPickupCity.Name = "lblDSPPickupCity"
        Me.lblDSPPickupCity.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPPickupCity.TabIndex = 55
        Me.lblDSPPickupCity.Text = "lblDSPPickupCity"
        '
        'lblDSPPickupLocation
        '
        Me.lblDSPPickupLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.PICKUP_LOCATION", True))
        Me.lblDSPPickupLocation.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPPickupLocation.Name = "lblDSPPickupLocation"
        Me.lblDSPPickupLocation.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPPickupLocation.TabIndex = 56
        Me.lblDSPPickupLocation.Text = "lblDSPPickupLocation"
        '
        'lblDSPPickupTime
        '
        Me.lblDSPPickupTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.PICKUP_TIME_ACTUAL", True))
        Me.lblDSPPickupTime.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPPickupTime.Name = "lblDSPPickupTime"
        Me.lblDSPPickupTime.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPPickupTime.TabIndex = 57
        Me.lblDSPPickupTime.Text = "lblDSPPickupTime"
        '
        'lblDSPPONumber
        '
        Me.lblDSPPONumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.PO_NUMBER", True))
        Me.lblDSPPONumber.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPPONumber.Name = "lblDSPPONumber"
        Me.lblDSPPONumber.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPPONumber.TabIndex = 58
        Me.lblDSPPONumber.Text = "lblDSPPONumber"
        '
        'lblDSPTaxRate
        '
        Me.lblDSPTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.TAX_RATE", True))
        Me.lblDSPTaxRate.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPTaxRate.Name = "lblDSPTaxRate"
        Me.lblDSPTaxRate.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPTaxRate.TabIndex = 59
        Me.lblDSPTaxRate.Text = "lblDSPTaxRate"
        '
        'lblDSPTotalDistance
        '
        Me.lblDSPTotalDistance.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.TOTAL_DISTANCE", True))
        Me.lblDSPTotalDistance.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPTotalDistance.Name = "lblDSPTotalDistance"
        Me.lblDSPTotalDistance.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPTotalDistance.TabIndex = 60
        Me.lblDSPTotalDistance.Text = "lblDSPTotalDistance"
        '
        'lblDSPTruckNumber
        '
        Me.lblDSPTruckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.TRUCK_NUMBER", True))
        Me.lblDSPTruckNumber.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPTruckNumber.Name = "lblDSPTruckNumber"
        Me.lblDSPTruckNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPTruckNumber.TabIndex = 61
        Me.lblDSPTruckNumber.Text = "lblDSPTruckNumber"
        '
        'lblDSPVehicleBody
        '
        Me.lblDSPVehicleBody.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.VEHICLE_BODY", True))
        Me.lblDSPVehicleBody.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPVehicleBody.Name = "lblDSPVehicleBody"
        Me.lblDSPVehicleBody.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPVehicleBody.TabIndex = 62
        Me.lblDSPVehicleBody.Text = "lblDSPVehicleBody"
        '
        'lblDSPVehicleColor
        '
        Me.lblDSPVehicleColor.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.VEHICLE_COLOR", True))
        Me.lblDSPVehicleColor.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPVehicleColor.Name = "lblDSPVehicleColor"
        Me.lblDSPVehicleColor.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPVehicleColor.TabIndex = 63
        Me.lblDSPVehicleColor.Text = "lblDSPVehicleColor"
        '
        'lblDSPVehicleDriverNumber
        '
        Me.lblDSPVehicleDriverNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.VEHICLE_DRIVER_NUMBER", True))
        Me.lblDSPVehicleDriverNumber.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPVehicleDriverNumber.Name = "lblDSPVehicleDriverNumber"
        Me.lblDSPVehicleDriverNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPVehicleDriverNumber.TabIndex = 64
        Me.lblDSPVehicleDriverNumber.Text = "lblDSPVehicleDriverNumber"
        '
        'lblDSPVehicleDriverState
        '
        Me.lblDSPVehicleDriverState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.VEHICLE_DRIVER_STATE", True))
        Me.lblDSPVehicleDriverState.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPVehicleDriverState.Name = "lblDSPVehicleDriverState"
        Me.lblDSPVehicleDriverState.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPVehicleDriverState.TabIndex = 65
        Me.lblDSPVehicleDriverState.Text = "lblDSPVehicleDriverState"
        '
        'lblDSPVehicleLicenseNumber
        '
        Me.lblDSPVehicleLicenseNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.VEHICLE_LICENSE_NUMBER", True))
        Me.lblDSPVehicleLicenseNumber.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPVehicleLicenseNumber.Name = "lblDSPVehicleLicenseNumber"
        Me.lblDSPVehicleLicenseNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPVehicleLicenseNumber.TabIndex = 66
        Me.lblDSPVehicleLicenseNumber.Text = "lblDSPVehicleLicenseNumber"
        '
        'lblDSPVehicleLicenseState
        '
        Me.lblDSPVehicleLicenseState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.VEHICLE_LICENSE_STATE", True))
        Me.lblDSPVehicleLicenseState.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPVehicleLicenseState.Name = "lblDSPVehicleLicenseState"
        Me.lblDSPVehicleLicenseState.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPVehicleLicenseState.TabIndex = 67
        Me.lblDSPVehicleLicenseState.Text = "lblDSPVehicleLicenseState"
        '
        'lblDSPVehicleLicenseType
        '
        Me.lblDSPVehicleLicenseType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.VEHICLE_LICENSE_TYPE", True))
        Me.lblDSPVehicleLicenseType.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPVehicleLicenseType.Name = "lblDSPVehicleLicenseType"
        Me.lblDSPVehicleLicenseType.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPVehicleLicenseType.TabIndex = 68
        Me.lblDSPVehicleLicenseType.Text = "lblDSPVehicleLicenseType"
        '
        'lblDSPVehicleLicenseYear
        '
        Me.lblDSPVehicleLicenseYear.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.VEHICLE_LICENSE_YEAR", True))
        Me.lblDSPVehicleLicenseYear.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPVehicleLicenseYear.Name = "lblDSPVehicleLicenseYear"
        Me.lblDSPVehicleLicenseYear.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPVehicleLicenseYear.TabIndex = 69
        Me.lblDSPVehicleLicenseYear.Text = "lblDSPVehicleLicenseYear"
        '
        'lblDSPVehicleMake
        '
        Me.lblDSPVehicleMake.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.VEHICLE_MAKE", True))
        Me.lblDSPVehicleMake.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPVehicleMake.Name = "lblDSPVehicleMake"
        Me.lblDSPVehicleMake.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPVehicleMake.TabIndex = 70
        Me.lblDSPVehicleMake.Text = "lblDSPVehicleMake"
        '
        'lblDSPVehicleModel
        '
        Me.lblDSPVehicleModel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.VEHICLE_MODEL", True))
        Me.lblDSPVehicleModel.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPVehicleModel.Name = "lblDSPVehicleModel"
        Me.lblDSPVehicleModel.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPVehicleModel.TabIndex = 71
        Me.lblDSPVehicleModel.Text = "lblDSPVehicleModel"
        '
        'lblDSPVehicleVIN
        '
        Me.lblDSPVehicleVIN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.VEHICLE_VIN", True))
        Me.lblDSPVehicleVIN.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPVehicleVIN.Name = "lblDSPVehicleVIN"
        Me.lblDSPVehicleVIN.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPVehicleVIN.TabIndex = 72
        Me.lblDSPVehicleVIN.Text = "lblDSPVehicleVIN"
        '
        'lblDSPVehicleYear
        '
        Me.lblDSPVehicleYear.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.VEHICLE_YEAR", True))
        Me.lblDSPVehicleYear.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPVehicleYear.Name = "lblDSPVehicleYear"
        Me.lblDSPVehicleYear.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPVehicleYear.TabIndex = 73
        Me.lblDSPVehicleYear.Text = "lblDSPVehicleYear"
        '
        'lblDSPDispatchComplete
        '
        Me.lblDSPDispatchComplete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.DISPATCH_COMPLETE", True))
        Me.lblDSPDispatchComplete.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPDispatchComplete.Name = "lblDSPDispatchComplete"
        Me.lblDSPDispatchComplete.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPDispatchComplete.TabIndex = 74
        Me.lblDSPDispatchComplete.Text = "FALSE"
        '
        'lblDSPQueueNew
        '
        Me.lblDSPQueueNew.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.QUEUE_ORDER_NEW", True))
        Me.lblDSPQueueNew.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPQueueNew.Name = "lblDSPQueueNew"
        Me.lblDSPQueueNew.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPQueueNew.TabIndex = 76
        Me.lblDSPQueueNew.Text = "lblDSPQueueNew"
        '
        'lblDSPQueueCurrent
        '
        Me.lblDSPQueueCurrent.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.QUEUE_ORDER_CURRENT", True))
        Me.lblDSPQueueCurrent.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPQueueCurrent.Name = "lblDSPQueueCurrent"
        Me.lblDSPQueueCurrent.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPQueueCurrent.TabIndex = 75
        Me.lblDSPQueueCurrent.Text = "lblDSPQueueCurrent"
        '
        'lblTRAPickupState
        '
        Me.lblTRAPickupState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.PICKUP_STATE", True))
        Me.lblTRAPickupState.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAPickupState.Name = "lblTRAPickupState"
        Me.lblTRAPickupState.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAPickupState.TabIndex = 77
        Me.lblTRAPickupState.Text = "lblTRAPickupState"
        '
        'lblDSPPickupState
        '
        Me.lblDSPPickupState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.PICKUP_STATE", True))
        Me.lblDSPPickupState.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPPickupState.Name = "lblDSPPickupState"
        Me.lblDSPPickupState.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPPickupState.TabIndex = 78
        Me.lblDSPPickupState.Text = "lblDSPPickupState"
        '
        'lblDSPPickupZip
        '
        Me.lblDSPPickupZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.PICKUP_ZIP", True))
        Me.lblDSPPickupZip.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPPickupZip.Name = "lblDSPPickupZip"
        Me.lblDSPPickupZip.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPPickupZip.TabIndex = 80
        Me.lblDSPPickupZip.Text = "lblDSPPickupZip"
        '
        'lblTRAPickupZip
        '
        Me.lblTRAPickupZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.PICKUP_ZIP", True))
        Me.lblTRAPickupZip.Location = New System.Drawing.Point(100, 100)
        Me.lblTRAPickupZip.Name = "lblTRAPickupZip"
        Me.lblTRAPickupZip.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAPickupZip.TabIndex = 79
        Me.lblTRAPickupZip.Text = "lblTRAPickupZip"
        '
        'lblDSPDropState
        '
        Me.lblDSPDropState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.DROP_STATE", True))
        Me.lblDSPDropState.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPDropState.Name = "lblDSPDropState"
        Me.lblDSPDropState.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPDropState.TabIndex = 82
        Me.lblDSPDropState.Text = "lblDSPDropState"
        '
        'lblTRADropState
        '
        Me.lblTRADropState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.DROP_STATE", True))
        Me.lblTRADropState.Location = New System.Drawing.Point(100, 100)
        Me.lblTRADropState.Name = "lblTRADropState"
        Me.lblTRADropState.Size = New System.Drawing.Size(0, 0)
        Me.lblTRADropState.TabIndex = 81
        Me.lblTRADropState.Text = "lblTRADropState"
        '
        'lblDSPDropZip
        '
        Me.lblDSPDropZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.DROP_ZIP", True))
        Me.lblDSPDropZip.Location = New System.Drawing.Point(100, 100)
        Me.lblDSPDropZip.Name = "lblDSPDropZip"
        Me.lblDSPDropZip.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPDropZip.TabIndex = 84
        Me.lblDSPDropZip.Text = "lblDSPDropZip"
        '
        'lblTRADropZip
        '
        Me.lblTRADropZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.DROP_ZIP", True))
        Me.lblTRADropZip.Location = New System.Drawing.Point(100, 100)
        Me.lblTRADropZip.Name = "lblTRADropZip"
        Me.lblTRADropZip.Size = New System.Drawing.Size(0, 0)
        Me.lblTRADropZip.TabIndex = 83
        Me.lblTRADropZip.Text = "lblTRADropZip"
        '
        'lblTRAPickupDist
        '
        Me.lblTRAPickupDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.PICKUP_DISTANCE", True))
        Me.lblTRAPickupDist.Location = New System.Drawing.Point(20, 20)
        Me.lblTRAPickupDist.Name = "lblTRAPickupDist"
        Me.lblTRAPickupDist.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAPickupDist.TabIndex = 92
        Me.lblTRAPickupDist.Text = "Label8"
        '
        'lblTRAPickupRate
        '
        Me.lblTRAPickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.PICKUP_RATE", True))
        Me.lblTRAPickupRate.Location = New System.Drawing.Point(20, 20)
        Me.lblTRAPickupRate.Name = "lblTRAPickupRate"
        Me.lblTRAPickupRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTRAPickupRate.TabIndex = 91
        Me.lblTRAPickupRate.Text = "Label7"
        '
        'lblTRADropDist
        '
        Me.lblTRADropDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.DROP_DISTANCE", True))
        Me.lblTRADropDist.Location = New System.Drawing.Point(20, 20)
        Me.lblTRADropDist.Name = "lblTRADropDist"
        Me.lblTRADropDist.Size = New System.Drawing.Size(0, 0)
        Me.lblTRADropDist.TabIndex = 90
        Me.lblTRADropDist.Text = "Label6"
        '
        'lblTRADropRate
        '
        Me.lblTRADropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Transport1, "tbl_TRANSPORTS.DROP_RATE", True))
        Me.lblTRADropRate.Location = New System.Drawing.Point(20, 20)
        Me.lblTRADropRate.Name = "lblTRADropRate"
        Me.lblTRADropRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTRADropRate.TabIndex = 89
        Me.lblTRADropRate.Text = "Label5"
        '
        'lblDSPPickupDist
        '
        Me.lblDSPPickupDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.PICKUP_DISTANCE", True))
        Me.lblDSPPickupDist.Location = New System.Drawing.Point(20, 20)
        Me.lblDSPPickupDist.Name = "lblDSPPickupDist"
        Me.lblDSPPickupDist.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPPickupDist.TabIndex = 88
        Me.lblDSPPickupDist.Text = "Label4"
        '
        'lblDSPPickupRate
        '
        Me.lblDSPPickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.PICKUP_RATE", True))
        Me.lblDSPPickupRate.Location = New System.Drawing.Point(20, 20)
        Me.lblDSPPickupRate.Name = "lblDSPPickupRate"
        Me.lblDSPPickupRate.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPPickupRate.TabIndex = 87
        Me.lblDSPPickupRate.Text = "Label3"
        '
        'lblDSPDropDist
        '
        Me.lblDSPDropDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.DROP_DISTANCE", True))
        Me.lblDSPDropDist.Location = New System.Drawing.Point(20, 20)
        Me.lblDSPDropDist.Name = "lblDSPDropDist"
        Me.lblDSPDropDist.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPDropDist.TabIndex = 86
        Me.lblDSPDropDist.Text = "Label2"
        '
        'lblDSPDropRate
        '
        Me.lblDSPDropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_New_Tra_Disp1, "tbl_DISPATCH.DROP_RATE", True))
        Me.lblDSPDropRate.Location = New System.Drawing.Point(20, 20)
        Me.lblDSPDropRate.Name = "lblDSPDropRate"
        Me.lblDSPDropRate.Size = New System.Drawing.Size(0, 0)
        Me.lblDSPDropRate.TabIndex = 85
        Me.lblDSPDropRate.Text = "Label1"
        '
        'DA_tbl_TRANSPORTS
        '
        Me.DA_tbl_TRANSPORTS.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_TRANSPORTS.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_TRANSPORTS.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_TRANSPORTS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRANSPORTS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"), New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMMISSION", "COMMISSION"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TOW_END", "TOW_END"), New System.Data.Common.DataColumnMapping("TOW_START", "TOW_START"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("OWNER_NAME", "OWNER_NAME"), New System.Data.Common.DataColumnMapping("OWNER_ADDRESS", "OWNER_ADDRESS"), New System.Data.Common.DataColumnMapping("OWNER_CITY", "OWNER_CITY"), New System.Data.Common.DataColumnMapping("OWNER_STATE", "OWNER_STATE"), New System.Data.Common.DataColumnMapping("OWNER_ZIP", "OWNER_ZIP"), New System.Data.Common.DataColumnMapping("OWNER_PHONE", "OWNER_PHONE"), New System.Data.Common.DataColumnMapping("CALL_TIME", "CALL_TIME"), New System.Data.Common.DataColumnMapping("DROP_TIME_ACTUAL", "DROP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("DROP_TIME_ESTIMATED", "DROP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ACTUAL", "PICKUP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ESTIMATED", "PICKUP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_REQUESTED", "PICKUP_TIME_REQUESTED"), New System.Data.Common.DataColumnMapping("ODOMETER_END", "ODOMETER_END"), New System.Data.Common.DataColumnMapping("ODOMETER_START", "ODOMETER_START"), New System.Data.Common.DataColumnMapping("TRANS_LAST_UPDATED", "TRANS_LAST_UPDATED")})})
        Me.DA_tbl_TRANSPORTS.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_TRANSPORTS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = resources.GetString("OleDbInsertCommand2.CommandText")
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "COLLECTIONS", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.Boolean, 2, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "DROP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "DROP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "EXTRA_MILES", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "EXTRA_MILES_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "PICKUP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PICKUP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TOTAL_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOW_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TOW_END"), New System.Data.OleDb.OleDbParameter("TOW_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TOW_START"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "OWNER_NAME"), New System.Data.OleDb.OleDbParameter("OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "OWNER_CITY"), New System.Data.OleDb.OleDbParameter("OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 10, "OWNER_STATE"), New System.Data.OleDb.OleDbParameter("OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 15, "OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 25, "OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_END", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_START", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TRANS_LAST_UPDATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TRANS_LAST_UPDATED")})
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
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "COLLECTIONS", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.Boolean, 2, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "DROP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "DROP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "EXTRA_MILES", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "EXTRA_MILES_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "PICKUP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PICKUP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TOTAL_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOW_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TOW_END"), New System.Data.OleDb.OleDbParameter("TOW_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TOW_START"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "OWNER_NAME"), New System.Data.OleDb.OleDbParameter("OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "OWNER_CITY"), New System.Data.OleDb.OleDbParameter("OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 10, "OWNER_STATE"), New System.Data.OleDb.OleDbParameter("OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 15, "OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 25, "OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_END", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_START", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TRANS_LAST_UPDATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TRANS_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_TRANSPORTS1
        '
        Me.DS_tbl_TRANSPORTS1.DataSetName = "DS_tbl_TRANSPORTS"
        Me.DS_tbl_TRANSPORTS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRANSPORTS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2
        '
        Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2.DataSetName = "DS_tbl_TRANSPORTS_max_INVOICE_NUMBER"
        Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1
        '
        Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.DataSetName = "DS_tbl_TRANSPORTS_max_INVOICE_NUMBER"
        Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_TRANSPORTS_max_INVOICE_NUMBER
        '
        Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRANSPORTS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("max_INVOICE_NUMBER", "max_INVOICE_NUMBER")})})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT MAX(CDBL(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'DA_tbl_DISPATCH
        '
        Me.DA_tbl_DISPATCH.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_DISPATCH.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_DISPATCH.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_DISPATCH.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DISPATCH", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"), New System.Data.Common.DataColumnMapping("CALL_TIME", "CALL_TIME"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("CURRENT_STATUS", "CURRENT_STATUS"), New System.Data.Common.DataColumnMapping("DISPATCH_COMPLETE", "DISPATCH_COMPLETE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_TIME_ACTUAL", "DROP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("DROP_TIME_ESTIMATED", "DROP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("ESTIMATED_TRANSIT_TIME", "ESTIMATED_TRANSIT_TIME"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ACTUAL", "PICKUP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ESTIMATED", "PICKUP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_REQUESTED", "PICKUP_TIME_REQUESTED"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_CURRENT", "QUEUE_ORDER_CURRENT"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_NEW", "QUEUE_ORDER_NEW"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("ACCT_REFERENCE", "ACCT_REFERENCE"), New System.Data.Common.DataColumnMapping("DEPT_RECORD", "DEPT_RECORD"), New System.Data.Common.DataColumnMapping("PD_CODE", "PD_CODE"), New System.Data.Common.DataColumnMapping("REASON_CODE", "REASON_CODE"), New System.Data.Common.DataColumnMapping("ZONE_NUMBER", "ZONE_NUMBER"), New System.Data.Common.DataColumnMapping("ODOMETER_END", "ODOMETER_END"), New System.Data.Common.DataColumnMapping("ODOMETER_START", "ODOMETER_START"), New System.Data.Common.DataColumnMapping("DISPATCH_LAST_UPDATED", "DISPATCH_LAST_UPDATED"), New System.Data.Common.DataColumnMapping("TDCOM_CALL_ID", "TDCOM_CALL_ID"), New System.Data.Common.DataColumnMapping("TDCOM_LOGISTICS_ID", "TDCOM_LOGISTICS_ID")})})
        Me.DA_tbl_DISPATCH.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_DISPATCH" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (CALL_NUMBER = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.Boolean, 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "DROP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "DROP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "ESTIMATED_TRANSIT_TIME", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "EXTRA_MILES", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "EXTRA_MILES_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "PICKUP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PICKUP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_CURRENT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_NEW", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TOTAL_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_END", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_START", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DISPATCH_LAST_UPDATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DISPATCH_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("TDCOM_CALL_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_CALL_ID"), New System.Data.OleDb.OleDbParameter("TDCOM_LOGISTICS_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_LOGISTICS_ID")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.Boolean, 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "DROP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "DROP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "ESTIMATED_TRANSIT_TIME", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "EXTRA_MILES", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "EXTRA_MILES_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "PICKUP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PICKUP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_CURRENT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_NEW", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TOTAL_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_END", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_START", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DISPATCH_LAST_UPDATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DISPATCH_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("TDCOM_CALL_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_CALL_ID"), New System.Data.OleDb.OleDbParameter("TDCOM_LOGISTICS_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_LOGISTICS_ID"), New System.Data.OleDb.OleDbParameter("Original_CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_DISPATCH1
        '
        Me.DS_tbl_DISPATCH1.DataSetName = "DS_tbl_DISPATCH"
        Me.DS_tbl_DISPATCH1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DISPATCH1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_BILLING
        '
        Me.DA_tbl_BILLING.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_BILLING.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_BILLING.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_BILLING.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_BILLING", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BILLING_ACCT_REP", "BILLING_ACCT_REP"), New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BASE", "BILLING_BASE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ADDRESS", "BILLING_BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_CITY", "BILLING_BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_STATE", "BILLING_BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ZIP", "BILLING_BILLING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_COMMENTS", "BILLING_COMMENTS"), New System.Data.Common.DataColumnMapping("BILLING_COMPANY", "BILLING_COMPANY"), New System.Data.Common.DataColumnMapping("BILLING_DISCOUNT", "BILLING_DISCOUNT"), New System.Data.Common.DataColumnMapping("BILLING_DROP_RATE", "BILLING_DROP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_EMAIL", "BILLING_EMAIL"), New System.Data.Common.DataColumnMapping("BILLING_FAX", "BILLING_FAX"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ADDRESS", "BILLING_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_CITY", "BILLING_MAILING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_STATE", "BILLING_MAILING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ZIP", "BILLING_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_METHOD", "BILLING_METHOD"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_PICKUP_RATE", "BILLING_PICKUP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_RATE", "BILLING_RATE"), New System.Data.Common.DataColumnMapping("BILLING_SPID", "BILLING_SPID"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_BILLING.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_BILLING WHERE (BILLING_CODE = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ACCT_REP", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_ACCT_REP"), New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "INACTIVE")})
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
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ACCT_REP", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_ACCT_REP"), New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_BILLING1
        '
        Me.DS_tbl_BILLING1.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_SECLOG
        '
        Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbDeleteCommand14
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand23
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
        Me.DA_tbl_SECLOG.UpdateCommand = Me.OleDbUpdateCommand14
        '
        'OleDbDeleteCommand14
        '
        Me.OleDbDeleteCommand14.CommandText = "DELETE FROM tbl_SECLOG WHERE ((SECLOG_ID = ?))"
        Me.OleDbDeleteCommand14.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.CommandText = "INSERT INTO tbl_SECLOG (SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALU" &
    "E, SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_C" &
    "LEAR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.Boolean, 2, "SECLOG_CLEAR")})
        '
        'OleDbSelectCommand23
        '
        Me.OleDbSelectCommand23.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SEC" &
    "LOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR F" &
    "ROM tbl_SECLOG"
        Me.OleDbSelectCommand23.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand14
        '
        Me.OleDbUpdateCommand14.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLO" &
    "G_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_TABLE = ?, SECLOG_ROWID = ?, SECLOG_" &
    "DID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
        Me.OleDbUpdateCommand14.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.Boolean, 2, "SECLOG_CLEAR"), New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_SECLOG1
        '
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECLOG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DSPNewTransport1
        '
        Me.AcceptButton = Me.btnAddNew
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(266, 126)
        Me.Controls.Add(Me.lblTRAPickupDist)
        Me.Controls.Add(Me.lblTRAPickupRate)
        Me.Controls.Add(Me.lblTRADropDist)
        Me.Controls.Add(Me.lblTRADropRate)
        Me.Controls.Add(Me.lblDSPPickupDist)
        Me.Controls.Add(Me.lblDSPPickupRate)
        Me.Controls.Add(Me.lblDSPDropDist)
        Me.Controls.Add(Me.lblDSPDropRate)
        Me.Controls.Add(Me.lblDSPDropZip)
        Me.Controls.Add(Me.lblTRADropZip)
        Me.Controls.Add(Me.lblDSPDropState)
        Me.Controls.Add(Me.lblTRADropState)
        Me.Controls.Add(Me.lblDSPPickupZip)
        Me.Controls.Add(Me.lblTRAPickupZip)
        Me.Controls.Add(Me.lblDSPPickupState)
        Me.Controls.Add(Me.lblTRAPickupState)
        Me.Controls.Add(Me.lblDSPQueueNew)
        Me.Controls.Add(Me.lblDSPQueueCurrent)
        Me.Controls.Add(Me.lblDSPDispatchComplete)
        Me.Controls.Add(Me.lblDSPVehicleYear)
        Me.Controls.Add(Me.lblDSPVehicleVIN)
        Me.Controls.Add(Me.lblDSPVehicleModel)
        Me.Controls.Add(Me.lblDSPVehicleMake)
        Me.Controls.Add(Me.lblDSPVehicleLicenseYear)
        Me.Controls.Add(Me.lblDSPVehicleLicenseType)
        Me.Controls.Add(Me.lblDSPVehicleLicenseState)
        Me.Controls.Add(Me.lblDSPVehicleLicenseNumber)
        Me.Controls.Add(Me.lblDSPVehicleDriverState)
        Me.Controls.Add(Me.lblDSPVehicleDriverNumber)
        Me.Controls.Add(Me.lblDSPVehicleColor)
        Me.Controls.Add(Me.lblDSPVehicleBody)
        Me.Controls.Add(Me.lblDSPTruckNumber)
        Me.Controls.Add(Me.lblDSPTotalDistance)
        Me.Controls.Add(Me.lblDSPTaxRate)
        Me.Controls.Add(Me.lblDSPPONumber)
        Me.Controls.Add(Me.lblDSPPickupTime)
        Me.Controls.Add(Me.lblDSPPickupLocation)
        Me.Controls.Add(Me.lblDSPPickupCity)
        Me.Controls.Add(Me.lblDSPPickupAddress)
        Me.Controls.Add(Me.lblDSPInvoiceNumber)
        Me.Controls.Add(Me.lblDSPExtraMilesRate)
        Me.Controls.Add(Me.lblDSPExtraMiles)
        Me.Controls.Add(Me.lblDSPEmployee)
        Me.Controls.Add(Me.lblDSPDropTime)
        Me.Controls.Add(Me.lblDSPDropLocation)
        Me.Controls.Add(Me.lblDSPDropCity)
        Me.Controls.Add(Me.lblDSPDropAddress)
        Me.Controls.Add(Me.lblDSPContactPhone)
        Me.Controls.Add(Me.lblDSPContactName)
        Me.Controls.Add(Me.lblDSPCompanyName)
        Me.Controls.Add(Me.lblDSPComments)
        Me.Controls.Add(Me.lblDSPCallNumber)
        Me.Controls.Add(Me.lblDSPBillingName)
        Me.Controls.Add(Me.lblDSPBaseRate)
        Me.Controls.Add(Me.lblTRAVehicleYear)
        Me.Controls.Add(Me.lblTRAVehicleVIN)
        Me.Controls.Add(Me.lblTRAVehicleModel)
        Me.Controls.Add(Me.lblTRAVehicleMake)
        Me.Controls.Add(Me.lblTRAVehicleLicenseYear)
        Me.Controls.Add(Me.lblTRAVehicleLicenseType)
        Me.Controls.Add(Me.lblTRAVehicleLicenseState)
        Me.Controls.Add(Me.lblTRAVehicleLicenseNumber)
        Me.Controls.Add(Me.lblTRAVehicleDriverState)
        Me.Controls.Add(Me.lblTRAVehicleDriverNumber)
        Me.Controls.Add(Me.lblTRAVehicleColor)
        Me.Controls.Add(Me.lblTRAVehicleBody)
        Me.Controls.Add(Me.lblTRATruckNumber)
        Me.Controls.Add(Me.lblTRATowStart)
        Me.Controls.Add(Me.lblTRATowEnd)
        Me.Controls.Add(Me.lblTRATotalDistance)
        Me.Controls.Add(Me.lblTRATaxRate)
        Me.Controls.Add(Me.lblTRAPONumber)
        Me.Controls.Add(Me.lblTRAPickupLocation)
        Me.Controls.Add(Me.lblTRAPickupCity)
        Me.Controls.Add(Me.lblTRAPickupAddress)
        Me.Controls.Add(Me.lblTRAInvoiceNumber)
        Me.Controls.Add(Me.lblTRAExtraMilesRate)
        Me.Controls.Add(Me.lblTRAExtraMiles)
        Me.Controls.Add(Me.lblTRAEmployee)
        Me.Controls.Add(Me.lblTRADropLocation)
        Me.Controls.Add(Me.lblTRADropCity)
        Me.Controls.Add(Me.lblTRADropAddress)
        Me.Controls.Add(Me.lblTRAContactPhone)
        Me.Controls.Add(Me.lblTRAContactName)
        Me.Controls.Add(Me.lblTRACompanyName)
        Me.Controls.Add(Me.lblTRAComments)
        Me.Controls.Add(Me.lblTRACallNumber)
        Me.Controls.Add(Me.lblTRABillingName)
        Me.Controls.Add(Me.lblTRABaseRate)
        Me.Controls.Add(Me.btnAddNew)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DSPNewTransport1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create New Standard Tow Invoice"
        Me.ControlBox = False
        CType(Me.DS_TRN_Invoice1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_DSP_New_Transport1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_DSP_New_Tra_Disp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
