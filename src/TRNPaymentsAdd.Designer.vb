<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TRNPaymentsAdd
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_TRN_Payments_Add1 As DS_TRN_Payments_Add
    Friend WithEvents DA_Tax_Rate As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Tax_Rate1 As DS_Tax_Rate
    Friend WithEvents lblPaymentID As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCreditData As System.Windows.Forms.Label
    Friend WithEvents lblCheckData As System.Windows.Forms.Label
    Friend WithEvents lblCashData As System.Windows.Forms.Label
    Friend WithEvents lblTaxRate As System.Windows.Forms.Label
    Friend WithEvents cboCompanyName As System.Windows.Forms.ComboBox
    Friend WithEvents lblCheckNumber As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblCreditName As System.Windows.Forms.Label
    Friend WithEvents lblCheckName As System.Windows.Forms.Label
    Friend WithEvents txtCheckNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditType As System.Windows.Forms.TextBox
    Friend WithEvents txtCheckName As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditName As System.Windows.Forms.TextBox
    Friend WithEvents chkCheck As System.Windows.Forms.CheckBox
    Friend WithEvents chkCredit As System.Windows.Forms.CheckBox
    Friend WithEvents chkCash As System.Windows.Forms.CheckBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCancelAll As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDateData As System.Windows.Forms.Label
    Friend WithEvents chkTaxIncluded As System.Windows.Forms.CheckBox
    Friend WithEvents lblTaxData As System.Windows.Forms.Label
    Friend WithEvents lblBaseData As System.Windows.Forms.Label
    Friend WithEvents lblTaxPaidText As System.Windows.Forms.Label
    Friend WithEvents lblBaseText As System.Windows.Forms.Label
    Friend WithEvents lblAmountText As System.Windows.Forms.Label
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents lblBase As System.Windows.Forms.Label
    Friend WithEvents txtAmountPaid As System.Windows.Forms.TextBox
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblInvoiceNumberData As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents txtTaxRate As System.Windows.Forms.TextBox
    Friend WithEvents DA_tbl_QB_HISTORY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_QB_HISTORY1 As DS_tbl_QB_HISTORY
    Friend WithEvents DA_tbl_QB_PPE As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_QB_PPE1 As DS_tbl_QB_PPE
    Friend WithEvents chkQBExport As System.Windows.Forms.CheckBox
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_SECLOG1 As DS_tbl_SECLOG

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TRNPaymentsAdd))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DS_TRN_Payments_Add1 = New DS_TRN_Payments_Add
        Me.DA_Tax_Rate = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DS_Tax_Rate1 = New DS_Tax_Rate
        Me.lblPaymentID = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkQBExport = New System.Windows.Forms.CheckBox
        Me.lblCreditData = New System.Windows.Forms.Label
        Me.lblCheckData = New System.Windows.Forms.Label
        Me.lblCashData = New System.Windows.Forms.Label
        Me.lblTaxRate = New System.Windows.Forms.Label
        Me.cboCompanyName = New System.Windows.Forms.ComboBox
        Me.lblCheckNumber = New System.Windows.Forms.Label
        Me.lblType = New System.Windows.Forms.Label
        Me.lblCreditName = New System.Windows.Forms.Label
        Me.lblCheckName = New System.Windows.Forms.Label
        Me.txtCheckNumber = New System.Windows.Forms.TextBox
        Me.txtCreditType = New System.Windows.Forms.TextBox
        Me.txtCheckName = New System.Windows.Forms.TextBox
        Me.txtCreditName = New System.Windows.Forms.TextBox
        Me.chkCheck = New System.Windows.Forms.CheckBox
        Me.chkCredit = New System.Windows.Forms.CheckBox
        Me.chkCash = New System.Windows.Forms.CheckBox
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnCancelAll = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtTaxRate = New System.Windows.Forms.TextBox
        Me.lblDateData = New System.Windows.Forms.Label
        Me.chkTaxIncluded = New System.Windows.Forms.CheckBox
        Me.lblTaxData = New System.Windows.Forms.Label
        Me.lblBaseData = New System.Windows.Forms.Label
        Me.lblTaxPaidText = New System.Windows.Forms.Label
        Me.lblBaseText = New System.Windows.Forms.Label
        Me.lblAmountText = New System.Windows.Forms.Label
        Me.lblTax = New System.Windows.Forms.Label
        Me.lblBase = New System.Windows.Forms.Label
        Me.txtAmountPaid = New System.Windows.Forms.TextBox
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.lblInvoiceNumberData = New System.Windows.Forms.Label
        Me.lblInvoiceNumber = New System.Windows.Forms.Label
        Me.DA_tbl_QB_HISTORY = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DS_tbl_QB_HISTORY1 = New DS_tbl_QB_HISTORY
        Me.DA_tbl_QB_PPE = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.DS_tbl_QB_PPE1 = New DS_tbl_QB_PPE
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter
        Me.DS_tbl_SECLOG1 = New DS_tbl_SECLOG
        CType(Me.DS_TRN_Payments_Add1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Tax_Rate1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_QB_HISTORY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_QB_PPE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PAYMENTS_TRANSPORT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PAYMENT_ID", "PAYMENT_ID"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD_NAME", "PAYMENT_CREDIT_CARD_NAME"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_DATE", "PAYMENT_DATE"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENT_CASH", "PAYMENT_CASH"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK", "PAYMENT_CHECK"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK_NAME", "PAYMENT_CHECK_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK_NUMBER", "PAYMENT_CHECK_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD", "PAYMENT_CREDIT_CARD"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD_TYPE", "PAYMENT_CREDIT_CARD_TYPE")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_PAYMENTS_TRANSPORT WHERE (PAYMENT_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PAYMENT_BASE_AMOUNT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PAYMENT_TAX_PAID", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CREDIT_CARD_TYPE")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PAYMENT_BASE_AMOUNT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PAYMENT_TAX_PAID", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_TRN_Payments_Add1
        '
        Me.DS_TRN_Payments_Add1.DataSetName = "DS_TRN_Payments_Add"
        Me.DS_TRN_Payments_Add1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_TRN_Payments_Add1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_Tax_Rate
        '
        Me.DA_Tax_Rate.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_Tax_Rate.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT COMPANY_NAME, TAX_RATE FROM tbl_COMPANY_INFO"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'DS_Tax_Rate1
        '
        Me.DS_Tax_Rate1.DataSetName = "DS_Tax_Rate"
        Me.DS_Tax_Rate1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Tax_Rate1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblPaymentID
        '
        Me.lblPaymentID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.PAYMENT_ID", True))
        Me.lblPaymentID.Location = New System.Drawing.Point(20, 20)
        Me.lblPaymentID.Name = "lblPaymentID"
        Me.lblPaymentID.Size = New System.Drawing.Size(0, 0)
        Me.lblPaymentID.TabIndex = 23
        Me.lblPaymentID.Text = "lblPaymentID"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkQBExport)
        Me.GroupBox2.Controls.Add(Me.lblCreditData)
        Me.GroupBox2.Controls.Add(Me.lblCheckData)
        Me.GroupBox2.Controls.Add(Me.lblCashData)
        Me.GroupBox2.Controls.Add(Me.lblTaxRate)
        Me.GroupBox2.Controls.Add(Me.cboCompanyName)
        Me.GroupBox2.Controls.Add(Me.lblCheckNumber)
        Me.GroupBox2.Controls.Add(Me.lblType)
        Me.GroupBox2.Controls.Add(Me.lblCreditName)
        Me.GroupBox2.Controls.Add(Me.lblCheckName)
        Me.GroupBox2.Controls.Add(Me.txtCheckNumber)
        Me.GroupBox2.Controls.Add(Me.txtCreditType)
        Me.GroupBox2.Controls.Add(Me.txtCheckName)
        Me.GroupBox2.Controls.Add(Me.txtCreditName)
        Me.GroupBox2.Controls.Add(Me.chkCheck)
        Me.GroupBox2.Controls.Add(Me.chkCredit)
        Me.GroupBox2.Controls.Add(Me.chkCash)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(0, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(448, 120)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Payment Details"
        '
        'chkQBExport
        '
        Me.chkQBExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQBExport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQBExport.Location = New System.Drawing.Point(16, 88)
        Me.chkQBExport.Name = "chkQBExport"
        Me.chkQBExport.Size = New System.Drawing.Size(176, 24)
        Me.chkQBExport.TabIndex = 12
        Me.chkQBExport.Text = "Add to QB Export Queue"
        '
        'lblCreditData
        '
        Me.lblCreditData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.PAYMENT_CREDIT_CARD", True))
        Me.lblCreditData.Location = New System.Drawing.Point(200, 20)
        Me.lblCreditData.Name = "lblCreditData"
        Me.lblCreditData.Size = New System.Drawing.Size(0, 0)
        Me.lblCreditData.TabIndex = 16
        Me.lblCreditData.Text = "lblCreditData"
        '
        'lblCheckData
        '
        Me.lblCheckData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.PAYMENT_CHECK", True))
        Me.lblCheckData.Location = New System.Drawing.Point(200, 20)
        Me.lblCheckData.Name = "lblCheckData"
        Me.lblCheckData.Size = New System.Drawing.Size(0, 0)
        Me.lblCheckData.TabIndex = 15
        Me.lblCheckData.Text = "lblCheckData"
        '
        'lblCashData
        '
        Me.lblCashData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.PAYMENT_CASH", True))
        Me.lblCashData.Location = New System.Drawing.Point(200, 20)
        Me.lblCashData.Name = "lblCashData"
        Me.lblCashData.Size = New System.Drawing.Size(0, 0)
        Me.lblCashData.TabIndex = 14
        Me.lblCashData.Text = "lblCashData"
        '
        'lblTaxRate
        '
        Me.lblTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tax_Rate1, "tbl_COMPANY_INFO.TAX_RATE", True))
        Me.lblTaxRate.Location = New System.Drawing.Point(200, 20)
        Me.lblTaxRate.Name = "lblTaxRate"
        Me.lblTaxRate.Size = New System.Drawing.Size(0, 0)
        Me.lblTaxRate.TabIndex = 13
        Me.lblTaxRate.Text = "lblTaxRate"
        '
        'cboCompanyName
        '
        Me.cboCompanyName.DataSource = Me.DS_Tax_Rate1
        Me.cboCompanyName.DisplayMember = "tbl_COMPANY_INFO.COMPANY_NAME"
        Me.cboCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompanyName.Location = New System.Drawing.Point(200, 20)
        Me.cboCompanyName.Name = "cboCompanyName"
        Me.cboCompanyName.Size = New System.Drawing.Size(0, 21)
        Me.cboCompanyName.TabIndex = 12
        Me.cboCompanyName.TabStop = False
        '
        'lblCheckNumber
        '
        Me.lblCheckNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheckNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCheckNumber.Location = New System.Drawing.Point(208, 56)
        Me.lblCheckNumber.Name = "lblCheckNumber"
        Me.lblCheckNumber.Size = New System.Drawing.Size(88, 23)
        Me.lblCheckNumber.TabIndex = 10
        Me.lblCheckNumber.Text = "Reference #"
        Me.lblCheckNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblType.Location = New System.Drawing.Point(320, 88)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(72, 23)
        Me.lblType.TabIndex = 9
        Me.lblType.Text = "Card Type"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblType.Visible = False
        '
        'lblCreditName
        '
        Me.lblCreditName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditName.Location = New System.Drawing.Point(208, 24)
        Me.lblCreditName.Name = "lblCreditName"
        Me.lblCreditName.Size = New System.Drawing.Size(48, 23)
        Me.lblCreditName.TabIndex = 8
        Me.lblCreditName.Text = "Name"
        Me.lblCreditName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCheckName
        '
        Me.lblCheckName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheckName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCheckName.Location = New System.Drawing.Point(16, 56)
        Me.lblCheckName.Name = "lblCheckName"
        Me.lblCheckName.Size = New System.Drawing.Size(56, 23)
        Me.lblCheckName.TabIndex = 7
        Me.lblCheckName.Text = "Cashier"
        Me.lblCheckName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCheckNumber
        '
        Me.txtCheckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.PAYMENT_CHECK_NUMBER", True))
        Me.txtCheckNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheckNumber.Location = New System.Drawing.Point(296, 56)
        Me.txtCheckNumber.MaxLength = 50
        Me.txtCheckNumber.Name = "txtCheckNumber"
        Me.txtCheckNumber.Size = New System.Drawing.Size(144, 22)
        Me.txtCheckNumber.TabIndex = 11
        Me.txtCheckNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCreditType
        '
        Me.txtCreditType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.PAYMENT_CREDIT_CARD_TYPE", True))
        Me.txtCreditType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditType.Location = New System.Drawing.Point(392, 88)
        Me.txtCreditType.Name = "txtCreditType"
        Me.txtCreditType.Size = New System.Drawing.Size(48, 22)
        Me.txtCreditType.TabIndex = 8
        Me.txtCreditType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCreditType.Visible = False
        '
        'txtCheckName
        '
        Me.txtCheckName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.PAYMENT_CHECK_NAME", True))
        Me.txtCheckName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheckName.Location = New System.Drawing.Point(72, 56)
        Me.txtCheckName.MaxLength = 100
        Me.txtCheckName.Name = "txtCheckName"
        Me.txtCheckName.Size = New System.Drawing.Size(136, 22)
        Me.txtCheckName.TabIndex = 10
        Me.txtCheckName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCreditName
        '
        Me.txtCreditName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.PAYMENT_CREDIT_CARD_NAME", True))
        Me.txtCreditName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditName.Location = New System.Drawing.Point(256, 24)
        Me.txtCreditName.MaxLength = 100
        Me.txtCreditName.Name = "txtCreditName"
        Me.txtCreditName.Size = New System.Drawing.Size(184, 22)
        Me.txtCreditName.TabIndex = 9
        Me.txtCreditName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkCheck
        '
        Me.chkCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCheck.Location = New System.Drawing.Point(144, 24)
        Me.chkCheck.Name = "chkCheck"
        Me.chkCheck.Size = New System.Drawing.Size(64, 24)
        Me.chkCheck.TabIndex = 7
        Me.chkCheck.Text = "Check"
        '
        'chkCredit
        '
        Me.chkCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCredit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCredit.Location = New System.Drawing.Point(80, 24)
        Me.chkCredit.Name = "chkCredit"
        Me.chkCredit.Size = New System.Drawing.Size(64, 24)
        Me.chkCredit.TabIndex = 6
        Me.chkCredit.Text = "Credit"
        '
        'chkCash
        '
        Me.chkCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCash.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCash.Location = New System.Drawing.Point(16, 24)
        Me.chkCash.Name = "chkCash"
        Me.chkCash.Size = New System.Drawing.Size(64, 24)
        Me.chkCash.TabIndex = 5
        Me.chkCash.Text = "Cash"
        '
        'btnUpdate
        '
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"), System.Drawing.Image)
        Me.btnUpdate.Location = New System.Drawing.Point(368, 214)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.TabIndex = 13
        Me.btnUpdate.Text = "Apply"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancelAll
        '
        Me.btnCancelAll.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelAll.Image = CType(resources.GetObject("btnCancelAll.Image"), System.Drawing.Image)
        Me.btnCancelAll.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelAll.Location = New System.Drawing.Point(288, 214)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Size = New System.Drawing.Size(75, 26)
        Me.btnCancelAll.TabIndex = 14
        Me.btnCancelAll.Text = " Close"
        Me.btnCancelAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtTaxRate)
        Me.GroupBox1.Controls.Add(Me.lblDateData)
        Me.GroupBox1.Controls.Add(Me.chkTaxIncluded)
        Me.GroupBox1.Controls.Add(Me.lblTaxData)
        Me.GroupBox1.Controls.Add(Me.lblBaseData)
        Me.GroupBox1.Controls.Add(Me.lblTaxPaidText)
        Me.GroupBox1.Controls.Add(Me.lblBaseText)
        Me.GroupBox1.Controls.Add(Me.lblAmountText)
        Me.GroupBox1.Controls.Add(Me.lblTax)
        Me.GroupBox1.Controls.Add(Me.lblBase)
        Me.GroupBox1.Controls.Add(Me.txtAmountPaid)
        Me.GroupBox1.Controls.Add(Me.dtpDate)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(448, 88)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Payment Data"
        '
        'txtTaxRate
        '
        Me.txtTaxRate.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Tax_Rate1, "tbl_COMPANY_INFO.TAX_RATE", True))
        Me.txtTaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxRate.Location = New System.Drawing.Point(408, 24)
        Me.txtTaxRate.Name = "txtTaxRate"
        Me.txtTaxRate.Size = New System.Drawing.Size(32, 22)
        Me.txtTaxRate.TabIndex = 11
        Me.txtTaxRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDateData
        '
        Me.lblDateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.PAYMENT_DATE", True))
        Me.lblDateData.Location = New System.Drawing.Point(20, 60)
        Me.lblDateData.Name = "lblDateData"
        Me.lblDateData.Size = New System.Drawing.Size(0, 0)
        Me.lblDateData.TabIndex = 10
        Me.lblDateData.Text = "lblDateData"
        '
        'chkTaxIncluded
        '
        Me.chkTaxIncluded.Checked = True
        Me.chkTaxIncluded.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTaxIncluded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTaxIncluded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTaxIncluded.Location = New System.Drawing.Point(312, 24)
        Me.chkTaxIncluded.Name = "chkTaxIncluded"
        Me.chkTaxIncluded.Size = New System.Drawing.Size(96, 20)
        Me.chkTaxIncluded.TabIndex = 4
        Me.chkTaxIncluded.Text = "Retail PMT"
        '
        'lblTaxData
        '
        Me.lblTaxData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.PAYMENT_TAX_PAID", True))
        Me.lblTaxData.Location = New System.Drawing.Point(20, 60)
        Me.lblTaxData.Name = "lblTaxData"
        Me.lblTaxData.Size = New System.Drawing.Size(0, 0)
        Me.lblTaxData.TabIndex = 8
        Me.lblTaxData.Text = "lblTaxData"
        '
        'lblBaseData
        '
        Me.lblBaseData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.PAYMENT_BASE_AMOUNT", True))
        Me.lblBaseData.Location = New System.Drawing.Point(20, 60)
        Me.lblBaseData.Name = "lblBaseData"
        Me.lblBaseData.Size = New System.Drawing.Size(0, 0)
        Me.lblBaseData.TabIndex = 7
        Me.lblBaseData.Text = "lblBaseData"
        '
        'lblTaxPaidText
        '
        Me.lblTaxPaidText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxPaidText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTaxPaidText.Location = New System.Drawing.Point(232, 56)
        Me.lblTaxPaidText.Name = "lblTaxPaidText"
        Me.lblTaxPaidText.Size = New System.Drawing.Size(64, 23)
        Me.lblTaxPaidText.TabIndex = 6
        Me.lblTaxPaidText.Text = "Tax Paid"
        Me.lblTaxPaidText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBaseText
        '
        Me.lblBaseText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaseText.Location = New System.Drawing.Point(72, 56)
        Me.lblBaseText.Name = "lblBaseText"
        Me.lblBaseText.Size = New System.Drawing.Size(72, 23)
        Me.lblBaseText.TabIndex = 5
        Me.lblBaseText.Text = "Base Paid"
        Me.lblBaseText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAmountText
        '
        Me.lblAmountText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmountText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAmountText.Location = New System.Drawing.Point(144, 24)
        Me.lblAmountText.Name = "lblAmountText"
        Me.lblAmountText.Size = New System.Drawing.Size(88, 23)
        Me.lblAmountText.TabIndex = 4
        Me.lblAmountText.Text = "Amount Paid"
        Me.lblAmountText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTax
        '
        Me.lblTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTax.Location = New System.Drawing.Point(304, 56)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(72, 23)
        Me.lblTax.TabIndex = 3
        Me.lblTax.Text = "0"
        Me.lblTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBase
        '
        Me.lblBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBase.Location = New System.Drawing.Point(152, 56)
        Me.lblBase.Name = "lblBase"
        Me.lblBase.Size = New System.Drawing.Size(88, 23)
        Me.lblBase.TabIndex = 2
        Me.lblBase.Text = "0"
        Me.lblBase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAmountPaid
        '
        Me.txtAmountPaid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmountPaid.Location = New System.Drawing.Point(232, 24)
        Me.txtAmountPaid.Name = "txtAmountPaid"
        Me.txtAmountPaid.Size = New System.Drawing.Size(72, 22)
        Me.txtAmountPaid.TabIndex = 3
        Me.txtAmountPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.dtpDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.PAYMENT_DATE", True))
        Me.dtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(16, 24)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(128, 20)
        Me.dtpDate.TabIndex = 2
        '
        'lblInvoiceNumberData
        '
        Me.lblInvoiceNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Payments_Add1, "tbl_PAYMENTS_TRANSPORT.INVOICE_NUMBER", True))
        Me.lblInvoiceNumberData.Location = New System.Drawing.Point(20, 20)
        Me.lblInvoiceNumberData.Name = "lblInvoiceNumberData"
        Me.lblInvoiceNumberData.Size = New System.Drawing.Size(0, 0)
        Me.lblInvoiceNumberData.TabIndex = 18
        Me.lblInvoiceNumberData.Text = "lblInvoiceNumberData"
        '
        'lblInvoiceNumber
        '
        Me.lblInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceNumber.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(8, 216)
        Me.lblInvoiceNumber.Name = "lblInvoiceNumber"
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(280, 23)
        Me.lblInvoiceNumber.TabIndex = 17
        '
        'DA_tbl_QB_HISTORY
        '
        Me.DA_tbl_QB_HISTORY.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_QB_HISTORY.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_QB_HISTORY.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_QB_HISTORY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_QB_HISTORY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("QB_HISTORY_ALIAS", "QB_HISTORY_ALIAS"), New System.Data.Common.DataColumnMapping("QB_HISTORY_ID", "QB_HISTORY_ID"), New System.Data.Common.DataColumnMapping("QB_HISTORY_INVOICE", "QB_HISTORY_INVOICE"), New System.Data.Common.DataColumnMapping("QB_HISTORY_PAYMENT_ID", "QB_HISTORY_PAYMENT_ID"), New System.Data.Common.DataColumnMapping("QB_HISTORY_STATUS", "QB_HISTORY_STATUS"), New System.Data.Common.DataColumnMapping("QB_HISTORY_TRANS_DATE", "QB_HISTORY_TRANS_DATE"), New System.Data.Common.DataColumnMapping("QB_HISTORY_TYPE", "QB_HISTORY_TYPE")})})
        Me.DA_tbl_QB_HISTORY.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_QB_HISTORY WHERE (QB_HISTORY_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_QB_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_QB_HISTORY(QB_HISTORY_ALIAS, QB_HISTORY_INVOICE, QB_HISTORY_PAYMENT_ID, QB_HISTORY_STATUS, QB_HISTORY_TRANS_DATE, QB_HISTORY_TYPE) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_HISTORY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "QB_HISTORY_ALIAS"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_HISTORY_INVOICE"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "QB_HISTORY_PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "QB_HISTORY_STATUS"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_TRANS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "QB_HISTORY_TRANS_DATE"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_HISTORY_TYPE")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT QB_HISTORY_ALIAS, QB_HISTORY_ID, QB_HISTORY_INVOICE, QB_HISTORY_PAYMENT_ID, QB_HISTORY_STATUS, QB_HISTORY_TRANS_DATE, QB_HISTORY_TYPE FROM tbl_QB_HISTORY"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_QB_HISTORY SET QB_HISTORY_ALIAS = ?, QB_HISTORY_INVOICE = ?, QB_HISTORY_PAYMENT_ID = ?, QB_HISTORY_STATUS = ?, QB_HISTORY_TRANS_DATE = ?, QB_HISTORY_TYPE = ? WHERE (QB_HISTORY_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_HISTORY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "QB_HISTORY_ALIAS"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_HISTORY_INVOICE"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "QB_HISTORY_PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "QB_HISTORY_STATUS"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_TRANS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "QB_HISTORY_TRANS_DATE"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_HISTORY_TYPE"), New System.Data.OleDb.OleDbParameter("Original_QB_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_QB_HISTORY1
        '
        Me.DS_tbl_QB_HISTORY1.DataSetName = "DS_tbl_QB_HISTORY"
        Me.DS_tbl_QB_HISTORY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_QB_HISTORY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_QB_PPE
        '
        Me.DA_tbl_QB_PPE.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_QB_PPE.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_QB_PPE.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_QB_PPE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_QB_PPE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("QB_PPE_AMOUNT", "QB_PPE_AMOUNT"), New System.Data.Common.DataColumnMapping("QB_PPE_ID", "QB_PPE_ID"), New System.Data.Common.DataColumnMapping("QB_PPE_INVOICE", "QB_PPE_INVOICE"), New System.Data.Common.DataColumnMapping("QB_PPE_PAYMENT_ID", "QB_PPE_PAYMENT_ID"), New System.Data.Common.DataColumnMapping("QB_PPE_STATUS", "QB_PPE_STATUS"), New System.Data.Common.DataColumnMapping("QB_PPE_TYPE", "QB_PPE_TYPE")})})
        Me.DA_tbl_QB_PPE.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_QB_PPE WHERE (QB_PPE_ID = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_QB_PPE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_PPE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tbl_QB_PPE(QB_PPE_AMOUNT, QB_PPE_INVOICE, QB_PPE_PAYMENT_ID, QB_PPE_STATUS, QB_PPE_TYPE) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_PPE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "QB_PPE_AMOUNT"), New System.Data.OleDb.OleDbParameter("QB_PPE_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_PPE_INVOICE"), New System.Data.OleDb.OleDbParameter("QB_PPE_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "QB_PPE_PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("QB_PPE_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "QB_PPE_STATUS"), New System.Data.OleDb.OleDbParameter("QB_PPE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_PPE_TYPE")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT QB_PPE_AMOUNT, QB_PPE_ID, QB_PPE_INVOICE, QB_PPE_PAYMENT_ID, QB_PPE_STATUS, QB_PPE_TYPE FROM tbl_QB_PPE"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tbl_QB_PPE SET QB_PPE_AMOUNT = ?, QB_PPE_INVOICE = ?, QB_PPE_PAYMENT_ID = ?, QB_PPE_STATUS = ?, QB_PPE_TYPE = ? WHERE (QB_PPE_ID = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_PPE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "QB_PPE_AMOUNT"), New System.Data.OleDb.OleDbParameter("QB_PPE_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_PPE_INVOICE"), New System.Data.OleDb.OleDbParameter("QB_PPE_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "QB_PPE_PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("QB_PPE_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "QB_PPE_STATUS"), New System.Data.OleDb.OleDbParameter("QB_PPE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_PPE_TYPE"), New System.Data.OleDb.OleDbParameter("Original_QB_PPE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_PPE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_QB_PPE1
        '
        Me.DS_tbl_QB_PPE1.DataSetName = "DS_tbl_QB_PPE"
        Me.DS_tbl_QB_PPE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_QB_PPE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FROM tbl_SECLOG"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tbl_SECLOG (SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, SECLOG_OLDVALUE, SECLOG_ROWID, SECLOG_TABLE, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLOG_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_ROWID = ?, SECLOG_TABLE = ?, SECLOG_DID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR"), New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_SECLOG" & vbCrLf & "WHERE        (SECLOG_ID = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_SECLOG
        '
        Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
        Me.DA_tbl_SECLOG.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'DS_tbl_SECLOG1
        '
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECLOG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TRNPaymentsAdd
        '
        Me.AcceptButton = Me.btnUpdate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 245)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblPaymentID)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnCancelAll)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblInvoiceNumberData)
        Me.Controls.Add(Me.lblInvoiceNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TRNPaymentsAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add New Payment"
        CType(Me.DS_TRN_Payments_Add1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Tax_Rate1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_tbl_QB_HISTORY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_QB_PPE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
