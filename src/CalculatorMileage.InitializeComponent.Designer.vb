Partial Class CalculatorMileage
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorMileage))
        Me.btnCalculateAll = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnCalculateLoaded = New System.Windows.Forms.Button()
        Me.btnCalculateUnloaded = New System.Windows.Forms.Button()
        Me.txtTotalDist = New System.Windows.Forms.TextBox()
        Me.lblDistTotal = New System.Windows.Forms.Label()
        Me.txtDropDist = New System.Windows.Forms.TextBox()
        Me.txtPickupDist = New System.Windows.Forms.TextBox()
        Me.lblDistLoaded = New System.Windows.Forms.Label()
        Me.lblDistUnloaded = New System.Windows.Forms.Label()
        Me.txtFlatRate = New System.Windows.Forms.TextBox()
        Me.lblFlatRate = New System.Windows.Forms.Label()
        Me.txtDropRate = New System.Windows.Forms.TextBox()
        Me.DS_tbl_BILLING3 = New TowAdmin.DS_tbl_BILLING()
        Me.txtPickupRate = New System.Windows.Forms.TextBox()
        Me.lblRateLoaded = New System.Windows.Forms.Label()
        Me.lblRateUnloaded = New System.Windows.Forms.Label()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboCompany = New System.Windows.Forms.ComboBox()
        Me.DS_tbl_COMPANY_INFO1 = New TowAdmin.DS_tbl_COMPANY_INFO()
        Me.lblSTREET_ADDRESS = New System.Windows.Forms.Label()
        Me.lblSTREET_CITY = New System.Windows.Forms.Label()
        Me.lblSTREET_STATE = New System.Windows.Forms.Label()
        Me.lblSTREET_ZIP = New System.Windows.Forms.Label()
        Me.txtSTREET_ADDRESS = New System.Windows.Forms.TextBox()
        Me.txtSTREET_CITY = New System.Windows.Forms.TextBox()
        Me.txtSTREET_STATE = New System.Windows.Forms.TextBox()
        Me.txtSTREET_ZIP = New System.Windows.Forms.TextBox()
        Me.TOWgbxPickup = New System.Windows.Forms.GroupBox()
        Me.TOWlblPAMPickupZip = New System.Windows.Forms.Label()
        Me.TOWlblPAMPickupState = New System.Windows.Forms.Label()
        Me.TOWlblPAMPickupCity = New System.Windows.Forms.Label()
        Me.TOWlblPAMPickupAddress = New System.Windows.Forms.Label()
        Me.TOWlblPAMPickupName = New System.Windows.Forms.Label()
        Me.TOWlblCAMPickupZip = New System.Windows.Forms.Label()
        Me.TOWlblCAMPickupState = New System.Windows.Forms.Label()
        Me.TOWlblCAMPickupName = New System.Windows.Forms.Label()
        Me.TOWlblCAMPickupAddress = New System.Windows.Forms.Label()
        Me.TOWlblCAMPickupCity = New System.Windows.Forms.Label()
        Me.TOWchkCAMPickup = New System.Windows.Forms.CheckBox()
        Me.TOWcboPAMPickup = New System.Windows.Forms.ComboBox()
        Me.TOWcboCAMPickup = New System.Windows.Forms.ComboBox()
        Me.TOWtxtPickupZip = New System.Windows.Forms.TextBox()
        Me.TOWtxtPickupState = New System.Windows.Forms.TextBox()
        Me.TOWlblPickupZip = New System.Windows.Forms.Label()
        Me.TOWlblPickupState = New System.Windows.Forms.Label()
        Me.TOWtxtPickupCity = New System.Windows.Forms.TextBox()
        Me.TOWtxtPickupAddress = New System.Windows.Forms.TextBox()
        Me.TOWlblPickupCity = New System.Windows.Forms.Label()
        Me.TOWlblPickupAddress = New System.Windows.Forms.Label()
        Me.TOWchkPAMPickup = New System.Windows.Forms.CheckBox()
        Me.TOWgbxDrop = New System.Windows.Forms.GroupBox()
        Me.TOWlblPAMDropZip = New System.Windows.Forms.Label()
        Me.TOWlblPAMDropState = New System.Windows.Forms.Label()
        Me.TOWlblPAMDropCity = New System.Windows.Forms.Label()
        Me.TOWlblPAMDropAddress = New System.Windows.Forms.Label()
        Me.TOWlblPAMDropName = New System.Windows.Forms.Label()
        Me.TOWlblCAMDropZip = New System.Windows.Forms.Label()
        Me.TOWlblCAMDropState = New System.Windows.Forms.Label()
        Me.TOWlblCAMDropName = New System.Windows.Forms.Label()
        Me.TOWlblCAMDropAddress = New System.Windows.Forms.Label()
        Me.TOWlblCAMDropCity = New System.Windows.Forms.Label()
        Me.TOWchkCAMDrop = New System.Windows.Forms.CheckBox()
        Me.TOWcboPAMDrop = New System.Windows.Forms.ComboBox()
        Me.TOWcboCAMDrop = New System.Windows.Forms.ComboBox()
        Me.TOWchkPAMDrop = New System.Windows.Forms.CheckBox()
        Me.TOWtxtDropZip = New System.Windows.Forms.TextBox()
        Me.TOWtxtDropState = New System.Windows.Forms.TextBox()
        Me.TOWlblDropZip = New System.Windows.Forms.Label()
        Me.TOWlblDropState = New System.Windows.Forms.Label()
        Me.TOWtxtDropCity = New System.Windows.Forms.TextBox()
        Me.TOWtxtDropAddress = New System.Windows.Forms.TextBox()
        Me.TOWlblDropCity = New System.Windows.Forms.Label()
        Me.TOWlblDropAddress = New System.Windows.Forms.Label()
        Me.pnlBase = New System.Windows.Forms.Panel()
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkUseCustRates = New System.Windows.Forms.CheckBox()
        Me.DATAlblLoadedRate = New System.Windows.Forms.Label()
        Me.DATAlblUnloadedRate = New System.Windows.Forms.Label()
        Me.btnDiscard = New System.Windows.Forms.Button()
        Me.cboCustomerRates = New System.Windows.Forms.ComboBox()
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.DS_tbl_BILLING1 = New TowAdmin.DS_tbl_BILLING()
        Me.DA_tbl_BILLING = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PROPERTY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PROPERTY1 = New TowAdmin.DS_tbl_PROPERTY()
        Me.DS_tbl_BILLING2 = New TowAdmin.DS_tbl_BILLING()
        Me.DS_tbl_PROPERTY2 = New TowAdmin.DS_tbl_PROPERTY()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_BILLING3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TOWgbxPickup.SuspendLayout()
        Me.TOWgbxDrop.SuspendLayout()
        Me.pnlBase.SuspendLayout()
        Me.pnlBase2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlBase1.SuspendLayout()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_BILLING2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PROPERTY2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCalculateAll
        '
        Me.btnCalculateAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculateAll.ForeColor = System.Drawing.Color.Navy
        Me.btnCalculateAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalculateAll.Location = New System.Drawing.Point(9, 96)
        Me.btnCalculateAll.Name = "btnCalculateAll"
        Me.btnCalculateAll.Size = New System.Drawing.Size(198, 26)
        Me.btnCalculateAll.TabIndex = 31
        Me.btnCalculateAll.Text = "Calculate Unloaded and Loaded"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnCalculateLoaded)
        Me.GroupBox1.Controls.Add(Me.btnCalculateUnloaded)
        Me.GroupBox1.Controls.Add(Me.txtTotalDist)
        Me.GroupBox1.Controls.Add(Me.lblDistTotal)
        Me.GroupBox1.Controls.Add(Me.txtDropDist)
        Me.GroupBox1.Controls.Add(Me.txtPickupDist)
        Me.GroupBox1.Controls.Add(Me.lblDistLoaded)
        Me.GroupBox1.Controls.Add(Me.lblDistUnloaded)
        Me.GroupBox1.Controls.Add(Me.btnCalculateAll)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(219, 182)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Calculate Distances"
        '
        'btnCalculateLoaded
        '
        Me.btnCalculateLoaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculateLoaded.ForeColor = System.Drawing.Color.Navy
        Me.btnCalculateLoaded.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalculateLoaded.Location = New System.Drawing.Point(9, 150)
        Me.btnCalculateLoaded.Name = "btnCalculateLoaded"
        Me.btnCalculateLoaded.Size = New System.Drawing.Size(198, 26)
        Me.btnCalculateLoaded.TabIndex = 33
        Me.btnCalculateLoaded.Text = "Calculate Loaded Only"
        '
        'btnCalculateUnloaded
        '
        Me.btnCalculateUnloaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculateUnloaded.ForeColor = System.Drawing.Color.Navy
        Me.btnCalculateUnloaded.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalculateUnloaded.Location = New System.Drawing.Point(9, 123)
        Me.btnCalculateUnloaded.Name = "btnCalculateUnloaded"
        Me.btnCalculateUnloaded.Size = New System.Drawing.Size(198, 26)
        Me.btnCalculateUnloaded.TabIndex = 32
        Me.btnCalculateUnloaded.Text = "Calculate Unloaded Only"
        '
        'txtTotalDist
        '
        Me.txtTotalDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalDist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTotalDist.Location = New System.Drawing.Point(135, 68)
        Me.txtTotalDist.Name = "txtTotalDist"
        Me.txtTotalDist.Size = New System.Drawing.Size(72, 22)
        Me.txtTotalDist.TabIndex = 30
        Me.txtTotalDist.Text = "0"
        Me.txtTotalDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDistTotal
        '
        Me.lblDistTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDistTotal.Location = New System.Drawing.Point(6, 71)
        Me.lblDistTotal.Name = "lblDistTotal"
        Me.lblDistTotal.Size = New System.Drawing.Size(129, 23)
        Me.lblDistTotal.TabIndex = 24
        Me.lblDistTotal.Text = "Total Distance"
        '
        'txtDropDist
        '
        Me.txtDropDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDropDist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDropDist.Location = New System.Drawing.Point(135, 44)
        Me.txtDropDist.Name = "txtDropDist"
        Me.txtDropDist.Size = New System.Drawing.Size(72, 22)
        Me.txtDropDist.TabIndex = 29
        Me.txtDropDist.Text = "0"
        Me.txtDropDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPickupDist
        '
        Me.txtPickupDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPickupDist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtPickupDist.Location = New System.Drawing.Point(135, 21)
        Me.txtPickupDist.Name = "txtPickupDist"
        Me.txtPickupDist.Size = New System.Drawing.Size(72, 22)
        Me.txtPickupDist.TabIndex = 28
        Me.txtPickupDist.Text = "0"
        Me.txtPickupDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDistLoaded
        '
        Me.lblDistLoaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistLoaded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDistLoaded.Location = New System.Drawing.Point(6, 47)
        Me.lblDistLoaded.Name = "lblDistLoaded"
        Me.lblDistLoaded.Size = New System.Drawing.Size(129, 23)
        Me.lblDistLoaded.TabIndex = 20
        Me.lblDistLoaded.Text = "Loaded Distance"
        '
        'lblDistUnloaded
        '
        Me.lblDistUnloaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistUnloaded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDistUnloaded.Location = New System.Drawing.Point(6, 24)
        Me.lblDistUnloaded.Name = "lblDistUnloaded"
        Me.lblDistUnloaded.Size = New System.Drawing.Size(129, 23)
        Me.lblDistUnloaded.TabIndex = 18
        Me.lblDistUnloaded.Text = "Unloaded Distance"
        '
        'txtFlatRate
        '
        Me.txtFlatRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFlatRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtFlatRate.Location = New System.Drawing.Point(135, 129)
        Me.txtFlatRate.Name = "txtFlatRate"
        Me.txtFlatRate.Size = New System.Drawing.Size(72, 22)
        Me.txtFlatRate.TabIndex = 38
        Me.txtFlatRate.Text = "0"
        Me.txtFlatRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFlatRate
        '
        Me.lblFlatRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlatRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFlatRate.Location = New System.Drawing.Point(6, 132)
        Me.lblFlatRate.Name = "lblFlatRate"
        Me.lblFlatRate.Size = New System.Drawing.Size(129, 23)
        Me.lblFlatRate.TabIndex = 25
        Me.lblFlatRate.Text = "Flat Mileage Rate"
        '
        'txtDropRate
        '
        Me.txtDropRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDropRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDropRate.Location = New System.Drawing.Point(135, 105)
        Me.txtDropRate.Name = "txtDropRate"
        Me.txtDropRate.Size = New System.Drawing.Size(72, 22)
        Me.txtDropRate.TabIndex = 37
        Me.txtDropRate.Text = "0"
        Me.txtDropRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_BILLING3
        '
        Me.DS_tbl_BILLING3.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtPickupRate
        '
        Me.txtPickupRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPickupRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtPickupRate.Location = New System.Drawing.Point(135, 81)
        Me.txtPickupRate.Name = "txtPickupRate"
        Me.txtPickupRate.Size = New System.Drawing.Size(72, 22)
        Me.txtPickupRate.TabIndex = 36
        Me.txtPickupRate.Text = "0"
        Me.txtPickupRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRateLoaded
        '
        Me.lblRateLoaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRateLoaded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRateLoaded.Location = New System.Drawing.Point(6, 108)
        Me.lblRateLoaded.Name = "lblRateLoaded"
        Me.lblRateLoaded.Size = New System.Drawing.Size(129, 23)
        Me.lblRateLoaded.TabIndex = 21
        Me.lblRateLoaded.Text = "Loaded Rate"
        '
        'lblRateUnloaded
        '
        Me.lblRateUnloaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRateUnloaded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRateUnloaded.Location = New System.Drawing.Point(6, 84)
        Me.lblRateUnloaded.Name = "lblRateUnloaded"
        Me.lblRateUnloaded.Size = New System.Drawing.Size(129, 23)
        Me.lblRateUnloaded.TabIndex = 19
        Me.lblRateUnloaded.Text = "Unloaded Rate"
        '
        'btnApply
        '
        Me.btnApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.Navy
        Me.btnApply.Image = CType(resources.GetObject("btnApply.Image"), System.Drawing.Image)
        Me.btnApply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApply.Location = New System.Drawing.Point(132, 157)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 26)
        Me.btnApply.TabIndex = 38
        Me.btnApply.Text = " Apply"
        Me.btnApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboCompany)
        Me.GroupBox2.Controls.Add(Me.lblSTREET_ADDRESS)
        Me.GroupBox2.Controls.Add(Me.lblSTREET_CITY)
        Me.GroupBox2.Controls.Add(Me.lblSTREET_STATE)
        Me.GroupBox2.Controls.Add(Me.lblSTREET_ZIP)
        Me.GroupBox2.Controls.Add(Me.txtSTREET_ADDRESS)
        Me.GroupBox2.Controls.Add(Me.txtSTREET_CITY)
        Me.GroupBox2.Controls.Add(Me.txtSTREET_STATE)
        Me.GroupBox2.Controls.Add(Me.txtSTREET_ZIP)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(366, 107)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Office Location"
        '
        'cboCompany
        '
        Me.cboCompany.DataSource = Me.DS_tbl_COMPANY_INFO1
        Me.cboCompany.DisplayMember = "tbl_COMPANY_INFO.COMPANY_NAME"
        Me.cboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompany.Location = New System.Drawing.Point(11, 21)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(349, 24)
        Me.cboCompany.TabIndex = 5
        '
        'DS_tbl_COMPANY_INFO1
        '
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMPANY_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblSTREET_ADDRESS
        '
        Me.lblSTREET_ADDRESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTREET_ADDRESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSTREET_ADDRESS.Location = New System.Drawing.Point(8, 54)
        Me.lblSTREET_ADDRESS.Name = "lblSTREET_ADDRESS"
        Me.lblSTREET_ADDRESS.Size = New System.Drawing.Size(104, 19)
        Me.lblSTREET_ADDRESS.TabIndex = 35
        Me.lblSTREET_ADDRESS.Text = "Street Address"
        '
        'lblSTREET_CITY
        '
        Me.lblSTREET_CITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTREET_CITY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSTREET_CITY.Location = New System.Drawing.Point(8, 77)
        Me.lblSTREET_CITY.Name = "lblSTREET_CITY"
        Me.lblSTREET_CITY.Size = New System.Drawing.Size(32, 23)
        Me.lblSTREET_CITY.TabIndex = 36
        Me.lblSTREET_CITY.Text = "City"
        '
        'lblSTREET_STATE
        '
        Me.lblSTREET_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTREET_STATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSTREET_STATE.Location = New System.Drawing.Point(176, 77)
        Me.lblSTREET_STATE.Name = "lblSTREET_STATE"
        Me.lblSTREET_STATE.Size = New System.Drawing.Size(40, 23)
        Me.lblSTREET_STATE.TabIndex = 37
        Me.lblSTREET_STATE.Text = "State"
        Me.lblSTREET_STATE.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSTREET_ZIP
        '
        Me.lblSTREET_ZIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTREET_ZIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSTREET_ZIP.Location = New System.Drawing.Point(256, 77)
        Me.lblSTREET_ZIP.Name = "lblSTREET_ZIP"
        Me.lblSTREET_ZIP.Size = New System.Drawing.Size(32, 23)
        Me.lblSTREET_ZIP.TabIndex = 38
        Me.lblSTREET_ZIP.Text = "Zip"
        Me.lblSTREET_ZIP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtSTREET_ADDRESS
        '
        Me.txtSTREET_ADDRESS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO.STREET_ADDRESS", True))
        Me.txtSTREET_ADDRESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSTREET_ADDRESS.Location = New System.Drawing.Point(112, 51)
        Me.txtSTREET_ADDRESS.Name = "txtSTREET_ADDRESS"
        Me.txtSTREET_ADDRESS.Size = New System.Drawing.Size(248, 22)
        Me.txtSTREET_ADDRESS.TabIndex = 6
        Me.txtSTREET_ADDRESS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSTREET_CITY
        '
        Me.txtSTREET_CITY.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO.STREET_CITY", True))
        Me.txtSTREET_CITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSTREET_CITY.Location = New System.Drawing.Point(42, 75)
        Me.txtSTREET_CITY.Name = "txtSTREET_CITY"
        Me.txtSTREET_CITY.Size = New System.Drawing.Size(128, 22)
        Me.txtSTREET_CITY.TabIndex = 7
        Me.txtSTREET_CITY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSTREET_STATE
        '
        Me.txtSTREET_STATE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO.STREET_STATE", True))
        Me.txtSTREET_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSTREET_STATE.Location = New System.Drawing.Point(216, 75)
        Me.txtSTREET_STATE.Name = "txtSTREET_STATE"
        Me.txtSTREET_STATE.Size = New System.Drawing.Size(32, 22)
        Me.txtSTREET_STATE.TabIndex = 8
        Me.txtSTREET_STATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSTREET_ZIP
        '
        Me.txtSTREET_ZIP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO.STREET_ZIP", True))
        Me.txtSTREET_ZIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSTREET_ZIP.Location = New System.Drawing.Point(288, 74)
        Me.txtSTREET_ZIP.Name = "txtSTREET_ZIP"
        Me.txtSTREET_ZIP.Size = New System.Drawing.Size(72, 22)
        Me.txtSTREET_ZIP.TabIndex = 9
        Me.txtSTREET_ZIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWgbxPickup
        '
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPAMPickupZip)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPAMPickupState)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPAMPickupCity)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPAMPickupAddress)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPAMPickupName)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblCAMPickupZip)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblCAMPickupState)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblCAMPickupName)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblCAMPickupAddress)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblCAMPickupCity)
        Me.TOWgbxPickup.Controls.Add(Me.TOWchkCAMPickup)
        Me.TOWgbxPickup.Controls.Add(Me.TOWcboPAMPickup)
        Me.TOWgbxPickup.Controls.Add(Me.TOWcboCAMPickup)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupZip)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupState)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupZip)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupState)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupCity)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupAddress)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupCity)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupAddress)
        Me.TOWgbxPickup.Controls.Add(Me.TOWchkPAMPickup)
        Me.TOWgbxPickup.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWgbxPickup.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxPickup.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxPickup.Location = New System.Drawing.Point(0, 107)
        Me.TOWgbxPickup.Name = "TOWgbxPickup"
        Me.TOWgbxPickup.Size = New System.Drawing.Size(366, 130)
        Me.TOWgbxPickup.TabIndex = 1
        Me.TOWgbxPickup.TabStop = False
        Me.TOWgbxPickup.Text = "Pickup Location"
        '
        'TOWlblPAMPickupZip
        '
        Me.TOWlblPAMPickupZip.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMPickupZip.Name = "TOWlblPAMPickupZip"
        Me.TOWlblPAMPickupZip.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMPickupZip.TabIndex = 47
        '
        'TOWlblPAMPickupState
        '
        Me.TOWlblPAMPickupState.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMPickupState.Name = "TOWlblPAMPickupState"
        Me.TOWlblPAMPickupState.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMPickupState.TabIndex = 46
        '
        'TOWlblPAMPickupCity
        '
        Me.TOWlblPAMPickupCity.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMPickupCity.Name = "TOWlblPAMPickupCity"
        Me.TOWlblPAMPickupCity.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMPickupCity.TabIndex = 45
        '
        'TOWlblPAMPickupAddress
        '
        Me.TOWlblPAMPickupAddress.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMPickupAddress.Name = "TOWlblPAMPickupAddress"
        Me.TOWlblPAMPickupAddress.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMPickupAddress.TabIndex = 44
        '
        'TOWlblPAMPickupName
        '
        Me.TOWlblPAMPickupName.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMPickupName.Name = "TOWlblPAMPickupName"
        Me.TOWlblPAMPickupName.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMPickupName.TabIndex = 43
        '
        'TOWlblCAMPickupZip
        '
        Me.TOWlblCAMPickupZip.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMPickupZip.Name = "TOWlblCAMPickupZip"
        Me.TOWlblCAMPickupZip.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMPickupZip.TabIndex = 42
        '
        'TOWlblCAMPickupState
        '
        Me.TOWlblCAMPickupState.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMPickupState.Name = "TOWlblCAMPickupState"
        Me.TOWlblCAMPickupState.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMPickupState.TabIndex = 41
        '
        'TOWlblCAMPickupName
        '
        Me.TOWlblCAMPickupName.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMPickupName.Name = "TOWlblCAMPickupName"
        Me.TOWlblCAMPickupName.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMPickupName.TabIndex = 38
        '
        'TOWlblCAMPickupAddress
        '
        Me.TOWlblCAMPickupAddress.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMPickupAddress.Name = "TOWlblCAMPickupAddress"
        Me.TOWlblCAMPickupAddress.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMPickupAddress.TabIndex = 39
        '
        'TOWlblCAMPickupCity
        '
        Me.TOWlblCAMPickupCity.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMPickupCity.Name = "TOWlblCAMPickupCity"
        Me.TOWlblCAMPickupCity.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMPickupCity.TabIndex = 40
        '
        'TOWchkCAMPickup
        '
        Me.TOWchkCAMPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkCAMPickup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkCAMPickup.Location = New System.Drawing.Point(8, 24)
        Me.TOWchkCAMPickup.Name = "TOWchkCAMPickup"
        Me.TOWchkCAMPickup.Size = New System.Drawing.Size(232, 24)
        Me.TOWchkCAMPickup.TabIndex = 10
        Me.TOWchkCAMPickup.Text = "Use Customer Account Location"
        '
        'TOWcboPAMPickup
        '
        Me.TOWcboPAMPickup.Enabled = False
        Me.TOWcboPAMPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboPAMPickup.Location = New System.Drawing.Point(240, 48)
        Me.TOWcboPAMPickup.Name = "TOWcboPAMPickup"
        Me.TOWcboPAMPickup.Size = New System.Drawing.Size(120, 24)
        Me.TOWcboPAMPickup.TabIndex = 13
        '
        'TOWcboCAMPickup
        '
        Me.TOWcboCAMPickup.Enabled = False
        Me.TOWcboCAMPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboCAMPickup.Location = New System.Drawing.Point(240, 24)
        Me.TOWcboCAMPickup.Name = "TOWcboCAMPickup"
        Me.TOWcboCAMPickup.Size = New System.Drawing.Size(120, 24)
        Me.TOWcboCAMPickup.TabIndex = 11
        '
        'TOWtxtPickupZip
        '
        Me.TOWtxtPickupZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupZip.Location = New System.Drawing.Point(288, 102)
        Me.TOWtxtPickupZip.Name = "TOWtxtPickupZip"
        Me.TOWtxtPickupZip.Size = New System.Drawing.Size(72, 22)
        Me.TOWtxtPickupZip.TabIndex = 18
        Me.TOWtxtPickupZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtPickupState
        '
        Me.TOWtxtPickupState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupState.Location = New System.Drawing.Point(216, 102)
        Me.TOWtxtPickupState.Name = "TOWtxtPickupState"
        Me.TOWtxtPickupState.Size = New System.Drawing.Size(32, 22)
        Me.TOWtxtPickupState.TabIndex = 17
        Me.TOWtxtPickupState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblPickupZip
        '
        Me.TOWlblPickupZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPickupZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPickupZip.Location = New System.Drawing.Point(256, 102)
        Me.TOWlblPickupZip.Name = "TOWlblPickupZip"
        Me.TOWlblPickupZip.Size = New System.Drawing.Size(28, 23)
        Me.TOWlblPickupZip.TabIndex = 13
        Me.TOWlblPickupZip.Text = "Zip"
        Me.TOWlblPickupZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWlblPickupState
        '
        Me.TOWlblPickupState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPickupState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPickupState.Location = New System.Drawing.Point(176, 102)
        Me.TOWlblPickupState.Name = "TOWlblPickupState"
        Me.TOWlblPickupState.Size = New System.Drawing.Size(40, 23)
        Me.TOWlblPickupState.TabIndex = 12
        Me.TOWlblPickupState.Text = "State"
        Me.TOWlblPickupState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWtxtPickupCity
        '
        Me.TOWtxtPickupCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupCity.Location = New System.Drawing.Point(40, 102)
        Me.TOWtxtPickupCity.Name = "TOWtxtPickupCity"
        Me.TOWtxtPickupCity.Size = New System.Drawing.Size(128, 22)
        Me.TOWtxtPickupCity.TabIndex = 16
        Me.TOWtxtPickupCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtPickupAddress
        '
        Me.TOWtxtPickupAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupAddress.Location = New System.Drawing.Point(112, 78)
        Me.TOWtxtPickupAddress.Name = "TOWtxtPickupAddress"
        Me.TOWtxtPickupAddress.Size = New System.Drawing.Size(248, 22)
        Me.TOWtxtPickupAddress.TabIndex = 15
        Me.TOWtxtPickupAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblPickupCity
        '
        Me.TOWlblPickupCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPickupCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPickupCity.Location = New System.Drawing.Point(8, 102)
        Me.TOWlblPickupCity.Name = "TOWlblPickupCity"
        Me.TOWlblPickupCity.Size = New System.Drawing.Size(32, 23)
        Me.TOWlblPickupCity.TabIndex = 2
        Me.TOWlblPickupCity.Text = "City"
        Me.TOWlblPickupCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblPickupAddress
        '
        Me.TOWlblPickupAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPickupAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPickupAddress.Location = New System.Drawing.Point(8, 78)
        Me.TOWlblPickupAddress.Name = "TOWlblPickupAddress"
        Me.TOWlblPickupAddress.Size = New System.Drawing.Size(104, 23)
        Me.TOWlblPickupAddress.TabIndex = 1
        Me.TOWlblPickupAddress.Text = "Street Address"
        Me.TOWlblPickupAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWchkPAMPickup
        '
        Me.TOWchkPAMPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkPAMPickup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkPAMPickup.Location = New System.Drawing.Point(8, 48)
        Me.TOWchkPAMPickup.Name = "TOWchkPAMPickup"
        Me.TOWchkPAMPickup.Size = New System.Drawing.Size(232, 24)
        Me.TOWchkPAMPickup.TabIndex = 12
        Me.TOWchkPAMPickup.Text = "Use Property Account Location"
        '
        'TOWgbxDrop
        '
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblPAMDropZip)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblPAMDropState)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblPAMDropCity)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblPAMDropAddress)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblPAMDropName)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblCAMDropZip)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblCAMDropState)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblCAMDropName)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblCAMDropAddress)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblCAMDropCity)
        Me.TOWgbxDrop.Controls.Add(Me.TOWchkCAMDrop)
        Me.TOWgbxDrop.Controls.Add(Me.TOWcboPAMDrop)
        Me.TOWgbxDrop.Controls.Add(Me.TOWcboCAMDrop)
        Me.TOWgbxDrop.Controls.Add(Me.TOWchkPAMDrop)
        Me.TOWgbxDrop.Controls.Add(Me.TOWtxtDropZip)
        Me.TOWgbxDrop.Controls.Add(Me.TOWtxtDropState)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblDropZip)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblDropState)
        Me.TOWgbxDrop.Controls.Add(Me.TOWtxtDropCity)
        Me.TOWgbxDrop.Controls.Add(Me.TOWtxtDropAddress)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblDropCity)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblDropAddress)
        Me.TOWgbxDrop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWgbxDrop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxDrop.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxDrop.Location = New System.Drawing.Point(0, 237)
        Me.TOWgbxDrop.Name = "TOWgbxDrop"
        Me.TOWgbxDrop.Size = New System.Drawing.Size(366, 135)
        Me.TOWgbxDrop.TabIndex = 2
        Me.TOWgbxDrop.TabStop = False
        Me.TOWgbxDrop.Text = "Drop Location"
        '
        'TOWlblPAMDropZip
        '
        Me.TOWlblPAMDropZip.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMDropZip.Name = "TOWlblPAMDropZip"
        Me.TOWlblPAMDropZip.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMDropZip.TabIndex = 42
        '
        'TOWlblPAMDropState
        '
        Me.TOWlblPAMDropState.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMDropState.Name = "TOWlblPAMDropState"
        Me.TOWlblPAMDropState.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMDropState.TabIndex = 41
        '
        'TOWlblPAMDropCity
        '
        Me.TOWlblPAMDropCity.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMDropCity.Name = "TOWlblPAMDropCity"
        Me.TOWlblPAMDropCity.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMDropCity.TabIndex = 40
        '
        'TOWlblPAMDropAddress
        '
        Me.TOWlblPAMDropAddress.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMDropAddress.Name = "TOWlblPAMDropAddress"
        Me.TOWlblPAMDropAddress.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMDropAddress.TabIndex = 39
        '
        'TOWlblPAMDropName
        '
        Me.TOWlblPAMDropName.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMDropName.Name = "TOWlblPAMDropName"
        Me.TOWlblPAMDropName.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMDropName.TabIndex = 38
        '
        'TOWlblCAMDropZip
        '
        Me.TOWlblCAMDropZip.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMDropZip.Name = "TOWlblCAMDropZip"
        Me.TOWlblCAMDropZip.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMDropZip.TabIndex = 37
        '
        'TOWlblCAMDropState
        '
        Me.TOWlblCAMDropState.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMDropState.Name = "TOWlblCAMDropState"
        Me.TOWlblCAMDropState.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMDropState.TabIndex = 36
        '
        'TOWlblCAMDropName
        '
        Me.TOWlblCAMDropName.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMDropName.Name = "TOWlblCAMDropName"
        Me.TOWlblCAMDropName.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMDropName.TabIndex = 27
        '
        'TOWlblCAMDropAddress
        '
        Me.TOWlblCAMDropAddress.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMDropAddress.Name = "TOWlblCAMDropAddress"
        Me.TOWlblCAMDropAddress.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMDropAddress.TabIndex = 28
        '
        'TOWlblCAMDropCity
        '
        Me.TOWlblCAMDropCity.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMDropCity.Name = "TOWlblCAMDropCity"
        Me.TOWlblCAMDropCity.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMDropCity.TabIndex = 29
        '
        'TOWchkCAMDrop
        '
        Me.TOWchkCAMDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkCAMDrop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkCAMDrop.Location = New System.Drawing.Point(8, 24)
        Me.TOWchkCAMDrop.Name = "TOWchkCAMDrop"
        Me.TOWchkCAMDrop.Size = New System.Drawing.Size(232, 24)
        Me.TOWchkCAMDrop.TabIndex = 19
        Me.TOWchkCAMDrop.Text = "Use Customer Account Location"
        '
        'TOWcboPAMDrop
        '
        Me.TOWcboPAMDrop.Enabled = False
        Me.TOWcboPAMDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboPAMDrop.Location = New System.Drawing.Point(240, 48)
        Me.TOWcboPAMDrop.Name = "TOWcboPAMDrop"
        Me.TOWcboPAMDrop.Size = New System.Drawing.Size(120, 24)
        Me.TOWcboPAMDrop.TabIndex = 22
        '
        'TOWcboCAMDrop
        '
        Me.TOWcboCAMDrop.Enabled = False
        Me.TOWcboCAMDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboCAMDrop.Location = New System.Drawing.Point(240, 24)
        Me.TOWcboCAMDrop.Name = "TOWcboCAMDrop"
        Me.TOWcboCAMDrop.Size = New System.Drawing.Size(120, 24)
        Me.TOWcboCAMDrop.TabIndex = 20
        '
        'TOWchkPAMDrop
        '
        Me.TOWchkPAMDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkPAMDrop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkPAMDrop.Location = New System.Drawing.Point(8, 48)
        Me.TOWchkPAMDrop.Name = "TOWchkPAMDrop"
        Me.TOWchkPAMDrop.Size = New System.Drawing.Size(232, 24)
        Me.TOWchkPAMDrop.TabIndex = 21
        Me.TOWchkPAMDrop.Text = "Use Property Account Location"
        '
        'TOWtxtDropZip
        '
        Me.TOWtxtDropZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropZip.Location = New System.Drawing.Point(288, 102)
        Me.TOWtxtDropZip.Name = "TOWtxtDropZip"
        Me.TOWtxtDropZip.Size = New System.Drawing.Size(72, 22)
        Me.TOWtxtDropZip.TabIndex = 27
        Me.TOWtxtDropZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtDropState
        '
        Me.TOWtxtDropState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropState.Location = New System.Drawing.Point(216, 102)
        Me.TOWtxtDropState.Name = "TOWtxtDropState"
        Me.TOWtxtDropState.Size = New System.Drawing.Size(32, 22)
        Me.TOWtxtDropState.TabIndex = 26
        Me.TOWtxtDropState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblDropZip
        '
        Me.TOWlblDropZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDropZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDropZip.Location = New System.Drawing.Point(256, 102)
        Me.TOWlblDropZip.Name = "TOWlblDropZip"
        Me.TOWlblDropZip.Size = New System.Drawing.Size(28, 23)
        Me.TOWlblDropZip.TabIndex = 20
        Me.TOWlblDropZip.Text = "Zip"
        Me.TOWlblDropZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWlblDropState
        '
        Me.TOWlblDropState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDropState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDropState.Location = New System.Drawing.Point(176, 102)
        Me.TOWlblDropState.Name = "TOWlblDropState"
        Me.TOWlblDropState.Size = New System.Drawing.Size(40, 23)
        Me.TOWlblDropState.TabIndex = 19
        Me.TOWlblDropState.Text = "State"
        Me.TOWlblDropState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWtxtDropCity
        '
        Me.TOWtxtDropCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropCity.Location = New System.Drawing.Point(40, 102)
        Me.TOWtxtDropCity.Name = "TOWtxtDropCity"
        Me.TOWtxtDropCity.Size = New System.Drawing.Size(128, 22)
        Me.TOWtxtDropCity.TabIndex = 25
        Me.TOWtxtDropCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtDropAddress
        '
        Me.TOWtxtDropAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropAddress.Location = New System.Drawing.Point(112, 78)
        Me.TOWtxtDropAddress.Name = "TOWtxtDropAddress"
        Me.TOWtxtDropAddress.Size = New System.Drawing.Size(248, 22)
        Me.TOWtxtDropAddress.TabIndex = 24
        Me.TOWtxtDropAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblDropCity
        '
        Me.TOWlblDropCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDropCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDropCity.Location = New System.Drawing.Point(8, 102)
        Me.TOWlblDropCity.Name = "TOWlblDropCity"
        Me.TOWlblDropCity.Size = New System.Drawing.Size(32, 23)
        Me.TOWlblDropCity.TabIndex = 2
        Me.TOWlblDropCity.Text = "City"
        Me.TOWlblDropCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblDropAddress
        '
        Me.TOWlblDropAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDropAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDropAddress.Location = New System.Drawing.Point(8, 78)
        Me.TOWlblDropAddress.Name = "TOWlblDropAddress"
        Me.TOWlblDropAddress.Size = New System.Drawing.Size(104, 23)
        Me.TOWlblDropAddress.TabIndex = 1
        Me.TOWlblDropAddress.Text = "Street Address"
        Me.TOWlblDropAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBase
        '
        Me.pnlBase.Controls.Add(Me.pnlBase2)
        Me.pnlBase.Controls.Add(Me.pnlBase1)
        Me.pnlBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase.Name = "pnlBase"
        Me.pnlBase.Size = New System.Drawing.Size(585, 372)
        Me.pnlBase.TabIndex = 20
        '
        'pnlBase2
        '
        Me.pnlBase2.Controls.Add(Me.GroupBox3)
        Me.pnlBase2.Controls.Add(Me.GroupBox1)
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase2.Location = New System.Drawing.Point(366, 0)
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(219, 372)
        Me.pnlBase2.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkUseCustRates)
        Me.GroupBox3.Controls.Add(Me.DATAlblLoadedRate)
        Me.GroupBox3.Controls.Add(Me.DATAlblUnloadedRate)
        Me.GroupBox3.Controls.Add(Me.btnDiscard)
        Me.GroupBox3.Controls.Add(Me.cboCustomerRates)
        Me.GroupBox3.Controls.Add(Me.txtFlatRate)
        Me.GroupBox3.Controls.Add(Me.btnApply)
        Me.GroupBox3.Controls.Add(Me.lblFlatRate)
        Me.GroupBox3.Controls.Add(Me.lblRateUnloaded)
        Me.GroupBox3.Controls.Add(Me.lblRateLoaded)
        Me.GroupBox3.Controls.Add(Me.txtDropRate)
        Me.GroupBox3.Controls.Add(Me.txtPickupRate)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(0, 182)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(219, 190)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Mileage Rates"
        '
        'chkUseCustRates
        '
        Me.chkUseCustRates.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseCustRates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUseCustRates.Location = New System.Drawing.Point(9, 21)
        Me.chkUseCustRates.Name = "chkUseCustRates"
        Me.chkUseCustRates.Size = New System.Drawing.Size(201, 24)
        Me.chkUseCustRates.TabIndex = 34
        Me.chkUseCustRates.Text = "Use Customer Rates"
        '
        'DATAlblLoadedRate
        '
        Me.DATAlblLoadedRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING3, "tbl_BILLING.BILLING_DROP_RATE", True))
        Me.DATAlblLoadedRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DATAlblLoadedRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DATAlblLoadedRate.Location = New System.Drawing.Point(20, 20)
        Me.DATAlblLoadedRate.Name = "DATAlblLoadedRate"
        Me.DATAlblLoadedRate.Size = New System.Drawing.Size(0, 0)
        Me.DATAlblLoadedRate.TabIndex = 46
        '
        'DATAlblUnloadedRate
        '
        Me.DATAlblUnloadedRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING3, "tbl_BILLING.BILLING_PICKUP_RATE", True))
        Me.DATAlblUnloadedRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DATAlblUnloadedRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DATAlblUnloadedRate.Location = New System.Drawing.Point(20, 20)
        Me.DATAlblUnloadedRate.Name = "DATAlblUnloadedRate"
        Me.DATAlblUnloadedRate.Size = New System.Drawing.Size(0, 0)
        Me.DATAlblUnloadedRate.TabIndex = 45
        '
        'btnDiscard
        '
        Me.btnDiscard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiscard.ForeColor = System.Drawing.Color.Navy
        Me.btnDiscard.Image = CType(resources.GetObject("btnDiscard.Image"), System.Drawing.Image)
        Me.btnDiscard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDiscard.Location = New System.Drawing.Point(51, 157)
        Me.btnDiscard.Name = "btnDiscard"
        Me.btnDiscard.Size = New System.Drawing.Size(75, 26)
        Me.btnDiscard.TabIndex = 39
        Me.btnDiscard.Text = " Discard"
        Me.btnDiscard.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDiscard.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'cboCustomerRates
        '
        Me.cboCustomerRates.DataSource = Me.DS_tbl_BILLING3
        Me.cboCustomerRates.DisplayMember = "tbl_BILLING.BILLING_NAME"
        Me.cboCustomerRates.Enabled = False
        Me.cboCustomerRates.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCustomerRates.Location = New System.Drawing.Point(6, 51)
        Me.cboCustomerRates.Name = "cboCustomerRates"
        Me.cboCustomerRates.Size = New System.Drawing.Size(201, 24)
        Me.cboCustomerRates.TabIndex = 35
        '
        'pnlBase1
        '
        Me.pnlBase1.Controls.Add(Me.TOWgbxDrop)
        Me.pnlBase1.Controls.Add(Me.TOWgbxPickup)
        Me.pnlBase1.Controls.Add(Me.GroupBox2)
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(366, 372)
        Me.pnlBase1.TabIndex = 0
        '
        'DS_tbl_BILLING1
        '
        Me.DS_tbl_BILLING1.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_BILLING
        '
        Me.DA_tbl_BILLING.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_BILLING.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_BILLING.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_BILLING.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_BILLING", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BASE", "BILLING_BASE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ADDRESS", "BILLING_BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_CITY", "BILLING_BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_STATE", "BILLING_BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ZIP", "BILLING_BILLING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_COMMENTS", "BILLING_COMMENTS"), New System.Data.Common.DataColumnMapping("BILLING_FAX", "BILLING_FAX"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ADDRESS", "BILLING_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_CITY", "BILLING_MAILING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_STATE", "BILLING_MAILING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ZIP", "BILLING_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_METHOD", "BILLING_METHOD"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_RATE", "BILLING_RATE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("BILLING_COMPANY", "BILLING_COMPANY"), New System.Data.Common.DataColumnMapping("BILLING_DISCOUNT", "BILLING_DISCOUNT"), New System.Data.Common.DataColumnMapping("BILLING_DROP_RATE", "BILLING_DROP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_EMAIL", "BILLING_EMAIL"), New System.Data.Common.DataColumnMapping("BILLING_PICKUP_RATE", "BILLING_PICKUP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_SPID", "BILLING_SPID")})})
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
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.Double, 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID")})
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
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.Double, 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_tbl_COMPANY_INFO.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("COMPANY_COUNTY", "COMPANY_COUNTY"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("COMPANY_STATE", "COMPANY_STATE"), New System.Data.Common.DataColumnMapping("FINANCE_CHARGE", "FINANCE_CHARGE"), New System.Data.Common.DataColumnMapping("LATE_FEE", "LATE_FEE"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_RESET", "SECURITY_PWD_RESET"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_TIME", "SECURITY_PWD_LIMIT_TIME"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_QTY", "SECURITY_PWD_LIMIT_QTY"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_MINIMUM", "SECURITY_PWD_MINIMUM"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_STRONG", "SECURITY_PWD_STRONG")})})
        Me.DA_tbl_COMPANY_INFO.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_COMPANY_INFO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE  " &
    "      (COMPANY_NAME = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = resources.GetString("OleDbInsertCommand4.CommandText")
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_PWD_STRONG")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = resources.GetString("OleDbSelectCommand4.CommandText")
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = resources.GetString("OleDbUpdateCommand4.CommandText")
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_PWD_STRONG"), New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_PROPERTY
        '
        Me.DA_tbl_PROPERTY.DeleteCommand = Me.OleDbDeleteCommand8
        Me.DA_tbl_PROPERTY.InsertCommand = Me.OleDbInsertCommand8
        Me.DA_tbl_PROPERTY.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_tbl_PROPERTY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PROPERTY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PROPERTY_ACCOUNT_NUMBER", "PROPERTY_ACCOUNT_NUMBER"), New System.Data.Common.DataColumnMapping("PROPERTY_ADDRESS", "PROPERTY_ADDRESS"), New System.Data.Common.DataColumnMapping("PROPERTY_BILLING_CODE", "PROPERTY_BILLING_CODE"), New System.Data.Common.DataColumnMapping("PROPERTY_BILLING_NAME", "PROPERTY_BILLING_NAME"), New System.Data.Common.DataColumnMapping("PROPERTY_CITY", "PROPERTY_CITY"), New System.Data.Common.DataColumnMapping("PROPERTY_COMMENTS", "PROPERTY_COMMENTS"), New System.Data.Common.DataColumnMapping("PROPERTY_COMPANY", "PROPERTY_COMPANY"), New System.Data.Common.DataColumnMapping("PROPERTY_CONTRACT_TYPE", "PROPERTY_CONTRACT_TYPE"), New System.Data.Common.DataColumnMapping("PROPERTY_COURT", "PROPERTY_COURT"), New System.Data.Common.DataColumnMapping("PROPERTY_DAILY_RATE", "PROPERTY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("PROPERTY_DESCRIPTION", "PROPERTY_DESCRIPTION"), New System.Data.Common.DataColumnMapping("PROPERTY_EFFECTIVE_DATE", "PROPERTY_EFFECTIVE_DATE"), New System.Data.Common.DataColumnMapping("PROPERTY_FAX", "PROPERTY_FAX"), New System.Data.Common.DataColumnMapping("PROPERTY_HOURLY_RATE", "PROPERTY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("PROPERTY_INACTIVE", "PROPERTY_INACTIVE"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_ADDRESS", "PROPERTY_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_CITY", "PROPERTY_MAILING_CITY"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_STATE", "PROPERTY_MAILING_STATE"), New System.Data.Common.DataColumnMapping("PROPERTY_MAILING_ZIP", "PROPERTY_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("PROPERTY_NAME", "PROPERTY_NAME"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_ADDRESS", "PROPERTY_OWNER_ADDRESS"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_CITY", "PROPERTY_OWNER_CITY"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_NAME", "PROPERTY_OWNER_NAME"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_PHONE", "PROPERTY_OWNER_PHONE"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_STATE", "PROPERTY_OWNER_STATE"), New System.Data.Common.DataColumnMapping("PROPERTY_OWNER_ZIP", "PROPERTY_OWNER_ZIP"), New System.Data.Common.DataColumnMapping("PROPERTY_PHONE", "PROPERTY_PHONE"), New System.Data.Common.DataColumnMapping("PROPERTY_RENEWAL_DATE", "PROPERTY_RENEWAL_DATE"), New System.Data.Common.DataColumnMapping("PROPERTY_STATE", "PROPERTY_STATE"), New System.Data.Common.DataColumnMapping("PROPERTY_ZIP", "PROPERTY_ZIP")})})
        Me.DA_tbl_PROPERTY.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM tbl_PROPERTY WHERE (PROPERTY_ACCOUNT_NUMBER = ?)"
        Me.OleDbDeleteCommand8.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROPERTY_ACCOUNT_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = resources.GetString("OleDbInsertCommand8.CommandText")
        Me.OleDbInsertCommand8.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ACCOUNT_NUMBER"), New System.Data.OleDb.OleDbParameter("PROPERTY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_BILLING_CODE"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_BILLING_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_COMMENTS"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COMPANY"), New System.Data.OleDb.OleDbParameter("PROPERTY_CONTRACT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CONTRACT_TYPE"), New System.Data.OleDb.OleDbParameter("PROPERTY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COURT"), New System.Data.OleDb.OleDbParameter("PROPERTY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("PROPERTY_EFFECTIVE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_EFFECTIVE_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_FAX"), New System.Data.OleDb.OleDbParameter("PROPERTY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "PROPERTY_INACTIVE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_RENEWAL_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_RENEWAL_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ZIP")})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = resources.GetString("OleDbSelectCommand8.CommandText")
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = resources.GetString("OleDbUpdateCommand8.CommandText")
        Me.OleDbUpdateCommand8.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ACCOUNT_NUMBER"), New System.Data.OleDb.OleDbParameter("PROPERTY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_BILLING_CODE"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_BILLING_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_COMMENTS"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COMPANY"), New System.Data.OleDb.OleDbParameter("PROPERTY_CONTRACT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CONTRACT_TYPE"), New System.Data.OleDb.OleDbParameter("PROPERTY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COURT"), New System.Data.OleDb.OleDbParameter("PROPERTY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("PROPERTY_EFFECTIVE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_EFFECTIVE_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_FAX"), New System.Data.OleDb.OleDbParameter("PROPERTY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "PROPERTY_INACTIVE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_RENEWAL_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_RENEWAL_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ZIP"), New System.Data.OleDb.OleDbParameter("Original_PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PROPERTY_ACCOUNT_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_PROPERTY1
        '
        Me.DS_tbl_PROPERTY1.DataSetName = "DS_tbl_PROPERTY"
        Me.DS_tbl_PROPERTY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PROPERTY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_BILLING2
        '
        Me.DS_tbl_BILLING2.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_PROPERTY2
        '
        Me.DS_tbl_PROPERTY2.DataSetName = "DS_tbl_PROPERTY"
        Me.DS_tbl_PROPERTY2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PROPERTY2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CalculatorMileage
        '
        Me.AcceptButton = Me.btnCalculateAll
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(585, 372)
        Me.Controls.Add(Me.pnlBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CalculatorMileage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mileage Calculator"
        Me.ControlBox = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_tbl_BILLING3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TOWgbxPickup.ResumeLayout(False)
        Me.TOWgbxPickup.PerformLayout()
        Me.TOWgbxDrop.ResumeLayout(False)
        Me.TOWgbxDrop.PerformLayout()
        Me.pnlBase.ResumeLayout(False)
        Me.pnlBase2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlBase1.ResumeLayout(False)
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_BILLING2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PROPERTY2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
