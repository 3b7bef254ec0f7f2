Partial Class IMPInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IMPInformation))
        Me.BILlblPaymentNetText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblPaymentNetText.Location = New System.Drawing.Point(8, 56)
        Me.BILlblPaymentNetText.Name = "BILlblPaymentNetText"
        Me.BILlblPaymentNetText.Size = New System.Drawing.Size(40, 23)
        Me.BILlblPaymentNetText.TabIndex = 48
        Me.BILlblPaymentNetText.Text = "Total:"
        Me.BILlblPaymentNetText.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.BILbtnPaymentDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnPaymentDelete.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnPaymentDelete.Image = CType(resources.GetObject("BILbtnPaymentDelete.Image"), System.Drawing.Image)
        Me.BILbtnPaymentDelete.Location = New System.Drawing.Point(32, 112)
        Me.BILbtnPaymentDelete.Name = "BILbtnPaymentDelete"
        Me.BILbtnPaymentDelete.Size = New System.Drawing.Size(75, 26)
        Me.BILbtnPaymentDelete.TabIndex = 22
        Me.BILbtnPaymentDelete.Text = "Delete"
        Me.BILbtnPaymentDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BILbtnPaymentDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BILbtnPaymentEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnPaymentEdit.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnPaymentEdit.Location = New System.Drawing.Point(72, 23)
        Me.BILbtnPaymentEdit.Name = "BILbtnPaymentEdit"
        Me.BILbtnPaymentEdit.Size = New System.Drawing.Size(64, 26)
        Me.BILbtnPaymentEdit.TabIndex = 21
        Me.BILbtnPaymentEdit.Text = "Edit"
        Me.BILbtnPaymentAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnPaymentAdd.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnPaymentAdd.Location = New System.Drawing.Point(8, 23)
        Me.BILbtnPaymentAdd.Name = "BILbtnPaymentAdd"
        Me.BILbtnPaymentAdd.Size = New System.Drawing.Size(64, 26)
        Me.BILbtnPaymentAdd.TabIndex = 20
        Me.BILbtnPaymentAdd.Text = "Add"
        Me.BILpnlPaymentList.Controls.Add(Me.BILtxtCollectionsAmount)
        Me.BILpnlPaymentList.Controls.Add(Me.BILbtnCollectionsAmount)
        Me.BILpnlPaymentList.Controls.Add(Me.BILlblDataCollectionsDate)
        Me.BILpnlPaymentList.Controls.Add(Me.BILdtpCollectionsDate)
        Me.BILpnlPaymentList.Controls.Add(Me.BILbtnCollectionsDate)
        Me.BILpnlPaymentList.Controls.Add(Me.BILlblCollectionsDate)
        Me.BILpnlPaymentList.Controls.Add(Me.BILchkCollections)
        Me.BILpnlPaymentList.Controls.Add(Me.BILlvwPayments)
        Me.BILpnlPaymentList.Dock = System.Windows.Forms.DockStyle.Right
        Me.BILpnlPaymentList.Location = New System.Drawing.Point(139, 18)
        Me.BILpnlPaymentList.Name = "BILpnlPaymentList"
        Me.BILpnlPaymentList.Size = New System.Drawing.Size(592, 149)
        Me.BILpnlPaymentList.TabIndex = 0
        Me.BILtxtCollectionsAmount.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_COLLECTION_AMOUNT", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtCollectionsAmount.Enabled = False
        Me.BILtxtCollectionsAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtCollectionsAmount.Location = New System.Drawing.Point(372, 92)
        Me.BILtxtCollectionsAmount.Name = "BILtxtCollectionsAmount"
        Me.BILtxtCollectionsAmount.Size = New System.Drawing.Size(88, 22)
        Me.BILtxtCollectionsAmount.TabIndex = 43
        Me.BILtxtCollectionsAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILbtnCollectionsAmount.Enabled = False
        Me.BILbtnCollectionsAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnCollectionsAmount.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnCollectionsAmount.Location = New System.Drawing.Point(466, 90)
        Me.BILbtnCollectionsAmount.Name = "BILbtnCollectionsAmount"
        Me.BILbtnCollectionsAmount.Size = New System.Drawing.Size(126, 26)
        Me.BILbtnCollectionsAmount.TabIndex = 29
        Me.BILbtnCollectionsAmount.Text = "Set Amount Submitted"
        Me.BILlblDataCollectionsDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_COLLECTION_DATE", True))
        Me.BILlblDataCollectionsDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblDataCollectionsDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblDataCollectionsDate.Location = New System.Drawing.Point(20, 20)
        Me.BILlblDataCollectionsDate.Name = "BILlblDataCollectionsDate"
        Me.BILlblDataCollectionsDate.Size = New System.Drawing.Size(0, 0)
        Me.BILlblDataCollectionsDate.TabIndex = 28
        Me.BILdtpCollectionsDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILdtpCollectionsDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.BILdtpCollectionsDate.Location = New System.Drawing.Point(372, 120)
        Me.BILdtpCollectionsDate.Name = "BILdtpCollectionsDate"
        Me.BILdtpCollectionsDate.Size = New System.Drawing.Size(88, 20)
        Me.BILdtpCollectionsDate.TabIndex = 27
        Me.BILdtpCollectionsDate.Visible = False
        Me.BILbtnCollectionsDate.Enabled = False
        Me.BILbtnCollectionsDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnCollectionsDate.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnCollectionsDate.Location = New System.Drawing.Point(466, 116)
        Me.BILbtnCollectionsDate.Name = "BILbtnCollectionsDate"
        Me.BILbtnCollectionsDate.Size = New System.Drawing.Size(126, 26)
        Me.BILbtnCollectionsDate.TabIndex = 26
        Me.BILbtnCollectionsDate.Text = "Save Collections Date"
        Me.BILlblCollectionsDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblCollectionsDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblCollectionsDate.Location = New System.Drawing.Point(0, 119)
        Me.BILlblCollectionsDate.Name = "BILlblCollectionsDate"
        Me.BILlblCollectionsDate.Size = New System.Drawing.Size(312, 23)
        Me.BILlblCollectionsDate.TabIndex = 25
        Me.BILlblCollectionsDate.Text = "Date Sent to Collections"
        Me.BILchkCollections.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_COLLECTION_READY", True))
        Me.BILchkCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILchkCollections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILchkCollections.Location = New System.Drawing.Point(3, 92)
        Me.BILchkCollections.Name = "BILchkCollections"
        Me.BILchkCollections.Size = New System.Drawing.Size(144, 24)
        Me.BILchkCollections.TabIndex = 24
        Me.BILchkCollections.Text = "Send to Collections"
        Me.BILlvwPayments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PaymentID, Me.PaymentDate, Me.PaymentBaseAmount, Me.PaymentTaxPaid, Me.PaymentMethod, Me.PayeeName})
        Me.BILlvwPayments.Dock = System.Windows.Forms.DockStyle.Top
        Me.BILlvwPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlvwPayments.FullRowSelect = True
        Me.BILlvwPayments.GridLines = True
        Me.BILlvwPayments.HideSelection = False
        Me.BILlvwPayments.Location = New System.Drawing.Point(0, 0)
        Me.BILlvwPayments.MultiSelect = False
        Me.BILlvwPayments.Name = "BILlvwPayments"
        Me.BILlvwPayments.Size = New System.Drawing.Size(592, 86)
        Me.BILlvwPayments.TabIndex = 23
        Me.BILlvwPayments.UseCompatibleStateImageBehavior = False
        Me.BILlvwPayments.View = System.Windows.Forms.View.Details
        Me.PaymentID.Text = "ID"
        Me.PaymentID.Width = 0
        Me.PaymentDate.Text = "PAYMENT DATE"
        Me.PaymentDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PaymentDate.Width = 140
        Me.PaymentBaseAmount.Text = "BASE PAYMENT"
        Me.PaymentBaseAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PaymentBaseAmount.Width = 96
        Me.PaymentTaxPaid.Text = "TAX PAID"
        Me.PaymentTaxPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PaymentTaxPaid.Width = 63
        Me.PaymentMethod.Text = "PAYMENT METHOD"
        Me.PaymentMethod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PaymentMethod.Width = 115
        Me.PayeeName.Text = "PAYEE NAME"
        Me.PayeeName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PayeeName.Width = 146
        Me.BILpnlMiscCharges.Controls.Add(Me.BILgbxMiscCharges)
        Me.BILpnlMiscCharges.Dock = System.Windows.Forms.DockStyle.Top
        Me.BILpnlMiscCharges.Location = New System.Drawing.Point(0, 128)
        Me.BILpnlMiscCharges.Name = "BILpnlMiscCharges"
        Me.BILpnlMiscCharges.Size = New System.Drawing.Size(734, 140)
        Me.BILpnlMiscCharges.TabIndex = 2
        Me.BILgbxMiscCharges.Controls.Add(Me.BILlblChargeTax)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILlblChargeTaxText)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILlblChargeNet)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILlblChargeNetText)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILbtnChargeDelete)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILbtnChargeEdit)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILbtnChargeAdd)
        Me.BILgbxMiscCharges.Controls.Add(Me.BILpnlChargeList)
        Me.BILgbxMiscCharges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILgbxMiscCharges.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BILgbxMiscCharges.ForeColor = System.Drawing.Color.Navy
        Me.BILgbxMiscCharges.Location = New System.Drawing.Point(0, 0)
        Me.BILgbxMiscCharges.Name = "BILgbxMiscCharges"
        Me.BILgbxMiscCharges.Size = New System.Drawing.Size(734, 140)
        Me.BILgbxMiscCharges.TabIndex = 4
        Me.BILgbxMiscCharges.TabStop = False
        Me.BILgbxMiscCharges.Text = "Misc Charges"
        Me.BILlblChargeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblChargeTax.ForeColor = System.Drawing.Color.Maroon
        Me.BILlblChargeTax.Location = New System.Drawing.Point(48, 80)
        Me.BILlblChargeTax.Name = "BILlblChargeTax"
        Me.BILlblChargeTax.Size = New System.Drawing.Size(88, 23)
        Me.BILlblChargeTax.TabIndex = 44
        Me.BILlblChargeTaxText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblChargeTaxText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblChargeTaxText.Location = New System.Drawing.Point(8, 80)
        Me.BILlblChargeTaxText.Name = "BILlblChargeTaxText"
        Me.BILlblChargeTaxText.Size = New System.Drawing.Size(40, 23)
        Me.BILlblChargeTaxText.TabIndex = 43
        Me.BILlblChargeTaxText.Text = "Tax:"
        Me.BILlblChargeTaxText.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.BILlblChargeNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblChargeNet.ForeColor = System.Drawing.Color.DarkGreen
        Me.BILlblChargeNet.Location = New System.Drawing.Point(48, 56)
        Me.BILlblChargeNet.Name = "BILlblChargeNet"
        Me.BILlblChargeNet.Size = New System.Drawing.Size(88, 23)
        Me.BILlblChargeNet.TabIndex = 42
        Me.BILlblChargeNetText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblChargeNetText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblChargeNetText.Location = New System.Drawing.Point(8, 56)
        Me.BILlblChargeNetText.Name = "BILlblChargeNetText"
        Me.BILlblChargeNetText.Size = New System.Drawing.Size(40, 23)
        Me.BILlblChargeNetText.TabIndex = 41
        Me.BILlblChargeNetText.Text = "Total:"
        Me.BILlblChargeNetText.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.BILbtnChargeDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnChargeDelete.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnChargeDelete.Image = CType(resources.GetObject("BILbtnChargeDelete.Image"), System.Drawing.Image)
        Me.BILbtnChargeDelete.Location = New System.Drawing.Point(32, 110)
        Me.BILbtnChargeDelete.Name = "BILbtnChargeDelete"
        Me.BILbtnChargeDelete.Size = New System.Drawing.Size(75, 26)
        Me.BILbtnChargeDelete.TabIndex = 18
        Me.BILbtnChargeDelete.Text = "Delete"
        Me.BILbtnChargeDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BILbtnChargeDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BILbtnChargeEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnChargeEdit.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnChargeEdit.Location = New System.Drawing.Point(72, 23)
        Me.BILbtnChargeEdit.Name = "BILbtnChargeEdit"
        Me.BILbtnChargeEdit.Size = New System.Drawing.Size(64, 26)
        Me.BILbtnChargeEdit.TabIndex = 17
        Me.BILbtnChargeEdit.Text = "Edit"
        Me.BILbtnChargeAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnChargeAdd.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnChargeAdd.Location = New System.Drawing.Point(8, 23)
        Me.BILbtnChargeAdd.Name = "BILbtnChargeAdd"
        Me.BILbtnChargeAdd.Size = New System.Drawing.Size(64, 26)
        Me.BILbtnChargeAdd.TabIndex = 16
        Me.BILbtnChargeAdd.Text = "Add"
        Me.BILpnlChargeList.Controls.Add(Me.BILlvwCharges)
        Me.BILpnlChargeList.Dock = System.Windows.Forms.DockStyle.Right
        Me.BILpnlChargeList.Location = New System.Drawing.Point(139, 18)
        Me.BILpnlChargeList.Name = "BILpnlChargeList"
        Me.BILpnlChargeList.Size = New System.Drawing.Size(592, 119)
        Me.BILpnlChargeList.TabIndex = 0
        Me.BILlvwCharges.AllowColumnReorder = True
        Me.BILlvwCharges.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.BILlvwCharge_ID, Me.BILlvwCharge_DESCRIPTION, Me.BILlvwCharge_BASERATE, Me.BILlvwCharge_QUANTITY, Me.BILlvwCharge_TAXRATE, Me.BILlvwCharge_NETCHARGE, Me.BILlvwCharge_TAXCHARGED, Me.BILlvwCharge_TOTAL})
        Me.BILlvwCharges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILlvwCharges.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlvwCharges.FullRowSelect = True
        Me.BILlvwCharges.GridLines = True
        Me.BILlvwCharges.HideSelection = False
        Me.BILlvwCharges.Location = New System.Drawing.Point(0, 0)
        Me.BILlvwCharges.MultiSelect = False
        Me.BILlvwCharges.Name = "BILlvwCharges"
        Me.BILlvwCharges.Size = New System.Drawing.Size(592, 119)
        Me.BILlvwCharges.TabIndex = 19
        Me.BILlvwCharges.UseCompatibleStateImageBehavior = False
        Me.BILlvwCharges.View = System.Windows.Forms.View.Details
        Me.BILlvwCharge_ID.Text = "ID"
        Me.BILlvwCharge_ID.Width = 0
        Me.BILlvwCharge_DESCRIPTION.Text = "DESCRIPTION"
        Me.BILlvwCharge_DESCRIPTION.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_DESCRIPTION.Width = 150
        Me.BILlvwCharge_BASERATE.Text = "BASE RATE"
        Me.BILlvwCharge_BASERATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_BASERATE.Width = 75
        Me.BILlvwCharge_QUANTITY.Text = "QTY"
        Me.BILlvwCharge_QUANTITY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_QUANTITY.Width = 35
        Me.BILlvwCharge_TAXRATE.Text = "TAX RATE"
        Me.BILlvwCharge_TAXRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_TAXRATE.Width = 65
        Me.BILlvwCharge_NETCHARGE.Text = "NET CHARGE"
        Me.BILlvwCharge_NETCHARGE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_NETCHARGE.Width = 85
        Me.BILlvwCharge_TAXCHARGED.Text = "TAX"
        Me.BILlvwCharge_TAXCHARGED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_TAXCHARGED.Width = 75
        Me.BILlvwCharge_TOTAL.Text = "TOTAL"
        Me.BILlvwCharge_TOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlvwCharge_TOTAL.Width = 75
        Me.BILpnlNameBase.Controls.Add(Me.BILpnlBase)
        Me.BILpnlNameBase.Controls.Add(Me.BILpnlBillingName)
        Me.BILpnlNameBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.BILpnlNameBase.Location = New System.Drawing.Point(0, 0)
        Me.BILpnlNameBase.Name = "BILpnlNameBase"
        Me.BILpnlNameBase.Size = New System.Drawing.Size(734, 128)
        Me.BILpnlNameBase.TabIndex = 0
        Me.BILpnlBase.Controls.Add(Me.BILpnlBaseRate)
        Me.BILpnlBase.Controls.Add(Me.BILpnlMileage)
        Me.BILpnlBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILpnlBase.Location = New System.Drawing.Point(240, 0)
        Me.BILpnlBase.Name = "BILpnlBase"
        Me.BILpnlBase.Size = New System.Drawing.Size(494, 128)
        Me.BILpnlBase.TabIndex = 2
        Me.BILpnlBaseRate.Controls.Add(Me.BILgbxBase)
        Me.BILpnlBaseRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILpnlBaseRate.Location = New System.Drawing.Point(240, 0)
        Me.BILpnlBaseRate.Name = "BILpnlBaseRate"
        Me.BILpnlBaseRate.Size = New System.Drawing.Size(254, 128)
        Me.BILpnlBaseRate.TabIndex = 2
        Me.BILgbxBase.Controls.Add(Me.TOWtxtTaxRate)
        Me.BILgbxBase.Controls.Add(Me.TOWlblTaxRateText)
        Me.BILgbxBase.Controls.Add(Me.BILlblDailyRate)
        Me.BILgbxBase.Controls.Add(Me.BILlblHourlyRate)
        Me.BILgbxBase.Controls.Add(Me.BILtxtDailyRate)
        Me.BILgbxBase.Controls.Add(Me.BILtxtHourlyRate)
        Me.BILgbxBase.Controls.Add(Me.BILlblCollections)
        Me.BILgbxBase.Controls.Add(Me.BILtxtCollections)
        Me.BILgbxBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILgbxBase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BILgbxBase.ForeColor = System.Drawing.Color.Navy
        Me.BILgbxBase.Location = New System.Drawing.Point(0, 0)
        Me.BILgbxBase.Name = "BILgbxBase"
        Me.BILgbxBase.Size = New System.Drawing.Size(254, 128)
        Me.BILgbxBase.TabIndex = 2
        Me.BILgbxBase.TabStop = False
        Me.BILgbxBase.Text = "Base Charges"
        Me.TOWtxtTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.TAX_RATE", True))
        Me.TOWtxtTaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtTaxRate.Location = New System.Drawing.Point(144, 72)
        Me.TOWtxtTaxRate.Name = "TOWtxtTaxRate"
        Me.TOWtxtTaxRate.Size = New System.Drawing.Size(48, 22)
        Me.TOWtxtTaxRate.TabIndex = 15
        Me.TOWtxtTaxRate.Text = "0"
        Me.TOWtxtTaxRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TOWlblTaxRateText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblTaxRateText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblTaxRateText.Location = New System.Drawing.Point(48, 72)
        Me.TOWlblTaxRateText.Name = "TOWlblTaxRateText"
        Me.TOWlblTaxRateText.Size = New System.Drawing.Size(96, 24)
        Me.TOWlblTaxRateText.TabIndex = 60
        Me.TOWlblTaxRateText.Text = "Tax Rate (%)"
        Me.TOWlblTaxRateText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BILlblDailyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblDailyRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblDailyRate.Location = New System.Drawing.Point(8, 49)
        Me.BILlblDailyRate.Name = "BILlblDailyRate"
        Me.BILlblDailyRate.Size = New System.Drawing.Size(136, 20)
        Me.BILlblDailyRate.TabIndex = 6
        Me.BILlblDailyRate.Text = "Daily Storage Rate"
        Me.BILlblDailyRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BILlblHourlyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblHourlyRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblHourlyRate.Location = New System.Drawing.Point(8, 24)
        Me.BILlblHourlyRate.Name = "BILlblHourlyRate"
        Me.BILlblHourlyRate.Size = New System.Drawing.Size(136, 23)
        Me.BILlblHourlyRate.TabIndex = 5
        Me.BILlblHourlyRate.Text = "Base Towing Charge"
        Me.BILlblHourlyRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BILtxtDailyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AGENCY_DAILY_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtDailyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtDailyRate.Location = New System.Drawing.Point(144, 48)
        Me.BILtxtDailyRate.Name = "BILtxtDailyRate"
        Me.BILtxtDailyRate.Size = New System.Drawing.Size(96, 22)
        Me.BILtxtDailyRate.TabIndex = 14
        Me.BILtxtDailyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILtxtHourlyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AGENCY_HOURLY_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtHourlyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtHourlyRate.Location = New System.Drawing.Point(144, 24)
        Me.BILtxtHourlyRate.Name = "BILtxtHourlyRate"
        Me.BILtxtHourlyRate.Size = New System.Drawing.Size(96, 22)
        Me.BILtxtHourlyRate.TabIndex = 13
        Me.BILtxtHourlyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlblCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblCollections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblCollections.Location = New System.Drawing.Point(8, 96)
        Me.BILlblCollections.Name = "BILlblCollections"
        Me.BILlblCollections.Size = New System.Drawing.Size(136, 23)
        Me.BILlblCollections.TabIndex = 3
        Me.BILlblCollections.Text = "Discount Applied"
        Me.BILlblCollections.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BILtxtCollections.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.COLLECTIONS", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtCollections.Location = New System.Drawing.Point(144, 96)
        Me.BILtxtCollections.Name = "BILtxtCollections"
        Me.BILtxtCollections.Size = New System.Drawing.Size(96, 22)
        Me.BILtxtCollections.TabIndex = 16
        Me.BILtxtCollections.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILpnlMileage.Controls.Add(Me.BILgbxMileage)
        Me.BILpnlMileage.Dock = System.Windows.Forms.DockStyle.Left
        Me.BILpnlMileage.Location = New System.Drawing.Point(0, 0)
        Me.BILpnlMileage.Name = "BILpnlMileage"
        Me.BILpnlMileage.Size = New System.Drawing.Size(240, 128)
        Me.BILpnlMileage.TabIndex = 0
        Me.BILgbxMileage.Controls.Add(Me.BILbtnMileageCalc)
        Me.BILgbxMileage.Controls.Add(Me.BILtxtDropRate)
        Me.BILgbxMileage.Controls.Add(Me.BILtxtDropDist)
        Me.BILgbxMileage.Controls.Add(Me.BILtxtPickupRate)
        Me.BILgbxMileage.Controls.Add(Me.BILtxtPickupDist)
        Me.BILgbxMileage.Controls.Add(Me.BILlblDropRate)
        Me.BILgbxMileage.Controls.Add(Me.BILlblDropDist)
        Me.BILgbxMileage.Controls.Add(Me.BILlblPickupRate)
        Me.BILgbxMileage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILgbxMileage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BILgbxMileage.ForeColor = System.Drawing.Color.Navy
        Me.BILgbxMileage.Location = New System.Drawing.Point(0, 0)
        Me.BILgbxMileage.Name = "BILgbxMileage"
        Me.BILgbxMileage.Size = New System.Drawing.Size(240, 128)
        Me.BILgbxMileage.TabIndex = 1
        Me.BILgbxMileage.TabStop = False
        Me.BILgbxMileage.Text = "Mileage Charges"
        Me.BILbtnMileageCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnMileageCalc.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnMileageCalc.Location = New System.Drawing.Point(11, 21)
        Me.BILbtnMileageCalc.Name = "BILbtnMileageCalc"
        Me.BILbtnMileageCalc.Size = New System.Drawing.Size(221, 23)
        Me.BILbtnMileageCalc.TabIndex = 8
        Me.BILbtnMileageCalc.Text = "Mileage Calculator"
        Me.BILtxtDropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.DROP_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtDropRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtDropRate.Location = New System.Drawing.Point(144, 96)
        Me.BILtxtDropRate.Name = "BILtxtDropRate"
        Me.BILtxtDropRate.Size = New System.Drawing.Size(88, 22)
        Me.BILtxtDropRate.TabIndex = 12
        Me.BILtxtDropRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILtxtDropDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.DROP_DISTANCE", True))
        Me.BILtxtDropDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtDropDist.Location = New System.Drawing.Point(190, 47)
        Me.BILtxtDropDist.Name = "BILtxtDropDist"
        Me.BILtxtDropDist.Size = New System.Drawing.Size(42, 22)
        Me.BILtxtDropDist.TabIndex = 10
        Me.BILtxtDropDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILtxtPickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.PICKUP_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtPickupRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtPickupRate.Location = New System.Drawing.Point(144, 72)
        Me.BILtxtPickupRate.Name = "BILtxtPickupRate"
        Me.BILtxtPickupRate.Size = New System.Drawing.Size(88, 22)
        Me.BILtxtPickupRate.TabIndex = 11
        Me.BILtxtPickupRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILtxtPickupDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.PICKUP_DISTANCE", True))
        Me.BILtxtPickupDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtPickupDist.Location = New System.Drawing.Point(144, 48)
        Me.BILtxtPickupDist.Name = "BILtxtPickupDist"
        Me.BILtxtPickupDist.Size = New System.Drawing.Size(42, 22)
        Me.BILtxtPickupDist.TabIndex = 9
        Me.BILtxtPickupDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlblDropRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblDropRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblDropRate.Location = New System.Drawing.Point(8, 96)
        Me.BILlblDropRate.Name = "BILlblDropRate"
        Me.BILlblDropRate.Size = New System.Drawing.Size(144, 23)
        Me.BILlblDropRate.TabIndex = 11
        Me.BILlblDropRate.Text = "Loaded Mileage Rate"
        Me.BILlblDropRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BILlblDropDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblDropDist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblDropDist.Location = New System.Drawing.Point(8, 48)
        Me.BILlblDropDist.Name = "BILlblDropDist"
        Me.BILlblDropDist.Size = New System.Drawing.Size(144, 23)
        Me.BILlblDropDist.TabIndex = 10
        Me.BILlblDropDist.Text = "Dist: Enroute/Loaded"
        Me.BILlblDropDist.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BILlblPickupRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPickupRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblPickupRate.Location = New System.Drawing.Point(8, 72)
        Me.BILlblPickupRate.Name = "BILlblPickupRate"
        Me.BILlblPickupRate.Size = New System.Drawing.Size(144, 23)
        Me.BILlblPickupRate.TabIndex = 9
        Me.BILlblPickupRate.Text = "Enroute Mileage Rate"
        Me.BILlblPickupRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BILpnlBillingName.Controls.Add(Me.BILgbxBillingName)
        Me.BILpnlBillingName.Dock = System.Windows.Forms.DockStyle.Left
        Me.BILpnlBillingName.Location = New System.Drawing.Point(0, 0)
        Me.BILpnlBillingName.Name = "BILpnlBillingName"
        Me.BILpnlBillingName.Size = New System.Drawing.Size(240, 128)
        Me.BILpnlBillingName.TabIndex = 0
        Me.BILgbxBillingName.Controls.Add(Me.BILcboBillingName)
        Me.BILgbxBillingName.Controls.Add(Me.BILbtnApplyDiscount)
        Me.BILgbxBillingName.Controls.Add(Me.BILtxtCustDiscount)
        Me.BILgbxBillingName.Controls.Add(Me.BILlblCustDiscount)
        Me.BILgbxBillingName.Controls.Add(Me.BILtxtBillingName)
        Me.BILgbxBillingName.Controls.Add(Me.BILtxtPONumber)
        Me.BILgbxBillingName.Controls.Add(Me.BILlblPONumber)
        Me.BILgbxBillingName.Controls.Add(Me.BILlblBillingName)
        Me.BILgbxBillingName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILgbxBillingName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BILgbxBillingName.ForeColor = System.Drawing.Color.Navy
        Me.BILgbxBillingName.Location = New System.Drawing.Point(0, 0)
        Me.BILgbxBillingName.Name = "BILgbxBillingName"
        Me.BILgbxBillingName.Size = New System.Drawing.Size(240, 128)
        Me.BILgbxBillingName.TabIndex = 0
        Me.BILgbxBillingName.TabStop = False
        Me.BILgbxBillingName.Text = "Billing Name and PO #"
        Me.BILcboBillingName.DataSource = Me.DS_IMP_Billing_Data1
        Me.BILcboBillingName.DisplayMember = "tbl_BILLING.BILLING_NAME"
        Me.BILcboBillingName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILcboBillingName.Location = New System.Drawing.Point(56, 24)
        Me.BILcboBillingName.Name = "BILcboBillingName"
        Me.BILcboBillingName.Size = New System.Drawing.Size(176, 24)
        Me.BILcboBillingName.TabIndex = 6
        Me.BILbtnApplyDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnApplyDiscount.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnApplyDiscount.Location = New System.Drawing.Point(144, 96)
        Me.BILbtnApplyDiscount.Name = "BILbtnApplyDiscount"
        Me.BILbtnApplyDiscount.Size = New System.Drawing.Size(88, 23)
        Me.BILbtnApplyDiscount.TabIndex = 10
        Me.BILbtnApplyDiscount.Text = "Apply Discount"
        Me.BILtxtCustDiscount.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data1, "tbl_BILLING.BILLING_DISCOUNT", True))
        Me.BILtxtCustDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtCustDiscount.Location = New System.Drawing.Point(96, 96)
        Me.BILtxtCustDiscount.Name = "BILtxtCustDiscount"
        Me.BILtxtCustDiscount.Size = New System.Drawing.Size(48, 22)
        Me.BILtxtCustDiscount.TabIndex = 9
        Me.BILtxtCustDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlblCustDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblCustDiscount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblCustDiscount.Location = New System.Drawing.Point(8, 96)
        Me.BILlblCustDiscount.Name = "BILlblCustDiscount"
        Me.BILlblCustDiscount.Size = New System.Drawing.Size(88, 23)
        Me.BILlblCustDiscount.TabIndex = 16
        Me.BILlblCustDiscount.Text = "Discount (%)"
        Me.BILlblCustDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BILtxtBillingName.BackColor = System.Drawing.SystemColors.Control
        Me.BILtxtBillingName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.BILLING_NAME", True))
        Me.BILtxtBillingName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtBillingName.Location = New System.Drawing.Point(8, 48)
        Me.BILtxtBillingName.Multiline = True
        Me.BILtxtBillingName.Name = "BILtxtBillingName"
        Me.BILtxtBillingName.Size = New System.Drawing.Size(224, 24)
        Me.BILtxtBillingName.TabIndex = 7
        Me.BILtxtBillingName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILtxtPONumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.PO_NUMBER", True))
        Me.BILtxtPONumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtPONumber.Location = New System.Drawing.Point(56, 72)
        Me.BILtxtPONumber.Name = "BILtxtPONumber"
        Me.BILtxtPONumber.Size = New System.Drawing.Size(176, 22)
        Me.BILtxtPONumber.TabIndex = 8
        Me.BILtxtPONumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILlblPONumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPONumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblPONumber.Location = New System.Drawing.Point(8, 72)
        Me.BILlblPONumber.Name = "BILlblPONumber"
        Me.BILlblPONumber.Size = New System.Drawing.Size(40, 23)
        Me.BILlblPONumber.TabIndex = 9
        Me.BILlblPONumber.Text = "PO #"
        Me.BILlblPONumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BILlblBillingName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblBillingName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblBillingName.Location = New System.Drawing.Point(8, 24)
        Me.BILlblBillingName.Name = "BILlblBillingName"
        Me.BILlblBillingName.Size = New System.Drawing.Size(48, 23)
        Me.BILlblBillingName.TabIndex = 8
        Me.BILlblBillingName.Text = "Name"
        Me.BILlblBillingName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TPMiscInfo.Controls.Add(Me.MSCgbxCommission)
        Me.TPMiscInfo.Controls.Add(Me.MSCgbxCallInfo)
        Me.TPMiscInfo.Controls.Add(Me.IMPbtnSaveTemplate)
        Me.TPMiscInfo.Controls.Add(Me.MSCpnlBase1)
        Me.TPMiscInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPMiscInfo.Name = "TPMiscInfo"
        Me.TPMiscInfo.Size = New System.Drawing.Size(734, 438)
        Me.TPMiscInfo.TabIndex = 5
        Me.TPMiscInfo.Text = "Misc Information"
        Me.MSCgbxCommission.Controls.Add(Me.MSCpnlCommission)
        Me.MSCgbxCommission.Controls.Add(Me.MSCchkCommission)
        Me.MSCgbxCommission.Dock = System.Windows.Forms.DockStyle.Top
        Me.MSCgbxCommission.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MSCgbxCommission.ForeColor = System.Drawing.Color.Navy
        Me.MSCgbxCommission.Location = New System.Drawing.Point(320, 224)
        Me.MSCgbxCommission.Name = "MSCgbxCommission"
        Me.MSCgbxCommission.Size = New System.Drawing.Size(414, 152)
        Me.MSCgbxCommission.TabIndex = 3
        Me.MSCgbxCommission.TabStop = False
        Me.MSCgbxCommission.Text = "Commission"
        Me.MSCpnlCommission.Controls.Add(Me.MSClblCustomRate)
        Me.MSCpnlCommission.Controls.Add(Me.MSClblDataRateID)
        Me.MSCpnlCommission.Controls.Add(Me.MSCcboRateSelect)
        Me.MSCpnlCommission.Controls.Add(Me.MSClblRateSelect)
        Me.MSCpnlCommission.Controls.Add(Me.MSCradRateSelect)
        Me.MSCpnlCommission.Controls.Add(Me.MSCradRateDefault)
        Me.MSCpnlCommission.Controls.Add(Me.MSCbtnCommissionSave)
        Me.MSCpnlCommission.Controls.Add(Me.MSClblCommissionBase)
        Me.MSCpnlCommission.Controls.Add(Me.MSCtxtCommissionMileage)
        Me.MSCpnlCommission.Controls.Add(Me.MSCtxtCommissionBase)
        Me.MSCpnlCommission.Controls.Add(Me.MSClblCommissionMileage)
        Me.MSCpnlCommission.Controls.Add(Me.MSClblCommissionNote)
        Me.MSCpnlCommission.Controls.Add(Me.MSCchkCommissionModify)
        Me.MSCpnlCommission.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MSCpnlCommission.Enabled = False
        Me.MSCpnlCommission.Location = New System.Drawing.Point(3, 37)
        Me.MSCpnlCommission.Name = "MSCpnlCommission"
        Me.MSCpnlCommission.Size = New System.Drawing.Size(408, 112)
        Me.MSCpnlCommission.TabIndex = 12
        Me.MSClblCustomRate.Enabled = False
        Me.MSClblCustomRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCustomRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblCustomRate.Location = New System.Drawing.Point(208, 32)
        Me.MSClblCustomRate.Name = "MSClblCustomRate"
        Me.MSClblCustomRate.Size = New System.Drawing.Size(88, 24)
        Me.MSClblCustomRate.TabIndex = 66
        Me.MSClblCustomRate.Text = "Custom Rate"
        Me.MSClblCustomRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MSClblDataRateID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE.COMMISSION_RATE_ID", True))
        Me.MSClblDataRateID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblDataRateID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblDataRateID.Location = New System.Drawing.Point(20, 20)
        Me.MSClblDataRateID.Name = "MSClblDataRateID"
        Me.MSClblDataRateID.Size = New System.Drawing.Size(0, 0)
        Me.MSClblDataRateID.TabIndex = 65
        Me.MSClblDataRateID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DS_tbl_COMMISSION_RATE1.DataSetName = "DS_tbl_COMMISSION_RATE"
        Me.DS_tbl_COMMISSION_RATE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMMISSION_RATE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.MSCcboRateSelect.DataSource = Me.DS_tbl_COMMISSION_RATE1
        Me.MSCcboRateSelect.DisplayMember = "tbl_COMMISSION_RATE.COMMISSION_RATE_RATE"
        Me.MSCcboRateSelect.Enabled = False
        Me.MSCcboRateSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCcboRateSelect.Location = New System.Drawing.Point(208, 32)
        Me.MSCcboRateSelect.Name = "MSCcboRateSelect"
        Me.MSCcboRateSelect.Size = New System.Drawing.Size(72, 24)
        Me.MSCcboRateSelect.TabIndex = 17
        Me.MSClblRateSelect.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE.COMMISSION_RATE_DESCRIPTION", True))
        Me.MSClblRateSelect.Enabled = False
        Me.MSClblRateSelect.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblRateSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblRateSelect.Location = New System.Drawing.Point(8, 56)
        Me.MSClblRateSelect.Name = "MSClblRateSelect"
        Me.MSClblRateSelect.Size = New System.Drawing.Size(392, 23)
        Me.MSClblRateSelect.TabIndex = 59
        Me.MSClblRateSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MSCradRateSelect.Enabled = False
        Me.MSCradRateSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCradRateSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSCradRateSelect.Location = New System.Drawing.Point(192, 32)
        Me.MSCradRateSelect.Name = "MSCradRateSelect"
        Me.MSCradRateSelect.Size = New System.Drawing.Size(16, 24)
        Me.MSCradRateSelect.TabIndex = 16
        Me.MSCradRateDefault.Enabled = False
        Me.MSCradRateDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCradRateDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSCradRateDefault.Location = New System.Drawing.Point(8, 32)
        Me.MSCradRateDefault.Name = "MSCradRateDefault"
        Me.MSCradRateDefault.Size = New System.Drawing.Size(160, 24)
        Me.MSCradRateDefault.TabIndex = 15
        Me.MSCradRateDefault.Text = "Employee Default Rate"
        Me.MSCbtnCommissionSave.Enabled = False
        Me.MSCbtnCommissionSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnCommissionSave.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnCommissionSave.Image = CType(resources.GetObject("MSCbtnCommissionSave.Image"), System.Drawing.Image)
        Me.MSCbtnCommissionSave.Location = New System.Drawing.Point(328, 8)
        Me.MSCbtnCommissionSave.Name = "MSCbtnCommissionSave"
        Me.MSCbtnCommissionSave.Size = New System.Drawing.Size(75, 26)
        Me.MSCbtnCommissionSave.TabIndex = 18
        Me.MSCbtnCommissionSave.Text = "Save"
        Me.MSCbtnCommissionSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MSCbtnCommissionSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.MSClblCommissionBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCommissionBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblCommissionBase.Location = New System.Drawing.Point(8, 8)
        Me.MSClblCommissionBase.Name = "MSClblCommissionBase"
        Me.MSClblCommissionBase.Size = New System.Drawing.Size(72, 23)
        Me.MSClblCommissionBase.TabIndex = 36
        Me.MSClblCommissionBase.Text = "Base Tow"
        Me.MSClblCommissionBase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MSCtxtCommissionMileage.Enabled = False
        Me.MSCtxtCommissionMileage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCtxtCommissionMileage.Location = New System.Drawing.Point(208, 8)
        Me.MSCtxtCommissionMileage.Name = "MSCtxtCommissionMileage"
        Me.MSCtxtCommissionMileage.Size = New System.Drawing.Size(72, 22)
        Me.MSCtxtCommissionMileage.TabIndex = 14
        Me.MSCtxtCommissionMileage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MSCtxtCommissionBase.Enabled = False
        Me.MSCtxtCommissionBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCtxtCommissionBase.Location = New System.Drawing.Point(80, 8)
        Me.MSCtxtCommissionBase.Name = "MSCtxtCommissionBase"
        Me.MSCtxtCommissionBase.Size = New System.Drawing.Size(64, 22)
        Me.MSCtxtCommissionBase.TabIndex = 13
        Me.MSCtxtCommissionBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MSClblCommissionMileage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCommissionMileage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblCommissionMileage.Location = New System.Drawing.Point(144, 8)
        Me.MSClblCommissionMileage.Name = "MSClblCommissionMileage"
        Me.MSClblCommissionMileage.Size = New System.Drawing.Size(64, 23)
        Me.MSClblCommissionMileage.TabIndex = 37
        Me.MSClblCommissionMileage.Text = "Mileage"
        Me.MSClblCommissionMileage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MSClblCommissionNote.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCommissionNote.ForeColor = System.Drawing.Color.Maroon
        Me.MSClblCommissionNote.Location = New System.Drawing.Point(128, 80)
        Me.MSClblCommissionNote.Name = "MSClblCommissionNote"
        Me.MSClblCommissionNote.Size = New System.Drawing.Size(272, 24)
        Me.MSClblCommissionNote.TabIndex = 56
        Me.MSClblCommissionNote.Text = "'Impound Delete' security perms required."
        Me.MSClblCommissionNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MSCchkCommissionModify.Enabled = False
        Me.MSCchkCommissionModify.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCchkCommissionModify.Location = New System.Drawing.Point(8, 80)
        Me.MSCchkCommissionModify.Name = "MSCchkCommissionModify"
        Me.MSCchkCommissionModify.Size = New System.Drawing.Size(120, 24)
        Me.MSCchkCommissionModify.TabIndex = 19
        Me.MSCchkCommissionModify.Text = "Modify Amounts"
        Me.MSCchkCommission.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCchkCommission.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSCchkCommission.Location = New System.Drawing.Point(8, 16)
        Me.MSCchkCommission.Name = "MSCchkCommission"
        Me.MSCchkCommission.Size = New System.Drawing.Size(152, 24)
        Me.MSCchkCommission.TabIndex = 11
        Me.MSCchkCommission.Text = "Commission Invoice"
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblTimeNote2)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblDepartureTime)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSCdtpDepartureTime)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblDeparture)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSCbtnReset)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSCchkModifyTimes)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblTimeDropAct)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblTimePickupAct)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblEstPickupTime)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblTimeCallTaken)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSCdtpActDropTime)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSCdtpActPickUpTime)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblTimeDrop)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblTimePickup)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSCdtpEstPickupTime)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSCdtpCallTime)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblTimeDispatched)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblTimeTaken)
        Me.MSCgbxCallInfo.Dock = System.Windows.Forms.DockStyle.Left
    End Sub
End Class
