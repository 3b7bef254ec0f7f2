Partial Class QBConfig
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DS_tbl_QB_PARAMETERS1 = New TowAdmin.DS_tbl_QB_PARAMETERS()
        Me.DA_tbl_QB_PARAMETERS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand("SELECT QB_ID, QB_DEFAULT_ACCOUNT, QB_DEFAULT_IMP_CUST, QB_DEFAULT_ITEM_BASE_DESC, QB_DEFAULT_ITEM_BASE_NAME, QB_DEFAULT_ITEM_MILEAGE_DESC, QB_DEFAULT_ITEM_MILEAGE_NAME, QB_DEFAULT_ITEM_MISC_DESC, QB_DEFAULT_ITEM_MISC_NAME, QB_DEFAULT_ITEM_STORAGE_DESC, QB_DEFAULT_ITEM_STORAGE_NAME, QB_DEFAULT_ITEM_TAX_DESC, QB_DEFAULT_ITEM_TAX_NAME, QB_DEFAULT_TAX_ACCOUNT, QB_DEFAULT_TRN_CUST, QB_EXPORT_LOC, QB_IMPORT_LOC, QB_INVOICE_OVERLAP, QB_SHOW_DISCLAIMER FROM tbl_QB_PARAMETERS", Me.OleDbConnection1)
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand("INSERT INTO tbl_QB_PARAMETERS (QB_DEFAULT_ACCOUNT, QB_DEFAULT_IMP_CUST, QB_DEFAULT_ITEM_BASE_DESC, QB_DEFAULT_ITEM_BASE_NAME, QB_DEFAULT_ITEM_MILEAGE_DESC, QB_DEFAULT_ITEM_MILEAGE_NAME, QB_DEFAULT_ITEM_MISC_DESC, QB_DEFAULT_ITEM_MISC_NAME, QB_DEFAULT_ITEM_STORAGE_DESC, QB_DEFAULT_ITEM_STORAGE_NAME, QB_DEFAULT_ITEM_TAX_DESC, QB_DEFAULT_ITEM_TAX_NAME, QB_DEFAULT_TAX_ACCOUNT, QB_DEFAULT_TRN_CUST, QB_EXPORT_LOC, QB_IMPORT_LOC, QB_INVOICE_OVERLAP, QB_SHOW_DISCLAIMER) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Me.OleDbConnection1)
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ACCOUNT", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ACCOUNT"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_IMP_CUST", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_IMP_CUST"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_BASE_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_BASE_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_BASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_BASE_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MILEAGE_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_MILEAGE_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MILEAGE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_MILEAGE_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MISC_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_MISC_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MISC_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_MISC_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_STORAGE_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_STORAGE_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_STORAGE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_STORAGE_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_TAX_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_TAX_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_TAX_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_TAX_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_TAX_ACCOUNT", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_TAX_ACCOUNT"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_TRN_CUST", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_TRN_CUST"), New System.Data.OleDb.OleDbParameter("QB_EXPORT_LOC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_EXPORT_LOC"), New System.Data.OleDb.OleDbParameter("QB_IMPORT_LOC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_IMPORT_LOC"), New System.Data.OleDb.OleDbParameter("QB_INVOICE_OVERLAP", System.Data.OleDb.OleDbType.Boolean, 2, "QB_INVOICE_OVERLAP"), New System.Data.OleDb.OleDbParameter("QB_SHOW_DISCLAIMER", System.Data.OleDb.OleDbType.Boolean, 2, "QB_SHOW_DISCLAIMER")})
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand("UPDATE tbl_QB_PARAMETERS SET QB_DEFAULT_ACCOUNT = ?, QB_DEFAULT_IMP_CUST = ?, QB_DEFAULT_ITEM_BASE_DESC = ?, QB_DEFAULT_ITEM_BASE_NAME = ?, QB_DEFAULT_ITEM_MILEAGE_DESC = ?, QB_DEFAULT_ITEM_MILEAGE_NAME = ?, QB_DEFAULT_ITEM_MISC_DESC = ?, QB_DEFAULT_ITEM_MISC_NAME = ?, QB_DEFAULT_ITEM_STORAGE_DESC = ?, QB_DEFAULT_ITEM_STORAGE_NAME = ?, QB_DEFAULT_ITEM_TAX_DESC = ?, QB_DEFAULT_ITEM_TAX_NAME = ?, QB_DEFAULT_TAX_ACCOUNT = ?, QB_DEFAULT_TRN_CUST = ?, QB_EXPORT_LOC = ?, QB_IMPORT_LOC = ?, QB_INVOICE_OVERLAP = ?, QB_SHOW_DISCLAIMER = ? WHERE (QB_ID = ?)", Me.OleDbConnection1)
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ACCOUNT", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ACCOUNT"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_IMP_CUST", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_IMP_CUST"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_BASE_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_BASE_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_BASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_BASE_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MILEAGE_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_MILEAGE_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MILEAGE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_MILEAGE_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MISC_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_MISC_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_MISC_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_MISC_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_STORAGE_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_STORAGE_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_STORAGE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_STORAGE_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_TAX_DESC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_ITEM_TAX_DESC"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_ITEM_TAX_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_ITEM_TAX_NAME"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_TAX_ACCOUNT", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_DEFAULT_TAX_ACCOUNT"), New System.Data.OleDb.OleDbParameter("QB_DEFAULT_TRN_CUST", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_DEFAULT_TRN_CUST"), New System.Data.OleDb.OleDbParameter("QB_EXPORT_LOC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_EXPORT_LOC"), New System.Data.OleDb.OleDbParameter("QB_IMPORT_LOC", System.Data.OleDb.OleDbType.VarWChar, 100, "QB_IMPORT_LOC"), New System.Data.OleDb.OleDbParameter("QB_INVOICE_OVERLAP", System.Data.OleDb.OleDbType.Boolean, 2, "QB_INVOICE_OVERLAP"), New System.Data.OleDb.OleDbParameter("QB_SHOW_DISCLAIMER", System.Data.OleDb.OleDbType.Boolean, 2, "QB_SHOW_DISCLAIMER"), New System.Data.OleDb.OleDbParameter("Original_QB_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand("DELETE FROM tbl_QB_PARAMETERS WHERE (QB_ID = ?)", Me.OleDbConnection1)
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_QB_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.DA_tbl_QB_PARAMETERS.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_QB_PARAMETERS.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_QB_PARAMETERS.UpdateCommand = Me.OleDbUpdateCommand1
        Me.DA_tbl_QB_PARAMETERS.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_QB_PARAMETERS.TableMappings.Add("Table", "tbl_QB_PARAMETERS")
        Me.gbxAccountList = New System.Windows.Forms.GroupBox()
        Me.gbxAccountList.Name = "gbxAccountList"
        Me.gbxAccountList.SetBounds(8, 8, 560, 108)
        Me.gbxAccountList.Text = "Accounts"
        Me.gbxAccountList.TabIndex = 0
        Me.lblIncomeAccountName = New System.Windows.Forms.Label()
        Me.lblIncomeAccountName.Name = "lblIncomeAccountName"
        Me.lblIncomeAccountName.SetBounds(8, 23, 150, 20)
        Me.lblIncomeAccountName.Text = "Income Account"
        Me.lblIncomeAccountName.TabIndex = 1
        Me.gbxAccountList.Controls.Add(Me.lblIncomeAccountName)
        Me.txtIncomeAccountName = New System.Windows.Forms.TextBox()
        Me.txtIncomeAccountName.Name = "txtIncomeAccountName"
        Me.txtIncomeAccountName.SetBounds(160, 20, 390, 20)
        Me.txtIncomeAccountName.TabIndex = 2
        Me.gbxAccountList.Controls.Add(Me.txtIncomeAccountName)
        Me.txtIncomeAccountName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_ACCOUNT", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblTaxAccountName = New System.Windows.Forms.Label()
        Me.lblTaxAccountName.Name = "lblTaxAccountName"
        Me.lblTaxAccountName.SetBounds(8, 51, 150, 20)
        Me.lblTaxAccountName.Text = "Sales Tax Account"
        Me.lblTaxAccountName.TabIndex = 3
        Me.gbxAccountList.Controls.Add(Me.lblTaxAccountName)
        Me.txtTaxAccountName = New System.Windows.Forms.TextBox()
        Me.txtTaxAccountName.Name = "txtTaxAccountName"
        Me.txtTaxAccountName.SetBounds(160, 48, 390, 20)
        Me.txtTaxAccountName.TabIndex = 4
        Me.gbxAccountList.Controls.Add(Me.txtTaxAccountName)
        Me.txtTaxAccountName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_TAX_ACCOUNT", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblAccountNote = New System.Windows.Forms.Label()
        Me.lblAccountNote.Name = "lblAccountNote"
        Me.lblAccountNote.SetBounds(8, 76, 540, 20)
        Me.lblAccountNote.Text = "Account names as they appear in the QuickBooks Chart of Accounts."
        Me.lblAccountNote.TabIndex = 5
        Me.gbxAccountList.Controls.Add(Me.lblAccountNote)
        Me.gbxCustomerList = New System.Windows.Forms.GroupBox()
        Me.gbxCustomerList.Name = "gbxCustomerList"
        Me.gbxCustomerList.SetBounds(8, 124, 560, 108)
        Me.gbxCustomerList.Text = "Customers"
        Me.gbxCustomerList.TabIndex = 6
        Me.lblImpoundCustomerName = New System.Windows.Forms.Label()
        Me.lblImpoundCustomerName.Name = "lblImpoundCustomerName"
        Me.lblImpoundCustomerName.SetBounds(8, 23, 150, 20)
        Me.lblImpoundCustomerName.Text = "Impound Customer"
        Me.lblImpoundCustomerName.TabIndex = 7
        Me.gbxCustomerList.Controls.Add(Me.lblImpoundCustomerName)
        Me.txtImpoundCustomerAccountName = New System.Windows.Forms.TextBox()
        Me.txtImpoundCustomerAccountName.Name = "txtImpoundCustomerAccountName"
        Me.txtImpoundCustomerAccountName.SetBounds(160, 20, 390, 20)
        Me.txtImpoundCustomerAccountName.TabIndex = 8
        Me.gbxCustomerList.Controls.Add(Me.txtImpoundCustomerAccountName)
        Me.txtImpoundCustomerAccountName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_IMP_CUST", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblTransportCustomerAccountName = New System.Windows.Forms.Label()
        Me.lblTransportCustomerAccountName.Name = "lblTransportCustomerAccountName"
        Me.lblTransportCustomerAccountName.SetBounds(8, 51, 150, 20)
        Me.lblTransportCustomerAccountName.Text = "Standard Tow Customer"
        Me.lblTransportCustomerAccountName.TabIndex = 9
        Me.gbxCustomerList.Controls.Add(Me.lblTransportCustomerAccountName)
        Me.txtTransportCustomerAccountName = New System.Windows.Forms.TextBox()
        Me.txtTransportCustomerAccountName.Name = "txtTransportCustomerAccountName"
        Me.txtTransportCustomerAccountName.SetBounds(160, 48, 390, 20)
        Me.txtTransportCustomerAccountName.TabIndex = 10
        Me.gbxCustomerList.Controls.Add(Me.txtTransportCustomerAccountName)
        Me.txtTransportCustomerAccountName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_TRN_CUST", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblCustomerNote = New System.Windows.Forms.Label()
        Me.lblCustomerNote.Name = "lblCustomerNote"
        Me.lblCustomerNote.SetBounds(8, 76, 540, 20)
        Me.lblCustomerNote.Text = "Customer names used for invoices with no billing account."
        Me.lblCustomerNote.TabIndex = 11
        Me.gbxCustomerList.Controls.Add(Me.lblCustomerNote)
        Me.gbxItemList = New System.Windows.Forms.GroupBox()
        Me.gbxItemList.Name = "gbxItemList"
        Me.gbxItemList.SetBounds(8, 240, 560, 192)
        Me.gbxItemList.Text = "Invoice Items (Name / Description)"
        Me.gbxItemList.TabIndex = 12
        Me.lblBaseChargesINVItem = New System.Windows.Forms.Label()
        Me.lblBaseChargesINVItem.Name = "lblBaseChargesINVItem"
        Me.lblBaseChargesINVItem.SetBounds(8, 23, 150, 20)
        Me.lblBaseChargesINVItem.Text = "Base Charges"
        Me.lblBaseChargesINVItem.TabIndex = 13
        Me.gbxItemList.Controls.Add(Me.lblBaseChargesINVItem)
        Me.txtBaseChargesName = New System.Windows.Forms.TextBox()
        Me.txtBaseChargesName.Name = "txtBaseChargesName"
        Me.txtBaseChargesName.SetBounds(160, 20, 150, 20)
        Me.txtBaseChargesName.TabIndex = 14
        Me.gbxItemList.Controls.Add(Me.txtBaseChargesName)
        Me.txtBaseChargesName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_BASE_NAME", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtBaseChargesDescription = New System.Windows.Forms.TextBox()
        Me.txtBaseChargesDescription.Name = "txtBaseChargesDescription"
        Me.txtBaseChargesDescription.SetBounds(316, 20, 234, 20)
        Me.txtBaseChargesDescription.TabIndex = 15
        Me.gbxItemList.Controls.Add(Me.txtBaseChargesDescription)
        Me.txtBaseChargesDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_BASE_DESC", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblStorageChargesINVItem = New System.Windows.Forms.Label()
        Me.lblStorageChargesINVItem.Name = "lblStorageChargesINVItem"
        Me.lblStorageChargesINVItem.SetBounds(8, 51, 150, 20)
        Me.lblStorageChargesINVItem.Text = "Storage Charges"
        Me.lblStorageChargesINVItem.TabIndex = 16
        Me.gbxItemList.Controls.Add(Me.lblStorageChargesINVItem)
        Me.txtStorageChargesName = New System.Windows.Forms.TextBox()
        Me.txtStorageChargesName.Name = "txtStorageChargesName"
        Me.txtStorageChargesName.SetBounds(160, 48, 150, 20)
        Me.txtStorageChargesName.TabIndex = 17
        Me.gbxItemList.Controls.Add(Me.txtStorageChargesName)
        Me.txtStorageChargesName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_STORAGE_NAME", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtStorageChargesDescription = New System.Windows.Forms.TextBox()
        Me.txtStorageChargesDescription.Name = "txtStorageChargesDescription"
        Me.txtStorageChargesDescription.SetBounds(316, 48, 234, 20)
        Me.txtStorageChargesDescription.TabIndex = 18
        Me.gbxItemList.Controls.Add(Me.txtStorageChargesDescription)
        Me.txtStorageChargesDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_STORAGE_DESC", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblMileageChargesINVItem = New System.Windows.Forms.Label()
        Me.lblMileageChargesINVItem.Name = "lblMileageChargesINVItem"
        Me.lblMileageChargesINVItem.SetBounds(8, 79, 150, 20)
        Me.lblMileageChargesINVItem.Text = "Mileage Charges"
        Me.lblMileageChargesINVItem.TabIndex = 19
        Me.gbxItemList.Controls.Add(Me.lblMileageChargesINVItem)
        Me.txtMileageChargesName = New System.Windows.Forms.TextBox()
        Me.txtMileageChargesName.Name = "txtMileageChargesName"
        Me.txtMileageChargesName.SetBounds(160, 76, 150, 20)
        Me.txtMileageChargesName.TabIndex = 20
        Me.gbxItemList.Controls.Add(Me.txtMileageChargesName)
        Me.txtMileageChargesName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MILEAGE_NAME", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtMileageChargesDescription = New System.Windows.Forms.TextBox()
        Me.txtMileageChargesDescription.Name = "txtMileageChargesDescription"
        Me.txtMileageChargesDescription.SetBounds(316, 76, 234, 20)
        Me.txtMileageChargesDescription.TabIndex = 21
        Me.gbxItemList.Controls.Add(Me.txtMileageChargesDescription)
        Me.txtMileageChargesDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MILEAGE_DESC", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblMiscChargesINVItem = New System.Windows.Forms.Label()
        Me.lblMiscChargesINVItem.Name = "lblMiscChargesINVItem"
        Me.lblMiscChargesINVItem.SetBounds(8, 107, 150, 20)
        Me.lblMiscChargesINVItem.Text = "Misc. Charges"
        Me.lblMiscChargesINVItem.TabIndex = 22
        Me.gbxItemList.Controls.Add(Me.lblMiscChargesINVItem)
        Me.txtMiscChargesName = New System.Windows.Forms.TextBox()
        Me.txtMiscChargesName.Name = "txtMiscChargesName"
        Me.txtMiscChargesName.SetBounds(160, 104, 150, 20)
        Me.txtMiscChargesName.TabIndex = 23
        Me.gbxItemList.Controls.Add(Me.txtMiscChargesName)
        Me.txtMiscChargesName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MISC_NAME", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtMiscChargesDescription = New System.Windows.Forms.TextBox()
        Me.txtMiscChargesDescription.Name = "txtMiscChargesDescription"
        Me.txtMiscChargesDescription.SetBounds(316, 104, 234, 20)
        Me.txtMiscChargesDescription.TabIndex = 24
        Me.gbxItemList.Controls.Add(Me.txtMiscChargesDescription)
        Me.txtMiscChargesDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MISC_DESC", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblTaxINVItem = New System.Windows.Forms.Label()
        Me.lblTaxINVItem.Name = "lblTaxINVItem"
        Me.lblTaxINVItem.SetBounds(8, 135, 150, 20)
        Me.lblTaxINVItem.Text = "Sales Tax"
        Me.lblTaxINVItem.TabIndex = 25
        Me.gbxItemList.Controls.Add(Me.lblTaxINVItem)
        Me.txtTaxName = New System.Windows.Forms.TextBox()
        Me.txtTaxName.Name = "txtTaxName"
        Me.txtTaxName.SetBounds(160, 132, 150, 20)
        Me.txtTaxName.TabIndex = 26
        Me.gbxItemList.Controls.Add(Me.txtTaxName)
        Me.txtTaxName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_TAX_NAME", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtTaxDescription = New System.Windows.Forms.TextBox()
        Me.txtTaxDescription.Name = "txtTaxDescription"
        Me.txtTaxDescription.SetBounds(316, 132, 234, 20)
        Me.txtTaxDescription.TabIndex = 27
        Me.gbxItemList.Controls.Add(Me.txtTaxDescription)
        Me.txtTaxDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_TAX_DESC", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblMiscNote = New System.Windows.Forms.Label()
        Me.lblMiscNote.Name = "lblMiscNote"
        Me.lblMiscNote.SetBounds(8, 160, 540, 20)
        Me.lblMiscNote.Text = "Item names as they appear in the QuickBooks Item List."
        Me.lblMiscNote.TabIndex = 28
        Me.gbxItemList.Controls.Add(Me.lblMiscNote)
        ' The item column headings; lblTaxNote tells how tax is exported.
        Me.lblBaseChargesName = New System.Windows.Forms.Label()
        Me.lblBaseChargesName.Visible = False
        Me.lblBaseChargesDescription = New System.Windows.Forms.Label()
        Me.lblBaseChargesDescription.Visible = False
        Me.lblStorageChargesName = New System.Windows.Forms.Label()
        Me.lblStorageChargesName.Visible = False
        Me.lblStorageChargesDescription = New System.Windows.Forms.Label()
        Me.lblStorageChargesDescription.Visible = False
        Me.lblMileageChargesName = New System.Windows.Forms.Label()
        Me.lblMileageChargesName.Visible = False
        Me.lblMileageChargesDescription = New System.Windows.Forms.Label()
        Me.lblMileageChargesDescription.Visible = False
        Me.lblMiscChargesName = New System.Windows.Forms.Label()
        Me.lblMiscChargesName.Visible = False
        Me.lblMiscChargesDescription = New System.Windows.Forms.Label()
        Me.lblMiscChargesDescription.Visible = False
        Me.lblTaxName = New System.Windows.Forms.Label()
        Me.lblTaxName.Visible = False
        Me.lblTaxDescription = New System.Windows.Forms.Label()
        Me.lblTaxDescription.Visible = False
        Me.lblTaxNote = New System.Windows.Forms.Label()
        Me.lblTaxNote.Name = "lblTaxNote"
        Me.lblTaxNote.SetBounds(8, 440, 560, 20)
        Me.lblTaxNote.Text = "Sales tax is exported as its own invoice line."
        Me.lblTaxNote.TabIndex = 29
        Me.chkInvoiceOverlap = New System.Windows.Forms.CheckBox()
        Me.chkInvoiceOverlap.Name = "chkInvoiceOverlap"
        Me.chkInvoiceOverlap.SetBounds(8, 464, 560, 24)
        Me.chkInvoiceOverlap.Text = "Allow an invoice to be exported again"
        Me.chkInvoiceOverlap.TabIndex = 30
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnReset.Name = "btnReset"
        Me.btnReset.SetBounds(8, 496, 100, 26)
        Me.btnReset.Text = "Reset"
        Me.btnReset.TabIndex = 31
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnApply.Name = "btnApply"
        Me.btnApply.SetBounds(360, 496, 100, 26)
        Me.btnApply.Text = "Apply"
        Me.btnApply.TabIndex = 32
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnClose.Name = "btnClose"
        Me.btnClose.SetBounds(468, 496, 100, 26)
        Me.btnClose.Text = "Close"
        Me.btnClose.TabIndex = 33
        '
        'QBConfig
        '
        Me.AcceptButton = Me.btnApply
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(576, 530)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.gbxAccountList, Me.gbxCustomerList, Me.gbxItemList, Me.lblTaxNote, Me.chkInvoiceOverlap, Me.btnReset, Me.btnApply, Me.btnClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "QBConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "QuickBooks Default Accounts"
    End Sub

End Class
