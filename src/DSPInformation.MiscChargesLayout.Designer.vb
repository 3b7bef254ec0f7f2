Partial Class DSPInformation
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DSPInformation))
        Me.pnlCharges.Controls.Add(Me.lvwCharges)
        Me.pnlCharges.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlCharges.Location = New System.Drawing.Point(139, 18)
        Me.pnlCharges.Name = "pnlCharges"
        Me.pnlCharges.Size = New System.Drawing.Size(592, 119)
        Me.pnlCharges.TabIndex = 1
        '
        'lvwCharges
        '
        Me.lvwCharges.AllowColumnReorder = True
        Me.lvwCharges.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lvwCharges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwCharges.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwCharges.FullRowSelect = True
        Me.lvwCharges.GridLines = True
        Me.lvwCharges.Location = New System.Drawing.Point(0, 0)
        Me.lvwCharges.MultiSelect = False
        Me.lvwCharges.Name = "lvwCharges"
        Me.lvwCharges.Size = New System.Drawing.Size(592, 119)
        Me.lvwCharges.TabIndex = 30
        Me.lvwCharges.TabStop = False
        Me.lvwCharges.UseCompatibleStateImageBehavior = False
        Me.lvwCharges.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "DESCRIPTION"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "BASE RATE"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 75
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "QTY"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 35
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "TAX RATE"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 65
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "NET CHARGE"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 85
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "TAX"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 75
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "TOTAL"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 75
        '
        'BILgbxMiscCharges
        '
        Me.BILgbxMiscCharges.Controls.Add(Me.BILlblChargeTax)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILlblChargeTaxText)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILlblChargeNet)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILlblChargeNetText)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILbtnChargeDelete)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILbtnChargeEdit)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILbtnChargeAdd)
        Me.BILgbxMiscCharges.Controls.Add(Me.pnlChargeList)
        Me.BILgbxMiscCharges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILgbxMiscCharges.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILgbxMiscCharges.ForeColor = System.Drawing.Color.Navy
        Me.BILgbxMiscCharges.Location = New System.Drawing.Point(0, 0)
        Me.BILgbxMiscCharges.Name = "BILgbxMiscCharges"
        Me.BILgbxMiscCharges.Size = New System.Drawing.Size(734, 140)
        Me.BILgbxMiscCharges.TabIndex = 4
        Me.BILgbxMiscCharges.TabStop = False
        Me.BILgbxMiscCharges.Text = "Misc Charges"
        Me.BILgbxMiscCharges.Visible = False
        '
        'BILlblChargeTax
        '
        Me.BILlblChargeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblChargeTax.ForeColor = System.Drawing.Color.Maroon
        Me.BILlblChargeTax.Location = New System.Drawing.Point(48, 80)
        Me.BILlblChargeTax.Name = "BILlblChargeTax"
        Me.BILlblChargeTax.Size = New System.Drawing.Size(88, 23)
        Me.BILlblChargeTax.TabIndex = 44
        '
        'BILlblChargeTaxText
        '
        Me.BILlblChargeTaxText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblChargeTaxText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblChargeTaxText.Location = New System.Drawing.Point(8, 80)
        Me.BILlblChargeTaxText.Name = "BILlblChargeTaxText"
        Me.BILlblChargeTaxText.Size = New System.Drawing.Size(40, 23)
        Me.BILlblChargeTaxText.TabIndex = 43
        Me.BILlblChargeTaxText.Text = "Tax:"
        Me.BILlblChargeTaxText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BILlblChargeNet
        '
        Me.BILlblChargeNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblChargeNet.ForeColor = System.Drawing.Color.DarkGreen
        Me.BILlblChargeNet.Location = New System.Drawing.Point(48, 56)
        Me.BILlblChargeNet.Name = "BILlblChargeNet"
        Me.BILlblChargeNet.Size = New System.Drawing.Size(88, 23)
        Me.BILlblChargeNet.TabIndex = 42
        '
        'BILlblChargeNetText
        '
        Me.BILlblChargeNetText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblChargeNetText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblChargeNetText.Location = New System.Drawing.Point(8, 56)
        Me.BILlblChargeNetText.Name = "BILlblChargeNetText"
        Me.BILlblChargeNetText.Size = New System.Drawing.Size(40, 23)
        Me.BILlblChargeNetText.TabIndex = 41
        Me.BILlblChargeNetText.Text = "Total:"
        Me.BILlblChargeNetText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BILbtnChargeDelete
        '
        Me.BILbtnChargeDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnChargeDelete.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnChargeDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BILbtnChargeDelete.Location = New System.Drawing.Point(32, 112)
        Me.BILbtnChargeDelete.Name = "BILbtnChargeDelete"
        Me.BILbtnChargeDelete.Size = New System.Drawing.Size(75, 23)
        Me.BILbtnChargeDelete.TabIndex = 18
        Me.BILbtnChargeDelete.Text = "        Delete"
        Me.BILbtnChargeDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILbtnChargeEdit
        '
        Me.BILbtnChargeEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnChargeEdit.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnChargeEdit.Location = New System.Drawing.Point(72, 24)
        Me.BILbtnChargeEdit.Name = "BILbtnChargeEdit"
        Me.BILbtnChargeEdit.Size = New System.Drawing.Size(64, 23)
        Me.BILbtnChargeEdit.TabIndex = 17
        Me.BILbtnChargeEdit.Text = "Edit"
        '
        'BILbtnChargeAdd
        '
        Me.BILbtnChargeAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnChargeAdd.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnChargeAdd.Location = New System.Drawing.Point(8, 24)
        Me.BILbtnChargeAdd.Name = "BILbtnChargeAdd"
        Me.BILbtnChargeAdd.Size = New System.Drawing.Size(64, 23)
        Me.BILbtnChargeAdd.TabIndex = 16
        Me.BILbtnChargeAdd.Text = "Add"
        '
        'pnlChargeList
        '
        Me.pnlChargeList.Controls.Add(Me.BILlvwCharges)
        Me.pnlChargeList.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlChargeList.Location = New System.Drawing.Point(139, 18)
        Me.pnlChargeList.Name = "pnlChargeList"
        Me.pnlChargeList.Size = New System.Drawing.Size(592, 119)
        Me.pnlChargeList.TabIndex = 1
        '
        'BILlvwCharges
        '
        Me.BILlvwCharges.AllowColumnReorder = True
        Me.BILlvwCharges.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.BILlvwCharge_ID, Me.BILlvwCharge_DESCRIPTION, Me.BILlvwCharge_BASERATE, Me.BILlvwCharge_QUANTITY, Me.BILlvwCharge_TAXRATE, Me.BILlvwCharge_NETCHARGE, Me.BILlvwCharge_TAXCHARGED, Me.BILlvwCharge_TOTAL})
        Me.BILlvwCharges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILlvwCharges.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlvwCharges.FullRowSelect = True
        Me.BILlvwCharges.GridLines = True
        Me.BILlvwCharges.Location = New System.Drawing.Point(0, 0)
        Me.BILlvwCharges.MultiSelect = False
        Me.BILlvwCharges.Name = "BILlvwCharges"
        Me.BILlvwCharges.Size = New System.Drawing.Size(592, 119)
        Me.BILlvwCharges.TabIndex = 30
        Me.BILlvwCharges.UseCompatibleStateImageBehavior = False
        Me.BILlvwCharges.View = System.Windows.Forms.View.Details
        '
        'BILlvwCharge_ID
        '
        Me.BILlvwCharge_ID.Text = "ID"
        Me.BILlvwCharge_ID.Width = 0
        '
        'BILlvwCharge_DESCRIPTION
        '
        Me.BILlvwCharge_DESCRIPTION.Text = "DESCRIPTION"
        Me.BILlvwCharge_DESCRIPTION.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_DESCRIPTION.Width = 150
        '
        'BILlvwCharge_BASERATE
        '
        Me.BILlvwCharge_BASERATE.Text = "BASE RATE"
        Me.BILlvwCharge_BASERATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_BASERATE.Width = 75
        '
        'BILlvwCharge_QUANTITY
        '
        Me.BILlvwCharge_QUANTITY.Text = "QTY"
        Me.BILlvwCharge_QUANTITY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_QUANTITY.Width = 35
        '
        'BILlvwCharge_TAXRATE
        '
        Me.BILlvwCharge_TAXRATE.Text = "TAX RATE"
        Me.BILlvwCharge_TAXRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_TAXRATE.Width = 65
        '
        'BILlvwCharge_NETCHARGE
        '
        Me.BILlvwCharge_NETCHARGE.Text = "NET CHARGE"
        Me.BILlvwCharge_NETCHARGE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_NETCHARGE.Width = 85
        '
        'BILlvwCharge_TAXCHARGED
        '
        Me.BILlvwCharge_TAXCHARGED.Text = "TAX"
        Me.BILlvwCharge_TAXCHARGED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_TAXCHARGED.Width = 75
        '
        'BILlvwCharge_TOTAL
        '
        Me.BILlvwCharge_TOTAL.Text = "TOTAL"
        Me.BILlvwCharge_TOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_TOTAL.Width = 75
        '
        'MSCpnlBase1
        '
        Me.MSCpnlBase1.Controls.Add(Me.MSCsplCommentsFiles)
        Me.MSCpnlBase1.Controls.Add(Me.MSCpnlComments)
        Me.MSCpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MSCpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.MSCpnlBase1.Name = "MSCpnlBase1"
        Me.MSCpnlBase1.Size = New System.Drawing.Size(734, 128)
        Me.MSCpnlBase1.TabIndex = 1
        '
        'MSCsplCommentsFiles
        '
        Me.MSCsplCommentsFiles.Location = New System.Drawing.Point(360, 0)
        Me.MSCsplCommentsFiles.Name = "MSCsplCommentsFiles"
        Me.MSCsplCommentsFiles.Size = New System.Drawing.Size(3, 128)
        Me.MSCsplCommentsFiles.TabIndex = 1
        Me.MSCsplCommentsFiles.TabStop = False
        '
        'MSCpnlComments
        '
        Me.MSCpnlComments.Controls.Add(Me.MSClblCount)
        Me.MSCpnlComments.Controls.Add(Me.MSClblCharCount)
        Me.MSCpnlComments.Dock = System.Windows.Forms.DockStyle.Left
        Me.MSCpnlComments.Location = New System.Drawing.Point(0, 0)
        Me.MSCpnlComments.Name = "MSCpnlComments"
        Me.MSCpnlComments.Size = New System.Drawing.Size(360, 128)
        Me.MSCpnlComments.TabIndex = 1
        Me.MSCpnlComments.Visible = False
        '
        'MSClblCount
        '
        Me.MSClblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCount.Location = New System.Drawing.Point(304, 96)
        Me.MSClblCount.Name = "MSClblCount"
        Me.MSClblCount.Size = New System.Drawing.Size(48, 16)
        Me.MSClblCount.TabIndex = 6
        Me.MSClblCount.Text = "lblCount"
        '
        'MSClblCharCount
        '
        Me.MSClblCharCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCharCount.Location = New System.Drawing.Point(192, 96)
        Me.MSClblCharCount.Name = "MSClblCharCount"
        Me.MSClblCharCount.Size = New System.Drawing.Size(112, 16)
        Me.MSClblCharCount.TabIndex = 5
        Me.MSClblCharCount.Text = "Character Count:  "
        Me.MSClblCharCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DSPpnlBase2
        '
        Me.DSPpnlBase2.Controls.Add(Me.TOWlblCoMileageRate)
        Me.DSPpnlBase2.Controls.Add(Me.TOWlblCoBaseRate)
        Me.DSPpnlBase2.Controls.Add(Me.lblInvoiceNumber)
        Me.DSPpnlBase2.Controls.Add(Me.lblCompanyState)
        Me.DSPpnlBase2.Controls.Add(Me.lblCompanyName)
        Me.DSPpnlBase2.Controls.Add(Me.lblTaxRateData)
        Me.DSPpnlBase2.Controls.Add(Me.lblCompanyNameData)
        Me.DSPpnlBase2.Controls.Add(Me.cboCompany)
        Me.DSPpnlBase2.Controls.Add(Me.btnCancel)
        Me.DSPpnlBase2.Controls.Add(Me.btnApply)
        Me.DSPpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSPpnlBase2.Location = New System.Drawing.Point(0, 528)
        Me.DSPpnlBase2.Name = "DSPpnlBase2"
        Me.DSPpnlBase2.Size = New System.Drawing.Size(742, 37)
        Me.DSPpnlBase2.TabIndex = 3
        '
        'TOWlblCoMileageRate
        '
        Me.TOWlblCoMileageRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.EXTRA_MILES_RATE", True))
        Me.TOWlblCoMileageRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblCoMileageRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblCoMileageRate.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCoMileageRate.Name = "TOWlblCoMileageRate"
        Me.TOWlblCoMileageRate.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCoMileageRate.TabIndex = 15
        Me.TOWlblCoMileageRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblCoBaseRate
        '
        Me.TOWlblCoBaseRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.BASE_RATE", True))
        Me.TOWlblCoBaseRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblCoBaseRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblCoBaseRate.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCoBaseRate.Name = "TOWlblCoBaseRate"
        Me.TOWlblCoBaseRate.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCoBaseRate.TabIndex = 14
        Me.TOWlblCoBaseRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInvoiceNumber
        '
        Me.lblInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceNumber.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(16, 10)
        Me.lblInvoiceNumber.Name = "lblInvoiceNumber"
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(288, 16)
        Me.lblInvoiceNumber.TabIndex = 13
        '
        'lblCompanyState
        '
        Me.lblCompanyState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO.COMPANY_STATE", True))
        Me.lblCompanyState.Location = New System.Drawing.Point(20, 20)
        Me.lblCompanyState.Name = "lblCompanyState"
        Me.lblCompanyState.Size = New System.Drawing.Size(0, 0)
        Me.lblCompanyState.TabIndex = 12
        '
        'DS_tbl_COMPANY_INFO1
        '
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMPANY_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblCompanyName
        '
        Me.lblCompanyName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.COMPANY_NAME", True))
        Me.lblCompanyName.Location = New System.Drawing.Point(20, 20)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(0, 0)
        Me.lblCompanyName.TabIndex = 9
        '
        'lblTaxRateData
        '
        Me.lblTaxRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO.TAX_RATE", True))
        Me.lblTaxRateData.Location = New System.Drawing.Point(20, 20)
        Me.lblTaxRateData.Name = "lblTaxRateData"
        Me.lblTaxRateData.Size = New System.Drawing.Size(0, 0)
        Me.lblTaxRateData.TabIndex = 11
        '
        'lblCompanyNameData
        '
        Me.lblCompanyNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO.COMPANY_NAME", True))
        Me.lblCompanyNameData.Location = New System.Drawing.Point(20, 20)
        Me.lblCompanyNameData.Name = "lblCompanyNameData"
        Me.lblCompanyNameData.Size = New System.Drawing.Size(0, 0)
        Me.lblCompanyNameData.TabIndex = 10
        '
        'cboCompany
        '
        Me.cboCompany.DataSource = Me.DS_tbl_COMPANY_INFO1
        Me.cboCompany.DisplayMember = "tbl_COMPANY_INFO.COMPANY_NAME"
        Me.cboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompany.Location = New System.Drawing.Point(312, 6)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(256, 24)
        Me.cboCompany.TabIndex = 10
        '
        'btnCancel
        '
        Me.btnCancel.ForeColor = System.Drawing.Color.Navy
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(576, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = " Close"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnApply
        '
        Me.btnApply.ForeColor = System.Drawing.Color.Navy
        Me.btnApply.Image = CType(resources.GetObject("btnApply.Image"), System.Drawing.Image)
        Me.btnApply.Location = New System.Drawing.Point(656, 6)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 26)
        Me.btnApply.TabIndex = 8
        Me.btnApply.Text = "Apply"
        Me.btnApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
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
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.[Date], 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "DROP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "DROP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "ESTIMATED_TRANSIT_TIME", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "EXTRA_MILES", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "EXTRA_MILES_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "PICKUP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PICKUP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_CURRENT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_NEW", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TOTAL_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_END", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_START", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DISPATCH_LAST_UPDATED", System.Data.OleDb.OleDbType.[Date], 0, "DISPATCH_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("TDCOM_CALL_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_CALL_ID"), New System.Data.OleDb.OleDbParameter("TDCOM_LOGISTICS_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_LOGISTICS_ID")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.[Date], 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "DROP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "DROP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "ESTIMATED_TRANSIT_TIME", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "EXTRA_MILES", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "EXTRA_MILES_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "PICKUP_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PICKUP_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.[Date], 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_CURRENT", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "QUEUE_ORDER_NEW", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TOTAL_DISTANCE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_END", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "ODOMETER_START", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("DISPATCH_LAST_UPDATED", System.Data.OleDb.OleDbType.[Date], 0, "DISPATCH_LAST_UPDATED"), New System.Data.OleDb.OleDbParameter("TDCOM_CALL_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_CALL_ID"), New System.Data.OleDb.OleDbParameter("TDCOM_LOGISTICS_ID", System.Data.OleDb.OleDbType.[Integer], 0, "TDCOM_LOGISTICS_ID"), New System.Data.OleDb.OleDbParameter("Original_CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CALL_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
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
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID")})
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
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_tbl_COMPANY_INFO.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbSelectCommand4
    End Sub

End Class
