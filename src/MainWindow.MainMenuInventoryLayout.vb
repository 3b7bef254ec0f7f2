Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.GroupBox1.Controls.Add(Me.MAINlblDSPActiveText)
        Me.GroupBox1.Controls.Add(Me.MAINlblSTDActiveText)
        Me.GroupBox1.Controls.Add(Me.MAINlblAVRDueText)
        Me.GroupBox1.Controls.Add(Me.MAINlblNOCASDueText)
        Me.GroupBox1.Controls.Add(Me.MAINlblNOIDueText)
        Me.GroupBox1.Controls.Add(Me.MAINlblInventoryCountText)
        Me.GroupBox1.Controls.Add(Me.MAINlblVersion)
        Me.GroupBox1.Controls.Add(Me.MAINlblOverdue)
        Me.GroupBox1.Controls.Add(Me.MAINlblDSPActive)
        Me.GroupBox1.Controls.Add(Me.MAINlblSTDActive)
        Me.GroupBox1.Controls.Add(Me.MAINlblInventoryCount)
        Me.GroupBox1.Controls.Add(Me.MAINlblNOCASDue)
        Me.GroupBox1.Controls.Add(Me.MAINlblAVRDue)
        Me.GroupBox1.Controls.Add(Me.MAINlblNOIDue)
        Me.GroupBox1.Controls.Add(Me.MAINlblStatus)
        Me.GroupBox1.Controls.Add(Me.MAINlblCompanyName)
        Me.GroupBox1.Controls.Add(Me.MAINlblNewTransport)
        Me.GroupBox1.Controls.Add(Me.MAINlblNewImpound)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1016, 742)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "TALVETIA Tow Administrator"
        Me.MAINtxtDSPQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINtxtDSPQuickFind.Location = New System.Drawing.Point(72, 224)
        Me.MAINtxtDSPQuickFind.Name = "MAINtxtDSPQuickFind"
        Me.MAINtxtDSPQuickFind.Size = New System.Drawing.Size(96, 20)
        Me.MAINtxtDSPQuickFind.TabIndex = 70
        Me.MAINtxtDSPQuickFind.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MAINbtnDSPQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINbtnDSPQuickFind.ForeColor = System.Drawing.Color.Navy
        Me.MAINbtnDSPQuickFind.Image = CType(resources.GetObject("MAINbtnDSPQuickFind.Image"), System.Drawing.Image)
        Me.MAINbtnDSPQuickFind.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MAINbtnDSPQuickFind.Location = New System.Drawing.Point(176, 224)
        Me.MAINbtnDSPQuickFind.Name = "MAINbtnDSPQuickFind"
        Me.MAINbtnDSPQuickFind.Size = New System.Drawing.Size(96, 24)
        Me.MAINbtnDSPQuickFind.TabIndex = 71
        Me.MAINbtnDSPQuickFind.Text = "QUICK FIND"
        Me.MAINbtnDSPQuickFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MAINbtnDSPQuickFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.MAINlblTRNChargeTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Charges_Table1, "tbl_CHARGES_TRANSPORT.CHARGE_TAX_RATE", True))
        Me.MAINlblTRNChargeTaxRate.Location = New System.Drawing.Point(20, 20)
        Me.MAINlblTRNChargeTaxRate.Name = "MAINlblTRNChargeTaxRate"
        Me.MAINlblTRNChargeTaxRate.Size = New System.Drawing.Size(0, 0)
        Me.MAINlblTRNChargeTaxRate.TabIndex = 69
        Me.MAINlblTRNChargeTaxRate.Text = "MAINlblTRNChargeTaxRate"
        Me.DS_TRN_Charges_Table1.DataSetName = "DS_TRN_Charges_Table"
        Me.DS_TRN_Charges_Table1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_TRN_Charges_Table1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.MAINlblTRNChargeQTY.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Charges_Table1, "tbl_CHARGES_TRANSPORT.CHARGE_QTY", True))
        Me.MAINlblTRNChargeQTY.Location = New System.Drawing.Point(20, 20)
        Me.MAINlblTRNChargeQTY.Name = "MAINlblTRNChargeQTY"
        Me.MAINlblTRNChargeQTY.Size = New System.Drawing.Size(0, 0)
        Me.MAINlblTRNChargeQTY.TabIndex = 68
        Me.MAINlblTRNChargeQTY.Text = "MAINlblTRNChargeQTY"
        Me.MAINlblTRNChargeDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Charges_Table1, "tbl_CHARGES_TRANSPORT.CHARGE_DESCRIPTION", True))
        Me.MAINlblTRNChargeDescription.Location = New System.Drawing.Point(20, 20)
        Me.MAINlblTRNChargeDescription.Name = "MAINlblTRNChargeDescription"
        Me.MAINlblTRNChargeDescription.Size = New System.Drawing.Size(0, 0)
        Me.MAINlblTRNChargeDescription.TabIndex = 67
        Me.MAINlblTRNChargeDescription.Text = "MAINlblTRNChargeDescription"
        Me.MAINlblTRNChargeCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Charges_Table1, "tbl_CHARGES_TRANSPORT.CHARGE_CODE", True))
        Me.MAINlblTRNChargeCode.Location = New System.Drawing.Point(20, 20)
        Me.MAINlblTRNChargeCode.Name = "MAINlblTRNChargeCode"
        Me.MAINlblTRNChargeCode.Size = New System.Drawing.Size(0, 0)
        Me.MAINlblTRNChargeCode.TabIndex = 66
        Me.MAINlblTRNChargeCode.Text = "MAINlblTRNChargeCode"
        Me.MAINlblTRNChargeBaseRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Charges_Table1, "tbl_CHARGES_TRANSPORT.CHARGE_BASE_RATE", True))
        Me.MAINlblTRNChargeBaseRate.Location = New System.Drawing.Point(20, 20)
        Me.MAINlblTRNChargeBaseRate.Name = "MAINlblTRNChargeBaseRate"
        Me.MAINlblTRNChargeBaseRate.Size = New System.Drawing.Size(0, 0)
        Me.MAINlblTRNChargeBaseRate.TabIndex = 65
        Me.MAINlblTRNChargeBaseRate.Text = "MAINlblTRNChargeBaseRate"
        Me.MAINlblTRNChargeInvoiceNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Charges_Table1, "tbl_CHARGES_TRANSPORT.INVOICE_NUMBER", True))
        Me.MAINlblTRNChargeInvoiceNumber.Location = New System.Drawing.Point(20, 20)
        Me.MAINlblTRNChargeInvoiceNumber.Name = "MAINlblTRNChargeInvoiceNumber"
        Me.MAINlblTRNChargeInvoiceNumber.Size = New System.Drawing.Size(0, 0)
        Me.MAINlblTRNChargeInvoiceNumber.TabIndex = 64
        Me.MAINlblTRNChargeInvoiceNumber.Text = "MAINlblTRNChargeInvoiceNumber"
        Me.MAINlbl306090CombinedCharges.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_306090_Over1, "qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES", True))
        Me.MAINlbl306090CombinedCharges.Location = New System.Drawing.Point(20, 20)
        Me.MAINlbl306090CombinedCharges.Name = "MAINlbl306090CombinedCharges"
        Me.MAINlbl306090CombinedCharges.Size = New System.Drawing.Size(0, 0)
        Me.MAINlbl306090CombinedCharges.TabIndex = 63
        Me.MAINlbl306090CombinedCharges.Text = "MAINlbl306090CombinedCharges"
        Me.DS_306090_Over1.DataSetName = "DS_306090_Over"
        Me.DS_306090_Over1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_306090_Over1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.MAINlbl306090InvoiceNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_306090_Over1, "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER", True))
        Me.MAINlbl306090InvoiceNumber.Location = New System.Drawing.Point(20, 20)
        Me.MAINlbl306090InvoiceNumber.Name = "MAINlbl306090InvoiceNumber"
        Me.MAINlbl306090InvoiceNumber.Size = New System.Drawing.Size(0, 0)
        Me.MAINlbl306090InvoiceNumber.TabIndex = 62
        Me.MAINlbl306090InvoiceNumber.Text = "MAINlbl306090InvoiceNumber"
        Me.MAINlblCompanyLateFee.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Company_Info1, "tbl_COMPANY_INFO.LATE_FEE", True))
        Me.MAINlblCompanyLateFee.Location = New System.Drawing.Point(20, 20)
        Me.MAINlblCompanyLateFee.Name = "MAINlblCompanyLateFee"
        Me.MAINlblCompanyLateFee.Size = New System.Drawing.Size(0, 0)
        Me.MAINlblCompanyLateFee.TabIndex = 61
        Me.MAINlblCompanyLateFee.Text = "MAINlblCompanyLateFee"
        Me.DS_Company_Info1.DataSetName = "DS_Company_Info"
        Me.DS_Company_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Company_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.MAINlblCompanyFinance.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Company_Info1, "tbl_COMPANY_INFO.FINANCE_CHARGE", True))
        Me.MAINlblCompanyFinance.Location = New System.Drawing.Point(20, 20)
        Me.MAINlblCompanyFinance.Name = "MAINlblCompanyFinance"
        Me.MAINlblCompanyFinance.Size = New System.Drawing.Size(0, 0)
        Me.MAINlblCompanyFinance.TabIndex = 60
        Me.MAINlblCompanyFinance.Text = "MAINlblCompanyFinance"
        Me.MAINlblCompanyCounty.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Company_Info1, "tbl_COMPANY_INFO.COMPANY_COUNTY", True))
        Me.MAINlblCompanyCounty.Location = New System.Drawing.Point(20, 20)
        Me.MAINlblCompanyCounty.Name = "MAINlblCompanyCounty"
        Me.MAINlblCompanyCounty.Size = New System.Drawing.Size(0, 0)
        Me.MAINlblCompanyCounty.TabIndex = 59
        Me.MAINlblCompanyCounty.Text = "MAINlblCompanyCounty"
        Me.lblShowConfigWiz.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.SHOW_CONFIG_WIZ", True))
        Me.lblShowConfigWiz.Location = New System.Drawing.Point(20, 20)
        Me.lblShowConfigWiz.Name = "lblShowConfigWiz"
        Me.lblShowConfigWiz.Size = New System.Drawing.Size(0, 0)
        Me.lblShowConfigWiz.TabIndex = 58
        Me.lblShowConfigWiz.Text = "False"
        Me.DS_tbl_DB_PARAMETERS1.DataSetName = "DS_tbl_DB_PARAMETERS"
        Me.DS_tbl_DB_PARAMETERS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DB_PARAMETERS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.lblShowHelp.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS.SHOW_HELP", True))
        Me.lblShowHelp.Location = New System.Drawing.Point(20, 20)
        Me.lblShowHelp.Name = "lblShowHelp"
        Me.lblShowHelp.Size = New System.Drawing.Size(0, 0)
        Me.lblShowHelp.TabIndex = 57
        Me.lblShowHelp.Text = "False"
        Me.MAINlblCompanyState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Company_Info1, "tbl_COMPANY_INFO.COMPANY_STATE", True))
        Me.MAINlblCompanyState.Location = New System.Drawing.Point(20, 20)
        Me.MAINlblCompanyState.Name = "MAINlblCompanyState"
        Me.MAINlblCompanyState.Size = New System.Drawing.Size(0, 0)
        Me.MAINlblCompanyState.TabIndex = 56
        Me.MAINlblCompanyState.Text = "MAINlblCompanyState"
        Me.lblSECSecurity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_SECURITY", True))
        Me.lblSECSecurity.Location = New System.Drawing.Point(20, 20)
        Me.lblSECSecurity.Name = "lblSECSecurity"
        Me.lblSECSecurity.Size = New System.Drawing.Size(0, 0)
        Me.lblSECSecurity.TabIndex = 52
        Me.lblSECSecurity.Text = "lblSECSecurity"
        Me.DS_tbl_SECURITY1.DataSetName = "DS_tbl_SECURITY"
        Me.DS_tbl_SECURITY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECURITY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.lblSECActivate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_ACTIVATE", True))
        Me.lblSECActivate.Location = New System.Drawing.Point(20, 20)
        Me.lblSECActivate.Name = "lblSECActivate"
        Me.lblSECActivate.Size = New System.Drawing.Size(0, 0)
        Me.lblSECActivate.TabIndex = 51
        Me.lblSECActivate.Text = "lblSECActivate"
        Me.lblSECTransportEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_TRANSPORT_EDIT", True))
        Me.lblSECTransportEdit.Location = New System.Drawing.Point(20, 20)
        Me.lblSECTransportEdit.Name = "lblSECTransportEdit"
        Me.lblSECTransportEdit.Size = New System.Drawing.Size(0, 0)
        Me.lblSECTransportEdit.TabIndex = 50
        Me.lblSECTransportEdit.Text = "lblSECTransportEdit"
        Me.lblSECTransportDelete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_TRANSPORT_DELETE", True))
        Me.lblSECTransportDelete.Location = New System.Drawing.Point(20, 20)
        Me.lblSECTransportDelete.Name = "lblSECTransportDelete"
        Me.lblSECTransportDelete.Size = New System.Drawing.Size(0, 0)
        Me.lblSECTransportDelete.TabIndex = 49
        Me.lblSECTransportDelete.Text = "lblSECTransportDelete"
        Me.lblSECTransportAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_TRANSPORT_ADD", True))
        Me.lblSECTransportAdd.Location = New System.Drawing.Point(20, 20)
        Me.lblSECTransportAdd.Name = "lblSECTransportAdd"
        Me.lblSECTransportAdd.Size = New System.Drawing.Size(0, 0)
        Me.lblSECTransportAdd.TabIndex = 48
        Me.lblSECTransportAdd.Text = "lblSECTransportAdd"
        Me.lblSECPrint.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_PRINT", True))
        Me.lblSECPrint.Location = New System.Drawing.Point(20, 20)
        Me.lblSECPrint.Name = "lblSECPrint"
        Me.lblSECPrint.Size = New System.Drawing.Size(0, 0)
        Me.lblSECPrint.TabIndex = 47
        Me.lblSECPrint.Text = "lblSECPrint"
        Me.lblSECPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_PASSWORD", True))
        Me.lblSECPassword.Location = New System.Drawing.Point(20, 20)
        Me.lblSECPassword.Name = "lblSECPassword"
        Me.lblSECPassword.Size = New System.Drawing.Size(0, 0)
        Me.lblSECPassword.TabIndex = 46
        Me.lblSECPassword.Text = "lblSECPassword"
        Me.lblSECLast.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_LAST", True))
        Me.lblSECLast.Location = New System.Drawing.Point(20, 20)
        Me.lblSECLast.Name = "lblSECLast"
        Me.lblSECLast.Size = New System.Drawing.Size(0, 0)
        Me.lblSECLast.TabIndex = 45
        Me.lblSECLast.Text = "lblSECLast"
        Me.lblSECImpoundEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_IMPOUND_EDIT", True))
        Me.lblSECImpoundEdit.Location = New System.Drawing.Point(20, 20)
        Me.lblSECImpoundEdit.Name = "lblSECImpoundEdit"
        Me.lblSECImpoundEdit.Size = New System.Drawing.Size(0, 0)
        Me.lblSECImpoundEdit.TabIndex = 44
        Me.lblSECImpoundEdit.Text = "lblSECImpoundEdit"
        Me.lblSECImpoundDelete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_IMPOUND_DELETE", True))
        Me.lblSECImpoundDelete.Location = New System.Drawing.Point(20, 20)
        Me.lblSECImpoundDelete.Name = "lblSECImpoundDelete"
        Me.lblSECImpoundDelete.Size = New System.Drawing.Size(0, 0)
        Me.lblSECImpoundDelete.TabIndex = 43
        Me.lblSECImpoundDelete.Text = "lblSECImpoundDelete"
        Me.lblSECImpoundAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_IMPOUND_ADD", True))
        Me.lblSECImpoundAdd.Location = New System.Drawing.Point(20, 20)
        Me.lblSECImpoundAdd.Name = "lblSECImpoundAdd"
        Me.lblSECImpoundAdd.Size = New System.Drawing.Size(0, 0)
        Me.lblSECImpoundAdd.TabIndex = 42
        Me.lblSECImpoundAdd.Text = "lblSECImpoundAdd"
        Me.lblSECFirst.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_FIRST", True))
        Me.lblSECFirst.Location = New System.Drawing.Point(20, 20)
        Me.lblSECFirst.Name = "lblSECFirst"
        Me.lblSECFirst.Size = New System.Drawing.Size(0, 0)
        Me.lblSECFirst.TabIndex = 41
        Me.lblSECFirst.Text = "lblSECFirst"
        Me.lblSECFinancial.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_FINANCIAL", True))
        Me.lblSECFinancial.Location = New System.Drawing.Point(20, 20)
        Me.lblSECFinancial.Name = "lblSECFinancial"
        Me.lblSECFinancial.Size = New System.Drawing.Size(0, 0)
        Me.lblSECFinancial.TabIndex = 40
        Me.lblSECFinancial.Text = "lblSECFinancial"
        Me.lblSECDispatchEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_DISPATCH_EDIT", True))
        Me.lblSECDispatchEdit.Location = New System.Drawing.Point(20, 20)
        Me.lblSECDispatchEdit.Name = "lblSECDispatchEdit"
        Me.lblSECDispatchEdit.Size = New System.Drawing.Size(0, 0)
        Me.lblSECDispatchEdit.TabIndex = 39
        Me.lblSECDispatchEdit.Text = "lblSECDispatchEdit"
        Me.lblSECDispatchDelete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_DISPATCH_DELETE", True))
        Me.lblSECDispatchDelete.Location = New System.Drawing.Point(20, 20)
        Me.lblSECDispatchDelete.Name = "lblSECDispatchDelete"
        Me.lblSECDispatchDelete.Size = New System.Drawing.Size(0, 0)
        Me.lblSECDispatchDelete.TabIndex = 38
        Me.lblSECDispatchDelete.Text = "lblSECDispatchDelete"
        Me.lblSECDispatchAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_DISPATCH_ADD", True))
        Me.lblSECDispatchAdd.Location = New System.Drawing.Point(20, 20)
        Me.lblSECDispatchAdd.Name = "lblSECDispatchAdd"
        Me.lblSECDispatchAdd.Size = New System.Drawing.Size(0, 0)
        Me.lblSECDispatchAdd.TabIndex = 37
        Me.lblSECDispatchAdd.Text = "lblSECDispatchAdd"
        Me.lblSECConfigEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_CONFIGURATION_EDIT", True))
        Me.lblSECConfigEdit.Location = New System.Drawing.Point(20, 20)
        Me.lblSECConfigEdit.Name = "lblSECConfigEdit"
        Me.lblSECConfigEdit.Size = New System.Drawing.Size(0, 0)
        Me.lblSECConfigEdit.TabIndex = 36
        Me.lblSECConfigEdit.Text = "lblSECConfigEdit"
        Me.lblSECConfigDelete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_CONFIGURATION_DELETE", True))
        Me.lblSECConfigDelete.Location = New System.Drawing.Point(20, 20)
        Me.lblSECConfigDelete.Name = "lblSECConfigDelete"
        Me.lblSECConfigDelete.Size = New System.Drawing.Size(0, 0)
        Me.lblSECConfigDelete.TabIndex = 35
        Me.lblSECConfigDelete.Text = "lblSECConfigDelete"
        Me.lblSECConfigAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_CONFIGURATION_ADD", True))
        Me.lblSECConfigAdd.Location = New System.Drawing.Point(20, 20)
        Me.lblSECConfigAdd.Name = "lblSECConfigAdd"
        Me.lblSECConfigAdd.Size = New System.Drawing.Size(0, 0)
        Me.lblSECConfigAdd.TabIndex = 34
        Me.lblSECConfigAdd.Text = "lblSECConfigAdd"
        Me.lblSECAlias.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_ALIAS", True))
        Me.lblSECAlias.Location = New System.Drawing.Point(20, 20)
        Me.lblSECAlias.Name = "lblSECAlias"
        Me.lblSECAlias.Size = New System.Drawing.Size(0, 0)
        Me.lblSECAlias.TabIndex = 33
        Me.lblSECAlias.Text = "lblSECAlias"
        Me.MAINlblSecurityStatus.ForeColor = System.Drawing.Color.DarkGreen
        Me.MAINlblSecurityStatus.Location = New System.Drawing.Point(16, 464)
        Me.MAINlblSecurityStatus.Name = "MAINlblSecurityStatus"
        Me.MAINlblSecurityStatus.Size = New System.Drawing.Size(760, 23)
        Me.MAINlblSecurityStatus.TabIndex = 32
        Me.MAINlblNewDispatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblNewDispatch.ForeColor = System.Drawing.Color.Navy
        Me.MAINlblNewDispatch.Location = New System.Drawing.Point(72, 136)
        Me.MAINlblNewDispatch.Name = "MAINlblNewDispatch"
        Me.MAINlblNewDispatch.Size = New System.Drawing.Size(200, 80)
        Me.MAINlblNewDispatch.TabIndex = 31
        Me.MAINlblNewDispatch.Text = "New Dispatch Call"
        Me.MAINbtnTRNQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINbtnTRNQuickFind.ForeColor = System.Drawing.Color.Navy
        Me.MAINbtnTRNQuickFind.Image = CType(resources.GetObject("MAINbtnTRNQuickFind.Image"), System.Drawing.Image)
        Me.MAINbtnTRNQuickFind.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MAINbtnTRNQuickFind.Location = New System.Drawing.Point(608, 224)
        Me.MAINbtnTRNQuickFind.Name = "MAINbtnTRNQuickFind"
        Me.MAINbtnTRNQuickFind.Size = New System.Drawing.Size(96, 24)
        Me.MAINbtnTRNQuickFind.TabIndex = 30
        Me.MAINbtnTRNQuickFind.Text = "QUICK FIND"
        Me.MAINbtnTRNQuickFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MAINbtnTRNQuickFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.MAINtxtTRNQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINtxtTRNQuickFind.Location = New System.Drawing.Point(504, 224)
        Me.MAINtxtTRNQuickFind.Name = "MAINtxtTRNQuickFind"
        Me.MAINtxtTRNQuickFind.Size = New System.Drawing.Size(96, 20)
        Me.MAINtxtTRNQuickFind.TabIndex = 29
        Me.MAINtxtTRNQuickFind.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MAINtxtIMPQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINtxtIMPQuickFind.Location = New System.Drawing.Point(288, 224)
        Me.MAINtxtIMPQuickFind.Name = "MAINtxtIMPQuickFind"
        Me.MAINtxtIMPQuickFind.Size = New System.Drawing.Size(96, 20)
        Me.MAINtxtIMPQuickFind.TabIndex = 27
        Me.MAINtxtIMPQuickFind.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MAINbtnIMPQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINbtnIMPQuickFind.ForeColor = System.Drawing.Color.Navy
        Me.MAINbtnIMPQuickFind.Image = CType(resources.GetObject("MAINbtnIMPQuickFind.Image"), System.Drawing.Image)
        Me.MAINbtnIMPQuickFind.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MAINbtnIMPQuickFind.Location = New System.Drawing.Point(392, 224)
        Me.MAINbtnIMPQuickFind.Name = "MAINbtnIMPQuickFind"
        Me.MAINbtnIMPQuickFind.Size = New System.Drawing.Size(96, 24)
        Me.MAINbtnIMPQuickFind.TabIndex = 28
        Me.MAINbtnIMPQuickFind.Text = "QUICK FIND"
        Me.MAINbtnIMPQuickFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MAINbtnIMPQuickFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.MAINlblOverdueText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MAINlblOverdueText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblOverdueText.LinkColor = System.Drawing.Color.Navy
        Me.MAINlblOverdueText.Location = New System.Drawing.Point(160, 360)
        Me.MAINlblOverdueText.Name = "MAINlblOverdueText"
        Me.MAINlblOverdueText.Size = New System.Drawing.Size(200, 23)
        Me.MAINlblOverdueText.TabIndex = 26
        Me.MAINlblOverdueText.TabStop = True
        Me.MAINlblOverdueText.Text = "Overdue Invoices"
        Me.MAINlblDSPActiveText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MAINlblDSPActiveText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblDSPActiveText.LinkColor = System.Drawing.Color.Navy
        Me.MAINlblDSPActiveText.Location = New System.Drawing.Point(160, 328)
        Me.MAINlblDSPActiveText.Name = "MAINlblDSPActiveText"
        Me.MAINlblDSPActiveText.Size = New System.Drawing.Size(200, 23)
        Me.MAINlblDSPActiveText.TabIndex = 25
        Me.MAINlblDSPActiveText.TabStop = True
        Me.MAINlblDSPActiveText.Text = "Dispatch Calls in Progress"
        Me.MAINlblSTDActiveText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MAINlblSTDActiveText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblSTDActiveText.LinkColor = System.Drawing.Color.Navy
        Me.MAINlblSTDActiveText.Location = New System.Drawing.Point(160, 296)
        Me.MAINlblSTDActiveText.Name = "MAINlblSTDActiveText"
        Me.MAINlblSTDActiveText.Size = New System.Drawing.Size(200, 23)
        Me.MAINlblSTDActiveText.TabIndex = 24
        Me.MAINlblSTDActiveText.TabStop = True
        Me.MAINlblSTDActiveText.Text = "Active Standard Tow Invoices"
        Me.MAINlblAVRDueText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MAINlblAVRDueText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblAVRDueText.LinkColor = System.Drawing.Color.Navy
        Me.MAINlblAVRDueText.Location = New System.Drawing.Point(416, 360)
        Me.MAINlblAVRDueText.Name = "MAINlblAVRDueText"
        Me.MAINlblAVRDueText.Size = New System.Drawing.Size(264, 23)
        Me.MAINlblAVRDueText.TabIndex = 23
        Me.MAINlblAVRDueText.TabStop = True
        Me.MAINlblAVRDueText.Text = "Abandoned Vehicle Reports Due"
        Me.MAINlblAVRDueText.Visible = False
        Me.MAINlblNOCASDueText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MAINlblNOCASDueText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblNOCASDueText.LinkColor = System.Drawing.Color.Navy
        Me.MAINlblNOCASDueText.Location = New System.Drawing.Point(416, 392)
        Me.MAINlblNOCASDueText.Name = "MAINlblNOCASDueText"
        Me.MAINlblNOCASDueText.Size = New System.Drawing.Size(264, 23)
        Me.MAINlblNOCASDueText.TabIndex = 22
        Me.MAINlblNOCASDueText.TabStop = True
        Me.MAINlblNOCASDueText.Text = "Notice of Custody and Sale Reports Due"
        Me.MAINlblNOCASDueText.Visible = False
        Me.MAINlblNOIDueText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MAINlblNOIDueText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblNOIDueText.LinkColor = System.Drawing.Color.Navy
        Me.MAINlblNOIDueText.Location = New System.Drawing.Point(416, 328)
        Me.MAINlblNOIDueText.Name = "MAINlblNOIDueText"
        Me.MAINlblNOIDueText.Size = New System.Drawing.Size(264, 23)
        Me.MAINlblNOIDueText.TabIndex = 21
        Me.MAINlblNOIDueText.TabStop = True
        Me.MAINlblNOIDueText.Text = "Notice of Impound Reports Due"
        Me.MAINlblNOIDueText.Visible = False
        Me.MAINlblInventoryCountText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MAINlblInventoryCountText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblInventoryCountText.LinkColor = System.Drawing.Color.Navy
        Me.MAINlblInventoryCountText.Location = New System.Drawing.Point(416, 296)
        Me.MAINlblInventoryCountText.Name = "MAINlblInventoryCountText"
        Me.MAINlblInventoryCountText.Size = New System.Drawing.Size(200, 23)
        Me.MAINlblInventoryCountText.TabIndex = 20
        Me.MAINlblInventoryCountText.TabStop = True
        Me.MAINlblInventoryCountText.Text = "Vehicles in your Inventory"
        Me.MAINlblVersion.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblVersion.ForeColor = System.Drawing.Color.Navy
        Me.MAINlblVersion.Location = New System.Drawing.Point(680, 352)
        Me.MAINlblVersion.Name = "MAINlblVersion"
        Me.MAINlblVersion.Size = New System.Drawing.Size(96, 119)
        Me.MAINlblVersion.TabIndex = 19
        Me.MAINlblVersion.Text = "TALVETIA"
        Me.MAINlblOverdue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblOverdue.ForeColor = System.Drawing.Color.Maroon
        Me.MAINlblOverdue.Location = New System.Drawing.Point(112, 360)
        Me.MAINlblOverdue.Name = "MAINlblOverdue"
        Me.MAINlblOverdue.Size = New System.Drawing.Size(48, 23)
        Me.MAINlblOverdue.TabIndex = 18
        Me.MAINlblOverdue.Text = "0"
        Me.MAINlblOverdue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MAINlblDSPActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblDSPActive.ForeColor = System.Drawing.Color.Maroon
        Me.MAINlblDSPActive.Location = New System.Drawing.Point(112, 328)
        Me.MAINlblDSPActive.Name = "MAINlblDSPActive"
        Me.MAINlblDSPActive.Size = New System.Drawing.Size(48, 23)
        Me.MAINlblDSPActive.TabIndex = 17
        Me.MAINlblDSPActive.Text = "0"
        Me.MAINlblDSPActive.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MAINlblSTDActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblSTDActive.ForeColor = System.Drawing.Color.Maroon
        Me.MAINlblSTDActive.Location = New System.Drawing.Point(112, 296)
        Me.MAINlblSTDActive.Name = "MAINlblSTDActive"
        Me.MAINlblSTDActive.Size = New System.Drawing.Size(48, 23)
        Me.MAINlblSTDActive.TabIndex = 16
        Me.MAINlblSTDActive.Text = "0"
        Me.MAINlblSTDActive.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MAINlblInventoryCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblInventoryCount.ForeColor = System.Drawing.Color.Maroon
        Me.MAINlblInventoryCount.Location = New System.Drawing.Point(368, 296)
        Me.MAINlblInventoryCount.Name = "MAINlblInventoryCount"
        Me.MAINlblInventoryCount.Size = New System.Drawing.Size(48, 23)
        Me.MAINlblInventoryCount.TabIndex = 15
        Me.MAINlblInventoryCount.Text = "0"
        Me.MAINlblInventoryCount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MAINlblNOCASDue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblNOCASDue.ForeColor = System.Drawing.Color.Maroon
        Me.MAINlblNOCASDue.Location = New System.Drawing.Point(368, 392)
        Me.MAINlblNOCASDue.Name = "MAINlblNOCASDue"
        Me.MAINlblNOCASDue.Size = New System.Drawing.Size(48, 23)
        Me.MAINlblNOCASDue.TabIndex = 10
        Me.MAINlblNOCASDue.Text = "0"
        Me.MAINlblNOCASDue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MAINlblNOCASDue.Visible = False
        Me.MAINlblAVRDue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblAVRDue.ForeColor = System.Drawing.Color.Maroon
        Me.MAINlblAVRDue.Location = New System.Drawing.Point(368, 360)
        Me.MAINlblAVRDue.Name = "MAINlblAVRDue"
        Me.MAINlblAVRDue.Size = New System.Drawing.Size(48, 23)
        Me.MAINlblAVRDue.TabIndex = 9
        Me.MAINlblAVRDue.Text = "0"
        Me.MAINlblAVRDue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MAINlblAVRDue.Visible = False
        Me.MAINlblNOIDue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblNOIDue.ForeColor = System.Drawing.Color.Maroon
        Me.MAINlblNOIDue.Location = New System.Drawing.Point(368, 328)
        Me.MAINlblNOIDue.Name = "MAINlblNOIDue"
        Me.MAINlblNOIDue.Size = New System.Drawing.Size(48, 23)
        Me.MAINlblNOIDue.TabIndex = 8
        Me.MAINlblNOIDue.Text = "0"
        Me.MAINlblNOIDue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MAINlblNOIDue.Visible = False
        Me.MAINlblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblStatus.ForeColor = System.Drawing.Color.DarkGreen
        Me.MAINlblStatus.Location = New System.Drawing.Point(96, 264)
        Me.MAINlblStatus.Name = "MAINlblStatus"
        Me.MAINlblStatus.Size = New System.Drawing.Size(144, 23)
        Me.MAINlblStatus.TabIndex = 4
        Me.MAINlblStatus.Text = "You currently have:"
        Me.MAINlblCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblCompanyName.ForeColor = System.Drawing.Color.Maroon
        Me.MAINlblCompanyName.Location = New System.Drawing.Point(8, 24)
        Me.MAINlblCompanyName.Name = "MAINlblCompanyName"
        Me.MAINlblCompanyName.Size = New System.Drawing.Size(768, 104)
        Me.MAINlblCompanyName.TabIndex = 3
        Me.MAINlblCompanyName.Text = "TALVETIA Tow Administrator"
        Me.MAINlblCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MAINlblCompanyName.UseMnemonic = False
        Me.MAINlblNewTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblNewTransport.ForeColor = System.Drawing.Color.Navy
        Me.MAINlblNewTransport.Location = New System.Drawing.Point(504, 136)
        Me.MAINlblNewTransport.Name = "MAINlblNewTransport"
        Me.MAINlblNewTransport.Size = New System.Drawing.Size(200, 80)
        Me.MAINlblNewTransport.TabIndex = 1
        Me.MAINlblNewTransport.Text = "New Standard Tow Invoice"
        Me.MAINlblNewImpound.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAINlblNewImpound.ForeColor = System.Drawing.Color.Navy
        Me.MAINlblNewImpound.Location = New System.Drawing.Point(288, 136)
        Me.MAINlblNewImpound.Name = "MAINlblNewImpound"
        Me.MAINlblNewImpound.Size = New System.Drawing.Size(200, 80)
        Me.MAINlblNewImpound.TabIndex = 0
        Me.MAINlblNewImpound.Text = "New Impound Invoice"
        Me.TPInventory.Controls.Add(Me.GroupBox3)
        Me.TPInventory.Location = New System.Drawing.Point(4, 22)
        Me.TPInventory.Name = "TPInventory"
        Me.TPInventory.Size = New System.Drawing.Size(1000, 682)
        Me.TPInventory.TabIndex = 1
        Me.TPInventory.Text = "Inventory"
        Me.GroupBox3.Controls.Add(Me.INVlblAgencyFlat)
        Me.GroupBox3.Controls.Add(Me.INVlblYearData)
        Me.GroupBox3.Controls.Add(Me.INVbtnFilter)
        Me.GroupBox3.Controls.Add(Me.INVcboFilterListLot)
        Me.GroupBox3.Controls.Add(Me.INVcboFilterListCo)
        Me.GroupBox3.Controls.Add(Me.INVcboFilterType)
        Me.GroupBox3.Controls.Add(Me.INVchkShowLienStatus)
        Me.GroupBox3.Controls.Add(Me.INVlblVehicleStateData)
        Me.GroupBox3.Controls.Add(Me.INVlblCollectionsData)
        Me.GroupBox3.Controls.Add(Me.INVlblDropRateData)
        Me.GroupBox3.Controls.Add(Me.INVlblDropDistData)
        Me.GroupBox3.Controls.Add(Me.INVlblPickupRateData)
        Me.GroupBox3.Controls.Add(Me.INVlblPickupDistData)
        Me.GroupBox3.Controls.Add(Me.INVlblROData)
        Me.GroupBox3.Controls.Add(Me.INVlblColorData)
        Me.GroupBox3.Controls.Add(Me.INVchkTimeLimitData)
        Me.GroupBox3.Controls.Add(Me.INVlblBaseRateData)
        Me.GroupBox3.Controls.Add(Me.INVlblTaxRateData)
        Me.GroupBox3.Controls.Add(Me.INVlblStorageRateData)
        Me.GroupBox3.Controls.Add(Me.INVlblTotalPaymentsData)
        Me.GroupBox3.Controls.Add(Me.INVlblTotalTaxData)
        Me.GroupBox3.Controls.Add(Me.INVlblTotalChargeData)
        Me.GroupBox3.Controls.Add(Me.INVlblLicenseData)
        Me.GroupBox3.Controls.Add(Me.INVlblHoldData)
        Me.GroupBox3.Controls.Add(Me.INVlblStorageLotData)
        Me.GroupBox3.Controls.Add(Me.INVlblModelData)
        Me.GroupBox3.Controls.Add(Me.INVlblMakeData)
        Me.GroupBox3.Controls.Add(Me.INVlblVINData)
        Me.GroupBox3.Controls.Add(Me.INVlblAuctionData)
        Me.GroupBox3.Controls.Add(Me.INVlblReleaseData)
        Me.GroupBox3.Controls.Add(Me.INVlblImpoundEndData)
        Me.GroupBox3.Controls.Add(Me.INVlblImpoundStartData)
        Me.GroupBox3.Controls.Add(Me.INVlblAVRReturnData)
        Me.GroupBox3.Controls.Add(Me.INVlvwInventory)
        Me.GroupBox3.Controls.Add(Me.INVbtnDetails)
        Me.GroupBox3.Controls.Add(Me.INVtxtQuickFind)
        Me.GroupBox3.Controls.Add(Me.INVbtnQuickFind)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1000, 682)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TALVETIA Tow Administrator"
        Me.INVlblAgencyFlat.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.AGENCY_FLAT", True))
        Me.INVlblAgencyFlat.Location = New System.Drawing.Point(20, 20)
        Me.INVlblAgencyFlat.Name = "INVlblAgencyFlat"
        Me.INVlblAgencyFlat.Size = New System.Drawing.Size(0, 0)
        Me.INVlblAgencyFlat.TabIndex = 171
        Me.INVlblAgencyFlat.Text = "Label1"
        Me.DS_Inventory1.DataSetName = "DS_Inventory"
        Me.DS_Inventory1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Inventory1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.INVlblYearData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.VEHICLE_YEAR", True))
        Me.INVlblYearData.Location = New System.Drawing.Point(20, 20)
        Me.INVlblYearData.Name = "INVlblYearData"
        Me.INVlblYearData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblYearData.TabIndex = 170
        Me.INVlblYearData.Text = "Label1"
        Me.INVbtnFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INVbtnFilter.ForeColor = System.Drawing.Color.Navy
        Me.INVbtnFilter.Image = CType(resources.GetObject("INVbtnFilter.Image"), System.Drawing.Image)
        Me.INVbtnFilter.Location = New System.Drawing.Point(296, 24)
        Me.INVbtnFilter.Name = "INVbtnFilter"
        Me.INVbtnFilter.Size = New System.Drawing.Size(32, 23)
        Me.INVbtnFilter.TabIndex = 169
        Me.INVcboFilterListLot.DataSource = Me.DS_tbl_IMPOUNDS_storage_lot1
        Me.INVcboFilterListLot.DisplayMember = "tbl_IMPOUNDS.IMPOUND_LOT"
        Me.INVcboFilterListLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INVcboFilterListLot.Location = New System.Drawing.Point(232, 24)
        Me.INVcboFilterListLot.Name = "INVcboFilterListLot"
        Me.INVcboFilterListLot.Size = New System.Drawing.Size(64, 24)
        Me.INVcboFilterListLot.TabIndex = 36
        Me.INVcboFilterListLot.Visible = False
        Me.DS_tbl_IMPOUNDS_storage_lot1.DataSetName = "DS_tbl_IMPOUNDS_storage_lot"
        Me.DS_tbl_IMPOUNDS_storage_lot1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_IMPOUNDS_storage_lot1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.INVcboFilterListCo.DataSource = Me.DS_Company_Info1.tbl_COMPANY_INFO
        Me.INVcboFilterListCo.DisplayMember = "COMPANY_NAME"
        Me.INVcboFilterListCo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INVcboFilterListCo.Location = New System.Drawing.Point(104, 24)
        Me.INVcboFilterListCo.Name = "INVcboFilterListCo"
        Me.INVcboFilterListCo.Size = New System.Drawing.Size(192, 24)
        Me.INVcboFilterListCo.TabIndex = 35
        Me.INVcboFilterListCo.Visible = False
        Me.INVcboFilterType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INVcboFilterType.Items.AddRange(New Object() {"No Filter", "Impound Lot", "Company"})
        Me.INVcboFilterType.Location = New System.Drawing.Point(328, 24)
        Me.INVcboFilterType.Name = "INVcboFilterType"
        Me.INVcboFilterType.Size = New System.Drawing.Size(104, 24)
        Me.INVcboFilterType.TabIndex = 34
        Me.INVcboFilterType.Text = "No Filter"
        Me.INVchkShowLienStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INVchkShowLienStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.INVchkShowLienStatus.Location = New System.Drawing.Point(440, 24)
        Me.INVchkShowLienStatus.Name = "INVchkShowLienStatus"
        Me.INVchkShowLienStatus.Size = New System.Drawing.Size(128, 24)
        Me.INVchkShowLienStatus.TabIndex = 33
        Me.INVchkShowLienStatus.Text = "Show Lien Status"
        Me.INVlblVehicleStateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.VEHICLE_LICENSE_STATE", True))
        Me.INVlblVehicleStateData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblVehicleStateData.Name = "INVlblVehicleStateData"
        Me.INVlblVehicleStateData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblVehicleStateData.TabIndex = 32
        Me.INVlblCollectionsData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.COLLECTIONS", True))
        Me.INVlblCollectionsData.Location = New System.Drawing.Point(20, 20)
        Me.INVlblCollectionsData.Name = "INVlblCollectionsData"
        Me.INVlblCollectionsData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblCollectionsData.TabIndex = 31
        Me.INVlblCollectionsData.Text = "INVlblCollectionsData"
        Me.INVlblDropRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.DROP_RATE", True))
        Me.INVlblDropRateData.Location = New System.Drawing.Point(20, 20)
        Me.INVlblDropRateData.Name = "INVlblDropRateData"
        Me.INVlblDropRateData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblDropRateData.TabIndex = 30
        Me.INVlblDropRateData.Text = "INVlblDropRateData"
        Me.INVlblDropDistData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.DROP_DISTANCE", True))
        Me.INVlblDropDistData.Location = New System.Drawing.Point(20, 20)
        Me.INVlblDropDistData.Name = "INVlblDropDistData"
        Me.INVlblDropDistData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblDropDistData.TabIndex = 29
        Me.INVlblDropDistData.Text = "INVlblDropDistData"
        Me.INVlblPickupRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.PICKUP_RATE", True))
        Me.INVlblPickupRateData.Location = New System.Drawing.Point(20, 20)
        Me.INVlblPickupRateData.Name = "INVlblPickupRateData"
        Me.INVlblPickupRateData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblPickupRateData.TabIndex = 28
        Me.INVlblPickupRateData.Text = "INVlblPickupRateData"
        Me.INVlblPickupDistData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.PICKUP_DISTANCE", True))
        Me.INVlblPickupDistData.Location = New System.Drawing.Point(20, 20)
        Me.INVlblPickupDistData.Name = "INVlblPickupDistData"
        Me.INVlblPickupDistData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblPickupDistData.TabIndex = 27
        Me.INVlblPickupDistData.Text = "INVlblPickupDistData"
        Me.INVlblROData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.RO_NAME", True))
        Me.INVlblROData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblROData.Name = "INVlblROData"
        Me.INVlblROData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblROData.TabIndex = 26
        Me.INVlblROData.Text = "INVlblROData"
        Me.INVlblColorData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.VEHICLE_COLOR", True))
        Me.INVlblColorData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblColorData.Name = "INVlblColorData"
        Me.INVlblColorData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblColorData.TabIndex = 25
        Me.INVlblColorData.Text = "INVlblColorData"
        Me.INVchkTimeLimitData.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_Inventory1, "qry_IMPOUND_INFO.NO_STORAGE_LIMIT", True))
        Me.INVchkTimeLimitData.Location = New System.Drawing.Point(200, 20)
        Me.INVchkTimeLimitData.Name = "INVchkTimeLimitData"
        Me.INVchkTimeLimitData.Size = New System.Drawing.Size(0, 0)
        Me.INVchkTimeLimitData.TabIndex = 24
        Me.INVchkTimeLimitData.Text = "CheckBox1"
        Me.INVlblBaseRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.AGENCY_HOURLY_RATE", True))
        Me.INVlblBaseRateData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblBaseRateData.Name = "INVlblBaseRateData"
        Me.INVlblBaseRateData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblBaseRateData.TabIndex = 23
        Me.INVlblTaxRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.TAX_RATE", True))
        Me.INVlblTaxRateData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblTaxRateData.Name = "INVlblTaxRateData"
        Me.INVlblTaxRateData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblTaxRateData.TabIndex = 22
        Me.INVlblStorageRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.AGENCY_DAILY_RATE", True))
        Me.INVlblStorageRateData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblStorageRateData.Name = "INVlblStorageRateData"
        Me.INVlblStorageRateData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblStorageRateData.TabIndex = 21
        Me.INVlblTotalPaymentsData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.PAYMENTS_TOTAL", True))
        Me.INVlblTotalPaymentsData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblTotalPaymentsData.Name = "INVlblTotalPaymentsData"
        Me.INVlblTotalPaymentsData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblTotalPaymentsData.TabIndex = 20
        Me.INVlblTotalTaxData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.TOTAL_TAX", True))
        Me.INVlblTotalTaxData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblTotalTaxData.Name = "INVlblTotalTaxData"
        Me.INVlblTotalTaxData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblTotalTaxData.TabIndex = 19
        Me.INVlblTotalChargeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.TOTAL_CHARGE", True))
        Me.INVlblTotalChargeData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblTotalChargeData.Name = "INVlblTotalChargeData"
        Me.INVlblTotalChargeData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblTotalChargeData.TabIndex = 18
        Me.INVlblLicenseData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.VEHICLE_LICENSE_NUMBER", True))
        Me.INVlblLicenseData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblLicenseData.Name = "INVlblLicenseData"
        Me.INVlblLicenseData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblLicenseData.TabIndex = 17
        Me.INVlblHoldData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.HOLD_TIME", True))
        Me.INVlblHoldData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblHoldData.Name = "INVlblHoldData"
        Me.INVlblHoldData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblHoldData.TabIndex = 16
        Me.INVlblStorageLotData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.STORAGE_LOT", True))
        Me.INVlblStorageLotData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblStorageLotData.Name = "INVlblStorageLotData"
        Me.INVlblStorageLotData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblStorageLotData.TabIndex = 15
        Me.INVlblModelData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.VEHICLE_MODEL", True))
        Me.INVlblModelData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblModelData.Name = "INVlblModelData"
        Me.INVlblModelData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblModelData.TabIndex = 14
        Me.INVlblMakeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.VEHICLE_MAKE", True))
        Me.INVlblMakeData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblMakeData.Name = "INVlblMakeData"
        Me.INVlblMakeData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblMakeData.TabIndex = 13
        Me.INVlblVINData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.VEHICLE_VIN", True))
        Me.INVlblVINData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblVINData.Name = "INVlblVINData"
        Me.INVlblVINData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblVINData.TabIndex = 11
        Me.INVlblAuctionData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.AUCTION_DATE", True))
    End Sub
#End Region

End Class
