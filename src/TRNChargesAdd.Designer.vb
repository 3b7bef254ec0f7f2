<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TRNChargesAdd
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_Charge_List As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_Tax_Rate As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Tax_Rate1 As TowAdmin.DS_Tax_Rate
    Friend WithEvents DS_Charge_List1 As TowAdmin.DS_Charge_List
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCancelAll As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTaxRate As System.Windows.Forms.TextBox
    Friend WithEvents lblTaxRateText As System.Windows.Forms.Label
    Friend WithEvents txtBaseCharge As System.Windows.Forms.TextBox
    Friend WithEvents lblBaseRateText As System.Windows.Forms.Label
    Friend WithEvents lblQTYText As System.Windows.Forms.Label
    Friend WithEvents lblChargeCodeText As System.Windows.Forms.Label
    Friend WithEvents txtQTY As System.Windows.Forms.TextBox
    Friend WithEvents cboCompanyName As System.Windows.Forms.ComboBox
    Friend WithEvents lblCompanyTaxRate As System.Windows.Forms.Label
    Friend WithEvents chkChargeTax As System.Windows.Forms.CheckBox
    Friend WithEvents lblChargeBase As System.Windows.Forms.Label
    Friend WithEvents lblChargeDescription As System.Windows.Forms.Label
    Friend WithEvents cboChargeList As System.Windows.Forms.ComboBox
    Friend WithEvents lblChargeCode As System.Windows.Forms.Label
    Friend WithEvents lblChargeID As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceNumberData As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents lblChargeTaxData As System.Windows.Forms.Label
    Friend WithEvents DA_tbl_COMMISSION As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_COMMISSION1 As TowAdmin.DS_tbl_COMMISSION
    Friend WithEvents DA_tbl_CHARGES_TRANSPORT As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_CHARGES_TRANSPORT1 As TowAdmin.DS_tbl_CHARGES_TRANSPORT
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_COMMISSION_RATE As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_COMMISSION_RATE1 As TowAdmin.DS_tbl_COMMISSION_RATE
    Friend WithEvents MSCgbxCommission As System.Windows.Forms.GroupBox
    Friend WithEvents MSCpnlCommission As System.Windows.Forms.Panel
    Friend WithEvents MSCtxtCommissionBase As System.Windows.Forms.TextBox
    Friend WithEvents MSClblCustomRate As System.Windows.Forms.Label
    Friend WithEvents MSClblDataRateID As System.Windows.Forms.Label
    Friend WithEvents MSCcboRateSelect As System.Windows.Forms.ComboBox
    Friend WithEvents MSClblRateSelect As System.Windows.Forms.Label
    Friend WithEvents MSCradRateSelect As System.Windows.Forms.RadioButton
    Friend WithEvents MSCradRateDefault As System.Windows.Forms.RadioButton
    Friend WithEvents MSCchkCommission As System.Windows.Forms.CheckBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_SECLOG1 As TowAdmin.DS_tbl_SECLOG
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TRNChargesAdd))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_Charge_List = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DA_Tax_Rate = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Tax_Rate1 = New TowAdmin.DS_Tax_Rate()
        Me.DS_Charge_List1 = New TowAdmin.DS_Charge_List()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnCancelAll = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.DS_tbl_CHARGES_TRANSPORT1 = New TowAdmin.DS_tbl_CHARGES_TRANSPORT()
        Me.lblChargeTaxData = New System.Windows.Forms.Label()
        Me.txtTaxRate = New System.Windows.Forms.TextBox()
        Me.lblTaxRateText = New System.Windows.Forms.Label()
        Me.txtBaseCharge = New System.Windows.Forms.TextBox()
        Me.lblBaseRateText = New System.Windows.Forms.Label()
        Me.lblQTYText = New System.Windows.Forms.Label()
        Me.txtQTY = New System.Windows.Forms.TextBox()
        Me.cboCompanyName = New System.Windows.Forms.ComboBox()
        Me.lblCompanyTaxRate = New System.Windows.Forms.Label()
        Me.chkChargeTax = New System.Windows.Forms.CheckBox()
        Me.lblChargeBase = New System.Windows.Forms.Label()
        Me.lblChargeDescription = New System.Windows.Forms.Label()
        Me.cboChargeList = New System.Windows.Forms.ComboBox()
        Me.lblChargeCode = New System.Windows.Forms.Label()
        Me.lblChargeID = New System.Windows.Forms.Label()
        Me.lblChargeCodeText = New System.Windows.Forms.Label()
        Me.lblInvoiceNumberData = New System.Windows.Forms.Label()
        Me.lblInvoiceNumber = New System.Windows.Forms.Label()
        Me.DA_tbl_COMMISSION = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMMISSION1 = New TowAdmin.DS_tbl_COMMISSION()
        Me.DA_tbl_CHARGES_TRANSPORT = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_COMMISSION_RATE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMMISSION_RATE1 = New TowAdmin.DS_tbl_COMMISSION_RATE()
        Me.MSCgbxCommission = New System.Windows.Forms.GroupBox()
        Me.MSCpnlCommission = New System.Windows.Forms.Panel()
        Me.MSCtxtCommissionBase = New System.Windows.Forms.TextBox()
        Me.MSClblCustomRate = New System.Windows.Forms.Label()
        Me.MSClblDataRateID = New System.Windows.Forms.Label()
        Me.MSCcboRateSelect = New System.Windows.Forms.ComboBox()
        Me.MSClblRateSelect = New System.Windows.Forms.Label()
        Me.MSCradRateSelect = New System.Windows.Forms.RadioButton()
        Me.MSCradRateDefault = New System.Windows.Forms.RadioButton()
        Me.MSCchkCommission = New System.Windows.Forms.CheckBox()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECLOG1 = New TowAdmin.DS_tbl_SECLOG()
        CType(Me.DS_Tax_Rate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Charge_List1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_CHARGES_TRANSPORT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMMISSION1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MSCgbxCommission.SuspendLayout()
        Me.MSCpnlCommission.SuspendLayout()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_Charge_List
        '
        Me.DA_Charge_List.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_Charge_List.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_CHARGES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CHARGE_CODE", "CHARGE_CODE"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_BASE", "CHARGE_BASE"), New System.Data.Common.DataColumnMapping("CHARGE_TAX", "CHARGE_TAX")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_BASE, CHARGE_TAX FROM tbl_CHARGES" & _
    " ORDER BY CHARGE_CODE ASC"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'DA_Tax_Rate
        '
        Me.DA_Tax_Rate.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_Tax_Rate.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT COMPANY_NAME, TAX_RATE FROM tbl_COMPANY_INFO"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'DS_Tax_Rate1
        '
        Me.DS_Tax_Rate1.DataSetName = "DS_Tax_Rate"
        Me.DS_Tax_Rate1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Tax_Rate1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_Charge_List1
        '
        Me.DS_Charge_List1.DataSetName = "DS_Charge_List"
        Me.DS_Charge_List1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Charge_List1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnUpdate
        '
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"),System.Drawing.Image)
        Me.btnUpdate.Location = New System.Drawing.Point(291, 206)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "Apply"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancelAll
        '
        Me.btnCancelAll.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelAll.Image = CType(resources.GetObject("btnCancelAll.Image"),System.Drawing.Image)
        Me.btnCancelAll.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelAll.Location = New System.Drawing.Point(210, 206)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Size = New System.Drawing.Size(75, 26)
        Me.btnCancelAll.TabIndex = 3
        Me.btnCancelAll.Text = " Close"
        Me.btnCancelAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtDescription)
        Me.GroupBox1.Controls.Add(Me.lblChargeTaxData)
        Me.GroupBox1.Controls.Add(Me.txtTaxRate)
        Me.GroupBox1.Controls.Add(Me.lblTaxRateText)
        Me.GroupBox1.Controls.Add(Me.txtBaseCharge)
        Me.GroupBox1.Controls.Add(Me.lblBaseRateText)
        Me.GroupBox1.Controls.Add(Me.lblQTYText)
        Me.GroupBox1.Controls.Add(Me.txtQTY)
        Me.GroupBox1.Controls.Add(Me.cboCompanyName)
        Me.GroupBox1.Controls.Add(Me.lblCompanyTaxRate)
        Me.GroupBox1.Controls.Add(Me.chkChargeTax)
        Me.GroupBox1.Controls.Add(Me.lblChargeBase)
        Me.GroupBox1.Controls.Add(Me.lblChargeDescription)
        Me.GroupBox1.Controls.Add(Me.cboChargeList)
        Me.GroupBox1.Controls.Add(Me.lblChargeCode)
        Me.GroupBox1.Controls.Add(Me.lblChargeID)
        Me.GroupBox1.Controls.Add(Me.lblChargeCodeText)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(378, 104)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "New Charge Details"
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.SystemColors.Control
        Me.txtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT.CHARGE_DESCRIPTION", true))
        Me.txtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtDescription.Location = New System.Drawing.Point(8, 48)
        Me.txtDescription.Multiline = true
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(232, 48)
        Me.txtDescription.TabIndex = 8
        Me.txtDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_CHARGES_TRANSPORT1
        '
        Me.DS_tbl_CHARGES_TRANSPORT1.DataSetName = "DS_tbl_CHARGES_TRANSPORT"
        Me.DS_tbl_CHARGES_TRANSPORT1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES_TRANSPORT1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblChargeTaxData
        '
        Me.lblChargeTaxData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Charge_List1, "tbl_CHARGES.CHARGE_TAX", true))
        Me.lblChargeTaxData.Location = New System.Drawing.Point(300, 65)
        Me.lblChargeTaxData.Name = "lblChargeTaxData"
        Me.lblChargeTaxData.Size = New System.Drawing.Size(0, 0)
        Me.lblChargeTaxData.TabIndex = 19
        '
        'txtTaxRate
        '
        Me.txtTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT.CHARGE_TAX_RATE", true))
        Me.txtTaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtTaxRate.Location = New System.Drawing.Point(312, 48)
        Me.txtTaxRate.Name = "txtTaxRate"
        Me.txtTaxRate.Size = New System.Drawing.Size(54, 22)
        Me.txtTaxRate.TabIndex = 6
        Me.txtTaxRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTaxRateText
        '
        Me.lblTaxRateText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTaxRateText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTaxRateText.Location = New System.Drawing.Point(248, 48)
        Me.lblTaxRateText.Name = "lblTaxRateText"
        Me.lblTaxRateText.Size = New System.Drawing.Size(64, 23)
        Me.lblTaxRateText.TabIndex = 17
        Me.lblTaxRateText.Text = "Tax Rate"
        Me.lblTaxRateText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtBaseCharge
        '
        Me.txtBaseCharge.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT.CHARGE_BASE_RATE", true, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.txtBaseCharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtBaseCharge.Location = New System.Drawing.Point(312, 24)
        Me.txtBaseCharge.Name = "txtBaseCharge"
        Me.txtBaseCharge.Size = New System.Drawing.Size(54, 22)
        Me.txtBaseCharge.TabIndex = 5
        Me.txtBaseCharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblBaseRateText
        '
        Me.lblBaseRateText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblBaseRateText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaseRateText.Location = New System.Drawing.Point(240, 24)
        Me.lblBaseRateText.Name = "lblBaseRateText"
        Me.lblBaseRateText.Size = New System.Drawing.Size(72, 23)
        Me.lblBaseRateText.TabIndex = 15
        Me.lblBaseRateText.Text = "Base Rate"
        '
        'lblQTYText
        '
        Me.lblQTYText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblQTYText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQTYText.Location = New System.Drawing.Point(272, 72)
        Me.lblQTYText.Name = "lblQTYText"
        Me.lblQTYText.Size = New System.Drawing.Size(40, 23)
        Me.lblQTYText.TabIndex = 14
        Me.lblQTYText.Text = "QTY"
        Me.lblQTYText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtQTY
        '
        Me.txtQTY.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT.CHARGE_QTY", true))
        Me.txtQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtQTY.Location = New System.Drawing.Point(312, 72)
        Me.txtQTY.Name = "txtQTY"
        Me.txtQTY.Size = New System.Drawing.Size(54, 22)
        Me.txtQTY.TabIndex = 7
        Me.txtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboCompanyName
        '
        Me.cboCompanyName.DataSource = Me.DS_Tax_Rate1
        Me.cboCompanyName.DisplayMember = "tbl_COMPANY_INFO.COMPANY_NAME"
        Me.cboCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cboCompanyName.Location = New System.Drawing.Point(300, 65)
        Me.cboCompanyName.Name = "cboCompanyName"
        Me.cboCompanyName.Size = New System.Drawing.Size(0, 21)
        Me.cboCompanyName.TabIndex = 11
        Me.cboCompanyName.TabStop = false
        '
        'lblCompanyTaxRate
        '
        Me.lblCompanyTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tax_Rate1, "tbl_COMPANY_INFO.TAX_RATE", true))
        Me.lblCompanyTaxRate.Location = New System.Drawing.Point(300, 65)
        Me.lblCompanyTaxRate.Name = "lblCompanyTaxRate"
        Me.lblCompanyTaxRate.Size = New System.Drawing.Size(0, 0)
        Me.lblCompanyTaxRate.TabIndex = 10
        Me.lblCompanyTaxRate.Text = "lblCompanyTaxRate"
        '
        'chkChargeTax
        '
        Me.chkChargeTax.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_Charge_List1, "tbl_CHARGES.CHARGE_TAX", true))
        Me.chkChargeTax.Location = New System.Drawing.Point(300, 65)
        Me.chkChargeTax.Name = "chkChargeTax"
        Me.chkChargeTax.Size = New System.Drawing.Size(0, 0)
        Me.chkChargeTax.TabIndex = 9
        Me.chkChargeTax.TabStop = false
        Me.chkChargeTax.Text = "chkChargeTax"
        '
        'lblChargeBase
        '
        Me.lblChargeBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChargeBase.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Charge_List1, "tbl_CHARGES.CHARGE_BASE", true))
        Me.lblChargeBase.Location = New System.Drawing.Point(300, 65)
        Me.lblChargeBase.Name = "lblChargeBase"
        Me.lblChargeBase.Size = New System.Drawing.Size(0, 0)
        Me.lblChargeBase.TabIndex = 8
        Me.lblChargeBase.Text = "0"
        '
        'lblChargeDescription
        '
        Me.lblChargeDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChargeDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Charge_List1, "tbl_CHARGES.CHARGE_DESCRIPTION", true))
        Me.lblChargeDescription.Location = New System.Drawing.Point(300, 65)
        Me.lblChargeDescription.Name = "lblChargeDescription"
        Me.lblChargeDescription.Size = New System.Drawing.Size(0, 0)
        Me.lblChargeDescription.TabIndex = 7
        Me.lblChargeDescription.Text = "lblChargeDescription"
        '
        'cboChargeList
        '
        Me.cboChargeList.DataSource = Me.DS_Charge_List1
        Me.cboChargeList.DisplayMember = "tbl_CHARGES.CHARGE_CODE"
        Me.cboChargeList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cboChargeList.Location = New System.Drawing.Point(8, 24)
        Me.cboChargeList.Name = "cboChargeList"
        Me.cboChargeList.Size = New System.Drawing.Size(232, 24)
        Me.cboChargeList.TabIndex = 4
        '
        'lblChargeCode
        '
        Me.lblChargeCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChargeCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT.CHARGE_CODE", true))
        Me.lblChargeCode.Location = New System.Drawing.Point(300, 65)
        Me.lblChargeCode.Name = "lblChargeCode"
        Me.lblChargeCode.Size = New System.Drawing.Size(0, 0)
        Me.lblChargeCode.TabIndex = 1
        Me.lblChargeCode.Text = "lblChargeCode"
        '
        'lblChargeID
        '
        Me.lblChargeID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChargeID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT.CHARGE_ID", true))
        Me.lblChargeID.Location = New System.Drawing.Point(300, 65)
        Me.lblChargeID.Name = "lblChargeID"
        Me.lblChargeID.Size = New System.Drawing.Size(0, 0)
        Me.lblChargeID.TabIndex = 0
        Me.lblChargeID.Text = "lblChargeID"
        '
        'lblChargeCodeText
        '
        Me.lblChargeCodeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblChargeCodeText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChargeCodeText.Location = New System.Drawing.Point(16, 24)
        Me.lblChargeCodeText.Name = "lblChargeCodeText"
        Me.lblChargeCodeText.Size = New System.Drawing.Size(88, 23)
        Me.lblChargeCodeText.TabIndex = 13
        Me.lblChargeCodeText.Text = "Charge Code"
        '
        'lblInvoiceNumberData
        '
        Me.lblInvoiceNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT.INVOICE_NUMBER", true))
        Me.lblInvoiceNumberData.Location = New System.Drawing.Point(200, 16)
        Me.lblInvoiceNumberData.Name = "lblInvoiceNumberData"
        Me.lblInvoiceNumberData.Size = New System.Drawing.Size(0, 0)
        Me.lblInvoiceNumberData.TabIndex = 10
        '
        'lblInvoiceNumber
        '
        Me.lblInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblInvoiceNumber.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(8, 208)
        Me.lblInvoiceNumber.Name = "lblInvoiceNumber"
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(192, 23)
        Me.lblInvoiceNumber.TabIndex = 8
        '
        'DA_tbl_COMMISSION
        '
        Me.DA_tbl_COMMISSION.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_COMMISSION.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_COMMISSION.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_COMMISSION.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMMISSION", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMISSION_AMOUNT", "COMMISSION_AMOUNT"), New System.Data.Common.DataColumnMapping("COMMISSION_DATE", "COMMISSION_DATE"), New System.Data.Common.DataColumnMapping("COMMISSION_DESCRIPTION", "COMMISSION_DESCRIPTION"), New System.Data.Common.DataColumnMapping("COMMISSION_DRIVER_ID", "COMMISSION_DRIVER_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_DUE", "COMMISSION_DUE"), New System.Data.Common.DataColumnMapping("COMMISSION_ID", "COMMISSION_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_INVOICE", "COMMISSION_INVOICE"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE", "COMMISSION_RATE"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_ID", "COMMISSION_RATE_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_TYPE", "COMMISSION_TYPE")})})
        Me.DA_tbl_COMMISSION.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_COMMISSION WHERE (COMMISSION_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COMMISSION_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "COMMISSION_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = resources.GetString("OleDbInsertCommand2.CommandText")
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "COMMISSION_AMOUNT"), New System.Data.OleDb.OleDbParameter("COMMISSION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "COMMISSION_DATE"), New System.Data.OleDb.OleDbParameter("COMMISSION_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_DRIVER_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_DRIVER_ID"), New System.Data.OleDb.OleDbParameter("COMMISSION_DUE", System.Data.OleDb.OleDbType.Currency, 0, "COMMISSION_DUE"), New System.Data.OleDb.OleDbParameter("COMMISSION_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_INVOICE"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, "COMMISSION_RATE_ID"), New System.Data.OleDb.OleDbParameter("COMMISSION_TYPE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMMISSION_TYPE")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = resources.GetString("OleDbSelectCommand4.CommandText")
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "COMMISSION_AMOUNT"), New System.Data.OleDb.OleDbParameter("COMMISSION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "COMMISSION_DATE"), New System.Data.OleDb.OleDbParameter("COMMISSION_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_DRIVER_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_DRIVER_ID"), New System.Data.OleDb.OleDbParameter("COMMISSION_DUE", System.Data.OleDb.OleDbType.Currency, 0, "COMMISSION_DUE"), New System.Data.OleDb.OleDbParameter("COMMISSION_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_INVOICE"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, "COMMISSION_RATE_ID"), New System.Data.OleDb.OleDbParameter("COMMISSION_TYPE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMMISSION_TYPE"), New System.Data.OleDb.OleDbParameter("Original_COMMISSION_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "COMMISSION_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_COMMISSION1
        '
        Me.DS_tbl_COMMISSION1.DataSetName = "DS_tbl_COMMISSION"
        Me.DS_tbl_COMMISSION1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMMISSION1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_CHARGES_TRANSPORT
        '
        Me.DA_tbl_CHARGES_TRANSPORT.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_CHARGES_TRANSPORT.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_CHARGES_TRANSPORT.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_CHARGES_TRANSPORT.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_CHARGES_TRANSPORT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CHARGE_BASE_RATE", "CHARGE_BASE_RATE"), New System.Data.Common.DataColumnMapping("CHARGE_CODE", "CHARGE_CODE"), New System.Data.Common.DataColumnMapping("CHARGE_COMMISSION", "CHARGE_COMMISSION"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_ID", "CHARGE_ID"), New System.Data.Common.DataColumnMapping("CHARGE_QTY", "CHARGE_QTY"), New System.Data.Common.DataColumnMapping("CHARGE_TAX_RATE", "CHARGE_TAX_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER")})})
        Me.DA_tbl_CHARGES_TRANSPORT.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_CHARGES_TRANSPORT WHERE (CHARGE_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_CHARGES_TRANSPORT(CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSI"& _
    "ON, CHARGE_DESCRIPTION, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER) VALUES (?, "& _
    "?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "CHARGE_COMMISSION"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHA"& _
    "RGE_ID, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER FROM tbl_CHARGES_TRANSPORT"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_CHARGES_TRANSPORT SET CHARGE_BASE_RATE = ?, CHARGE_CODE = ?, CHARGE_C"& _
    "OMMISSION = ?, CHARGE_DESCRIPTION = ?, CHARGE_QTY = ?, CHARGE_TAX_RATE = ?, INVO"& _
    "ICE_NUMBER = ? WHERE (CHARGE_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "CHARGE_COMMISSION"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_COMMISSION_RATE
        '
        Me.DA_tbl_COMMISSION_RATE.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_COMMISSION_RATE.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_COMMISSION_RATE.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_COMMISSION_RATE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMMISSION_RATE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMISSION_RATE_DESCRIPTION", "COMMISSION_RATE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_ID", "COMMISSION_RATE_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_RATE", "COMMISSION_RATE_RATE")})})
        Me.DA_tbl_COMMISSION_RATE.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_COMMISSION_RATE WHERE (COMMISSION_RATE_ID = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "COMMISSION_RATE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tbl_COMMISSION_RATE(COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_RAT"& _
    "E) VALUES (?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_RATE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE_RATE")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_ID, COMMISSION_RATE_RATE FR"& _
    "OM tbl_COMMISSION_RATE"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tbl_COMMISSION_RATE SET COMMISSION_RATE_DESCRIPTION = ?, COMMISSION_RATE_"& _
    "RATE = ? WHERE (COMMISSION_RATE_ID = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_RATE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE_RATE"), New System.Data.OleDb.OleDbParameter("Original_COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "COMMISSION_RATE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_COMMISSION_RATE1
        '
        Me.DS_tbl_COMMISSION_RATE1.DataSetName = "DS_tbl_COMMISSION_RATE"
        Me.DS_tbl_COMMISSION_RATE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMMISSION_RATE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MSCgbxCommission
        '
        Me.MSCgbxCommission.Controls.Add(Me.MSCpnlCommission)
        Me.MSCgbxCommission.Controls.Add(Me.MSCchkCommission)
        Me.MSCgbxCommission.Dock = System.Windows.Forms.DockStyle.Top
        Me.MSCgbxCommission.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MSCgbxCommission.ForeColor = System.Drawing.Color.Navy
        Me.MSCgbxCommission.Location = New System.Drawing.Point(0, 104)
        Me.MSCgbxCommission.Name = "MSCgbxCommission"
        Me.MSCgbxCommission.Size = New System.Drawing.Size(378, 96)
        Me.MSCgbxCommission.TabIndex = 1
        Me.MSCgbxCommission.TabStop = false
        Me.MSCgbxCommission.Text = "Commission"
        '
        'MSCpnlCommission
        '
        Me.MSCpnlCommission.Controls.Add(Me.MSCtxtCommissionBase)
        Me.MSCpnlCommission.Controls.Add(Me.MSClblCustomRate)
        Me.MSCpnlCommission.Controls.Add(Me.MSClblDataRateID)
        Me.MSCpnlCommission.Controls.Add(Me.MSCcboRateSelect)
        Me.MSCpnlCommission.Controls.Add(Me.MSClblRateSelect)
        Me.MSCpnlCommission.Controls.Add(Me.MSCradRateSelect)
        Me.MSCpnlCommission.Controls.Add(Me.MSCradRateDefault)
        Me.MSCpnlCommission.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MSCpnlCommission.Enabled = false
        Me.MSCpnlCommission.Location = New System.Drawing.Point(3, 37)
        Me.MSCpnlCommission.Name = "MSCpnlCommission"
        Me.MSCpnlCommission.Size = New System.Drawing.Size(372, 56)
        Me.MSCpnlCommission.TabIndex = 12
        '
        'MSCtxtCommissionBase
        '
        Me.MSCtxtCommissionBase.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMMISSION1, "tbl_COMMISSION.COMMISSION_AMOUNT", true))
        Me.MSCtxtCommissionBase.Enabled = false
        Me.MSCtxtCommissionBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MSCtxtCommissionBase.Location = New System.Drawing.Point(8, 8)
        Me.MSCtxtCommissionBase.Name = "MSCtxtCommissionBase"
        Me.MSCtxtCommissionBase.Size = New System.Drawing.Size(64, 22)
        Me.MSCtxtCommissionBase.TabIndex = 9
        Me.MSCtxtCommissionBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MSClblCustomRate
        '
        Me.MSClblCustomRate.Enabled = false
        Me.MSClblCustomRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MSClblCustomRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblCustomRate.Location = New System.Drawing.Point(272, 8)
        Me.MSClblCustomRate.Name = "MSClblCustomRate"
        Me.MSClblCustomRate.Size = New System.Drawing.Size(88, 24)
        Me.MSClblCustomRate.TabIndex = 66
        Me.MSClblCustomRate.Text = "Custom Rate"
        Me.MSClblCustomRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSClblDataRateID
        '
        Me.MSClblDataRateID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE.COMMISSION_RATE_ID", true))
        Me.MSClblDataRateID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MSClblDataRateID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblDataRateID.Location = New System.Drawing.Point(20, 16)
        Me.MSClblDataRateID.Name = "MSClblDataRateID"
        Me.MSClblDataRateID.Size = New System.Drawing.Size(0, 0)
        Me.MSClblDataRateID.TabIndex = 65
        Me.MSClblDataRateID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MSCcboRateSelect
        '
        Me.MSCcboRateSelect.DataSource = Me.DS_tbl_COMMISSION_RATE1
        Me.MSCcboRateSelect.DisplayMember = "tbl_COMMISSION_RATE.COMMISSION_RATE_RATE"
        Me.MSCcboRateSelect.Enabled = false
        Me.MSCcboRateSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MSCcboRateSelect.Location = New System.Drawing.Point(272, 8)
        Me.MSCcboRateSelect.Name = "MSCcboRateSelect"
        Me.MSCcboRateSelect.Size = New System.Drawing.Size(72, 24)
        Me.MSCcboRateSelect.TabIndex = 10
        '
        'MSClblRateSelect
        '
        Me.MSClblRateSelect.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE.COMMISSION_RATE_DESCRIPTION", true))
        Me.MSClblRateSelect.Enabled = false
        Me.MSClblRateSelect.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MSClblRateSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblRateSelect.Location = New System.Drawing.Point(8, 32)
        Me.MSClblRateSelect.Name = "MSClblRateSelect"
        Me.MSClblRateSelect.Size = New System.Drawing.Size(352, 23)
        Me.MSClblRateSelect.TabIndex = 59
        Me.MSClblRateSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MSCradRateSelect
        '
        Me.MSCradRateSelect.Enabled = false
        Me.MSCradRateSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MSCradRateSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSCradRateSelect.Location = New System.Drawing.Point(256, 8)
        Me.MSCradRateSelect.Name = "MSCradRateSelect"
        Me.MSCradRateSelect.Size = New System.Drawing.Size(16, 24)
        Me.MSCradRateSelect.TabIndex = 12
        '
        'MSCradRateDefault
        '
        Me.MSCradRateDefault.Enabled = false
        Me.MSCradRateDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MSCradRateDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSCradRateDefault.Location = New System.Drawing.Point(88, 8)
        Me.MSCradRateDefault.Name = "MSCradRateDefault"
        Me.MSCradRateDefault.Size = New System.Drawing.Size(160, 24)
        Me.MSCradRateDefault.TabIndex = 11
        Me.MSCradRateDefault.Text = "Employee Default Rate"
        '
        'MSCchkCommission
        '
        Me.MSCchkCommission.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT.CHARGE_COMMISSION", true))
        Me.MSCchkCommission.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MSCchkCommission.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSCchkCommission.Location = New System.Drawing.Point(11, 15)
        Me.MSCchkCommission.Name = "MSCchkCommission"
        Me.MSCchkCommission.Size = New System.Drawing.Size(104, 24)
        Me.MSCchkCommission.TabIndex = 8
        Me.MSCchkCommission.Text = "Commission"
        '
        'DA_tbl_SECLOG
        '
        Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
        Me.DA_tbl_SECLOG.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM `tbl_SECLOG` WHERE ((`SECLOG_ID` = ?))"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tbl_SECLOG (SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE"& _
    ", SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CL"& _
    "EAR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SEC"& _
    "LOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR F"& _
    "ROM tbl_SECLOG"
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLO"& _
    "G_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_TABLE = ?, SECLOG_ROWID = ?, SECLOG_"& _
    "DID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR"), New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_SECLOG1
        '
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECLOG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TRNChargesAdd
        '
        Me.AcceptButton = Me.btnUpdate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(378, 241)
        Me.Controls.Add(Me.MSCgbxCommission)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnCancelAll)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblInvoiceNumberData)
        Me.Controls.Add(Me.lblInvoiceNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "TRNChargesAdd"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add New Charge"
        Me.ControlBox = false
        CType(Me.DS_Tax_Rate1, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DS_Charge_List1, System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        CType(Me.DS_tbl_CHARGES_TRANSPORT1, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DS_tbl_COMMISSION1, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).EndInit
        Me.MSCgbxCommission.ResumeLayout(false)
        Me.MSCpnlCommission.ResumeLayout(false)
        Me.MSCpnlCommission.PerformLayout
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub

End Class
