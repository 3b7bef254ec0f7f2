Partial Class ROIReports
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ROIReports))
        Me.VEHgbx1 = New System.Windows.Forms.GroupBox()
        Me.lblTRKAgencyFlat = New System.Windows.Forms.Label()
        Me.DS_ROI_Truck_Impound1 = New TowAdmin.DS_ROI_Truck_Impound()
        Me.VEHbtnExport = New System.Windows.Forms.Button()
        Me.lblTRKTRNDropRate = New System.Windows.Forms.Label()
        Me.DS_ROI_Truck_Transport1 = New TowAdmin.DS_ROI_Truck_Transport()
        Me.lblTRKTRNDropDist = New System.Windows.Forms.Label()
        Me.lblTRKTRNPickupRate = New System.Windows.Forms.Label()
        Me.lblTRKTRNPickupDist = New System.Windows.Forms.Label()
        Me.lblTRKIMPDropRate = New System.Windows.Forms.Label()
        Me.lblTRKIMPDropDist = New System.Windows.Forms.Label()
        Me.lblTRKIMPPickupRate = New System.Windows.Forms.Label()
        Me.lblTRKIMPPickupDist = New System.Windows.Forms.Label()
        Me.lblEXPCost = New System.Windows.Forms.Label()
        Me.DS_Maintenance1 = New TowAdmin.DS_Maintenance()
        Me.lblEXPTruckNumber = New System.Windows.Forms.Label()
        Me.lblROIExpenditures = New System.Windows.Forms.Label()
        Me.DS_ROI_Truck1 = New TowAdmin.DS_ROI_Truck()
        Me.VEHlblSelectDateRangeTo = New System.Windows.Forms.Label()
        Me.VEHlblSelectDateRange = New System.Windows.Forms.Label()
        Me.VEHdtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.VEHdtpStart = New System.Windows.Forms.DateTimePicker()
        Me.lblTRKTrnTowEnd = New System.Windows.Forms.Label()
        Me.lblTRKTrnTowStart = New System.Windows.Forms.Label()
        Me.lblTRKTrnpaymentBase = New System.Windows.Forms.Label()
        Me.lblTRKTrnMisc = New System.Windows.Forms.Label()
        Me.lblTRKTrnExtraMiles = New System.Windows.Forms.Label()
        Me.lblTRKTrnMilesRate = New System.Windows.Forms.Label()
        Me.lblTRKTrnBaseRate = New System.Windows.Forms.Label()
        Me.lblTRKTrnInvoice = New System.Windows.Forms.Label()
        Me.lblTRKTrnTruckNumber = New System.Windows.Forms.Label()
        Me.lblROITruckNumber = New System.Windows.Forms.Label()
        Me.lblROITowTime = New System.Windows.Forms.Label()
        Me.lblROIPayment = New System.Windows.Forms.Label()
        Me.lblROIMisc = New System.Windows.Forms.Label()
        Me.lblROIMileage = New System.Windows.Forms.Label()
        Me.lblROIInvoice = New System.Windows.Forms.Label()
        Me.lblROIBase = New System.Windows.Forms.Label()
        Me.lblTRKImpoundEnd = New System.Windows.Forms.Label()
        Me.lblTRKImpoundStart = New System.Windows.Forms.Label()
        Me.lblTRKPaymentBase = New System.Windows.Forms.Label()
        Me.lblTRKTotalCharge = New System.Windows.Forms.Label()
        Me.lblTRKAgencyHourly = New System.Windows.Forms.Label()
        Me.lblTRKInvoice = New System.Windows.Forms.Label()
        Me.lblTRKTruckNumber = New System.Windows.Forms.Label()
        Me.VEHlvwROI = New System.Windows.Forms.ListView()
        Me.VEHcolID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolTows = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolTimePerTow = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolBaseMisc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolBMPerTow = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolCosts = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolCostPerTow = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolProfitLoss = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHcolProfitLossPerTow = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VEHbtnPrint = New System.Windows.Forms.Button()
        Me.VEHbtnView = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DVRgbx1 = New System.Windows.Forms.GroupBox()
        Me.lblEMPTRNDropRate = New System.Windows.Forms.Label()
        Me.DS_ROI_Emp_Transport1 = New TowAdmin.DS_ROI_Emp_Transport()
        Me.lblEMPTRNDropDist = New System.Windows.Forms.Label()
        Me.lblEMPTRNPickupRate = New System.Windows.Forms.Label()
        Me.lblEMPTRNPickupDist = New System.Windows.Forms.Label()
        Me.lblEMPIMPDropRate = New System.Windows.Forms.Label()
        Me.DS_ROI_Emp_Impound1 = New TowAdmin.DS_ROI_Emp_Impound()
        Me.lblEMPIMPDropDist = New System.Windows.Forms.Label()
        Me.lblEMPIMPPickupRate = New System.Windows.Forms.Label()
        Me.lblEMPIMPPickupDist = New System.Windows.Forms.Label()
        Me.DVRlblSelectDateRangeTo = New System.Windows.Forms.Label()
        Me.DVRlblSelectDateRange = New System.Windows.Forms.Label()
        Me.DVRdtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.DVRdtpStart = New System.Windows.Forms.DateTimePicker()
        Me.DVRlvwROI = New System.Windows.Forms.ListView()
        Me.DVRcolID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DVRcolTows = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DVRcolTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DVRcolTimePerTow = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DVRcolBaseMilesMisc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DVRcolMBBPerTow = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DVRbtnPrint = New System.Windows.Forms.Button()
        Me.DVRbtnView = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.DA_ROI_Truck_Impound = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_ROI_TRUCK = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDataAdapter3 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDataAdapter4 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.lblEMPImpEmployeeName = New System.Windows.Forms.Label()
        Me.lblEMPImpInvoice = New System.Windows.Forms.Label()
        Me.lblEMPImpAgencyHourly = New System.Windows.Forms.Label()
        Me.lblEMPImpTotalCharge = New System.Windows.Forms.Label()
        Me.lblEMPImpPaymentBase = New System.Windows.Forms.Label()
        Me.lblEMPImpImpoundStart = New System.Windows.Forms.Label()
        Me.lblEMPImpImpoundEnd = New System.Windows.Forms.Label()
        Me.lblEMPTrnEmployee = New System.Windows.Forms.Label()
        Me.lblEMPTrnInvoice = New System.Windows.Forms.Label()
        Me.lblEMPTrnBaseRate = New System.Windows.Forms.Label()
        Me.lblEMPTrnExtraMilesRate = New System.Windows.Forms.Label()
        Me.lblEMPTrnExtraMiles = New System.Windows.Forms.Label()
        Me.lblEMPTrnTotalCharge = New System.Windows.Forms.Label()
        Me.lblEMPTrnPayment = New System.Windows.Forms.Label()
        Me.lblEMPTrnTowStart = New System.Windows.Forms.Label()
        Me.lblEMPTrnTowEnd = New System.Windows.Forms.Label()
        Me.DA_qry_IMPOUND_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DA_qry_TRANSPORT_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TPCommission = New System.Windows.Forms.TabPage()
        Me.COMgbx1 = New System.Windows.Forms.GroupBox()
        Me.COMlblCommissionRate = New System.Windows.Forms.Label()
        Me.DS_tbl_EMPLOYEE1 = New TowAdmin.DS_tbl_EMPLOYEE()
        Me.COMlblTotal = New System.Windows.Forms.Label()
        Me.COMlblEmployeeName = New System.Windows.Forms.Label()
        Me.COMcboEmployee = New System.Windows.Forms.ComboBox()
        Me.COMlblSelectEmployee = New System.Windows.Forms.Label()
        Me.COMlblTo = New System.Windows.Forms.Label()
        Me.COMlblSelectDateRange = New System.Windows.Forms.Label()
        Me.COMdtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.COMdtpStart = New System.Windows.Forms.DateTimePicker()
        Me.COMlvwROI = New System.Windows.Forms.ListView()
        Me.COMcolInvoice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COMcolDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COMcolBase = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COMcolRate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COMcolCommission = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COMcolType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COMbtnPrint = New System.Windows.Forms.Button()
        Me.COMbtnView = New System.Windows.Forms.Button()
        Me.TPDriver = New System.Windows.Forms.TabPage()
        Me.TPVehicle = New System.Windows.Forms.TabPage()
        Me.TPOtherROI = New System.Windows.Forms.TabPage()
        Me.ADLgbx1 = New System.Windows.Forms.GroupBox()
        Me.ADLcboReportType = New System.Windows.Forms.ComboBox()
        Me.ADLlblTo = New System.Windows.Forms.Label()
        Me.ADLlblSelectDateRange = New System.Windows.Forms.Label()
        Me.ADLdtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.ADLdtpStart = New System.Windows.Forms.DateTimePicker()
        Me.ADLlvwROI = New System.Windows.Forms.ListView()
        Me.ADLcolName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ADLcolTows = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ADLcolTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ADLcolTimePerTow = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ADLcolBaseMilesMisc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ADLcolBMMPerTow = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ADLbtnPrint = New System.Windows.Forms.Button()
        Me.ADLbtnView = New System.Windows.Forms.Button()
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.lnkVerifyUpgrade = New System.Windows.Forms.LinkLabel()
        Me.DA_qry_IMPOUND_PRINT_DATA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_IMP_Print_Data1 = New TowAdmin.DS_IMP_Print_Data()
        Me.DA_qry_TRANSPORT_PRINT_DATA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DS_TRN_Print_Data1 = New TowAdmin.DS_TRN_Print_Data()
        Me.DA_tbl_PRINT_CONFIG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PRINT_CONFIG1 = New TowAdmin.DS_tbl_PRINT_CONFIG()
        Me.DA_tbl_EMPLOYEE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_qry_TRANSPORT_INFO1 = New TowAdmin.DS_qry_TRANSPORT_INFO()
        Me.DA_tbl_COMMISSION = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMMISSION1 = New TowAdmin.DS_tbl_COMMISSION()
        Me.DA_tbl_COMMISSION_RATE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMMISSION_RATE1 = New TowAdmin.DS_tbl_COMMISSION_RATE()
        Me.DA_tbl_AGENCY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_AGENCY1 = New TowAdmin.DS_tbl_AGENCY()
        Me.OleDbSelectCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_VERSIONS = New System.Data.OleDb.OleDbDataAdapter()
        Me.lblEMPAgencyFlat = New System.Windows.Forms.Label()
        Me.VEHgbx1.SuspendLayout()
        CType(Me.DS_ROI_Truck_Impound1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_ROI_Truck_Transport1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Maintenance1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_ROI_Truck1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DVRgbx1.SuspendLayout()
        CType(Me.DS_ROI_Emp_Transport1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_ROI_Emp_Impound1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBase1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TPCommission.SuspendLayout()
        Me.COMgbx1.SuspendLayout()
        CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPDriver.SuspendLayout()
        Me.TPVehicle.SuspendLayout()
        Me.TPOtherROI.SuspendLayout()
        Me.ADLgbx1.SuspendLayout()
        Me.pnlBase2.SuspendLayout()
        CType(Me.DS_IMP_Print_Data1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_TRN_Print_Data1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_CONFIG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_TRANSPORT_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMMISSION1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_AGENCY1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VEHgbx1
        '
        Me.VEHgbx1.Controls.Add(Me.lblTRKAgencyFlat)
        Me.VEHgbx1.Controls.Add(Me.VEHbtnExport)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTRNDropRate)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTRNDropDist)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTRNPickupRate)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTRNPickupDist)
        Me.VEHgbx1.Controls.Add(Me.lblTRKIMPDropRate)
        Me.VEHgbx1.Controls.Add(Me.lblTRKIMPDropDist)
        Me.VEHgbx1.Controls.Add(Me.lblTRKIMPPickupRate)
        Me.VEHgbx1.Controls.Add(Me.lblTRKIMPPickupDist)
        Me.VEHgbx1.Controls.Add(Me.lblEXPCost)
        Me.VEHgbx1.Controls.Add(Me.lblEXPTruckNumber)
        Me.VEHgbx1.Controls.Add(Me.lblROIExpenditures)
        Me.VEHgbx1.Controls.Add(Me.VEHlblSelectDateRangeTo)
        Me.VEHgbx1.Controls.Add(Me.VEHlblSelectDateRange)
        Me.VEHgbx1.Controls.Add(Me.VEHdtpEnd)
        Me.VEHgbx1.Controls.Add(Me.VEHdtpStart)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTrnTowEnd)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTrnTowStart)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTrnpaymentBase)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTrnMisc)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTrnExtraMiles)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTrnMilesRate)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTrnBaseRate)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTrnInvoice)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTrnTruckNumber)
        Me.VEHgbx1.Controls.Add(Me.lblROITruckNumber)
        Me.VEHgbx1.Controls.Add(Me.lblROITowTime)
        Me.VEHgbx1.Controls.Add(Me.lblROIPayment)
        Me.VEHgbx1.Controls.Add(Me.lblROIMisc)
        Me.VEHgbx1.Controls.Add(Me.lblROIMileage)
        Me.VEHgbx1.Controls.Add(Me.lblROIInvoice)
        Me.VEHgbx1.Controls.Add(Me.lblROIBase)
        Me.VEHgbx1.Controls.Add(Me.lblTRKImpoundEnd)
        Me.VEHgbx1.Controls.Add(Me.lblTRKImpoundStart)
        Me.VEHgbx1.Controls.Add(Me.lblTRKPaymentBase)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTotalCharge)
        Me.VEHgbx1.Controls.Add(Me.lblTRKAgencyHourly)
        Me.VEHgbx1.Controls.Add(Me.lblTRKInvoice)
        Me.VEHgbx1.Controls.Add(Me.lblTRKTruckNumber)
        Me.VEHgbx1.Controls.Add(Me.VEHlvwROI)
        Me.VEHgbx1.Controls.Add(Me.VEHbtnPrint)
        Me.VEHgbx1.Controls.Add(Me.VEHbtnView)
        Me.VEHgbx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VEHgbx1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHgbx1.ForeColor = System.Drawing.Color.Navy
        Me.VEHgbx1.Location = New System.Drawing.Point(0, 0)
        Me.VEHgbx1.Name = "VEHgbx1"
        Me.VEHgbx1.Size = New System.Drawing.Size(582, 310)
        Me.VEHgbx1.TabIndex = 0
        Me.VEHgbx1.TabStop = False
        Me.VEHgbx1.Text = "Vehicle ROI Reports"
        '
        'lblTRKAgencyFlat
        '
        Me.lblTRKAgencyFlat.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO.AGENCY_FLAT", True))
        Me.lblTRKAgencyFlat.Location = New System.Drawing.Point(291, 155)
        Me.lblTRKAgencyFlat.Name = "lblTRKAgencyFlat"
        Me.lblTRKAgencyFlat.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKAgencyFlat.TabIndex = 55
        Me.lblTRKAgencyFlat.Text = "Label7"
        '
        'DS_ROI_Truck_Impound1
        '
        Me.DS_ROI_Truck_Impound1.DataSetName = "DS_ROI_Truck_Impound"
        Me.DS_ROI_Truck_Impound1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_ROI_Truck_Impound1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VEHbtnExport
        '
        Me.VEHbtnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHbtnExport.ForeColor = System.Drawing.Color.Navy
        Me.VEHbtnExport.Location = New System.Drawing.Point(362, 21)
        Me.VEHbtnExport.Name = "VEHbtnExport"
        Me.VEHbtnExport.Size = New System.Drawing.Size(50, 26)
        Me.VEHbtnExport.TabIndex = 4
        Me.VEHbtnExport.Text = "Export"
        '
        'lblTRKTRNDropRate
        '
        Me.lblTRKTRNDropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.DROP_RATE", True))
        Me.lblTRKTRNDropRate.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTRNDropRate.Name = "lblTRKTRNDropRate"
        Me.lblTRKTRNDropRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTRNDropRate.TabIndex = 54
        Me.lblTRKTRNDropRate.Text = "lblTRKTRNDropRate"
        '
        'DS_ROI_Truck_Transport1
        '
        Me.DS_ROI_Truck_Transport1.DataSetName = "DS_ROI_Truck_Transport"
        Me.DS_ROI_Truck_Transport1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_ROI_Truck_Transport1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblTRKTRNDropDist
        '
        Me.lblTRKTRNDropDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.DROP_DISTANCE", True))
        Me.lblTRKTRNDropDist.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTRNDropDist.Name = "lblTRKTRNDropDist"
        Me.lblTRKTRNDropDist.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTRNDropDist.TabIndex = 53
        Me.lblTRKTRNDropDist.Text = "lblTRKTRNDropDist"
        '
        'lblTRKTRNPickupRate
        '
        Me.lblTRKTRNPickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.PICKUP_RATE", True))
        Me.lblTRKTRNPickupRate.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTRNPickupRate.Name = "lblTRKTRNPickupRate"
        Me.lblTRKTRNPickupRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTRNPickupRate.TabIndex = 52
        Me.lblTRKTRNPickupRate.Text = "lblTRKTRNPickupRate"
        '
        'lblTRKTRNPickupDist
        '
        Me.lblTRKTRNPickupDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.PICKUP_DISTANCE", True))
        Me.lblTRKTRNPickupDist.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTRNPickupDist.Name = "lblTRKTRNPickupDist"
        Me.lblTRKTRNPickupDist.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTRNPickupDist.TabIndex = 51
        Me.lblTRKTRNPickupDist.Text = "lblTRKTRNPickupDist"
        '
        'lblTRKIMPDropRate
        '
        Me.lblTRKIMPDropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO.DROP_RATE", True))
        Me.lblTRKIMPDropRate.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKIMPDropRate.Name = "lblTRKIMPDropRate"
        Me.lblTRKIMPDropRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKIMPDropRate.TabIndex = 50
        Me.lblTRKIMPDropRate.Text = "lblTRKIMPDropRate"
        '
        'lblTRKIMPDropDist
        '
        Me.lblTRKIMPDropDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO.DROP_DISTANCE", True))
        Me.lblTRKIMPDropDist.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKIMPDropDist.Name = "lblTRKIMPDropDist"
        Me.lblTRKIMPDropDist.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKIMPDropDist.TabIndex = 49
        Me.lblTRKIMPDropDist.Text = "lblTRKIMPDropDist"
        '
        'lblTRKIMPPickupRate
        '
        Me.lblTRKIMPPickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO.PICKUP_RATE", True))
        Me.lblTRKIMPPickupRate.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKIMPPickupRate.Name = "lblTRKIMPPickupRate"
        Me.lblTRKIMPPickupRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKIMPPickupRate.TabIndex = 48
        Me.lblTRKIMPPickupRate.Text = "lblTRKIMPPickupRate"
        '
        'lblTRKIMPPickupDist
        '
        Me.lblTRKIMPPickupDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO.PICKUP_DISTANCE", True))
        Me.lblTRKIMPPickupDist.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKIMPPickupDist.Name = "lblTRKIMPPickupDist"
        Me.lblTRKIMPPickupDist.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKIMPPickupDist.TabIndex = 47
        Me.lblTRKIMPPickupDist.Text = "lblTRKIMPPickupDist"
        '
        'lblEXPCost
        '
        Me.lblEXPCost.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_COST", True))
        Me.lblEXPCost.Location = New System.Drawing.Point(20, 20)
        Me.lblEXPCost.Name = "lblEXPCost"
        Me.lblEXPCost.Size = New System.Drawing.Size(0, 0)
        Me.lblEXPCost.TabIndex = 46
        Me.lblEXPCost.Text = "lblEXPCost"
        '
        'DS_Maintenance1
        '
        Me.DS_Maintenance1.DataSetName = "DS_Maintenance"
        Me.DS_Maintenance1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Maintenance1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblEXPTruckNumber
        '
        Me.lblEXPTruckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Maintenance1, "tbl_TRUCK_MAINTENANCE.MAINTENANCE_TRUCK_NUMBER", True))
        Me.lblEXPTruckNumber.Location = New System.Drawing.Point(20, 20)
        Me.lblEXPTruckNumber.Name = "lblEXPTruckNumber"
        Me.lblEXPTruckNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblEXPTruckNumber.TabIndex = 45
        Me.lblEXPTruckNumber.Text = "lblEXPTruckNumber"
        '
        'lblROIExpenditures
        '
        Me.lblROIExpenditures.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck1, "tbl_ROI_TRUCK.EXPENDITURES", True))
        Me.lblROIExpenditures.Location = New System.Drawing.Point(20, 20)
        Me.lblROIExpenditures.Name = "lblROIExpenditures"
        Me.lblROIExpenditures.Size = New System.Drawing.Size(0, 0)
        Me.lblROIExpenditures.TabIndex = 44
        Me.lblROIExpenditures.Text = "lblROIExpenditures"
        '
        'DS_ROI_Truck1
        '
        Me.DS_ROI_Truck1.DataSetName = "DS_ROI_Truck"
        Me.DS_ROI_Truck1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_ROI_Truck1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VEHlblSelectDateRangeTo
        '
        Me.VEHlblSelectDateRangeTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblSelectDateRangeTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblSelectDateRangeTo.Location = New System.Drawing.Point(233, 21)
        Me.VEHlblSelectDateRangeTo.Name = "VEHlblSelectDateRangeTo"
        Me.VEHlblSelectDateRangeTo.Size = New System.Drawing.Size(28, 24)
        Me.VEHlblSelectDateRangeTo.TabIndex = 43
        Me.VEHlblSelectDateRangeTo.Text = "to"
        Me.VEHlblSelectDateRangeTo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VEHlblSelectDateRange
        '
        Me.VEHlblSelectDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblSelectDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblSelectDateRange.Location = New System.Drawing.Point(12, 21)
        Me.VEHlblSelectDateRange.Name = "VEHlblSelectDateRange"
        Me.VEHlblSelectDateRange.Size = New System.Drawing.Size(128, 23)
        Me.VEHlblSelectDateRange.TabIndex = 42
        Me.VEHlblSelectDateRange.Text = "Select Date Range"
        Me.VEHlblSelectDateRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VEHdtpEnd
        '
        Me.VEHdtpEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHdtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.VEHdtpEnd.Location = New System.Drawing.Point(267, 24)
        Me.VEHdtpEnd.Name = "VEHdtpEnd"
        Me.VEHdtpEnd.Size = New System.Drawing.Size(88, 20)
        Me.VEHdtpEnd.TabIndex = 3
        '
        'VEHdtpStart
        '
        Me.VEHdtpStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHdtpStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.VEHdtpStart.Location = New System.Drawing.Point(139, 24)
        Me.VEHdtpStart.Name = "VEHdtpStart"
        Me.VEHdtpStart.Size = New System.Drawing.Size(88, 20)
        Me.VEHdtpStart.TabIndex = 2
        '
        'lblTRKTrnTowEnd
        '
        Me.lblTRKTrnTowEnd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.TOW_END", True))
        Me.lblTRKTrnTowEnd.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTrnTowEnd.Name = "lblTRKTrnTowEnd"
        Me.lblTRKTrnTowEnd.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTrnTowEnd.TabIndex = 39
        Me.lblTRKTrnTowEnd.Text = "lblTRKTrnTowEnd"
        '
        'lblTRKTrnTowStart
        '
        Me.lblTRKTrnTowStart.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.TOW_START", True))
        Me.lblTRKTrnTowStart.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTrnTowStart.Name = "lblTRKTrnTowStart"
        Me.lblTRKTrnTowStart.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTrnTowStart.TabIndex = 38
        Me.lblTRKTrnTowStart.Text = "lblTRKTrnTowStart"
        '
        'lblTRKTrnpaymentBase
        '
        Me.lblTRKTrnpaymentBase.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.PAYMENT_BASE_AMOUNT", True))
        Me.lblTRKTrnpaymentBase.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTrnpaymentBase.Name = "lblTRKTrnpaymentBase"
        Me.lblTRKTrnpaymentBase.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTrnpaymentBase.TabIndex = 37
        Me.lblTRKTrnpaymentBase.Text = "lblTRKTrnpaymentBase"
        '
        'lblTRKTrnMisc
        '
        Me.lblTRKTrnMisc.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.TOTAL_CHARGE", True))
        Me.lblTRKTrnMisc.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTrnMisc.Name = "lblTRKTrnMisc"
        Me.lblTRKTrnMisc.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTrnMisc.TabIndex = 36
        Me.lblTRKTrnMisc.Text = "lblTRKTrnMisc"
        '
        'lblTRKTrnExtraMiles
        '
        Me.lblTRKTrnExtraMiles.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.EXTRA_MILES", True))
        Me.lblTRKTrnExtraMiles.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTrnExtraMiles.Name = "lblTRKTrnExtraMiles"
        Me.lblTRKTrnExtraMiles.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTrnExtraMiles.TabIndex = 35
        Me.lblTRKTrnExtraMiles.Text = "lblTRKTrnExtraMiles"
        '
        'lblTRKTrnMilesRate
        '
        Me.lblTRKTrnMilesRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.EXTRA_MILES_RATE", True))
        Me.lblTRKTrnMilesRate.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTrnMilesRate.Name = "lblTRKTrnMilesRate"
        Me.lblTRKTrnMilesRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTrnMilesRate.TabIndex = 34
        Me.lblTRKTrnMilesRate.Text = "lblTRKTrnMilesRate"
        '
        'lblTRKTrnBaseRate
        '
        Me.lblTRKTrnBaseRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.BASE_RATE", True))
        Me.lblTRKTrnBaseRate.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTrnBaseRate.Name = "lblTRKTrnBaseRate"
        Me.lblTRKTrnBaseRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTrnBaseRate.TabIndex = 33
        Me.lblTRKTrnBaseRate.Text = "lblTRKTrnBaseRate"
        '
        'lblTRKTrnInvoice
        '
        Me.lblTRKTrnInvoice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.INVOICE_NUMBER", True))
        Me.lblTRKTrnInvoice.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTrnInvoice.Name = "lblTRKTrnInvoice"
        Me.lblTRKTrnInvoice.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTrnInvoice.TabIndex = 32
        Me.lblTRKTrnInvoice.Text = "lblTRKTrnInvoice"
        '
        'lblTRKTrnTruckNumber
        '
        Me.lblTRKTrnTruckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Transport1, "qry_TRANSPORT_INFO.TRUCK_NUMBER", True))
        Me.lblTRKTrnTruckNumber.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTrnTruckNumber.Name = "lblTRKTrnTruckNumber"
        Me.lblTRKTrnTruckNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTrnTruckNumber.TabIndex = 31
        Me.lblTRKTrnTruckNumber.Text = "lblTRKTrnTruckNumber"
        '
        'lblROITruckNumber
        '
        Me.lblROITruckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck1, "tbl_ROI_TRUCK.TRUCK_NUMBER", True))
        Me.lblROITruckNumber.Location = New System.Drawing.Point(20, 20)
        Me.lblROITruckNumber.Name = "lblROITruckNumber"
        Me.lblROITruckNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblROITruckNumber.TabIndex = 30
        Me.lblROITruckNumber.Text = "Label7"
        '
        'lblROITowTime
        '
        Me.lblROITowTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck1, "tbl_ROI_TRUCK.TOW_TIME", True))
        Me.lblROITowTime.Location = New System.Drawing.Point(20, 20)
        Me.lblROITowTime.Name = "lblROITowTime"
        Me.lblROITowTime.Size = New System.Drawing.Size(0, 0)
        Me.lblROITowTime.TabIndex = 29
        Me.lblROITowTime.Text = "Label6"
        '
        'lblROIPayment
        '
        Me.lblROIPayment.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck1, "tbl_ROI_TRUCK.PAYMENT_BASE", True))
        Me.lblROIPayment.Location = New System.Drawing.Point(20, 20)
        Me.lblROIPayment.Name = "lblROIPayment"
        Me.lblROIPayment.Size = New System.Drawing.Size(0, 0)
        Me.lblROIPayment.TabIndex = 28
        Me.lblROIPayment.Text = "Label5"
        '
        'lblROIMisc
        '
        Me.lblROIMisc.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck1, "tbl_ROI_TRUCK.MISC_CHARGE", True))
        Me.lblROIMisc.Location = New System.Drawing.Point(20, 20)
        Me.lblROIMisc.Name = "lblROIMisc"
        Me.lblROIMisc.Size = New System.Drawing.Size(0, 0)
        Me.lblROIMisc.TabIndex = 27
        Me.lblROIMisc.Text = "Label4"
        '
        'lblROIMileage
        '
        Me.lblROIMileage.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck1, "tbl_ROI_TRUCK.MILEAGE_RATE", True))
        Me.lblROIMileage.Location = New System.Drawing.Point(20, 20)
        Me.lblROIMileage.Name = "lblROIMileage"
        Me.lblROIMileage.Size = New System.Drawing.Size(0, 0)
        Me.lblROIMileage.TabIndex = 26
        Me.lblROIMileage.Text = "Label3"
        '
        'lblROIInvoice
        '
        Me.lblROIInvoice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck1, "tbl_ROI_TRUCK.INVOICE_NUMBER", True))
        Me.lblROIInvoice.Location = New System.Drawing.Point(20, 20)
        Me.lblROIInvoice.Name = "lblROIInvoice"
        Me.lblROIInvoice.Size = New System.Drawing.Size(0, 0)
        Me.lblROIInvoice.TabIndex = 25
        Me.lblROIInvoice.Text = "Label2"
        '
        'lblROIBase
        '
        Me.lblROIBase.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck1, "tbl_ROI_TRUCK.BASE_RATE", True))
        Me.lblROIBase.Location = New System.Drawing.Point(20, 20)
        Me.lblROIBase.Name = "lblROIBase"
        Me.lblROIBase.Size = New System.Drawing.Size(0, 0)
        Me.lblROIBase.TabIndex = 24
        Me.lblROIBase.Text = "Label1"
        '
        'lblTRKImpoundEnd
        '
        Me.lblTRKImpoundEnd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO.IMPOUND_END", True))
        Me.lblTRKImpoundEnd.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKImpoundEnd.Name = "lblTRKImpoundEnd"
        Me.lblTRKImpoundEnd.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKImpoundEnd.TabIndex = 23
        Me.lblTRKImpoundEnd.Text = "Label7"
        '
        'lblTRKImpoundStart
        '
        Me.lblTRKImpoundStart.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO.IMPOUND_START", True))
        Me.lblTRKImpoundStart.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKImpoundStart.Name = "lblTRKImpoundStart"
        Me.lblTRKImpoundStart.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKImpoundStart.TabIndex = 22
        Me.lblTRKImpoundStart.Text = "Label6"
        '
        'lblTRKPaymentBase
        '
        Me.lblTRKPaymentBase.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO.PAYMENT_BASE_AMOUNT", True))
        Me.lblTRKPaymentBase.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKPaymentBase.Name = "lblTRKPaymentBase"
        Me.lblTRKPaymentBase.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKPaymentBase.TabIndex = 21
        Me.lblTRKPaymentBase.Text = "Label5"
        '
        'lblTRKTotalCharge
        '
        Me.lblTRKTotalCharge.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO.TOTAL_CHARGE", True))
        Me.lblTRKTotalCharge.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTotalCharge.Name = "lblTRKTotalCharge"
        Me.lblTRKTotalCharge.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTotalCharge.TabIndex = 20
        Me.lblTRKTotalCharge.Text = "Label4"
        '
        'lblTRKAgencyHourly
        '
        Me.lblTRKAgencyHourly.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO.AGENCY_HOURLY_RATE", True))
        Me.lblTRKAgencyHourly.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKAgencyHourly.Name = "lblTRKAgencyHourly"
        Me.lblTRKAgencyHourly.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKAgencyHourly.TabIndex = 19
        Me.lblTRKAgencyHourly.Text = "Label3"
        '
        'lblTRKInvoice
        '
        Me.lblTRKInvoice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO.INVOICE_NUMBER", True))
        Me.lblTRKInvoice.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKInvoice.Name = "lblTRKInvoice"
        Me.lblTRKInvoice.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKInvoice.TabIndex = 18
        Me.lblTRKInvoice.Text = "Label2"
        '
        'lblTRKTruckNumber
        '
        Me.lblTRKTruckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Truck_Impound1, "qry_IMPOUND_INFO.TRUCK_NUMBER", True))
        Me.lblTRKTruckNumber.Location = New System.Drawing.Point(20, 20)
        Me.lblTRKTruckNumber.Name = "lblTRKTruckNumber"
        Me.lblTRKTruckNumber.Size = New System.Drawing.Size(0, 0)
        Me.lblTRKTruckNumber.TabIndex = 17
        Me.lblTRKTruckNumber.Text = "Label1"
        '
        'VEHlvwROI
        '
        Me.VEHlvwROI.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.VEHcolID, Me.VEHcolTows, Me.VEHcolTime, Me.VEHcolTimePerTow, Me.VEHcolBaseMisc, Me.VEHcolBMPerTow, Me.VEHcolCosts, Me.VEHcolCostPerTow, Me.VEHcolProfitLoss, Me.VEHcolProfitLossPerTow})
        Me.VEHlvwROI.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.VEHlvwROI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlvwROI.FullRowSelect = True
        Me.VEHlvwROI.GridLines = True
        Me.VEHlvwROI.Location = New System.Drawing.Point(3, 53)
        Me.VEHlvwROI.Name = "VEHlvwROI"
        Me.VEHlvwROI.Size = New System.Drawing.Size(576, 254)
        Me.VEHlvwROI.TabIndex = 16
        Me.VEHlvwROI.TabStop = False
        Me.VEHlvwROI.UseCompatibleStateImageBehavior = False
        Me.VEHlvwROI.View = System.Windows.Forms.View.Details
        '
        'VEHcolID
        '
        Me.VEHcolID.Text = "TRUCK"
        Me.VEHcolID.Width = 50
        '
        'VEHcolTows
        '
        Me.VEHcolTows.Text = "# TOWS"
        Me.VEHcolTows.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHcolTime
        '
        Me.VEHcolTime.Text = "TOW TIME"
        Me.VEHcolTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHcolTime.Width = 80
        '
        'VEHcolTimePerTow
        '
        Me.VEHcolTimePerTow.Text = "TIME PER TOW"
        Me.VEHcolTimePerTow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHcolTimePerTow.Width = 100
        '
        'VEHcolBaseMisc
        '
        Me.VEHcolBaseMisc.Text = "BASE + MISC"
        Me.VEHcolBaseMisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHcolBaseMisc.Width = 100
        '
        'VEHcolBMPerTow
        '
        Me.VEHcolBMPerTow.Text = "B+M PER TOW"
        Me.VEHcolBMPerTow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHcolBMPerTow.Width = 110
        '
        'VEHcolCosts
        '
        Me.VEHcolCosts.Text = "EXPENDITURES"
        Me.VEHcolCosts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHcolCosts.Width = 100
        '
        'VEHcolCostPerTow
        '
        Me.VEHcolCostPerTow.Text = "COSTS PER TOW"
        Me.VEHcolCostPerTow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHcolCostPerTow.Width = 110
        '
        'VEHcolProfitLoss
        '
        Me.VEHcolProfitLoss.Text = "PROFIT/(LOSS)"
        Me.VEHcolProfitLoss.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHcolProfitLoss.Width = 100
        '
        'VEHcolProfitLossPerTow
        '
        Me.VEHcolProfitLossPerTow.Text = "PROFIT/(LOSS) PER TOW"
        Me.VEHcolProfitLossPerTow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHcolProfitLossPerTow.Width = 160
        '
        'VEHbtnPrint
        '
        Me.VEHbtnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHbtnPrint.ForeColor = System.Drawing.Color.Navy
        Me.VEHbtnPrint.Location = New System.Drawing.Point(499, 21)
        Me.VEHbtnPrint.Name = "VEHbtnPrint"
        Me.VEHbtnPrint.Size = New System.Drawing.Size(75, 26)
        Me.VEHbtnPrint.TabIndex = 6
        Me.VEHbtnPrint.Text = "Print Report"
        '
        'VEHbtnView
        '
        Me.VEHbtnView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHbtnView.ForeColor = System.Drawing.Color.Navy
        Me.VEHbtnView.Location = New System.Drawing.Point(418, 21)
        Me.VEHbtnView.Name = "VEHbtnView"
        Me.VEHbtnView.Size = New System.Drawing.Size(75, 26)
        Me.VEHbtnView.TabIndex = 5
        Me.VEHbtnView.Text = "View Report"
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DVRgbx1
        '
        Me.DVRgbx1.Controls.Add(Me.lblEMPTRNDropRate)
        Me.DVRgbx1.Controls.Add(Me.lblEMPTRNDropDist)
        Me.DVRgbx1.Controls.Add(Me.lblEMPTRNPickupRate)
        Me.DVRgbx1.Controls.Add(Me.lblEMPTRNPickupDist)
        Me.DVRgbx1.Controls.Add(Me.lblEMPIMPDropRate)
        Me.DVRgbx1.Controls.Add(Me.lblEMPIMPDropDist)
        Me.DVRgbx1.Controls.Add(Me.lblEMPIMPPickupRate)
        Me.DVRgbx1.Controls.Add(Me.lblEMPIMPPickupDist)
        Me.DVRgbx1.Controls.Add(Me.DVRlblSelectDateRangeTo)
        Me.DVRgbx1.Controls.Add(Me.DVRlblSelectDateRange)
        Me.DVRgbx1.Controls.Add(Me.DVRdtpEnd)
        Me.DVRgbx1.Controls.Add(Me.DVRdtpStart)
        Me.DVRgbx1.Controls.Add(Me.DVRlvwROI)
        Me.DVRgbx1.Controls.Add(Me.DVRbtnPrint)
        Me.DVRgbx1.Controls.Add(Me.DVRbtnView)
        Me.DVRgbx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DVRgbx1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DVRgbx1.ForeColor = System.Drawing.Color.Navy
        Me.DVRgbx1.Location = New System.Drawing.Point(0, 0)
        Me.DVRgbx1.Name = "DVRgbx1"
        Me.DVRgbx1.Size = New System.Drawing.Size(582, 310)
        Me.DVRgbx1.TabIndex = 1
        Me.DVRgbx1.TabStop = False
        Me.DVRgbx1.Text = "Driver ROI Reports"
        '
        'lblEMPTRNDropRate
        '
        Me.lblEMPTRNDropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.DROP_RATE", True))
        Me.lblEMPTRNDropRate.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTRNDropRate.Name = "lblEMPTRNDropRate"
        Me.lblEMPTRNDropRate.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTRNDropRate.TabIndex = 62
        Me.lblEMPTRNDropRate.Text = "lblEMPTRNDropRate"
        '
        'DS_ROI_Emp_Transport1
        '
        Me.DS_ROI_Emp_Transport1.DataSetName = "DS_ROI_Emp_Transport"
        Me.DS_ROI_Emp_Transport1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_ROI_Emp_Transport1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblEMPTRNDropDist
        '
        Me.lblEMPTRNDropDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.DROP_DISTANCE", True))
        Me.lblEMPTRNDropDist.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTRNDropDist.Name = "lblEMPTRNDropDist"
        Me.lblEMPTRNDropDist.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTRNDropDist.TabIndex = 61
        Me.lblEMPTRNDropDist.Text = "lblEMPTRNDropDist"
        '
        'lblEMPTRNPickupRate
        '
        Me.lblEMPTRNPickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.PICKUP_RATE", True))
        Me.lblEMPTRNPickupRate.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTRNPickupRate.Name = "lblEMPTRNPickupRate"
        Me.lblEMPTRNPickupRate.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTRNPickupRate.TabIndex = 60
        Me.lblEMPTRNPickupRate.Text = "lblEMPTRNPickupRate"
        '
        'lblEMPTRNPickupDist
        '
        Me.lblEMPTRNPickupDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.PICKUP_DISTANCE", True))
        Me.lblEMPTRNPickupDist.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTRNPickupDist.Name = "lblEMPTRNPickupDist"
        Me.lblEMPTRNPickupDist.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTRNPickupDist.TabIndex = 59
        Me.lblEMPTRNPickupDist.Text = "lblEMPTRNPickupDist"
        '
        'lblEMPIMPDropRate
        '
        Me.lblEMPIMPDropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO.DROP_RATE", True))
        Me.lblEMPIMPDropRate.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPIMPDropRate.Name = "lblEMPIMPDropRate"
        Me.lblEMPIMPDropRate.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPIMPDropRate.TabIndex = 58
        Me.lblEMPIMPDropRate.Text = "lblEMPIMPDropRate"
        '
        'DS_ROI_Emp_Impound1
        '
        Me.DS_ROI_Emp_Impound1.DataSetName = "DS_ROI_Emp_Impound"
        Me.DS_ROI_Emp_Impound1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_ROI_Emp_Impound1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblEMPIMPDropDist
        '
        Me.lblEMPIMPDropDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO.DROP_DISTANCE", True))
        Me.lblEMPIMPDropDist.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPIMPDropDist.Name = "lblEMPIMPDropDist"
        Me.lblEMPIMPDropDist.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPIMPDropDist.TabIndex = 57
        Me.lblEMPIMPDropDist.Text = "lblEMPIMPDropDist"
        '
        'lblEMPIMPPickupRate
        '
        Me.lblEMPIMPPickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO.PICKUP_RATE", True))
        Me.lblEMPIMPPickupRate.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPIMPPickupRate.Name = "lblEMPIMPPickupRate"
        Me.lblEMPIMPPickupRate.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPIMPPickupRate.TabIndex = 56
        Me.lblEMPIMPPickupRate.Text = "lblEMPIMPPickupRate"
        '
        'lblEMPIMPPickupDist
        '
        Me.lblEMPIMPPickupDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO.PICKUP_DISTANCE", True))
        Me.lblEMPIMPPickupDist.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPIMPPickupDist.Name = "lblEMPIMPPickupDist"
        Me.lblEMPIMPPickupDist.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPIMPPickupDist.TabIndex = 55
        Me.lblEMPIMPPickupDist.Text = "lblEMPIMPPickupDist"
        '
        'DVRlblSelectDateRangeTo
        '
        Me.DVRlblSelectDateRangeTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DVRlblSelectDateRangeTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DVRlblSelectDateRangeTo.Location = New System.Drawing.Point(240, 21)
        Me.DVRlblSelectDateRangeTo.Name = "DVRlblSelectDateRangeTo"
        Me.DVRlblSelectDateRangeTo.Size = New System.Drawing.Size(28, 24)
        Me.DVRlblSelectDateRangeTo.TabIndex = 50
        Me.DVRlblSelectDateRangeTo.Text = "to"
        Me.DVRlblSelectDateRangeTo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DVRlblSelectDateRange
        '
        Me.DVRlblSelectDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DVRlblSelectDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DVRlblSelectDateRange.Location = New System.Drawing.Point(12, 21)
        Me.DVRlblSelectDateRange.Name = "DVRlblSelectDateRange"
        Me.DVRlblSelectDateRange.Size = New System.Drawing.Size(128, 23)
        Me.DVRlblSelectDateRange.TabIndex = 49
        Me.DVRlblSelectDateRange.Text = "Select Date Range"
        Me.DVRlblSelectDateRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DVRdtpEnd
        '
        Me.DVRdtpEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DVRdtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DVRdtpEnd.Location = New System.Drawing.Point(274, 24)
        Me.DVRdtpEnd.Name = "DVRdtpEnd"
        Me.DVRdtpEnd.Size = New System.Drawing.Size(88, 20)
        Me.DVRdtpEnd.TabIndex = 7
        '
        'DVRdtpStart
        '
        Me.DVRdtpStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DVRdtpStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DVRdtpStart.Location = New System.Drawing.Point(146, 24)
        Me.DVRdtpStart.Name = "DVRdtpStart"
        Me.DVRdtpStart.Size = New System.Drawing.Size(88, 20)
        Me.DVRdtpStart.TabIndex = 6
        '
        'DVRlvwROI
        '
        Me.DVRlvwROI.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DVRcolID, Me.DVRcolTows, Me.DVRcolTime, Me.DVRcolTimePerTow, Me.DVRcolBaseMilesMisc, Me.DVRcolMBBPerTow})
        Me.DVRlvwROI.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DVRlvwROI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DVRlvwROI.FullRowSelect = True
        Me.DVRlvwROI.GridLines = True
        Me.DVRlvwROI.Location = New System.Drawing.Point(3, 53)
        Me.DVRlvwROI.Name = "DVRlvwROI"
        Me.DVRlvwROI.Size = New System.Drawing.Size(576, 254)
        Me.DVRlvwROI.TabIndex = 48
        Me.DVRlvwROI.TabStop = False
        Me.DVRlvwROI.UseCompatibleStateImageBehavior = False
        Me.DVRlvwROI.View = System.Windows.Forms.View.Details
        '
        'DVRcolID
        '
        Me.DVRcolID.Text = "EMPLOYEE CODE"
        Me.DVRcolID.Width = 110
        '
        'DVRcolTows
        '
        Me.DVRcolTows.Text = "# TOWS"
        Me.DVRcolTows.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DVRcolTime
        '
        Me.DVRcolTime.Text = "TOW TIME"
        Me.DVRcolTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DVRcolTime.Width = 80
        '
        'DVRcolTimePerTow
        '
        Me.DVRcolTimePerTow.Text = "TIME PER TOW"
        Me.DVRcolTimePerTow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DVRcolTimePerTow.Width = 100
        '
        'DVRcolBaseMilesMisc
        '
        Me.DVRcolBaseMilesMisc.Text = "BASE + MILES + MISC"
        Me.DVRcolBaseMilesMisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DVRcolBaseMilesMisc.Width = 140
        '
        'DVRcolMBBPerTow
        '
        Me.DVRcolMBBPerTow.Text = "B+M+M PER TOW"
        Me.DVRcolMBBPerTow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DVRcolMBBPerTow.Width = 120
        '
        'DVRbtnPrint
        '
        Me.DVRbtnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DVRbtnPrint.ForeColor = System.Drawing.Color.Navy
        Me.DVRbtnPrint.Location = New System.Drawing.Point(499, 21)
        Me.DVRbtnPrint.Name = "DVRbtnPrint"
        Me.DVRbtnPrint.Size = New System.Drawing.Size(75, 26)
        Me.DVRbtnPrint.TabIndex = 9
        Me.DVRbtnPrint.Text = "Print Report"
        '
        'DVRbtnView
        '
        Me.DVRbtnView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DVRbtnView.ForeColor = System.Drawing.Color.Navy
        Me.DVRbtnView.Location = New System.Drawing.Point(418, 21)
        Me.DVRbtnView.Name = "DVRbtnView"
        Me.DVRbtnView.Size = New System.Drawing.Size(75, 26)
        Me.DVRbtnView.TabIndex = 8
        Me.DVRbtnView.Text = "View Report"
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(503, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DA_ROI_Truck_Impound
        '
        Me.DA_ROI_Truck_Impound.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_ROI_Truck_Impound.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_IMPOUND_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"), New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("AGENCY_FLAT", "AGENCY_FLAT")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'DA_tbl_ROI_TRUCK
        '
        Me.DA_tbl_ROI_TRUCK.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_ROI_TRUCK.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_ROI_TRUCK.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_ROI_TRUCK.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_ROI_TRUCK", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("MISC_CHARGE", "MISC_CHARGE"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE", "PAYMENT_BASE"), New System.Data.Common.DataColumnMapping("ROW_ID", "ROW_ID"), New System.Data.Common.DataColumnMapping("EXPENDITURES", "EXPENDITURES"), New System.Data.Common.DataColumnMapping("TOW_DATE", "TOW_DATE"), New System.Data.Common.DataColumnMapping("TOW_TIME", "TOW_TIME"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER")})})
        Me.DA_tbl_ROI_TRUCK.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_ROI_TRUCK WHERE (ROW_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_ROI_TRUCK(BASE_RATE, INVOICE_NUMBER, MILEAGE_RATE, MISC_CHARGE, P" &
            "AYMENT_BASE, EXPENDITURES, TOW_DATE, TOW_TIME, TRUCK_NUMBER) VALUES (?, ?, ?, ?," &
            " ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "MILEAGE_RATE"), New System.Data.OleDb.OleDbParameter("MISC_CHARGE", System.Data.OleDb.OleDbType.[Double], 0, "MISC_CHARGE"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE", System.Data.OleDb.OleDbType.[Double], 0, "PAYMENT_BASE"), New System.Data.OleDb.OleDbParameter("EXPENDITURES", System.Data.OleDb.OleDbType.[Double], 0, "EXPENDITURES"), New System.Data.OleDb.OleDbParameter("TOW_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TOW_DATE"), New System.Data.OleDb.OleDbParameter("TOW_TIME", System.Data.OleDb.OleDbType.[Double], 0, "TOW_TIME"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT BASE_RATE, INVOICE_NUMBER, MILEAGE_RATE, MISC_CHARGE, PAYMENT_BASE, ROW_I" &
            "D, EXPENDITURES, TOW_DATE, TOW_TIME, TRUCK_NUMBER FROM tbl_ROI_TRUCK"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_ROI_TRUCK SET BASE_RATE = ?, INVOICE_NUMBER = ?, MILEAGE_RATE = ?, MIS" &
            "C_CHARGE = ?, PAYMENT_BASE = ?, EXPENDITURES = ?, TOW_DATE = ?, TOW_TIME = ?, TR" &
            "UCK_NUMBER = ? WHERE (ROW_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "MILEAGE_RATE"), New System.Data.OleDb.OleDbParameter("MISC_CHARGE", System.Data.OleDb.OleDbType.[Double], 0, "MISC_CHARGE"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE", System.Data.OleDb.OleDbType.[Double], 0, "PAYMENT_BASE"), New System.Data.OleDb.OleDbParameter("EXPENDITURES", System.Data.OleDb.OleDbType.[Double], 0, "EXPENDITURES"), New System.Data.OleDb.OleDbParameter("TOW_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TOW_DATE"), New System.Data.OleDb.OleDbParameter("TOW_TIME", System.Data.OleDb.OleDbType.[Double], 0, "TOW_TIME"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_ROW_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ROW_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDataAdapter3
        '
        Me.OleDbDataAdapter3.SelectCommand = Me.OleDbSelectCommand3
        Me.OleDbDataAdapter3.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_TRANSPORT_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("TOW_START", "TOW_START"), New System.Data.Common.DataColumnMapping("TOW_END", "TOW_END"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbDataAdapter4
        '
        Me.OleDbDataAdapter4.SelectCommand = Me.OleDbSelectCommand4
        Me.OleDbDataAdapter4.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRUCK_MAINTENANCE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("MAINTENANCE_COST", "MAINTENANCE_COST"), New System.Data.Common.DataColumnMapping("MAINTENANCE_EXPENSE_DATE", "MAINTENANCE_EXPENSE_DATE"), New System.Data.Common.DataColumnMapping("MAINTENANCE_EXPENSE_DESCRIPTION", "MAINTENANCE_EXPENSE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("MAINTENANCE_FUEL", "MAINTENANCE_FUEL"), New System.Data.Common.DataColumnMapping("MAINTENANCE_ID", "MAINTENANCE_ID"), New System.Data.Common.DataColumnMapping("MAINTENANCE_ODOMETER", "MAINTENANCE_ODOMETER"), New System.Data.Common.DataColumnMapping("MAINTENANCE_TRUCK_NUMBER", "MAINTENANCE_TRUCK_NUMBER")})})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTI" &
    "ON, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUM" &
    "BER FROM tbl_TRUCK_MAINTENANCE"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'lblEMPImpEmployeeName
        '
        Me.lblEMPImpEmployeeName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO.EMPLOYEE_NAME", True))
        Me.lblEMPImpEmployeeName.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPImpEmployeeName.Name = "lblEMPImpEmployeeName"
        Me.lblEMPImpEmployeeName.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPImpEmployeeName.TabIndex = 11
        Me.lblEMPImpEmployeeName.Text = "lblEMPImpEmployeeName"
        '
        'lblEMPImpInvoice
        '
        Me.lblEMPImpInvoice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO.INVOICE_NUMBER", True))
        Me.lblEMPImpInvoice.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPImpInvoice.Name = "lblEMPImpInvoice"
        Me.lblEMPImpInvoice.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPImpInvoice.TabIndex = 12
        Me.lblEMPImpInvoice.Text = "lblEMPImpInvoice"
        '
        'lblEMPImpAgencyHourly
        '
        Me.lblEMPImpAgencyHourly.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO.AGENCY_HOURLY_RATE", True))
        Me.lblEMPImpAgencyHourly.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPImpAgencyHourly.Name = "lblEMPImpAgencyHourly"
        Me.lblEMPImpAgencyHourly.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPImpAgencyHourly.TabIndex = 13
        Me.lblEMPImpAgencyHourly.Text = "lblEMPImpAgencyHourly"
        '
        'lblEMPImpTotalCharge
        '
        Me.lblEMPImpTotalCharge.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO.TOTAL_CHARGE", True))
        Me.lblEMPImpTotalCharge.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPImpTotalCharge.Name = "lblEMPImpTotalCharge"
        Me.lblEMPImpTotalCharge.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPImpTotalCharge.TabIndex = 14
        Me.lblEMPImpTotalCharge.Text = "lblEMPImpTotalCharge"
        '
        'lblEMPImpPaymentBase
        '
        Me.lblEMPImpPaymentBase.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO.PAYMENT_BASE_AMOUNT", True))
        Me.lblEMPImpPaymentBase.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPImpPaymentBase.Name = "lblEMPImpPaymentBase"
        Me.lblEMPImpPaymentBase.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPImpPaymentBase.TabIndex = 15
        Me.lblEMPImpPaymentBase.Text = "lblEMPImpPaymentBase"
        '
        'lblEMPImpImpoundStart
        '
        Me.lblEMPImpImpoundStart.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO.IMPOUND_START", True))
        Me.lblEMPImpImpoundStart.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPImpImpoundStart.Name = "lblEMPImpImpoundStart"
        Me.lblEMPImpImpoundStart.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPImpImpoundStart.TabIndex = 16
        Me.lblEMPImpImpoundStart.Text = "lblEMPImpImpoundStart"
        '
        'lblEMPImpImpoundEnd
        '
        Me.lblEMPImpImpoundEnd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO.IMPOUND_END", True))
        Me.lblEMPImpImpoundEnd.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPImpImpoundEnd.Name = "lblEMPImpImpoundEnd"
        Me.lblEMPImpImpoundEnd.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPImpImpoundEnd.TabIndex = 17
        Me.lblEMPImpImpoundEnd.Text = "lblEMPImpImpoundEnd"
        '
        'lblEMPTrnEmployee
        '
        Me.lblEMPTrnEmployee.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.EMPLOYEE_CODE", True))
        Me.lblEMPTrnEmployee.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTrnEmployee.Name = "lblEMPTrnEmployee"
        Me.lblEMPTrnEmployee.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTrnEmployee.TabIndex = 18
        Me.lblEMPTrnEmployee.Text = "lblEMPTrnEmployee"
        '
        'lblEMPTrnInvoice
        '
        Me.lblEMPTrnInvoice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.INVOICE_NUMBER", True))
        Me.lblEMPTrnInvoice.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTrnInvoice.Name = "lblEMPTrnInvoice"
        Me.lblEMPTrnInvoice.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTrnInvoice.TabIndex = 19
        Me.lblEMPTrnInvoice.Text = "lblEMPTrnInvoice"
        '
        'lblEMPTrnBaseRate
        '
        Me.lblEMPTrnBaseRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.BASE_RATE", True))
        Me.lblEMPTrnBaseRate.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTrnBaseRate.Name = "lblEMPTrnBaseRate"
        Me.lblEMPTrnBaseRate.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTrnBaseRate.TabIndex = 20
        Me.lblEMPTrnBaseRate.Text = "lblEMPTrnBaseRate"
        '
        'lblEMPTrnExtraMilesRate
        '
        Me.lblEMPTrnExtraMilesRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.EXTRA_MILES_RATE", True))
        Me.lblEMPTrnExtraMilesRate.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTrnExtraMilesRate.Name = "lblEMPTrnExtraMilesRate"
        Me.lblEMPTrnExtraMilesRate.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTrnExtraMilesRate.TabIndex = 21
        Me.lblEMPTrnExtraMilesRate.Text = "lblEMPTrnExtraMilesRate"
        '
        'lblEMPTrnExtraMiles
        '
        Me.lblEMPTrnExtraMiles.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.EXTRA_MILES", True))
        Me.lblEMPTrnExtraMiles.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTrnExtraMiles.Name = "lblEMPTrnExtraMiles"
        Me.lblEMPTrnExtraMiles.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTrnExtraMiles.TabIndex = 22
        Me.lblEMPTrnExtraMiles.Text = "lblEMPTrnExtraMiles"
        '
        'lblEMPTrnTotalCharge
        '
        Me.lblEMPTrnTotalCharge.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.TOTAL_CHARGE", True))
        Me.lblEMPTrnTotalCharge.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTrnTotalCharge.Name = "lblEMPTrnTotalCharge"
        Me.lblEMPTrnTotalCharge.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTrnTotalCharge.TabIndex = 23
        Me.lblEMPTrnTotalCharge.Text = "lblEMPTrnTotalCharge"
        '
        'lblEMPTrnPayment
        '
        Me.lblEMPTrnPayment.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.PAYMENT_BASE_AMOUNT", True))
        Me.lblEMPTrnPayment.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTrnPayment.Name = "lblEMPTrnPayment"
        Me.lblEMPTrnPayment.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTrnPayment.TabIndex = 24
        Me.lblEMPTrnPayment.Text = "lblEMPTrnPayment"
        '
        'lblEMPTrnTowStart
        '
        Me.lblEMPTrnTowStart.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.TOW_START", True))
        Me.lblEMPTrnTowStart.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTrnTowStart.Name = "lblEMPTrnTowStart"
        Me.lblEMPTrnTowStart.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTrnTowStart.TabIndex = 25
        Me.lblEMPTrnTowStart.Text = "lblEMPTrnTowStart"
        '
        'lblEMPTrnTowEnd
        '
        Me.lblEMPTrnTowEnd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Transport1, "qry_TRANSPORT_INFO.TOW_END", True))
        Me.lblEMPTrnTowEnd.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPTrnTowEnd.Name = "lblEMPTrnTowEnd"
        Me.lblEMPTrnTowEnd.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPTrnTowEnd.TabIndex = 26
        Me.lblEMPTrnTowEnd.Text = "lblEMPTrnTowEnd"
        '
        'DA_qry_IMPOUND_INFO
        '
        Me.DA_qry_IMPOUND_INFO.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_qry_IMPOUND_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_IMPOUND_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"), New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("AGENCY_FLAT", "AGENCY_FLAT")})})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = resources.GetString("OleDbSelectCommand5.CommandText")
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'DA_qry_TRANSPORT_INFO
        '
        Me.DA_qry_TRANSPORT_INFO.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_qry_TRANSPORT_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_TRANSPORT_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ADDRESS", "BILLING_BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_CITY", "BILLING_BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_STATE", "BILLING_BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ZIP", "BILLING_BILLING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_FAX", "BILLING_FAX"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ADDRESS", "BILLING_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_CITY", "BILLING_MAILING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_STATE", "BILLING_MAILING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ZIP", "BILLING_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMMISSION", "COMMISSION"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("MILES_CHARGED", "MILES_CHARGED"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("TOW_END", "TOW_END"), New System.Data.Common.DataColumnMapping("TOW_START", "TOW_START"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"), New System.Data.Common.DataColumnMapping("OWNER_NAME", "OWNER_NAME"), New System.Data.Common.DataColumnMapping("OWNER_ADDRESS", "OWNER_ADDRESS"), New System.Data.Common.DataColumnMapping("OWNER_CITY", "OWNER_CITY"), New System.Data.Common.DataColumnMapping("OWNER_STATE", "OWNER_STATE"), New System.Data.Common.DataColumnMapping("OWNER_ZIP", "OWNER_ZIP"), New System.Data.Common.DataColumnMapping("OWNER_PHONE", "OWNER_PHONE"), New System.Data.Common.DataColumnMapping("CALL_TIME", "CALL_TIME"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_REQUESTED", "PICKUP_TIME_REQUESTED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ESTIMATED", "PICKUP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ACTUAL", "PICKUP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("DROP_TIME_ESTIMATED", "DROP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("DROP_TIME_ACTUAL", "DROP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("ODOMETER_END", "ODOMETER_END"), New System.Data.Common.DataColumnMapping("ODOMETER_START", "ODOMETER_START")})})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = resources.GetString("OleDbSelectCommand6.CommandText")
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'pnlBase1
        '
        Me.pnlBase1.Controls.Add(Me.TabControl1)
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(590, 336)
        Me.pnlBase1.TabIndex = 27
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TPCommission)
        Me.TabControl1.Controls.Add(Me.TPDriver)
        Me.TabControl1.Controls.Add(Me.TPVehicle)
        Me.TabControl1.Controls.Add(Me.TPOtherROI)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(590, 336)
        Me.TabControl1.TabIndex = 0
        '
        'TPCommission
        '
        Me.TPCommission.Controls.Add(Me.COMgbx1)
        Me.TPCommission.Location = New System.Drawing.Point(4, 22)
        Me.TPCommission.Name = "TPCommission"
        Me.TPCommission.Size = New System.Drawing.Size(582, 310)
        Me.TPCommission.TabIndex = 3
        Me.TPCommission.Text = "Commission Reports"
        '
        'COMgbx1
        '
        Me.COMgbx1.Controls.Add(Me.COMlblCommissionRate)
        Me.COMgbx1.Controls.Add(Me.COMlblTotal)
        Me.COMgbx1.Controls.Add(Me.COMlblEmployeeName)
        Me.COMgbx1.Controls.Add(Me.COMcboEmployee)
        Me.COMgbx1.Controls.Add(Me.COMlblSelectEmployee)
        Me.COMgbx1.Controls.Add(Me.COMlblTo)
        Me.COMgbx1.Controls.Add(Me.COMlblSelectDateRange)
        Me.COMgbx1.Controls.Add(Me.COMdtpEnd)
        Me.COMgbx1.Controls.Add(Me.COMdtpStart)
        Me.COMgbx1.Controls.Add(Me.COMlvwROI)
        Me.COMgbx1.Controls.Add(Me.COMbtnPrint)
        Me.COMgbx1.Controls.Add(Me.COMbtnView)
        Me.COMgbx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.COMgbx1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMgbx1.ForeColor = System.Drawing.Color.Navy
        Me.COMgbx1.Location = New System.Drawing.Point(0, 0)
        Me.COMgbx1.Name = "COMgbx1"
        Me.COMgbx1.Size = New System.Drawing.Size(582, 310)
        Me.COMgbx1.TabIndex = 2
        Me.COMgbx1.TabStop = False
        Me.COMgbx1.Text = "Generate Commission Reports"
        '
        'COMlblCommissionRate
        '
        Me.COMlblCommissionRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_RATE", True))
        Me.COMlblCommissionRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblCommissionRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblCommissionRate.Location = New System.Drawing.Point(20, 20)
        Me.COMlblCommissionRate.Name = "COMlblCommissionRate"
        Me.COMlblCommissionRate.Size = New System.Drawing.Size(0, 0)
        Me.COMlblCommissionRate.TabIndex = 68
        Me.COMlblCommissionRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DS_tbl_EMPLOYEE1
        '
        Me.DS_tbl_EMPLOYEE1.DataSetName = "DS_tbl_EMPLOYEE"
        Me.DS_tbl_EMPLOYEE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_EMPLOYEE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'COMlblTotal
        '
        Me.COMlblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblTotal.ForeColor = System.Drawing.Color.Maroon
        Me.COMlblTotal.Location = New System.Drawing.Point(430, 50)
        Me.COMlblTotal.Name = "COMlblTotal"
        Me.COMlblTotal.Size = New System.Drawing.Size(144, 23)
        Me.COMlblTotal.TabIndex = 67
        Me.COMlblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'COMlblEmployeeName
        '
        Me.COMlblEmployeeName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_NAME", True))
        Me.COMlblEmployeeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblEmployeeName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblEmployeeName.Location = New System.Drawing.Point(256, 50)
        Me.COMlblEmployeeName.Name = "COMlblEmployeeName"
        Me.COMlblEmployeeName.Size = New System.Drawing.Size(168, 23)
        Me.COMlblEmployeeName.TabIndex = 65
        Me.COMlblEmployeeName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COMcboEmployee
        '
        Me.COMcboEmployee.DataSource = Me.DS_tbl_EMPLOYEE1
        Me.COMcboEmployee.DisplayMember = "tbl_EMPLOYEE.EMPLOYEE_CODE"
        Me.COMcboEmployee.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMcboEmployee.Location = New System.Drawing.Point(146, 50)
        Me.COMcboEmployee.Name = "COMcboEmployee"
        Me.COMcboEmployee.Size = New System.Drawing.Size(104, 24)
        Me.COMcboEmployee.TabIndex = 8
        '
        'COMlblSelectEmployee
        '
        Me.COMlblSelectEmployee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblSelectEmployee.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblSelectEmployee.Location = New System.Drawing.Point(12, 50)
        Me.COMlblSelectEmployee.Name = "COMlblSelectEmployee"
        Me.COMlblSelectEmployee.Size = New System.Drawing.Size(128, 23)
        Me.COMlblSelectEmployee.TabIndex = 63
        Me.COMlblSelectEmployee.Text = "Select Employee"
        Me.COMlblSelectEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COMlblTo
        '
        Me.COMlblTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblTo.Location = New System.Drawing.Point(240, 21)
        Me.COMlblTo.Name = "COMlblTo"
        Me.COMlblTo.Size = New System.Drawing.Size(28, 24)
        Me.COMlblTo.TabIndex = 50
        Me.COMlblTo.Text = "to"
        Me.COMlblTo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COMlblSelectDateRange
        '
        Me.COMlblSelectDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlblSelectDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMlblSelectDateRange.Location = New System.Drawing.Point(12, 21)
        Me.COMlblSelectDateRange.Name = "COMlblSelectDateRange"
        Me.COMlblSelectDateRange.Size = New System.Drawing.Size(128, 23)
        Me.COMlblSelectDateRange.TabIndex = 49
        Me.COMlblSelectDateRange.Text = "Select Date Range"
        Me.COMlblSelectDateRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COMdtpEnd
        '
        Me.COMdtpEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMdtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.COMdtpEnd.Location = New System.Drawing.Point(274, 24)
        Me.COMdtpEnd.Name = "COMdtpEnd"
        Me.COMdtpEnd.Size = New System.Drawing.Size(88, 20)
        Me.COMdtpEnd.TabIndex = 7
        '
        'COMdtpStart
        '
        Me.COMdtpStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMdtpStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.COMdtpStart.Location = New System.Drawing.Point(146, 24)
        Me.COMdtpStart.Name = "COMdtpStart"
        Me.COMdtpStart.Size = New System.Drawing.Size(88, 20)
        Me.COMdtpStart.TabIndex = 6
        '
        'COMlvwROI
        '
        Me.COMlvwROI.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.COMcolInvoice, Me.COMcolDate, Me.COMcolBase, Me.COMcolRate, Me.COMcolCommission, Me.COMcolType})
        Me.COMlvwROI.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.COMlvwROI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlvwROI.FullRowSelect = True
        Me.COMlvwROI.GridLines = True
        Me.COMlvwROI.Location = New System.Drawing.Point(3, 80)
        Me.COMlvwROI.Name = "COMlvwROI"
        Me.COMlvwROI.Size = New System.Drawing.Size(576, 227)
        Me.COMlvwROI.TabIndex = 11
        Me.COMlvwROI.TabStop = False
        Me.COMlvwROI.UseCompatibleStateImageBehavior = False
        Me.COMlvwROI.View = System.Windows.Forms.View.Details
        '
        'COMcolInvoice
        '
        Me.COMcolInvoice.Text = "INVOICE #"
        Me.COMcolInvoice.Width = 90
        '
        'COMcolDate
        '
        Me.COMcolDate.Text = "DATE OF WORK"
        Me.COMcolDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.COMcolDate.Width = 110
        '
        'COMcolBase
        '
        Me.COMcolBase.Text = "AMOUNT"
        Me.COMcolBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.COMcolBase.Width = 65
        '
        'COMcolRate
        '
        Me.COMcolRate.Text = "RATE"
        Me.COMcolRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.COMcolRate.Width = 50
        '
        'COMcolCommission
        '
        Me.COMcolCommission.Text = "COMMISSION"
        Me.COMcolCommission.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.COMcolCommission.Width = 90
        '
        'COMcolType
        '
        Me.COMcolType.Text = "TYPE / DESCRIPTION"
        Me.COMcolType.Width = 165
        '
        'COMbtnPrint
        '
        Me.COMbtnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMbtnPrint.ForeColor = System.Drawing.Color.Navy
        Me.COMbtnPrint.Location = New System.Drawing.Point(499, 21)
        Me.COMbtnPrint.Name = "COMbtnPrint"
        Me.COMbtnPrint.Size = New System.Drawing.Size(75, 26)
        Me.COMbtnPrint.TabIndex = 10
        Me.COMbtnPrint.Text = "Print Report"
        '
        'COMbtnView
        '
        Me.COMbtnView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMbtnView.ForeColor = System.Drawing.Color.Navy
        Me.COMbtnView.Location = New System.Drawing.Point(418, 21)
        Me.COMbtnView.Name = "COMbtnView"
        Me.COMbtnView.Size = New System.Drawing.Size(75, 26)
        Me.COMbtnView.TabIndex = 9
        Me.COMbtnView.Text = "View Report"
        '
        'TPDriver
        '
        Me.TPDriver.Controls.Add(Me.DVRgbx1)
        Me.TPDriver.Location = New System.Drawing.Point(4, 22)
        Me.TPDriver.Name = "TPDriver"
        Me.TPDriver.Size = New System.Drawing.Size(582, 310)
        Me.TPDriver.TabIndex = 1
        Me.TPDriver.Text = "Driver Productivity"
        '
        'TPVehicle
        '
        Me.TPVehicle.Controls.Add(Me.VEHgbx1)
        Me.TPVehicle.Location = New System.Drawing.Point(4, 22)
        Me.TPVehicle.Name = "TPVehicle"
        Me.TPVehicle.Size = New System.Drawing.Size(582, 310)
        Me.TPVehicle.TabIndex = 0
        Me.TPVehicle.Text = "Vehicle Productivity"
        '
        'TPOtherROI
        '
        Me.TPOtherROI.Controls.Add(Me.ADLgbx1)
        Me.TPOtherROI.Location = New System.Drawing.Point(4, 22)
        Me.TPOtherROI.Name = "TPOtherROI"
        Me.TPOtherROI.Size = New System.Drawing.Size(582, 310)
        Me.TPOtherROI.TabIndex = 2
        Me.TPOtherROI.Text = "Other ROI Reports"
        '
        'ADLgbx1
        '
        Me.ADLgbx1.Controls.Add(Me.ADLcboReportType)
        Me.ADLgbx1.Controls.Add(Me.ADLlblTo)
        Me.ADLgbx1.Controls.Add(Me.ADLlblSelectDateRange)
        Me.ADLgbx1.Controls.Add(Me.ADLdtpEnd)
        Me.ADLgbx1.Controls.Add(Me.ADLdtpStart)
        Me.ADLgbx1.Controls.Add(Me.ADLlvwROI)
        Me.ADLgbx1.Controls.Add(Me.ADLbtnPrint)
        Me.ADLgbx1.Controls.Add(Me.ADLbtnView)
        Me.ADLgbx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ADLgbx1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADLgbx1.ForeColor = System.Drawing.Color.Navy
        Me.ADLgbx1.Location = New System.Drawing.Point(0, 0)
        Me.ADLgbx1.Name = "ADLgbx1"
        Me.ADLgbx1.Size = New System.Drawing.Size(582, 310)
        Me.ADLgbx1.TabIndex = 2
        Me.ADLgbx1.TabStop = False
        Me.ADLgbx1.Text = "Additional ROI Reports"
        '
        'ADLcboReportType
        '
        Me.ADLcboReportType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADLcboReportType.ItemHeight = 13
        Me.ADLcboReportType.Items.AddRange(New Object() {"AGENCY ROI", "CUSTOMER ROI", "PROPERTY ROI"})
        Me.ADLcboReportType.Location = New System.Drawing.Point(12, 21)
        Me.ADLcboReportType.Name = "ADLcboReportType"
        Me.ADLcboReportType.Size = New System.Drawing.Size(128, 21)
        Me.ADLcboReportType.TabIndex = 5
        Me.ADLcboReportType.Text = "Select Report Type"
        '
        'ADLlblTo
        '
        Me.ADLlblTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADLlblTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ADLlblTo.Location = New System.Drawing.Point(194, 45)
        Me.ADLlblTo.Name = "ADLlblTo"
        Me.ADLlblTo.Size = New System.Drawing.Size(28, 24)
        Me.ADLlblTo.TabIndex = 50
        Me.ADLlblTo.Text = "to"
        Me.ADLlblTo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ADLlblSelectDateRange
        '
        Me.ADLlblSelectDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADLlblSelectDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ADLlblSelectDateRange.Location = New System.Drawing.Point(12, 45)
        Me.ADLlblSelectDateRange.Name = "ADLlblSelectDateRange"
        Me.ADLlblSelectDateRange.Size = New System.Drawing.Size(82, 23)
        Me.ADLlblSelectDateRange.TabIndex = 49
        Me.ADLlblSelectDateRange.Text = "Date Range"
        Me.ADLlblSelectDateRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ADLdtpEnd
        '
        Me.ADLdtpEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADLdtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ADLdtpEnd.Location = New System.Drawing.Point(228, 48)
        Me.ADLdtpEnd.Name = "ADLdtpEnd"
        Me.ADLdtpEnd.Size = New System.Drawing.Size(88, 20)
        Me.ADLdtpEnd.TabIndex = 7
        '
        'ADLdtpStart
        '
        Me.ADLdtpStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADLdtpStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ADLdtpStart.Location = New System.Drawing.Point(100, 48)
        Me.ADLdtpStart.Name = "ADLdtpStart"
        Me.ADLdtpStart.Size = New System.Drawing.Size(88, 20)
        Me.ADLdtpStart.TabIndex = 6
        '
        'ADLlvwROI
        '
        Me.ADLlvwROI.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ADLcolName, Me.ADLcolTows, Me.ADLcolTime, Me.ADLcolTimePerTow, Me.ADLcolBaseMilesMisc, Me.ADLcolBMMPerTow})
        Me.ADLlvwROI.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ADLlvwROI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADLlvwROI.FullRowSelect = True
        Me.ADLlvwROI.GridLines = True
        Me.ADLlvwROI.Location = New System.Drawing.Point(3, 74)
        Me.ADLlvwROI.Name = "ADLlvwROI"
        Me.ADLlvwROI.Size = New System.Drawing.Size(576, 233)
        Me.ADLlvwROI.TabIndex = 48
        Me.ADLlvwROI.TabStop = False
        Me.ADLlvwROI.UseCompatibleStateImageBehavior = False
        Me.ADLlvwROI.View = System.Windows.Forms.View.Details
        '
        'ADLcolName
        '
        Me.ADLcolName.Text = "NAME"
        Me.ADLcolName.Width = 110
        '
        'ADLcolTows
        '
        Me.ADLcolTows.Text = "# TOWS"
        Me.ADLcolTows.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ADLcolTime
        '
        Me.ADLcolTime.Text = "TOW TIME"
        Me.ADLcolTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ADLcolTime.Width = 80
        '
        'ADLcolTimePerTow
        '
        Me.ADLcolTimePerTow.Text = "TIME PER TOW"
        Me.ADLcolTimePerTow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ADLcolTimePerTow.Width = 100
        '
        'ADLcolBaseMilesMisc
        '
        Me.ADLcolBaseMilesMisc.Text = "BASE + MILES + MISC"
        Me.ADLcolBaseMilesMisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ADLcolBaseMilesMisc.Width = 140
        '
        'ADLcolBMMPerTow
        '
        Me.ADLcolBMMPerTow.Text = "B+M+M PER TOW"
        Me.ADLcolBMMPerTow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ADLcolBMMPerTow.Width = 120
        '
        'ADLbtnPrint
        '
        Me.ADLbtnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADLbtnPrint.ForeColor = System.Drawing.Color.Navy
        Me.ADLbtnPrint.Location = New System.Drawing.Point(499, 21)
        Me.ADLbtnPrint.Name = "ADLbtnPrint"
        Me.ADLbtnPrint.Size = New System.Drawing.Size(75, 26)
        Me.ADLbtnPrint.TabIndex = 9
        Me.ADLbtnPrint.Text = "Print Report"
        '
        'ADLbtnView
        '
        Me.ADLbtnView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADLbtnView.ForeColor = System.Drawing.Color.Navy
        Me.ADLbtnView.Location = New System.Drawing.Point(418, 21)
        Me.ADLbtnView.Name = "ADLbtnView"
        Me.ADLbtnView.Size = New System.Drawing.Size(75, 26)
        Me.ADLbtnView.TabIndex = 8
        Me.ADLbtnView.Text = "View Report"
        '
        'pnlBase2
        '
        Me.pnlBase2.Controls.Add(Me.btnClose)
        Me.pnlBase2.Controls.Add(Me.lnkVerifyUpgrade)
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase2.Location = New System.Drawing.Point(0, 336)
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(590, 38)
        Me.pnlBase2.TabIndex = 29
        '
        'lnkVerifyUpgrade
        '
        Me.lnkVerifyUpgrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkVerifyUpgrade.Location = New System.Drawing.Point(12, 9)
        Me.lnkVerifyUpgrade.Name = "lnkVerifyUpgrade"
        Me.lnkVerifyUpgrade.Size = New System.Drawing.Size(136, 21)
        Me.lnkVerifyUpgrade.TabIndex = 69
        Me.lnkVerifyUpgrade.TabStop = True
        Me.lnkVerifyUpgrade.Text = "Verify Commission Data"
        Me.lnkVerifyUpgrade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DA_qry_IMPOUND_PRINT_DATA
        '
        Me.DA_qry_IMPOUND_PRINT_DATA.SelectCommand = Me.OleDbCommand1
        Me.DA_qry_IMPOUND_PRINT_DATA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_IMPOUND_PRINT_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"), New System.Data.Common.DataColumnMapping("AGENCY_ADDRESS", "AGENCY_ADDRESS"), New System.Data.Common.DataColumnMapping("AGENCY_CITY", "AGENCY_CITY"), New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("AGENCY_STATE", "AGENCY_STATE"), New System.Data.Common.DataColumnMapping("AGENCY_ZIP", "AGENCY_ZIP"), New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_DATE", "AUCTION_DATE"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED"), New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("COURT_ADDRESS", "COURT_ADDRESS"), New System.Data.Common.DataColumnMapping("COURT_CITY", "COURT_CITY"), New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), New System.Data.Common.DataColumnMapping("COURT_STATE", "COURT_STATE"), New System.Data.Common.DataColumnMapping("COURT_ZIP", "COURT_ZIP"), New System.Data.Common.DataColumnMapping("HOLD_TIME", "HOLD_TIME"), New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"), New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"), New System.Data.Common.DataColumnMapping("INCIDENT_NUMBER", "INCIDENT_NUMBER"), New System.Data.Common.DataColumnMapping("INFRACTION_NUMBER", "INFRACTION_NUMBER"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("LO_ADDRESS", "LO_ADDRESS"), New System.Data.Common.DataColumnMapping("LO_CITY", "LO_CITY"), New System.Data.Common.DataColumnMapping("LO_NAME", "LO_NAME"), New System.Data.Common.DataColumnMapping("LO_STATE", "LO_STATE"), New System.Data.Common.DataColumnMapping("LO_ZIP", "LO_ZIP"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("NO_STORAGE_LIMIT", "NO_STORAGE_LIMIT"), New System.Data.Common.DataColumnMapping("OFFICER_BADGE", "OFFICER_BADGE"), New System.Data.Common.DataColumnMapping("OFFICER_NAME", "OFFICER_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"), New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"), New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI"), New System.Data.Common.DataColumnMapping("RELEASE_DATE", "RELEASE_DATE"), New System.Data.Common.DataColumnMapping("REMOVE_STORAGE", "REMOVE_STORAGE"), New System.Data.Common.DataColumnMapping("RFI", "RFI"), New System.Data.Common.DataColumnMapping("RO_ADDRESS", "RO_ADDRESS"), New System.Data.Common.DataColumnMapping("RO_CITY", "RO_CITY"), New System.Data.Common.DataColumnMapping("RO_NAME", "RO_NAME"), New System.Data.Common.DataColumnMapping("RO_STATE", "RO_STATE"), New System.Data.Common.DataColumnMapping("RO_ZIP", "RO_ZIP"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("SO_ADDRESS", "SO_ADDRESS"), New System.Data.Common.DataColumnMapping("SO_CITY", "SO_CITY"), New System.Data.Common.DataColumnMapping("SO_NAME", "SO_NAME"), New System.Data.Common.DataColumnMapping("SO_STATE", "SO_STATE"), New System.Data.Common.DataColumnMapping("SO_ZIP", "SO_ZIP"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("REMOVE_INVENTORY", "REMOVE_INVENTORY"), New System.Data.Common.DataColumnMapping("AGENCY_FLAT", "AGENCY_FLAT")})})
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = resources.GetString("OleDbCommand1.CommandText")
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        '
        'DS_IMP_Print_Data1
        '
        Me.DS_IMP_Print_Data1.DataSetName = "DS_IMP_Print_Data"
        Me.DS_IMP_Print_Data1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Print_Data1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_qry_TRANSPORT_PRINT_DATA
        '
        Me.DA_qry_TRANSPORT_PRINT_DATA.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_qry_TRANSPORT_PRINT_DATA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_TRANSPORT_PRINT_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"), New System.Data.Common.DataColumnMapping("COMBINED_CHARGES", "COMBINED_CHARGES"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("tbl_COMPANY_INFO.BASE_RATE", "tbl_COMPANY_INFO.BASE_RATE"), New System.Data.Common.DataColumnMapping("tbl_COMPANY_INFO.TAX_RATE", "tbl_COMPANY_INFO.TAX_RATE"), New System.Data.Common.DataColumnMapping("tbl_TRANSPORTS.BASE_RATE", "tbl_TRANSPORTS.BASE_RATE"), New System.Data.Common.DataColumnMapping("tbl_TRANSPORTS.TAX_RATE", "tbl_TRANSPORTS.TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("TOW_END", "TOW_END"), New System.Data.Common.DataColumnMapping("TOW_START", "TOW_START"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR")})})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = resources.GetString("OleDbSelectCommand7.CommandText")
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        '
        'DS_TRN_Print_Data1
        '
        Me.DS_TRN_Print_Data1.DataSetName = "DS_TRN_Print_Data"
        Me.DS_TRN_Print_Data1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_TRN_Print_Data1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_PRINT_CONFIG
        '
        Me.DA_tbl_PRINT_CONFIG.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_PRINT_CONFIG.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_PRINT_CONFIG.SelectCommand = Me.OleDbSelectCommand8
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
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_PRINT_CONFIG(PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV" &
            "_PRINTER, PRINT_ENV_TRAY, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY) VALUES (?, ?, ?" &
            ", ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY")})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_PRINTER, PRINT_ENV_TR" &
            "AY, PRINT_ID, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY FROM tbl_PRINT_CONFIG"
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_PRINT_CONFIG SET PRINT_DEFAULT_PRINTER = ?, PRINT_DEFAULT_TRAY = ?, PR" &
            "INT_ENV_PRINTER = ?, PRINT_ENV_TRAY = ?, PRINT_LABEL_PRINTER = ?, PRINT_LABEL_TR" &
            "AY = ? WHERE (PRINT_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_PRINT_CONFIG1
        '
        Me.DS_tbl_PRINT_CONFIG1.DataSetName = "DS_tbl_PRINT_CONFIG"
        Me.DS_tbl_PRINT_CONFIG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_CONFIG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_EMPLOYEE
        '
        Me.DA_tbl_EMPLOYEE.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_EMPLOYEE.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_EMPLOYEE.SelectCommand = Me.OleDbSelectCommand9
        Me.DA_tbl_EMPLOYEE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_EMPLOYEE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ADDRESS", "EMPLOYEE_ADDRESS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CITY", "EMPLOYEE_CITY"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT", "EMPLOYEE_CONTACT"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT_NUMBER", "EMPLOYEE_CONTACT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_HOME_NUMBER", "EMPLOYEE_HOME_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_LICENSE", "EMPLOYEE_LICENSE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), New System.Data.Common.DataColumnMapping("EMPLOYEE_RATE", "EMPLOYEE_RATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_STATE", "EMPLOYEE_STATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_ENABLED", "EMPLOYEE_TEXT_ENABLED"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_NUMBER", "EMPLOYEE_TEXT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ZIP", "EMPLOYEE_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_EMPLOYEE.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_EMPLOYEE WHERE (EMPLOYEE_CODE = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EMPLOYEE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_ADDRESS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CITY", System.Data.OleDb.OleDbType.VarWChar, 75, "EMPLOYEE_CITY"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_CONTACT"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CONTACT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_HOME_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_HOME_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_LICENSE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_RATE", System.Data.OleDb.OleDbType.[Integer], 0, "EMPLOYEE_RATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "EMPLOYEE_STATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_ENABLED", System.Data.OleDb.OleDbType.[Boolean], 2, "EMPLOYEE_TEXT_ENABLED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_TEXT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ZIP", System.Data.OleDb.OleDbType.VarWChar, 20, "EMPLOYEE_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = resources.GetString("OleDbSelectCommand9.CommandText")
        Me.OleDbSelectCommand9.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_ADDRESS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CITY", System.Data.OleDb.OleDbType.VarWChar, 75, "EMPLOYEE_CITY"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_CONTACT"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CONTACT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_HOME_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_HOME_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_LICENSE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_RATE", System.Data.OleDb.OleDbType.[Integer], 0, "EMPLOYEE_RATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "EMPLOYEE_STATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_ENABLED", System.Data.OleDb.OleDbType.[Boolean], 2, "EMPLOYEE_TEXT_ENABLED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_TEXT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ZIP", System.Data.OleDb.OleDbType.VarWChar, 20, "EMPLOYEE_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EMPLOYEE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_qry_TRANSPORT_INFO1
        '
        Me.DS_qry_TRANSPORT_INFO1.DataSetName = "DS_qry_TRANSPORT_INFO"
        Me.DS_qry_TRANSPORT_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_qry_TRANSPORT_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_COMMISSION
        '
        Me.DA_tbl_COMMISSION.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_tbl_COMMISSION.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_tbl_COMMISSION.SelectCommand = Me.OleDbSelectCommand10
        Me.DA_tbl_COMMISSION.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMMISSION", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMISSION_AMOUNT", "COMMISSION_AMOUNT"), New System.Data.Common.DataColumnMapping("COMMISSION_DATE", "COMMISSION_DATE"), New System.Data.Common.DataColumnMapping("COMMISSION_DESCRIPTION", "COMMISSION_DESCRIPTION"), New System.Data.Common.DataColumnMapping("COMMISSION_DRIVER_ID", "COMMISSION_DRIVER_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_DUE", "COMMISSION_DUE"), New System.Data.Common.DataColumnMapping("COMMISSION_ID", "COMMISSION_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_INVOICE", "COMMISSION_INVOICE"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE", "COMMISSION_RATE"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_ID", "COMMISSION_RATE_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_TYPE", "COMMISSION_TYPE")})})
        Me.DA_tbl_COMMISSION.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_COMMISSION WHERE (COMMISSION_ID = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COMMISSION_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = resources.GetString("OleDbInsertCommand4.CommandText")
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "COMMISSION_AMOUNT"), New System.Data.OleDb.OleDbParameter("COMMISSION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "COMMISSION_DATE"), New System.Data.OleDb.OleDbParameter("COMMISSION_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_DRIVER_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_DRIVER_ID"), New System.Data.OleDb.OleDbParameter("COMMISSION_DUE", System.Data.OleDb.OleDbType.Currency, 0, "COMMISSION_DUE"), New System.Data.OleDb.OleDbParameter("COMMISSION_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_INVOICE"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, "COMMISSION_RATE_ID"), New System.Data.OleDb.OleDbParameter("COMMISSION_TYPE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMMISSION_TYPE")})
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = resources.GetString("OleDbSelectCommand10.CommandText")
        Me.OleDbSelectCommand10.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = resources.GetString("OleDbUpdateCommand4.CommandText")
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "COMMISSION_AMOUNT"), New System.Data.OleDb.OleDbParameter("COMMISSION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "COMMISSION_DATE"), New System.Data.OleDb.OleDbParameter("COMMISSION_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_DRIVER_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_DRIVER_ID"), New System.Data.OleDb.OleDbParameter("COMMISSION_DUE", System.Data.OleDb.OleDbType.Currency, 0, "COMMISSION_DUE"), New System.Data.OleDb.OleDbParameter("COMMISSION_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_INVOICE"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, "COMMISSION_RATE_ID"), New System.Data.OleDb.OleDbParameter("COMMISSION_TYPE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMMISSION_TYPE"), New System.Data.OleDb.OleDbParameter("Original_COMMISSION_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_COMMISSION1
        '
        Me.DS_tbl_COMMISSION1.DataSetName = "DS_tbl_COMMISSION"
        Me.DS_tbl_COMMISSION1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMMISSION1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_COMMISSION_RATE
        '
        Me.DA_tbl_COMMISSION_RATE.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DA_tbl_COMMISSION_RATE.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_COMMISSION_RATE.SelectCommand = Me.OleDbSelectCommand11
        Me.DA_tbl_COMMISSION_RATE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMMISSION_RATE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMISSION_RATE_DESCRIPTION", "COMMISSION_RATE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_ID", "COMMISSION_RATE_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_RATE", "COMMISSION_RATE_RATE")})})
        Me.DA_tbl_COMMISSION_RATE.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM tbl_COMMISSION_RATE WHERE (COMMISSION_RATE_ID = ?)"
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_RATE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO tbl_COMMISSION_RATE(COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_RATE" &
            ") VALUES (?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_RATE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE_RATE")})
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_ID, COMMISSION_RATE_RATE FRO" &
            "M tbl_COMMISSION_RATE"
        Me.OleDbSelectCommand11.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE tbl_COMMISSION_RATE SET COMMISSION_RATE_DESCRIPTION = ?, COMMISSION_RATE_R" &
            "ATE = ? WHERE (COMMISSION_RATE_ID = ?)"
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_RATE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE_RATE"), New System.Data.OleDb.OleDbParameter("Original_COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_RATE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_COMMISSION_RATE1
        '
        Me.DS_tbl_COMMISSION_RATE1.DataSetName = "DS_tbl_COMMISSION_RATE"
        Me.DS_tbl_COMMISSION_RATE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMMISSION_RATE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_AGENCY
        '
        Me.DA_tbl_AGENCY.DeleteCommand = Me.OleDbDeleteCommand6
        Me.DA_tbl_AGENCY.InsertCommand = Me.OleDbInsertCommand6
        Me.DA_tbl_AGENCY.SelectCommand = Me.OleDbSelectCommand12
        Me.DA_tbl_AGENCY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_AGENCY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AGENCY_ADDRESS", "AGENCY_ADDRESS"), New System.Data.Common.DataColumnMapping("AGENCY_CITY", "AGENCY_CITY"), New System.Data.Common.DataColumnMapping("AGENCY_CODE", "AGENCY_CODE"), New System.Data.Common.DataColumnMapping("AGENCY_COURT", "AGENCY_COURT"), New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_FLAT", "AGENCY_FLAT"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("AGENCY_PHONE", "AGENCY_PHONE"), New System.Data.Common.DataColumnMapping("AGENCY_STATE", "AGENCY_STATE"), New System.Data.Common.DataColumnMapping("AGENCY_ZIP", "AGENCY_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_AGENCY.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tbl_AGENCY WHERE (AGENCY_CODE = ?)"
        Me.OleDbDeleteCommand6.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AGENCY_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = resources.GetString("OleDbInsertCommand6.CommandText")
        Me.OleDbInsertCommand6.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AGENCY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ADDRESS"), New System.Data.OleDb.OleDbParameter("AGENCY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CITY"), New System.Data.OleDb.OleDbParameter("AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CODE"), New System.Data.OleDb.OleDbParameter("AGENCY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_COURT"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_FLAT", System.Data.OleDb.OleDbType.[Boolean], 2, "AGENCY_FLAT"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENCY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_PHONE"), New System.Data.OleDb.OleDbParameter("AGENCY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_STATE"), New System.Data.OleDb.OleDbParameter("AGENCY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")})
        '
        'OleDbSelectCommand12
        '
        Me.OleDbSelectCommand12.CommandText = "SELECT AGENCY_ADDRESS, AGENCY_CITY, AGENCY_CODE, AGENCY_COURT, AGENCY_DAILY_RATE," &
            " AGENCY_FLAT, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENCY_PHONE, AGENCY_STATE, AGENC" &
            "Y_ZIP, INACTIVE FROM tbl_AGENCY"
        Me.OleDbSelectCommand12.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = resources.GetString("OleDbUpdateCommand6.CommandText")
        Me.OleDbUpdateCommand6.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AGENCY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ADDRESS"), New System.Data.OleDb.OleDbParameter("AGENCY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CITY"), New System.Data.OleDb.OleDbParameter("AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CODE"), New System.Data.OleDb.OleDbParameter("AGENCY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_COURT"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_FLAT", System.Data.OleDb.OleDbType.[Boolean], 2, "AGENCY_FLAT"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENCY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_PHONE"), New System.Data.OleDb.OleDbParameter("AGENCY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_STATE"), New System.Data.OleDb.OleDbParameter("AGENCY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AGENCY_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_AGENCY1
        '
        Me.DS_tbl_AGENCY1.DataSetName = "DS_tbl_AGENCY"
        Me.DS_tbl_AGENCY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_AGENCY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbSelectCommand13
        '
        Me.OleDbSelectCommand13.CommandText = "SELECT        VERSION_ID, VERSION_MAJOR, VERSION_DB, VERSION_BUILD, VERSION_4_16" &
            "2_35" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_VERSIONS"
        Me.OleDbSelectCommand13.Connection = Me.OleDbConnection1
        '
        'DA_tbl_VERSIONS
        '
        Me.DA_tbl_VERSIONS.SelectCommand = Me.OleDbSelectCommand13
        Me.DA_tbl_VERSIONS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_VERSIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("VERSION_ID", "VERSION_ID"), New System.Data.Common.DataColumnMapping("VERSION_MAJOR", "VERSION_MAJOR"), New System.Data.Common.DataColumnMapping("VERSION_DB", "VERSION_DB"), New System.Data.Common.DataColumnMapping("VERSION_BUILD", "VERSION_BUILD"), New System.Data.Common.DataColumnMapping("VERSION_4_162_35", "VERSION_4_162_35")})})
        '
        'lblEMPAgencyFlat
        '
        Me.lblEMPAgencyFlat.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_ROI_Emp_Impound1, "qry_IMPOUND_INFO.AGENCY_FLAT", True))
        Me.lblEMPAgencyFlat.Location = New System.Drawing.Point(20, 20)
        Me.lblEMPAgencyFlat.Name = "lblEMPAgencyFlat"
        Me.lblEMPAgencyFlat.Size = New System.Drawing.Size(0, 0)
        Me.lblEMPAgencyFlat.TabIndex = 30
        Me.lblEMPAgencyFlat.Text = "Label1"
        '
        'ROIReports
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(590, 374)
        Me.Controls.Add(Me.lblEMPAgencyFlat)
        Me.Controls.Add(Me.pnlBase2)
        Me.Controls.Add(Me.pnlBase1)
        Me.Controls.Add(Me.lblEMPTrnTowEnd)
        Me.Controls.Add(Me.lblEMPTrnTowStart)
        Me.Controls.Add(Me.lblEMPTrnPayment)
        Me.Controls.Add(Me.lblEMPTrnTotalCharge)
        Me.Controls.Add(Me.lblEMPTrnExtraMiles)
        Me.Controls.Add(Me.lblEMPTrnExtraMilesRate)
        Me.Controls.Add(Me.lblEMPTrnBaseRate)
        Me.Controls.Add(Me.lblEMPTrnInvoice)
        Me.Controls.Add(Me.lblEMPTrnEmployee)
        Me.Controls.Add(Me.lblEMPImpImpoundEnd)
        Me.Controls.Add(Me.lblEMPImpImpoundStart)
        Me.Controls.Add(Me.lblEMPImpPaymentBase)
        Me.Controls.Add(Me.lblEMPImpTotalCharge)
        Me.Controls.Add(Me.lblEMPImpAgencyHourly)
        Me.Controls.Add(Me.lblEMPImpInvoice)
        Me.Controls.Add(Me.lblEMPImpEmployeeName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ROIReports"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Return on Investment Reports"
        Me.ControlBox = False
        Me.VEHgbx1.ResumeLayout(False)
        CType(Me.DS_ROI_Truck_Impound1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_ROI_Truck_Transport1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Maintenance1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_ROI_Truck1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DVRgbx1.ResumeLayout(False)
        CType(Me.DS_ROI_Emp_Transport1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_ROI_Emp_Impound1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBase1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TPCommission.ResumeLayout(False)
        Me.COMgbx1.ResumeLayout(False)
        CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPDriver.ResumeLayout(False)
        Me.TPVehicle.ResumeLayout(False)
        Me.TPOtherROI.ResumeLayout(False)
        Me.ADLgbx1.ResumeLayout(False)
        Me.pnlBase2.ResumeLayout(False)
        CType(Me.DS_IMP_Print_Data1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_TRN_Print_Data1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_CONFIG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_TRANSPORT_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMMISSION1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_AGENCY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
