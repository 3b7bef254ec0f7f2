Partial Class TRNInformation
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TRNInformation))
        Me.BILtxtCollections.Size = New System.Drawing.Size(96, 22)
        Me.BILtxtCollections.TabIndex = 16
        Me.BILtxtCollections.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILpnlMileage
        '
        Me.BILpnlMileage.Controls.Add(Me.BILgbxMileage)
        Me.BILpnlMileage.Dock = System.Windows.Forms.DockStyle.Left
        Me.BILpnlMileage.Location = New System.Drawing.Point(0, 0)
        Me.BILpnlMileage.Name = "BILpnlMileage"
        Me.BILpnlMileage.Size = New System.Drawing.Size(240, 128)
        Me.BILpnlMileage.TabIndex = 0
        '
        'BILgbxMileage
        '
        Me.BILgbxMileage.Controls.Add(Me.BILbtnMileageCalc)
        Me.BILgbxMileage.Controls.Add(Me.BILtxtDropRate)
        Me.BILgbxMileage.Controls.Add(Me.BILtxtDropDist)
        Me.BILgbxMileage.Controls.Add(Me.BILtxtPickupRate)
        Me.BILgbxMileage.Controls.Add(Me.BILtxtPickupDist)
        Me.BILgbxMileage.Controls.Add(Me.BILlblDropRate)
        Me.BILgbxMileage.Controls.Add(Me.BILlblPickupRate)
        Me.BILgbxMileage.Controls.Add(Me.BILlblPickupDist)
        Me.BILgbxMileage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILgbxMileage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BILgbxMileage.ForeColor = System.Drawing.Color.Navy
        Me.BILgbxMileage.Location = New System.Drawing.Point(0, 0)
        Me.BILgbxMileage.Name = "BILgbxMileage"
        Me.BILgbxMileage.Size = New System.Drawing.Size(240, 128)
        Me.BILgbxMileage.TabIndex = 1
        Me.BILgbxMileage.TabStop = False
        Me.BILgbxMileage.Text = "Mileage Charges"
        '
        'BILbtnMileageCalc
        '
        Me.BILbtnMileageCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnMileageCalc.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnMileageCalc.Location = New System.Drawing.Point(11, 21)
        Me.BILbtnMileageCalc.Name = "BILbtnMileageCalc"
        Me.BILbtnMileageCalc.Size = New System.Drawing.Size(221, 23)
        Me.BILbtnMileageCalc.TabIndex = 8
        Me.BILbtnMileageCalc.Text = "Mileage Calculator"
        '
        'BILtxtDropRate
        '
        Me.BILtxtDropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.DROP_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtDropRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtDropRate.Location = New System.Drawing.Point(144, 96)
        Me.BILtxtDropRate.Name = "BILtxtDropRate"
        Me.BILtxtDropRate.Size = New System.Drawing.Size(88, 22)
        Me.BILtxtDropRate.TabIndex = 12
        Me.BILtxtDropRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILtxtDropDist
        '
        Me.BILtxtDropDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.DROP_DISTANCE", True))
        Me.BILtxtDropDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtDropDist.Location = New System.Drawing.Point(190, 48)
        Me.BILtxtDropDist.Name = "BILtxtDropDist"
        Me.BILtxtDropDist.Size = New System.Drawing.Size(42, 22)
        Me.BILtxtDropDist.TabIndex = 10
        Me.BILtxtDropDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILtxtPickupRate
        '
        Me.BILtxtPickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.PICKUP_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtPickupRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtPickupRate.Location = New System.Drawing.Point(144, 72)
        Me.BILtxtPickupRate.Name = "BILtxtPickupRate"
        Me.BILtxtPickupRate.Size = New System.Drawing.Size(88, 22)
        Me.BILtxtPickupRate.TabIndex = 11
        Me.BILtxtPickupRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILtxtPickupDist
        '
        Me.BILtxtPickupDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.PICKUP_DISTANCE", True))
        Me.BILtxtPickupDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtPickupDist.Location = New System.Drawing.Point(144, 48)
        Me.BILtxtPickupDist.Name = "BILtxtPickupDist"
        Me.BILtxtPickupDist.Size = New System.Drawing.Size(42, 22)
        Me.BILtxtPickupDist.TabIndex = 9
        Me.BILtxtPickupDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILlblDropRate
        '
        Me.BILlblDropRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblDropRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblDropRate.Location = New System.Drawing.Point(8, 96)
        Me.BILlblDropRate.Name = "BILlblDropRate"
        Me.BILlblDropRate.Size = New System.Drawing.Size(144, 23)
        Me.BILlblDropRate.TabIndex = 11
        Me.BILlblDropRate.Text = "Loaded Mileage Rate"
        Me.BILlblDropRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILlblPickupRate
        '
        Me.BILlblPickupRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPickupRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblPickupRate.Location = New System.Drawing.Point(8, 72)
        Me.BILlblPickupRate.Name = "BILlblPickupRate"
        Me.BILlblPickupRate.Size = New System.Drawing.Size(144, 23)
        Me.BILlblPickupRate.TabIndex = 9
        Me.BILlblPickupRate.Text = "Enroute Mileage Rate"
        Me.BILlblPickupRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILlblPickupDist
        '
        Me.BILlblPickupDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPickupDist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblPickupDist.Location = New System.Drawing.Point(8, 48)
        Me.BILlblPickupDist.Name = "BILlblPickupDist"
        Me.BILlblPickupDist.Size = New System.Drawing.Size(144, 23)
        Me.BILlblPickupDist.TabIndex = 8
        Me.BILlblPickupDist.Text = "Dist: Enroute/Loaded"
        Me.BILlblPickupDist.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILpnlBillingName
        '
        Me.BILpnlBillingName.Controls.Add(Me.BILgbxBillingName)
        Me.BILpnlBillingName.Dock = System.Windows.Forms.DockStyle.Left
        Me.BILpnlBillingName.Location = New System.Drawing.Point(0, 0)
        Me.BILpnlBillingName.Name = "BILpnlBillingName"
        Me.BILpnlBillingName.Size = New System.Drawing.Size(240, 128)
        Me.BILpnlBillingName.TabIndex = 0
        '
        'BILgbxBillingName
        '
        Me.BILgbxBillingName.Controls.Add(Me.BILbtnApplyDiscount)
        Me.BILgbxBillingName.Controls.Add(Me.BILtxtCustDiscount)
        Me.BILgbxBillingName.Controls.Add(Me.BILlblCustDiscount)
        Me.BILgbxBillingName.Controls.Add(Me.BILtxtBillingName)
        Me.BILgbxBillingName.Controls.Add(Me.BILtxtPONumber)
        Me.BILgbxBillingName.Controls.Add(Me.BILlblPONumber)
        Me.BILgbxBillingName.Controls.Add(Me.BILlblBillingName)
        Me.BILgbxBillingName.Controls.Add(Me.BILcboBillingName)
        Me.BILgbxBillingName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILgbxBillingName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BILgbxBillingName.ForeColor = System.Drawing.Color.Navy
        Me.BILgbxBillingName.Location = New System.Drawing.Point(0, 0)
        Me.BILgbxBillingName.Name = "BILgbxBillingName"
        Me.BILgbxBillingName.Size = New System.Drawing.Size(240, 128)
        Me.BILgbxBillingName.TabIndex = 0
        Me.BILgbxBillingName.TabStop = False
        Me.BILgbxBillingName.Text = "Billing Name and PO #"
        '
        'BILbtnApplyDiscount
        '
        Me.BILbtnApplyDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnApplyDiscount.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnApplyDiscount.Location = New System.Drawing.Point(144, 96)
        Me.BILbtnApplyDiscount.Name = "BILbtnApplyDiscount"
        Me.BILbtnApplyDiscount.Size = New System.Drawing.Size(88, 23)
        Me.BILbtnApplyDiscount.TabIndex = 10
        Me.BILbtnApplyDiscount.Text = "Apply Discount"
        '
        'BILtxtCustDiscount
        '
        Me.BILtxtCustDiscount.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING3, "tbl_BILLING.BILLING_DISCOUNT", True))
        Me.BILtxtCustDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtCustDiscount.Location = New System.Drawing.Point(96, 96)
        Me.BILtxtCustDiscount.Name = "BILtxtCustDiscount"
        Me.BILtxtCustDiscount.Size = New System.Drawing.Size(48, 22)
        Me.BILtxtCustDiscount.TabIndex = 9
        Me.BILtxtCustDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_BILLING3
        '
        Me.DS_tbl_BILLING3.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BILlblCustDiscount
        '
        Me.BILlblCustDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblCustDiscount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblCustDiscount.Location = New System.Drawing.Point(8, 96)
        Me.BILlblCustDiscount.Name = "BILlblCustDiscount"
        Me.BILlblCustDiscount.Size = New System.Drawing.Size(88, 23)
        Me.BILlblCustDiscount.TabIndex = 19
        Me.BILlblCustDiscount.Text = "Discount (%)"
        Me.BILlblCustDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILtxtBillingName
        '
        Me.BILtxtBillingName.BackColor = System.Drawing.SystemColors.Control
        Me.BILtxtBillingName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.BILLING_NAME", True))
        Me.BILtxtBillingName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtBillingName.Location = New System.Drawing.Point(8, 48)
        Me.BILtxtBillingName.Multiline = True
        Me.BILtxtBillingName.Name = "BILtxtBillingName"
        Me.BILtxtBillingName.Size = New System.Drawing.Size(224, 24)
        Me.BILtxtBillingName.TabIndex = 7
        Me.BILtxtBillingName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILtxtPONumber
        '
        Me.BILtxtPONumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.PO_NUMBER", True))
        Me.BILtxtPONumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtPONumber.Location = New System.Drawing.Point(56, 72)
        Me.BILtxtPONumber.Name = "BILtxtPONumber"
        Me.BILtxtPONumber.Size = New System.Drawing.Size(176, 22)
        Me.BILtxtPONumber.TabIndex = 8
        Me.BILtxtPONumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILlblPONumber
        '
        Me.BILlblPONumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPONumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblPONumber.Location = New System.Drawing.Point(8, 72)
        Me.BILlblPONumber.Name = "BILlblPONumber"
        Me.BILlblPONumber.Size = New System.Drawing.Size(40, 23)
        Me.BILlblPONumber.TabIndex = 9
        Me.BILlblPONumber.Text = "PO #"
        Me.BILlblPONumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILlblBillingName
        '
        Me.BILlblBillingName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblBillingName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblBillingName.Location = New System.Drawing.Point(8, 24)
        Me.BILlblBillingName.Name = "BILlblBillingName"
        Me.BILlblBillingName.Size = New System.Drawing.Size(48, 23)
        Me.BILlblBillingName.TabIndex = 8
        Me.BILlblBillingName.Text = "Name"
        Me.BILlblBillingName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILcboBillingName
        '
        Me.BILcboBillingName.DataSource = Me.DS_tbl_BILLING3
        Me.BILcboBillingName.DisplayMember = "tbl_BILLING.BILLING_NAME"
        Me.BILcboBillingName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILcboBillingName.Location = New System.Drawing.Point(56, 24)
        Me.BILcboBillingName.Name = "BILcboBillingName"
        Me.BILcboBillingName.Size = New System.Drawing.Size(176, 24)
        Me.BILcboBillingName.TabIndex = 6
        '
        'TPMiscInfo
        '
        Me.TPMiscInfo.Controls.Add(Me.MSCgbxCommission)
        Me.TPMiscInfo.Controls.Add(Me.MSCgbxCallInfo)
        Me.TPMiscInfo.Controls.Add(Me.TRNbtnSaveTemplate)
        Me.TPMiscInfo.Controls.Add(Me.MSCpnlBase1)
        Me.TPMiscInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPMiscInfo.Name = "TPMiscInfo"
        Me.TPMiscInfo.Size = New System.Drawing.Size(736, 438)
        Me.TPMiscInfo.TabIndex = 3
        Me.TPMiscInfo.Text = "Misc Information"
        Me.TPMiscInfo.Visible = False
        '
        'MSCgbxCommission
        '
        Me.MSCgbxCommission.Controls.Add(Me.MSCpnlCommission)
        Me.MSCgbxCommission.Controls.Add(Me.MSCchkCommission)
        Me.MSCgbxCommission.Dock = System.Windows.Forms.DockStyle.Top
        Me.MSCgbxCommission.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MSCgbxCommission.ForeColor = System.Drawing.Color.Navy
        Me.MSCgbxCommission.Location = New System.Drawing.Point(320, 224)
        Me.MSCgbxCommission.Name = "MSCgbxCommission"
        Me.MSCgbxCommission.Size = New System.Drawing.Size(416, 152)
        Me.MSCgbxCommission.TabIndex = 3
        Me.MSCgbxCommission.TabStop = False
        Me.MSCgbxCommission.Text = "Commission"
        '
        'MSCpnlCommission
        '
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
        Me.MSCpnlCommission.Size = New System.Drawing.Size(410, 112)
        Me.MSCpnlCommission.TabIndex = 12
        '
        'MSClblCustomRate
        '
        Me.MSClblCustomRate.Enabled = False
        Me.MSClblCustomRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCustomRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblCustomRate.Location = New System.Drawing.Point(208, 32)
        Me.MSClblCustomRate.Name = "MSClblCustomRate"
        Me.MSClblCustomRate.Size = New System.Drawing.Size(88, 24)
        Me.MSClblCustomRate.TabIndex = 65
        Me.MSClblCustomRate.Text = "Custom Rate"
        Me.MSClblCustomRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSClblDataRateID
        '
        Me.MSClblDataRateID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE.COMMISSION_RATE_ID", True))
        Me.MSClblDataRateID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblDataRateID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblDataRateID.Location = New System.Drawing.Point(20, 20)
        Me.MSClblDataRateID.Name = "MSClblDataRateID"
        Me.MSClblDataRateID.Size = New System.Drawing.Size(0, 0)
        Me.MSClblDataRateID.TabIndex = 64
        Me.MSClblDataRateID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DS_tbl_COMMISSION_RATE1
        '
        Me.DS_tbl_COMMISSION_RATE1.DataSetName = "DS_tbl_COMMISSION_RATE"
        Me.DS_tbl_COMMISSION_RATE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMMISSION_RATE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MSCcboRateSelect
        '
        Me.MSCcboRateSelect.DataSource = Me.DS_tbl_COMMISSION_RATE1
        Me.MSCcboRateSelect.DisplayMember = "tbl_COMMISSION_RATE.COMMISSION_RATE_RATE"
        Me.MSCcboRateSelect.Enabled = False
        Me.MSCcboRateSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCcboRateSelect.Location = New System.Drawing.Point(208, 32)
        Me.MSCcboRateSelect.Name = "MSCcboRateSelect"
        Me.MSCcboRateSelect.Size = New System.Drawing.Size(72, 24)
        Me.MSCcboRateSelect.TabIndex = 17
        '
        'MSClblRateSelect
        '
        Me.MSClblRateSelect.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE.COMMISSION_RATE_DESCRIPTION", True))
        Me.MSClblRateSelect.Enabled = False
        Me.MSClblRateSelect.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblRateSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblRateSelect.Location = New System.Drawing.Point(8, 57)
        Me.MSClblRateSelect.Name = "MSClblRateSelect"
        Me.MSClblRateSelect.Size = New System.Drawing.Size(392, 23)
        Me.MSClblRateSelect.TabIndex = 63
        Me.MSClblRateSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MSCradRateSelect
        '
        Me.MSCradRateSelect.Enabled = False
        Me.MSCradRateSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCradRateSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSCradRateSelect.Location = New System.Drawing.Point(192, 32)
        Me.MSCradRateSelect.Name = "MSCradRateSelect"
        Me.MSCradRateSelect.Size = New System.Drawing.Size(16, 24)
        Me.MSCradRateSelect.TabIndex = 16
        '
        'MSCradRateDefault
        '
        Me.MSCradRateDefault.Enabled = False
        Me.MSCradRateDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCradRateDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSCradRateDefault.Location = New System.Drawing.Point(8, 32)
        Me.MSCradRateDefault.Name = "MSCradRateDefault"
        Me.MSCradRateDefault.Size = New System.Drawing.Size(160, 24)
        Me.MSCradRateDefault.TabIndex = 15
        Me.MSCradRateDefault.Text = "Employee Default Rate"
        '
        'MSCbtnCommissionSave
        '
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
        '
        'MSClblCommissionBase
        '
        Me.MSClblCommissionBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCommissionBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblCommissionBase.Location = New System.Drawing.Point(8, 8)
        Me.MSClblCommissionBase.Name = "MSClblCommissionBase"
        Me.MSClblCommissionBase.Size = New System.Drawing.Size(72, 23)
        Me.MSClblCommissionBase.TabIndex = 36
        Me.MSClblCommissionBase.Text = "Base Tow"
        Me.MSClblCommissionBase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSCtxtCommissionMileage
        '
        Me.MSCtxtCommissionMileage.Enabled = False
        Me.MSCtxtCommissionMileage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCtxtCommissionMileage.Location = New System.Drawing.Point(208, 8)
        Me.MSCtxtCommissionMileage.Name = "MSCtxtCommissionMileage"
        Me.MSCtxtCommissionMileage.Size = New System.Drawing.Size(72, 22)
        Me.MSCtxtCommissionMileage.TabIndex = 14
        Me.MSCtxtCommissionMileage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MSCtxtCommissionBase
        '
        Me.MSCtxtCommissionBase.Enabled = False
        Me.MSCtxtCommissionBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCtxtCommissionBase.Location = New System.Drawing.Point(80, 8)
        Me.MSCtxtCommissionBase.Name = "MSCtxtCommissionBase"
        Me.MSCtxtCommissionBase.Size = New System.Drawing.Size(64, 22)
        Me.MSCtxtCommissionBase.TabIndex = 13
        Me.MSCtxtCommissionBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MSClblCommissionMileage
        '
        Me.MSClblCommissionMileage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCommissionMileage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblCommissionMileage.Location = New System.Drawing.Point(144, 8)
        Me.MSClblCommissionMileage.Name = "MSClblCommissionMileage"
        Me.MSClblCommissionMileage.Size = New System.Drawing.Size(64, 23)
        Me.MSClblCommissionMileage.TabIndex = 37
        Me.MSClblCommissionMileage.Text = "Mileage"
        Me.MSClblCommissionMileage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MSClblCommissionNote
        '
        Me.MSClblCommissionNote.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCommissionNote.ForeColor = System.Drawing.Color.Maroon
        Me.MSClblCommissionNote.Location = New System.Drawing.Point(128, 80)
        Me.MSClblCommissionNote.Name = "MSClblCommissionNote"
        Me.MSClblCommissionNote.Size = New System.Drawing.Size(272, 24)
        Me.MSClblCommissionNote.TabIndex = 56
        Me.MSClblCommissionNote.Text = "'Std Tow Delete' security perms required."
        Me.MSClblCommissionNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSCchkCommissionModify
        '
        Me.MSCchkCommissionModify.Enabled = False
        Me.MSCchkCommissionModify.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCchkCommissionModify.Location = New System.Drawing.Point(8, 80)
        Me.MSCchkCommissionModify.Name = "MSCchkCommissionModify"
        Me.MSCchkCommissionModify.Size = New System.Drawing.Size(120, 24)
        Me.MSCchkCommissionModify.TabIndex = 19
        Me.MSCchkCommissionModify.Text = "Modify Amounts"
        '
        'MSCchkCommission
        '
        Me.MSCchkCommission.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCchkCommission.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSCchkCommission.Location = New System.Drawing.Point(8, 16)
        Me.MSCchkCommission.Name = "MSCchkCommission"
        Me.MSCchkCommission.Size = New System.Drawing.Size(152, 24)
        Me.MSCchkCommission.TabIndex = 11
        Me.MSCchkCommission.Text = "Commission Invoice"
        '
        'MSCgbxCallInfo
        '
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblDepartureTime)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSCdtpDepartureTime)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblDeparture)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSCbtnReset)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSCchkModifyTimes)
        Me.MSCgbxCallInfo.Controls.Add(Me.MSClblTimeNote2)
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
        Me.MSCgbxCallInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MSCgbxCallInfo.ForeColor = System.Drawing.Color.Navy
        Me.MSCgbxCallInfo.Location = New System.Drawing.Point(0, 224)
        Me.MSCgbxCallInfo.Name = "MSCgbxCallInfo"
        Me.MSCgbxCallInfo.Size = New System.Drawing.Size(320, 214)
        Me.MSCgbxCallInfo.TabIndex = 2
        Me.MSCgbxCallInfo.TabStop = False
        Me.MSCgbxCallInfo.Text = "Dispatch Call Information"
        '
        'MSClblDepartureTime
        '
        Me.MSClblDepartureTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblDepartureTime.Location = New System.Drawing.Point(176, 96)
        Me.MSClblDepartureTime.Name = "MSClblDepartureTime"
        Me.MSClblDepartureTime.Size = New System.Drawing.Size(136, 23)
        Me.MSClblDepartureTime.TabIndex = 56
        '
        'MSCdtpDepartureTime
        '
        Me.MSCdtpDepartureTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.MSCdtpDepartureTime.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.DROP_TIME_ESTIMATED", True))
        Me.MSCdtpDepartureTime.Enabled = False
        Me.MSCdtpDepartureTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCdtpDepartureTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.MSCdtpDepartureTime.Location = New System.Drawing.Point(176, 96)
        Me.MSCdtpDepartureTime.Name = "MSCdtpDepartureTime"
        Me.MSCdtpDepartureTime.ShowUpDown = True
        Me.MSCdtpDepartureTime.Size = New System.Drawing.Size(136, 20)
        Me.MSCdtpDepartureTime.TabIndex = 43
        '
        'MSClblDeparture
        '
        Me.MSClblDeparture.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblDeparture.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblDeparture.Location = New System.Drawing.Point(8, 96)
        Me.MSClblDeparture.Name = "MSClblDeparture"
        Me.MSClblDeparture.Size = New System.Drawing.Size(168, 23)
        Me.MSClblDeparture.TabIndex = 54
        Me.MSClblDeparture.Text = "Scene Departure Time"
        '
        'MSCbtnReset
        '
        Me.MSCbtnReset.Enabled = False
        Me.MSCbtnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnReset.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnReset.Location = New System.Drawing.Point(264, 144)
        Me.MSCbtnReset.Name = "MSCbtnReset"
        Me.MSCbtnReset.Size = New System.Drawing.Size(45, 23)
        Me.MSCbtnReset.TabIndex = 10
        Me.MSCbtnReset.Text = "Reset"
        '
        'MSCchkModifyTimes
        '
        Me.MSCchkModifyTimes.Enabled = False
        Me.MSCchkModifyTimes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCchkModifyTimes.Location = New System.Drawing.Point(8, 144)
        Me.MSCchkModifyTimes.Name = "MSCchkModifyTimes"
        Me.MSCchkModifyTimes.Size = New System.Drawing.Size(304, 24)
        Me.MSCchkModifyTimes.TabIndex = 9
        Me.MSCchkModifyTimes.Text = "Let me modify these date directly"
        '
        'MSClblTimeNote2
        '
        Me.MSClblTimeNote2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblTimeNote2.ForeColor = System.Drawing.Color.Maroon
        Me.MSClblTimeNote2.Location = New System.Drawing.Point(8, 168)
        Me.MSClblTimeNote2.Name = "MSClblTimeNote2"
        Me.MSClblTimeNote2.Size = New System.Drawing.Size(304, 16)
        Me.MSClblTimeNote2.TabIndex = 48
        Me.MSClblTimeNote2.Text = "'Std Tow Delete' security permissions required."
        '
        'MSClblTimeDropAct
        '
        Me.MSClblTimeDropAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimeDropAct.Location = New System.Drawing.Point(176, 120)
        Me.MSClblTimeDropAct.Name = "MSClblTimeDropAct"
        Me.MSClblTimeDropAct.Size = New System.Drawing.Size(136, 23)
        Me.MSClblTimeDropAct.TabIndex = 46
        '
        'MSClblTimePickupAct
        '
        Me.MSClblTimePickupAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimePickupAct.Location = New System.Drawing.Point(176, 72)
        Me.MSClblTimePickupAct.Name = "MSClblTimePickupAct"
        Me.MSClblTimePickupAct.Size = New System.Drawing.Size(136, 23)
        Me.MSClblTimePickupAct.TabIndex = 45
        '
        'MSClblEstPickupTime
        '
        Me.MSClblEstPickupTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblEstPickupTime.Location = New System.Drawing.Point(176, 48)
        Me.MSClblEstPickupTime.Name = "MSClblEstPickupTime"
        Me.MSClblEstPickupTime.Size = New System.Drawing.Size(136, 23)
        Me.MSClblEstPickupTime.TabIndex = 44
        '
        'MSClblTimeCallTaken
        '
        Me.MSClblTimeCallTaken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimeCallTaken.Location = New System.Drawing.Point(176, 24)
        Me.MSClblTimeCallTaken.Name = "MSClblTimeCallTaken"
        Me.MSClblTimeCallTaken.Size = New System.Drawing.Size(136, 23)
        Me.MSClblTimeCallTaken.TabIndex = 43
        '
        'MSCdtpActDropTime
        '
        Me.MSCdtpActDropTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.MSCdtpActDropTime.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.DROP_TIME_ACTUAL", True))
        Me.MSCdtpActDropTime.Enabled = False
        Me.MSCdtpActDropTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCdtpActDropTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.MSCdtpActDropTime.Location = New System.Drawing.Point(176, 120)
        Me.MSCdtpActDropTime.Name = "MSCdtpActDropTime"
        Me.MSCdtpActDropTime.ShowUpDown = True
        Me.MSCdtpActDropTime.Size = New System.Drawing.Size(136, 20)
        Me.MSCdtpActDropTime.TabIndex = 44
        '
        'MSCdtpActPickUpTime
        '
        Me.MSCdtpActPickUpTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.MSCdtpActPickUpTime.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.PICKUP_TIME_ACTUAL", True))
        Me.MSCdtpActPickUpTime.Enabled = False
        Me.MSCdtpActPickUpTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCdtpActPickUpTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.MSCdtpActPickUpTime.Location = New System.Drawing.Point(176, 72)
        Me.MSCdtpActPickUpTime.Name = "MSCdtpActPickUpTime"
        Me.MSCdtpActPickUpTime.ShowUpDown = True
        Me.MSCdtpActPickUpTime.Size = New System.Drawing.Size(136, 20)
        Me.MSCdtpActPickUpTime.TabIndex = 42
        '
        'MSClblTimeDrop
        '
        Me.MSClblTimeDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblTimeDrop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimeDrop.Location = New System.Drawing.Point(8, 120)
        Me.MSClblTimeDrop.Name = "MSClblTimeDrop"
        Me.MSClblTimeDrop.Size = New System.Drawing.Size(168, 23)
        Me.MSClblTimeDrop.TabIndex = 38
        Me.MSClblTimeDrop.Text = "Actual Drop Time"
        '
        'MSClblTimePickup
        '
        Me.MSClblTimePickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblTimePickup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimePickup.Location = New System.Drawing.Point(8, 72)
        Me.MSClblTimePickup.Name = "MSClblTimePickup"
        Me.MSClblTimePickup.Size = New System.Drawing.Size(168, 23)
        Me.MSClblTimePickup.TabIndex = 37
        Me.MSClblTimePickup.Text = "Arrival / Pickup Time"
        '
        'MSCdtpEstPickupTime
        '
        Me.MSCdtpEstPickupTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.MSCdtpEstPickupTime.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.PICKUP_TIME_ESTIMATED", True))
        Me.MSCdtpEstPickupTime.Enabled = False
        Me.MSCdtpEstPickupTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCdtpEstPickupTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.MSCdtpEstPickupTime.Location = New System.Drawing.Point(176, 48)
        Me.MSCdtpEstPickupTime.Name = "MSCdtpEstPickupTime"
        Me.MSCdtpEstPickupTime.ShowUpDown = True
        Me.MSCdtpEstPickupTime.Size = New System.Drawing.Size(136, 20)
        Me.MSCdtpEstPickupTime.TabIndex = 41
        '
        'MSCdtpCallTime
        '
        Me.MSCdtpCallTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.MSCdtpCallTime.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.CALL_TIME", True))
        Me.MSCdtpCallTime.Enabled = False
        Me.MSCdtpCallTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCdtpCallTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.MSCdtpCallTime.Location = New System.Drawing.Point(176, 24)
        Me.MSCdtpCallTime.Name = "MSCdtpCallTime"
        Me.MSCdtpCallTime.ShowUpDown = True
        Me.MSCdtpCallTime.Size = New System.Drawing.Size(136, 20)
        Me.MSCdtpCallTime.TabIndex = 40
        '
        'MSClblTimeDispatched
        '
        Me.MSClblTimeDispatched.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblTimeDispatched.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimeDispatched.Location = New System.Drawing.Point(8, 48)
        Me.MSClblTimeDispatched.Name = "MSClblTimeDispatched"
        Me.MSClblTimeDispatched.Size = New System.Drawing.Size(168, 23)
        Me.MSClblTimeDispatched.TabIndex = 36
        Me.MSClblTimeDispatched.Text = "Time Dispatched to Driver"
        '
        'MSClblTimeTaken
        '
        Me.MSClblTimeTaken.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblTimeTaken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimeTaken.Location = New System.Drawing.Point(8, 24)
        Me.MSClblTimeTaken.Name = "MSClblTimeTaken"
        Me.MSClblTimeTaken.Size = New System.Drawing.Size(168, 23)
        Me.MSClblTimeTaken.TabIndex = 35
        Me.MSClblTimeTaken.Text = "Time Call Taken"
        '
        'TRNbtnSaveTemplate
        '
        Me.TRNbtnSaveTemplate.ForeColor = System.Drawing.Color.Navy
        Me.TRNbtnSaveTemplate.Image = CType(resources.GetObject("TRNbtnSaveTemplate.Image"), System.Drawing.Image)
        Me.TRNbtnSaveTemplate.Location = New System.Drawing.Point(600, 384)
        Me.TRNbtnSaveTemplate.Name = "TRNbtnSaveTemplate"
        Me.TRNbtnSaveTemplate.Size = New System.Drawing.Size(128, 26)
        Me.TRNbtnSaveTemplate.TabIndex = 4
        Me.TRNbtnSaveTemplate.Text = "Save as Template"
        Me.TRNbtnSaveTemplate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TRNbtnSaveTemplate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'MSCpnlBase1
        '
        Me.MSCpnlBase1.Controls.Add(Me.MSCpnlFiles)
        Me.MSCpnlBase1.Controls.Add(Me.MSCpnlComments)
        Me.MSCpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MSCpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.MSCpnlBase1.Name = "MSCpnlBase1"
        Me.MSCpnlBase1.Size = New System.Drawing.Size(736, 224)
        Me.MSCpnlBase1.TabIndex = 0
        '
        'MSCpnlFiles
        '
        Me.MSCpnlFiles.Controls.Add(Me.MSClblLinkedFileTypeData)
        Me.MSCpnlFiles.Controls.Add(Me.MSClblLinkedFileInvoiceNumberData)
        Me.MSCpnlFiles.Controls.Add(Me.MSClblLinkedFileNameData)
        Me.MSCpnlFiles.Controls.Add(Me.MSClblLinkedFileLocationData)
        Me.MSCpnlFiles.Controls.Add(Me.MSCgbxFiles)
        Me.MSCpnlFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSCpnlFiles.Location = New System.Drawing.Point(467, 0)
        Me.MSCpnlFiles.Name = "MSCpnlFiles"
        Me.MSCpnlFiles.Size = New System.Drawing.Size(269, 224)
        Me.MSCpnlFiles.TabIndex = 2
        '
        'MSClblLinkedFileTypeData
        '
        Me.MSClblLinkedFileTypeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_TYPE", True))
        Me.MSClblLinkedFileTypeData.Location = New System.Drawing.Point(20, 20)
        Me.MSClblLinkedFileTypeData.Name = "MSClblLinkedFileTypeData"
        Me.MSClblLinkedFileTypeData.Size = New System.Drawing.Size(0, 0)
        Me.MSClblLinkedFileTypeData.TabIndex = 9
        '
        'MSClblLinkedFileInvoiceNumberData
        '
        Me.MSClblLinkedFileInvoiceNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_INVOICE_NUMBER", True))
        Me.MSClblLinkedFileInvoiceNumberData.Location = New System.Drawing.Point(20, 20)
        Me.MSClblLinkedFileInvoiceNumberData.Name = "MSClblLinkedFileInvoiceNumberData"
        Me.MSClblLinkedFileInvoiceNumberData.Size = New System.Drawing.Size(0, 0)
        Me.MSClblLinkedFileInvoiceNumberData.TabIndex = 8
        '
        'MSClblLinkedFileNameData
        '
        Me.MSClblLinkedFileNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_NAME", True))
        Me.MSClblLinkedFileNameData.Location = New System.Drawing.Point(20, 20)
        Me.MSClblLinkedFileNameData.Name = "MSClblLinkedFileNameData"
        Me.MSClblLinkedFileNameData.Size = New System.Drawing.Size(0, 0)
        Me.MSClblLinkedFileNameData.TabIndex = 7
        '
        'MSClblLinkedFileLocationData
        '
        Me.MSClblLinkedFileLocationData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_LOCATION", True))
        Me.MSClblLinkedFileLocationData.Location = New System.Drawing.Point(20, 20)
        Me.MSClblLinkedFileLocationData.Name = "MSClblLinkedFileLocationData"
        Me.MSClblLinkedFileLocationData.Size = New System.Drawing.Size(0, 0)
        Me.MSClblLinkedFileLocationData.TabIndex = 6
        '
        'MSCgbxFiles
        '
        Me.MSCgbxFiles.Controls.Add(Me.MSCbtnView)
        Me.MSCgbxFiles.Controls.Add(Me.MSCbtnAdd)
        Me.MSCgbxFiles.Controls.Add(Me.MSCbtnRemove)
        Me.MSCgbxFiles.Controls.Add(Me.MSCbtnOpen)
        Me.MSCgbxFiles.Controls.Add(Me.MSClvwFileNameLoc)
        Me.MSCgbxFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSCgbxFiles.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MSCgbxFiles.ForeColor = System.Drawing.Color.Navy
        Me.MSCgbxFiles.Location = New System.Drawing.Point(0, 0)
        Me.MSCgbxFiles.Name = "MSCgbxFiles"
        Me.MSCgbxFiles.Size = New System.Drawing.Size(269, 224)
        Me.MSCgbxFiles.TabIndex = 1
        Me.MSCgbxFiles.TabStop = False
        Me.MSCgbxFiles.Text = "Linked Files"
        '
        'MSCbtnView
        '
        Me.MSCbtnView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnView.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnView.Location = New System.Drawing.Point(116, 190)
        Me.MSCbtnView.Name = "MSCbtnView"
        Me.MSCbtnView.Size = New System.Drawing.Size(49, 26)
        Me.MSCbtnView.TabIndex = 10
        Me.MSCbtnView.Text = "View"
        '
        'MSCbtnAdd
        '
        Me.MSCbtnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnAdd.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnAdd.Location = New System.Drawing.Point(6, 191)
        Me.MSCbtnAdd.Name = "MSCbtnAdd"
        Me.MSCbtnAdd.Size = New System.Drawing.Size(49, 26)
        Me.MSCbtnAdd.TabIndex = 6
        Me.MSCbtnAdd.Text = "Add"
        '
        'MSCbtnRemove
        '
        Me.MSCbtnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnRemove.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnRemove.Image = CType(resources.GetObject("MSCbtnRemove.Image"), System.Drawing.Image)
        Me.MSCbtnRemove.Location = New System.Drawing.Point(181, 190)
        Me.MSCbtnRemove.Name = "MSCbtnRemove"
        Me.MSCbtnRemove.Size = New System.Drawing.Size(80, 26)
        Me.MSCbtnRemove.TabIndex = 8
        Me.MSCbtnRemove.Text = "Remove"
        Me.MSCbtnRemove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MSCbtnRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'MSCbtnOpen
        '
        Me.MSCbtnOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnOpen.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnOpen.Location = New System.Drawing.Point(61, 190)
        Me.MSCbtnOpen.Name = "MSCbtnOpen"
        Me.MSCbtnOpen.Size = New System.Drawing.Size(49, 26)
        Me.MSCbtnOpen.TabIndex = 7
        Me.MSCbtnOpen.Text = "Open"
        '
        'MSClvwFileNameLoc
        '
        Me.MSClvwFileNameLoc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lveRowID, Me.lvwFileName, Me.lvwFileLocation})
        Me.MSClvwFileNameLoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.MSClvwFileNameLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClvwFileNameLoc.FullRowSelect = True
        Me.MSClvwFileNameLoc.GridLines = True
        Me.MSClvwFileNameLoc.Location = New System.Drawing.Point(3, 18)
        Me.MSClvwFileNameLoc.MultiSelect = False
        Me.MSClvwFileNameLoc.Name = "MSClvwFileNameLoc"
        Me.MSClvwFileNameLoc.Size = New System.Drawing.Size(263, 166)
        Me.MSClvwFileNameLoc.TabIndex = 3
        Me.MSClvwFileNameLoc.UseCompatibleStateImageBehavior = False
        Me.MSClvwFileNameLoc.View = System.Windows.Forms.View.Details
        '
        'lveRowID
        '
        Me.lveRowID.Text = "ROWID"
        Me.lveRowID.Width = 0
        '
        'lvwFileName
        '
        Me.lvwFileName.Text = "FILE NAME"
        Me.lvwFileName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwFileName.Width = 130
        '
        'lvwFileLocation
        '
        Me.lvwFileLocation.Text = "FILE LOCATION"
        Me.lvwFileLocation.Width = 220
        '
        'MSCpnlComments
        '
        Me.MSCpnlComments.Controls.Add(Me.MSCgbxNotes)
        Me.MSCpnlComments.Controls.Add(Me.MSCgbxComments)
        Me.MSCpnlComments.Dock = System.Windows.Forms.DockStyle.Left
        Me.MSCpnlComments.Location = New System.Drawing.Point(0, 0)
        Me.MSCpnlComments.Name = "MSCpnlComments"
        Me.MSCpnlComments.Size = New System.Drawing.Size(467, 224)
        Me.MSCpnlComments.TabIndex = 0
        '
        'MSCgbxNotes
        '
        Me.MSCgbxNotes.Controls.Add(Me.MSCtxtNotes)
        Me.MSCgbxNotes.Controls.Add(Me.MSCbtnEditNotes)
        Me.MSCgbxNotes.Controls.Add(Me.MSCbtnAddNote)
        Me.MSCgbxNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSCgbxNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MSCgbxNotes.ForeColor = System.Drawing.Color.Navy
        Me.MSCgbxNotes.Location = New System.Drawing.Point(220, 0)
        Me.MSCgbxNotes.Name = "MSCgbxNotes"
        Me.MSCgbxNotes.Size = New System.Drawing.Size(247, 224)
        Me.MSCgbxNotes.TabIndex = 2
        Me.MSCgbxNotes.TabStop = False
        Me.MSCgbxNotes.Text = "Notes"
        '
        'MSCtxtNotes
        '
        Me.MSCtxtNotes.BackColor = System.Drawing.SystemColors.Control
        Me.MSCtxtNotes.Dock = System.Windows.Forms.DockStyle.Top
        Me.MSCtxtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.MSCtxtNotes.Location = New System.Drawing.Point(3, 18)
        Me.MSCtxtNotes.Multiline = True
        Me.MSCtxtNotes.Name = "MSCtxtNotes"
        Me.MSCtxtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MSCtxtNotes.Size = New System.Drawing.Size(241, 166)
        Me.MSCtxtNotes.TabIndex = 11
        '
        'MSCbtnEditNotes
        '
        Me.MSCbtnEditNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnEditNotes.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnEditNotes.Location = New System.Drawing.Point(87, 190)
        Me.MSCbtnEditNotes.Name = "MSCbtnEditNotes"
        Me.MSCbtnEditNotes.Size = New System.Drawing.Size(75, 26)
        Me.MSCbtnEditNotes.TabIndex = 10
        Me.MSCbtnEditNotes.Text = "Edit Notes"
        '
        'MSCbtnAddNote
        '
        Me.MSCbtnAddNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnAddNote.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnAddNote.Location = New System.Drawing.Point(6, 190)
        Me.MSCbtnAddNote.Name = "MSCbtnAddNote"
        Me.MSCbtnAddNote.Size = New System.Drawing.Size(75, 26)
        Me.MSCbtnAddNote.TabIndex = 8
        Me.MSCbtnAddNote.Text = "Add Note"
        '
        'MSCgbxComments
        '
        Me.MSCgbxComments.Controls.Add(Me.MSCbtnEditComments)
        Me.MSCgbxComments.Controls.Add(Me.MSClblCount)
        Me.MSCgbxComments.Controls.Add(Me.MSClblCharCount)
        Me.MSCgbxComments.Controls.Add(Me.MSCtxtComments)
        Me.MSCgbxComments.Dock = System.Windows.Forms.DockStyle.Left
        Me.MSCgbxComments.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MSCgbxComments.ForeColor = System.Drawing.Color.Navy
        Me.MSCgbxComments.Location = New System.Drawing.Point(0, 0)
        Me.MSCgbxComments.Name = "MSCgbxComments"
        Me.MSCgbxComments.Size = New System.Drawing.Size(220, 224)
        Me.MSCgbxComments.TabIndex = 0
        Me.MSCgbxComments.TabStop = False
        Me.MSCgbxComments.Text = "Invoice Comments"
        '
        'MSCbtnEditComments
        '
        Me.MSCbtnEditComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnEditComments.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnEditComments.Location = New System.Drawing.Point(8, 190)
        Me.MSCbtnEditComments.Name = "MSCbtnEditComments"
        Me.MSCbtnEditComments.Size = New System.Drawing.Size(104, 26)
        Me.MSCbtnEditComments.TabIndex = 8
        Me.MSCbtnEditComments.Text = "Edit Comments"
        '
        'MSClblCount
        '
        Me.MSClblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblCount.Location = New System.Drawing.Point(166, 190)
        Me.MSClblCount.Name = "MSClblCount"
        Me.MSClblCount.Size = New System.Drawing.Size(48, 24)
        Me.MSClblCount.TabIndex = 6
        Me.MSClblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSClblCharCount
        '
        Me.MSClblCharCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCharCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblCharCount.Location = New System.Drawing.Point(108, 192)
        Me.MSClblCharCount.Name = "MSClblCharCount"
        Me.MSClblCharCount.Size = New System.Drawing.Size(56, 24)
        Me.MSClblCharCount.TabIndex = 5
        Me.MSClblCharCount.Text = "Count:  "
        Me.MSClblCharCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MSCtxtComments
        '
        Me.MSCtxtComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.COMMENTS", True))
        Me.MSCtxtComments.Dock = System.Windows.Forms.DockStyle.Top
        Me.MSCtxtComments.Enabled = False
        Me.MSCtxtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCtxtComments.Location = New System.Drawing.Point(3, 18)
        Me.MSCtxtComments.Multiline = True
        Me.MSCtxtComments.Name = "MSCtxtComments"
        Me.MSCtxtComments.Size = New System.Drawing.Size(214, 166)
        Me.MSCtxtComments.TabIndex = 5
        '
        'BILlblData_DropRate
        '
        Me.BILlblData_DropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING3, "tbl_BILLING.BILLING_DROP_RATE", True))
        Me.BILlblData_DropRate.Location = New System.Drawing.Point(20, 20)
        Me.BILlblData_DropRate.Name = "BILlblData_DropRate"
        Me.BILlblData_DropRate.Size = New System.Drawing.Size(0, 0)
        Me.BILlblData_DropRate.TabIndex = 31
        '
        'BILlblData_PickupRate
        '
        Me.BILlblData_PickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING3, "tbl_BILLING.BILLING_PICKUP_RATE", True))
        Me.BILlblData_PickupRate.Location = New System.Drawing.Point(20, 20)
        Me.BILlblData_PickupRate.Name = "BILlblData_PickupRate"
        Me.BILlblData_PickupRate.Size = New System.Drawing.Size(0, 0)
        Me.BILlblData_PickupRate.TabIndex = 30
        '
        'BILlblData_HourlyRate
        '
        Me.BILlblData_HourlyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING3, "tbl_BILLING.BILLING_BASE", True))
        Me.BILlblData_HourlyRate.Location = New System.Drawing.Point(20, 20)
        Me.BILlblData_HourlyRate.Name = "BILlblData_HourlyRate"
        Me.BILlblData_HourlyRate.Size = New System.Drawing.Size(0, 0)

    End Sub

End Class
