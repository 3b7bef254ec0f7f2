Partial Class ReceivePayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReceivePayments))
        Me.IMPchkQBExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPchkQBExport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPchkQBExport.Location = New System.Drawing.Point(8, 151)
        Me.IMPchkQBExport.Name = "IMPchkQBExport"
        Me.IMPchkQBExport.Size = New System.Drawing.Size(176, 24)
        Me.IMPchkQBExport.TabIndex = 21
        Me.IMPchkQBExport.Text = "Add to QB Export Queue"
        '
        'IMPlblReference
        '
        Me.IMPlblReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblReference.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblReference.Location = New System.Drawing.Point(272, 127)
        Me.IMPlblReference.Name = "IMPlblReference"
        Me.IMPlblReference.Size = New System.Drawing.Size(88, 23)
        Me.IMPlblReference.TabIndex = 33
        Me.IMPlblReference.Text = "Reference #"
        Me.IMPlblReference.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IMPtxtReference_CheckNumber
        '
        Me.IMPtxtReference_CheckNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPtxtReference_CheckNumber.Location = New System.Drawing.Point(360, 127)
        Me.IMPtxtReference_CheckNumber.Name = "IMPtxtReference_CheckNumber"
        Me.IMPtxtReference_CheckNumber.Size = New System.Drawing.Size(72, 22)
        Me.IMPtxtReference_CheckNumber.TabIndex = 20
        Me.IMPtxtReference_CheckNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IMPtxtCreditType
        '
        Me.IMPtxtCreditType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPtxtCreditType.Location = New System.Drawing.Point(384, 151)
        Me.IMPtxtCreditType.Name = "IMPtxtCreditType"
        Me.IMPtxtCreditType.Size = New System.Drawing.Size(48, 22)
        Me.IMPtxtCreditType.TabIndex = 23
        Me.IMPtxtCreditType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPtxtCreditType.Visible = False
        '
        'IMPtxtCashier_CheckName
        '
        Me.IMPtxtCashier_CheckName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPtxtCashier_CheckName.Location = New System.Drawing.Point(128, 127)
        Me.IMPtxtCashier_CheckName.Name = "IMPtxtCashier_CheckName"
        Me.IMPtxtCashier_CheckName.Size = New System.Drawing.Size(144, 22)
        Me.IMPtxtCashier_CheckName.TabIndex = 19
        Me.IMPtxtCashier_CheckName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IMPtxtName_CreditName
        '
        Me.IMPtxtName_CreditName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPtxtName_CreditName.Location = New System.Drawing.Point(128, 103)
        Me.IMPtxtName_CreditName.Name = "IMPtxtName_CreditName"
        Me.IMPtxtName_CreditName.Size = New System.Drawing.Size(304, 22)
        Me.IMPtxtName_CreditName.TabIndex = 18
        Me.IMPtxtName_CreditName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IMPchkCheck
        '
        Me.IMPchkCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPchkCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPchkCheck.Location = New System.Drawing.Point(8, 127)
        Me.IMPchkCheck.Name = "IMPchkCheck"
        Me.IMPchkCheck.Size = New System.Drawing.Size(72, 24)
        Me.IMPchkCheck.TabIndex = 17
        Me.IMPchkCheck.Text = "Check"
        '
        'IMPchkCredit
        '
        Me.IMPchkCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPchkCredit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPchkCredit.Location = New System.Drawing.Point(8, 103)
        Me.IMPchkCredit.Name = "IMPchkCredit"
        Me.IMPchkCredit.Size = New System.Drawing.Size(72, 24)
        Me.IMPchkCredit.TabIndex = 16
        Me.IMPchkCredit.Text = "Credit"
        '
        'IMPchkCash
        '
        Me.IMPchkCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPchkCash.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPchkCash.Location = New System.Drawing.Point(8, 79)
        Me.IMPchkCash.Name = "IMPchkCash"
        Me.IMPchkCash.Size = New System.Drawing.Size(64, 24)
        Me.IMPchkCash.TabIndex = 15
        Me.IMPchkCash.Text = "Cash"
        '
        'IMPgbxListview
        '
        Me.IMPgbxListview.Controls.Add(Me.IMPlvwInvoiceList)
        Me.IMPgbxListview.Dock = System.Windows.Forms.DockStyle.Top
        Me.IMPgbxListview.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.IMPgbxListview.ForeColor = System.Drawing.Color.Navy
        Me.IMPgbxListview.Location = New System.Drawing.Point(0, 79)
        Me.IMPgbxListview.Name = "IMPgbxListview"
        Me.IMPgbxListview.Size = New System.Drawing.Size(539, 138)
        Me.IMPgbxListview.TabIndex = 1
        Me.IMPgbxListview.TabStop = False
        Me.IMPgbxListview.Text = "Invoice Search Results"
        '
        'IMPlvwInvoiceList
        '
        Me.IMPlvwInvoiceList.CheckBoxes = True
        Me.IMPlvwInvoiceList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IMPcolInvoice, Me.IMPcolDate, Me.IMPcolBalanceDue, Me.IMPcolAgency, Me.IMPcolTaxRate, Me.IMPcolTaxPaid})
        Me.IMPlvwInvoiceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IMPlvwInvoiceList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlvwInvoiceList.FullRowSelect = True
        Me.IMPlvwInvoiceList.GridLines = True
        Me.IMPlvwInvoiceList.Location = New System.Drawing.Point(3, 18)
        Me.IMPlvwInvoiceList.MultiSelect = False
        Me.IMPlvwInvoiceList.Name = "IMPlvwInvoiceList"
        Me.IMPlvwInvoiceList.Size = New System.Drawing.Size(533, 117)
        Me.IMPlvwInvoiceList.TabIndex = 10
        Me.IMPlvwInvoiceList.UseCompatibleStateImageBehavior = False
        Me.IMPlvwInvoiceList.View = System.Windows.Forms.View.Details
        '
        'IMPcolInvoice
        '
        Me.IMPcolInvoice.Text = "INVOICE NUMBER"
        Me.IMPcolInvoice.Width = 120
        '
        'IMPcolDate
        '
        Me.IMPcolDate.Text = "DATE OF TOW"
        Me.IMPcolDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPcolDate.Width = 120
        '
        'IMPcolBalanceDue
        '
        Me.IMPcolBalanceDue.Text = "BALANCE DUE"
        Me.IMPcolBalanceDue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPcolBalanceDue.Width = 100
        '
        'IMPcolAgency
        '
        Me.IMPcolAgency.Text = "AGENCY / PROPERTY NAME"
        Me.IMPcolAgency.Width = 260
        '
        'IMPcolTaxRate
        '
        Me.IMPcolTaxRate.Text = "TAX_Rate"
        Me.IMPcolTaxRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPcolTaxRate.Width = 0
        '
        'IMPcolTaxPaid
        '
        Me.IMPcolTaxPaid.Text = "TAX_PAID"
        Me.IMPcolTaxPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPcolTaxPaid.Width = 0
        '
        'IMPgbxSearch
        '
        Me.IMPgbxSearch.Controls.Add(Me.IMPlblReceived)
        Me.IMPgbxSearch.Controls.Add(Me.IMPbtnInvoiceSearch)
        Me.IMPgbxSearch.Controls.Add(Me.IMPcboReceivedProperty)
        Me.IMPgbxSearch.Controls.Add(Me.IMPradPublic)
        Me.IMPgbxSearch.Controls.Add(Me.IMPradPrivate)
        Me.IMPgbxSearch.Controls.Add(Me.IMPcboReceivedAgency)
        Me.IMPgbxSearch.Controls.Add(Me.IMPchkInvoice)
        Me.IMPgbxSearch.Controls.Add(Me.IMPtxtInvoice)
        Me.IMPgbxSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.IMPgbxSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPgbxSearch.ForeColor = System.Drawing.Color.Navy
        Me.IMPgbxSearch.Location = New System.Drawing.Point(0, 0)
        Me.IMPgbxSearch.Name = "IMPgbxSearch"
        Me.IMPgbxSearch.Size = New System.Drawing.Size(539, 79)
        Me.IMPgbxSearch.TabIndex = 0
        Me.IMPgbxSearch.TabStop = False
        Me.IMPgbxSearch.Text = "Find Invoices"
        '
        'IMPlblReceived
        '
        Me.IMPlblReceived.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblReceived.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblReceived.Location = New System.Drawing.Point(6, 18)
        Me.IMPlblReceived.Name = "IMPlblReceived"
        Me.IMPlblReceived.Size = New System.Drawing.Size(104, 23)
        Me.IMPlblReceived.TabIndex = 20
        Me.IMPlblReceived.Text = "Received From"
        Me.IMPlblReceived.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IMPbtnInvoiceSearch
        '
        Me.IMPbtnInvoiceSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnInvoiceSearch.Image = CType(resources.GetObject("IMPbtnInvoiceSearch.Image"), System.Drawing.Image)
        Me.IMPbtnInvoiceSearch.Location = New System.Drawing.Point(324, 47)
        Me.IMPbtnInvoiceSearch.Name = "IMPbtnInvoiceSearch"
        Me.IMPbtnInvoiceSearch.Size = New System.Drawing.Size(89, 26)
        Me.IMPbtnInvoiceSearch.TabIndex = 9
        Me.IMPbtnInvoiceSearch.Text = "Search"
        Me.IMPbtnInvoiceSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.IMPbtnInvoiceSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'IMPcboReceivedProperty
        '
        Me.IMPcboReceivedProperty.DataSource = Me.DS_tbl_PROPERTY1
        Me.IMPcboReceivedProperty.DisplayMember = "tbl_PROPERTY.PROPERTY_NAME"
        Me.IMPcboReceivedProperty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPcboReceivedProperty.Location = New System.Drawing.Point(110, 20)
        Me.IMPcboReceivedProperty.Name = "IMPcboReceivedProperty"
        Me.IMPcboReceivedProperty.Size = New System.Drawing.Size(303, 21)
        Me.IMPcboReceivedProperty.TabIndex = 6
        Me.IMPcboReceivedProperty.Visible = False
        '
        'DS_tbl_PROPERTY1
        '
        Me.DS_tbl_PROPERTY1.DataSetName = "DS_tbl_PROPERTY"
        Me.DS_tbl_PROPERTY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PROPERTY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IMPradPublic
        '
        Me.IMPradPublic.Checked = True
        Me.IMPradPublic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPradPublic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPradPublic.Location = New System.Drawing.Point(419, 25)
        Me.IMPradPublic.Name = "IMPradPublic"
        Me.IMPradPublic.Size = New System.Drawing.Size(104, 16)
        Me.IMPradPublic.TabIndex = 12
        Me.IMPradPublic.TabStop = True
        Me.IMPradPublic.Text = "Public Impound"
        '
        'IMPradPrivate
        '
        Me.IMPradPrivate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPradPrivate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPradPrivate.Location = New System.Drawing.Point(419, 47)
        Me.IMPradPrivate.Name = "IMPradPrivate"
        Me.IMPradPrivate.Size = New System.Drawing.Size(112, 16)
        Me.IMPradPrivate.TabIndex = 13
        Me.IMPradPrivate.Text = "Private Impound"
        '
        'IMPcboReceivedAgency
        '
        Me.IMPcboReceivedAgency.DataSource = Me.DS_tbl_AGENCY1
        Me.IMPcboReceivedAgency.DisplayMember = "tbl_AGENCY.AGENCY_NAME"
        Me.IMPcboReceivedAgency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPcboReceivedAgency.Location = New System.Drawing.Point(110, 20)
        Me.IMPcboReceivedAgency.Name = "IMPcboReceivedAgency"
        Me.IMPcboReceivedAgency.Size = New System.Drawing.Size(303, 21)
        Me.IMPcboReceivedAgency.TabIndex = 5
        Me.IMPcboReceivedAgency.Visible = False
        '
        'DS_tbl_AGENCY1
        '
        Me.DS_tbl_AGENCY1.DataSetName = "DS_tbl_AGENCY"
        Me.DS_tbl_AGENCY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_AGENCY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IMPchkInvoice
        '
        Me.IMPchkInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPchkInvoice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPchkInvoice.Location = New System.Drawing.Point(8, 46)
        Me.IMPchkInvoice.Name = "IMPchkInvoice"
        Me.IMPchkInvoice.Size = New System.Drawing.Size(130, 24)
        Me.IMPchkInvoice.TabIndex = 7
        Me.IMPchkInvoice.Text = "Specific Invoice"
        '
        'IMPtxtInvoice
        '
        Me.IMPtxtInvoice.Enabled = False
        Me.IMPtxtInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPtxtInvoice.Location = New System.Drawing.Point(138, 46)
        Me.IMPtxtInvoice.Name = "IMPtxtInvoice"
        Me.IMPtxtInvoice.Size = New System.Drawing.Size(180, 22)
        Me.IMPtxtInvoice.TabIndex = 8
        Me.IMPtxtInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_PAYMENTS_RECEIVED
        '
        Me.DA_tbl_PAYMENTS_RECEIVED.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_PAYMENTS_RECEIVED.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_PAYMENTS_RECEIVED.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_PAYMENTS_RECEIVED.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PAYMENTS_RECEIVED", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_ACCOUNT_NAME", "PAYMENT_ACCOUNT_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_ACCOUNT_TYPE", "PAYMENT_ACCOUNT_TYPE"), New System.Data.Common.DataColumnMapping("PAYMENT_AMOUNT", "PAYMENT_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_CASHIER", "PAYMENT_CASHIER"), New System.Data.Common.DataColumnMapping("PAYMENT_DATE", "PAYMENT_DATE"), New System.Data.Common.DataColumnMapping("PAYMENT_ID", "PAYMENT_ID"), New System.Data.Common.DataColumnMapping("PAYMENT_NAME", "PAYMENT_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_REFERENCE_NUMBER", "PAYMENT_REFERENCE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_TYPE", "PAYMENT_TYPE")})})
        Me.DA_tbl_PAYMENTS_RECEIVED.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_PAYMENTS_RECEIVED WHERE (PAYMENT_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.VarWChar, 24, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_ACCOUNT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_ACCOUNT_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_ACCOUNT_TYPE", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_ACCOUNT_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_AMOUNT"), New System.Data.OleDb.OleDbParameter("PAYMENT_CASHIER", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CASHIER"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_ID", System.Data.OleDb.OleDbType.VarWChar, 24, "PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_REFERENCE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_REFERENCE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_TYPE")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_ACCOUNT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_ACCOUNT_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_ACCOUNT_TYPE", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_ACCOUNT_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_AMOUNT"), New System.Data.OleDb.OleDbParameter("PAYMENT_CASHIER", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CASHIER"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_ID", System.Data.OleDb.OleDbType.VarWChar, 24, "PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_REFERENCE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_REFERENCE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_TYPE"), New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.VarWChar, 24, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_PAYMENTS_RECEIVED1
        '
        Me.DS_tbl_PAYMENTS_RECEIVED1.DataSetName = "DS_tbl_PAYMENTS_RECEIVED"
        Me.DS_tbl_PAYMENTS_RECEIVED1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PAYMENTS_RECEIVED1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_PAYMENTS_IMPOUND
        '
        Me.DA_tbl_PAYMENTS_IMPOUND.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_PAYMENTS_IMPOUND.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_PAYMENTS_IMPOUND.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_PAYMENTS_IMPOUND.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PAYMENTS_IMPOUND", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_CASH", "PAYMENT_CASH"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK", "PAYMENT_CHECK"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK_NAME", "PAYMENT_CHECK_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK_NUMBER", "PAYMENT_CHECK_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD", "PAYMENT_CREDIT_CARD"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD_NAME", "PAYMENT_CREDIT_CARD_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD_TYPE", "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.Common.DataColumnMapping("PAYMENT_DATE", "PAYMENT_DATE"), New System.Data.Common.DataColumnMapping("PAYMENT_ID", "PAYMENT_ID"), New System.Data.Common.DataColumnMapping("PAYMENT_RECEIVED_ID", "PAYMENT_RECEIVED_ID"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID")})})
        Me.DA_tbl_PAYMENTS_IMPOUND.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_PAYMENTS_IMPOUND WHERE (PAYMENT_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = resources.GetString("OleDbInsertCommand2.CommandText")
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_BASE_AMOUNT"), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_RECEIVED_ID", System.Data.OleDb.OleDbType.VarWChar, 24, "PAYMENT_RECEIVED_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_TAX_PAID")})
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
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_BASE_AMOUNT"), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_RECEIVED_ID", System.Data.OleDb.OleDbType.VarWChar, 24, "PAYMENT_RECEIVED_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_TAX_PAID"), New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_PAYMENTS_IMPOUND1
        '
        Me.DS_tbl_PAYMENTS_IMPOUND1.DataSetName = "DS_tbl_PAYMENTS_IMPOUND"
        Me.DS_tbl_PAYMENTS_IMPOUND1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PAYMENTS_IMPOUND1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_PAYMENTS_TRANSPORT
        '
        Me.DA_tbl_PAYMENTS_TRANSPORT.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_PAYMENTS_TRANSPORT.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_PAYMENTS_TRANSPORT.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_PAYMENTS_TRANSPORT.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PAYMENTS_TRANSPORT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_CASH", "PAYMENT_CASH"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK", "PAYMENT_CHECK"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK_NAME", "PAYMENT_CHECK_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK_NUMBER", "PAYMENT_CHECK_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD", "PAYMENT_CREDIT_CARD"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD_NAME", "PAYMENT_CREDIT_CARD_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD_TYPE", "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.Common.DataColumnMapping("PAYMENT_DATE", "PAYMENT_DATE"), New System.Data.Common.DataColumnMapping("PAYMENT_ID", "PAYMENT_ID"), New System.Data.Common.DataColumnMapping("PAYMENT_RECEIVED_ID", "PAYMENT_RECEIVED_ID"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID")})})
        Me.DA_tbl_PAYMENTS_TRANSPORT.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_PAYMENTS_TRANSPORT WHERE (PAYMENT_ID = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_BASE_AMOUNT"), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_RECEIVED_ID", System.Data.OleDb.OleDbType.VarWChar, 24, "PAYMENT_RECEIVED_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_TAX_PAID")})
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
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_BASE_AMOUNT", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_BASE_AMOUNT"), New System.Data.OleDb.OleDbParameter("PAYMENT_CASH", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_CASH"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_CHECK"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CHECK_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CHECK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CHECK_NUMBER"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD", System.Data.OleDb.OleDbType.Boolean, 2, "PAYMENT_CREDIT_CARD"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "PAYMENT_CREDIT_CARD_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_CREDIT_CARD_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PAYMENT_CREDIT_CARD_TYPE"), New System.Data.OleDb.OleDbParameter("PAYMENT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PAYMENT_DATE"), New System.Data.OleDb.OleDbParameter("PAYMENT_RECEIVED_ID", System.Data.OleDb.OleDbType.VarWChar, 24, "PAYMENT_RECEIVED_ID"), New System.Data.OleDb.OleDbParameter("PAYMENT_TAX_PAID", System.Data.OleDb.OleDbType.Currency, 0, "PAYMENT_TAX_PAID"), New System.Data.OleDb.OleDbParameter("Original_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAYMENT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_PAYMENTS_TRANSPORT1
        '
        Me.DS_tbl_PAYMENTS_TRANSPORT1.DataSetName = "DS_tbl_PAYMENTS_TRANSPORT"
        Me.DS_tbl_PAYMENTS_TRANSPORT1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PAYMENTS_TRANSPORT1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_BILLING
        '
        Me.DA_tbl_BILLING.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_tbl_BILLING.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_tbl_BILLING.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_BILLING.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_BILLING", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BASE", "BILLING_BASE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ADDRESS", "BILLING_BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_CITY", "BILLING_BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_STATE", "BILLING_BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ZIP", "BILLING_BILLING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_COMMENTS", "BILLING_COMMENTS"), New System.Data.Common.DataColumnMapping("BILLING_FAX", "BILLING_FAX"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ADDRESS", "BILLING_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_CITY", "BILLING_MAILING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_STATE", "BILLING_MAILING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ZIP", "BILLING_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_METHOD", "BILLING_METHOD"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_RATE", "BILLING_RATE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("BILLING_COMPANY", "BILLING_COMPANY"), New System.Data.Common.DataColumnMapping("BILLING_DISCOUNT", "BILLING_DISCOUNT"), New System.Data.Common.DataColumnMapping("BILLING_DROP_RATE", "BILLING_DROP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_EMAIL", "BILLING_EMAIL"), New System.Data.Common.DataColumnMapping("BILLING_PICKUP_RATE", "BILLING_PICKUP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_SPID", "BILLING_SPID")})})
        Me.DA_tbl_BILLING.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_BILLING WHERE (BILLING_CODE = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = resources.GetString("OleDbInsertCommand4.CommandText")
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID")})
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
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = resources.GetString("OleDbSelectCommand5.CommandText")
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = resources.GetString("OleDbInsertCommand5.CommandText")
        Me.OleDbInsertCommand5.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PROPERTY_ACCOUNT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ACCOUNT_NUMBER"), New System.Data.OleDb.OleDbParameter("PROPERTY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_BILLING_CODE"), New System.Data.OleDb.OleDbParameter("PROPERTY_BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_BILLING_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_COMMENTS"), New System.Data.OleDb.OleDbParameter("PROPERTY_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COMPANY"), New System.Data.OleDb.OleDbParameter("PROPERTY_CONTRACT_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_CONTRACT_TYPE"), New System.Data.OleDb.OleDbParameter("PROPERTY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_COURT"), New System.Data.OleDb.OleDbParameter("PROPERTY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 255, "PROPERTY_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("PROPERTY_EFFECTIVE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_EFFECTIVE_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_FAX"), New System.Data.OleDb.OleDbParameter("PROPERTY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PROPERTY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_INACTIVE", System.Data.OleDb.OleDbType.Boolean, 2, "PROPERTY_INACTIVE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_ADDRESS"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_CITY"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "PROPERTY_OWNER_NAME"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_OWNER_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_OWNER_ZIP"), New System.Data.OleDb.OleDbParameter("PROPERTY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_PHONE"), New System.Data.OleDb.OleDbParameter("PROPERTY_RENEWAL_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PROPERTY_RENEWAL_DATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_STATE"), New System.Data.OleDb.OleDbParameter("PROPERTY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "PROPERTY_ZIP")})
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = resources.GetString("OleDbUpdateCommand5.CommandText")
        Me.OleDbUpdateCommand5.Connection = Me.OleDbConnection1

    End Sub

End Class
