Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.FNDDSPcboOperand3.TabIndex = 103
        Me.FNDDSPcboDBSelect3.Enabled = False
        Me.FNDDSPcboDBSelect3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboDBSelect3.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "CALL NUMBER", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "CURRENT STATUS", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "EMPLOYEE CODE", "INVOICE NUMBER", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE BODY", "VEHICLE COLOR"})
        Me.FNDDSPcboDBSelect3.Location = New System.Drawing.Point(296, 96)
        Me.FNDDSPcboDBSelect3.Name = "FNDDSPcboDBSelect3"
        Me.FNDDSPcboDBSelect3.Size = New System.Drawing.Size(184, 21)
        Me.FNDDSPcboDBSelect3.TabIndex = 102
        '
        'FNDDSPchkUse3
        '
        Me.FNDDSPchkUse3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkUse3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkUse3.Location = New System.Drawing.Point(280, 96)
        Me.FNDDSPchkUse3.Name = "FNDDSPchkUse3"
        Me.FNDDSPchkUse3.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkUse3.TabIndex = 101
        '
        'FNDDSPtxtCriteria2
        '
        Me.FNDDSPtxtCriteria2.Enabled = False
        Me.FNDDSPtxtCriteria2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPtxtCriteria2.Location = New System.Drawing.Point(560, 72)
        Me.FNDDSPtxtCriteria2.Name = "FNDDSPtxtCriteria2"
        Me.FNDDSPtxtCriteria2.Size = New System.Drawing.Size(184, 20)
        Me.FNDDSPtxtCriteria2.TabIndex = 99
        '
        'FNDDSPcboOperand2
        '
        Me.FNDDSPcboOperand2.Enabled = False
        Me.FNDDSPcboOperand2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboOperand2.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDDSPcboOperand2.Location = New System.Drawing.Point(480, 72)
        Me.FNDDSPcboOperand2.Name = "FNDDSPcboOperand2"
        Me.FNDDSPcboOperand2.Size = New System.Drawing.Size(80, 21)
        Me.FNDDSPcboOperand2.TabIndex = 98
        '
        'FNDDSPcboDBSelect2
        '
        Me.FNDDSPcboDBSelect2.Enabled = False
        Me.FNDDSPcboDBSelect2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboDBSelect2.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "CALL NUMBER", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "CURRENT STATUS", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "EMPLOYEE CODE", "INVOICE NUMBER", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE BODY", "VEHICLE COLOR"})
        Me.FNDDSPcboDBSelect2.Location = New System.Drawing.Point(296, 72)
        Me.FNDDSPcboDBSelect2.Name = "FNDDSPcboDBSelect2"
        Me.FNDDSPcboDBSelect2.Size = New System.Drawing.Size(184, 21)
        Me.FNDDSPcboDBSelect2.TabIndex = 97
        '
        'FNDDSPchkUse2
        '
        Me.FNDDSPchkUse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkUse2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkUse2.Location = New System.Drawing.Point(280, 72)
        Me.FNDDSPchkUse2.Name = "FNDDSPchkUse2"
        Me.FNDDSPchkUse2.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkUse2.TabIndex = 96
        '
        'FNDDSPtxtCriteria1
        '
        Me.FNDDSPtxtCriteria1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPtxtCriteria1.Location = New System.Drawing.Point(560, 48)
        Me.FNDDSPtxtCriteria1.Name = "FNDDSPtxtCriteria1"
        Me.FNDDSPtxtCriteria1.Size = New System.Drawing.Size(184, 20)
        Me.FNDDSPtxtCriteria1.TabIndex = 95
        '
        'FNDDSPcboOperand1
        '
        Me.FNDDSPcboOperand1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboOperand1.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDDSPcboOperand1.Location = New System.Drawing.Point(480, 48)
        Me.FNDDSPcboOperand1.Name = "FNDDSPcboOperand1"
        Me.FNDDSPcboOperand1.Size = New System.Drawing.Size(80, 21)
        Me.FNDDSPcboOperand1.TabIndex = 94
        '
        'FNDDSPcboDBSelect1
        '
        Me.FNDDSPcboDBSelect1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboDBSelect1.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "CALL NUMBER", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "CURRENT STATUS", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "EMPLOYEE CODE", "INVOICE NUMBER", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE BODY", "VEHICLE COLOR"})
        Me.FNDDSPcboDBSelect1.Location = New System.Drawing.Point(296, 48)
        Me.FNDDSPcboDBSelect1.Name = "FNDDSPcboDBSelect1"
        Me.FNDDSPcboDBSelect1.Size = New System.Drawing.Size(184, 21)
        Me.FNDDSPcboDBSelect1.TabIndex = 93
        '
        'FNDDSPchkUse1
        '
        Me.FNDDSPchkUse1.Checked = True
        Me.FNDDSPchkUse1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FNDDSPchkUse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkUse1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkUse1.Location = New System.Drawing.Point(280, 48)
        Me.FNDDSPchkUse1.Name = "FNDDSPchkUse1"
        Me.FNDDSPchkUse1.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkUse1.TabIndex = 92
        '
        'FNDDSPchkUseDateRange
        '
        Me.FNDDSPchkUseDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkUseDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkUseDateRange.Location = New System.Drawing.Point(280, 216)
        Me.FNDDSPchkUseDateRange.Name = "FNDDSPchkUseDateRange"
        Me.FNDDSPchkUseDateRange.Size = New System.Drawing.Size(160, 24)
        Me.FNDDSPchkUseDateRange.TabIndex = 91
        Me.FNDDSPchkUseDateRange.Text = "Use Pickup Date Range"
        '
        'FNDDSPtxtQuickFind
        '
        Me.FNDDSPtxtQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPtxtQuickFind.Location = New System.Drawing.Point(480, 16)
        Me.FNDDSPtxtQuickFind.Name = "FNDDSPtxtQuickFind"
        Me.FNDDSPtxtQuickFind.Size = New System.Drawing.Size(160, 20)
        Me.FNDDSPtxtQuickFind.TabIndex = 90
        Me.FNDDSPtxtQuickFind.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FNDDSPlblPickupTimeActData
        '
        Me.FNDDSPlblPickupTimeActData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Find1, "tbl_DISPATCH.PICKUP_TIME_ACTUAL", True))
        Me.FNDDSPlblPickupTimeActData.Location = New System.Drawing.Point(20, 20)
        Me.FNDDSPlblPickupTimeActData.Name = "FNDDSPlblPickupTimeActData"
        Me.FNDDSPlblPickupTimeActData.Size = New System.Drawing.Size(0, 0)
        Me.FNDDSPlblPickupTimeActData.TabIndex = 26
        Me.FNDDSPlblPickupTimeActData.Text = "FNDDSPlblPickupTimeActData"
        '
        'DS_DSP_Find1
        '
        Me.DS_DSP_Find1.DataSetName = "DS_DSP_Find"
        Me.DS_DSP_Find1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DSP_Find1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'FNDDSPlblPickupTimeEstData
        '
        Me.FNDDSPlblPickupTimeEstData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Find1, "tbl_DISPATCH.PICKUP_TIME_ESTIMATED", True))
        Me.FNDDSPlblPickupTimeEstData.Location = New System.Drawing.Point(20, 20)
        Me.FNDDSPlblPickupTimeEstData.Name = "FNDDSPlblPickupTimeEstData"
        Me.FNDDSPlblPickupTimeEstData.Size = New System.Drawing.Size(0, 0)
        Me.FNDDSPlblPickupTimeEstData.TabIndex = 25
        Me.FNDDSPlblPickupTimeEstData.Text = "FNDDSPlblPickupTimeEstData"
        '
        'FNDDSPlblDropTimeActData
        '
        Me.FNDDSPlblDropTimeActData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Find1, "tbl_DISPATCH.DROP_TIME_ACTUAL", True))
        Me.FNDDSPlblDropTimeActData.Location = New System.Drawing.Point(20, 20)
        Me.FNDDSPlblDropTimeActData.Name = "FNDDSPlblDropTimeActData"
        Me.FNDDSPlblDropTimeActData.Size = New System.Drawing.Size(0, 0)
        Me.FNDDSPlblDropTimeActData.TabIndex = 24
        Me.FNDDSPlblDropTimeActData.Text = "FNDDSPlblDropTimeActData"
        '
        'FNDDSPlblDropTimeEstData
        '
        Me.FNDDSPlblDropTimeEstData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Find1, "tbl_DISPATCH.DROP_TIME_ESTIMATED", True))
        Me.FNDDSPlblDropTimeEstData.Location = New System.Drawing.Point(20, 20)
        Me.FNDDSPlblDropTimeEstData.Name = "FNDDSPlblDropTimeEstData"
        Me.FNDDSPlblDropTimeEstData.Size = New System.Drawing.Size(0, 0)
        Me.FNDDSPlblDropTimeEstData.TabIndex = 23
        Me.FNDDSPlblDropTimeEstData.Text = "FNDDSPlblDropTimeEstData"
        '
        'FNDDSPlblDropAddressData
        '
        Me.FNDDSPlblDropAddressData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Find1, "tbl_DISPATCH.DROP_ADDRESS", True))
        Me.FNDDSPlblDropAddressData.Location = New System.Drawing.Point(20, 20)
        Me.FNDDSPlblDropAddressData.Name = "FNDDSPlblDropAddressData"
        Me.FNDDSPlblDropAddressData.Size = New System.Drawing.Size(0, 0)
        Me.FNDDSPlblDropAddressData.TabIndex = 22
        Me.FNDDSPlblDropAddressData.Text = "FNDDSPlblDropAddressData"
        '
        'FNDDSPlblPickupAddressData
        '
        Me.FNDDSPlblPickupAddressData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Find1, "tbl_DISPATCH.PICKUP_ADDRESS", True))
        Me.FNDDSPlblPickupAddressData.Location = New System.Drawing.Point(20, 20)
        Me.FNDDSPlblPickupAddressData.Name = "FNDDSPlblPickupAddressData"
        Me.FNDDSPlblPickupAddressData.Size = New System.Drawing.Size(0, 0)
        Me.FNDDSPlblPickupAddressData.TabIndex = 21
        Me.FNDDSPlblPickupAddressData.Text = "FNDDSPlblPickupAddressData"
        '
        'FNDDSPlblStatusData
        '
        Me.FNDDSPlblStatusData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Find1, "tbl_DISPATCH.CURRENT_STATUS", True))
        Me.FNDDSPlblStatusData.Location = New System.Drawing.Point(20, 20)
        Me.FNDDSPlblStatusData.Name = "FNDDSPlblStatusData"
        Me.FNDDSPlblStatusData.Size = New System.Drawing.Size(0, 0)
        Me.FNDDSPlblStatusData.TabIndex = 20
        Me.FNDDSPlblStatusData.Text = "FNDDSPlblStatusData"
        '
        'FNDDSPlblCallNumberData
        '
        Me.FNDDSPlblCallNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Find1, "tbl_DISPATCH.CALL_NUMBER", True))
        Me.FNDDSPlblCallNumberData.Location = New System.Drawing.Point(20, 20)
        Me.FNDDSPlblCallNumberData.Name = "FNDDSPlblCallNumberData"
        Me.FNDDSPlblCallNumberData.Size = New System.Drawing.Size(0, 0)
        Me.FNDDSPlblCallNumberData.TabIndex = 19
        Me.FNDDSPlblCallNumberData.Text = "FNDDSPlblCallNumberData"
        '
        'FNDDSPlblEnd
        '
        Me.FNDDSPlblEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPlblEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPlblEnd.Location = New System.Drawing.Point(8, 72)
        Me.FNDDSPlblEnd.Name = "FNDDSPlblEnd"
        Me.FNDDSPlblEnd.Size = New System.Drawing.Size(176, 16)
        Me.FNDDSPlblEnd.TabIndex = 18
        Me.FNDDSPlblEnd.Text = "End Date"
        '
        'FNDDSPlblStart
        '
        Me.FNDDSPlblStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPlblStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPlblStart.Location = New System.Drawing.Point(8, 24)
        Me.FNDDSPlblStart.Name = "FNDDSPlblStart"
        Me.FNDDSPlblStart.Size = New System.Drawing.Size(100, 16)
        Me.FNDDSPlblStart.TabIndex = 17
        Me.FNDDSPlblStart.Text = "Start Date"
        '
        'FNDDSPdtpEndDate
        '
        Me.FNDDSPdtpEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPdtpEndDate.Location = New System.Drawing.Point(8, 88)
        Me.FNDDSPdtpEndDate.Name = "FNDDSPdtpEndDate"
        Me.FNDDSPdtpEndDate.Size = New System.Drawing.Size(192, 20)
        Me.FNDDSPdtpEndDate.TabIndex = 8
        '
        'FNDDSPdtpStartDate
        '
        Me.FNDDSPdtpStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPdtpStartDate.Location = New System.Drawing.Point(8, 40)
        Me.FNDDSPdtpStartDate.Name = "FNDDSPdtpStartDate"
        Me.FNDDSPdtpStartDate.Size = New System.Drawing.Size(192, 20)
        Me.FNDDSPdtpStartDate.TabIndex = 7
        '
        'FNDDSPbtnPickupDate
        '
        Me.FNDDSPbtnPickupDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPbtnPickupDate.ForeColor = System.Drawing.Color.Navy
        Me.FNDDSPbtnPickupDate.Location = New System.Drawing.Point(96, 120)
        Me.FNDDSPbtnPickupDate.Name = "FNDDSPbtnPickupDate"
        Me.FNDDSPbtnPickupDate.Size = New System.Drawing.Size(88, 40)
        Me.FNDDSPbtnPickupDate.TabIndex = 9
        Me.FNDDSPbtnPickupDate.Text = "PICKUP DATE"
        '
        'FNDDSPbtnPickupDateRange
        '
        Me.FNDDSPbtnPickupDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPbtnPickupDateRange.ForeColor = System.Drawing.Color.Navy
        Me.FNDDSPbtnPickupDateRange.Location = New System.Drawing.Point(96, 160)
        Me.FNDDSPbtnPickupDateRange.Name = "FNDDSPbtnPickupDateRange"
        Me.FNDDSPbtnPickupDateRange.Size = New System.Drawing.Size(88, 40)
        Me.FNDDSPbtnPickupDateRange.TabIndex = 10
        Me.FNDDSPbtnPickupDateRange.Text = "PICKUP DATE RANGE"
        '
        'FNDDSPbtnQuickFind
        '
        Me.FNDDSPbtnQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPbtnQuickFind.ForeColor = System.Drawing.Color.Navy
        Me.FNDDSPbtnQuickFind.Image = CType(resources.GetObject("FNDDSPbtnQuickFind.Image"), System.Drawing.Image)
        Me.FNDDSPbtnQuickFind.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FNDDSPbtnQuickFind.Location = New System.Drawing.Point(640, 16)
        Me.FNDDSPbtnQuickFind.Name = "FNDDSPbtnQuickFind"
        Me.FNDDSPbtnQuickFind.Size = New System.Drawing.Size(96, 24)
        Me.FNDDSPbtnQuickFind.TabIndex = 3
        Me.FNDDSPbtnQuickFind.Text = "QUICK FIND"
        Me.FNDDSPbtnQuickFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FNDDSPbtnQuickFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TPDispatch
        '
        Me.TPDispatch.Controls.Add(Me.DispatchTab)
        Me.TPDispatch.Location = New System.Drawing.Point(4, 22)
        Me.TPDispatch.Name = "TPDispatch"
        Me.TPDispatch.Size = New System.Drawing.Size(1000, 682)
        Me.TPDispatch.TabIndex = 3
        Me.TPDispatch.Text = "Dispatch"
        '
        'DispatchTab
        '
        Me.DispatchTab.Controls.Add(Me.TPDispatchSummary)
        Me.DispatchTab.Controls.Add(Me.TPDispatchOnline)
        Me.DispatchTab.Controls.Add(Me.TPDispatchDetails)
        Me.DispatchTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DispatchTab.Location = New System.Drawing.Point(0, 0)
        Me.DispatchTab.Name = "DispatchTab"
        Me.DispatchTab.SelectedIndex = 0
        Me.DispatchTab.Size = New System.Drawing.Size(1000, 682)
        Me.DispatchTab.TabIndex = 0
        '
        'TPDispatchSummary
        '
        Me.TPDispatchSummary.Controls.Add(Me.GroupBox6)
        Me.TPDispatchSummary.Location = New System.Drawing.Point(4, 22)
        Me.TPDispatchSummary.Name = "TPDispatchSummary"
        Me.TPDispatchSummary.Size = New System.Drawing.Size(992, 656)
        Me.TPDispatchSummary.TabIndex = 0
        Me.TPDispatchSummary.Text = "Dispatch Summary"
        Me.TPDispatchSummary.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox21)
        Me.GroupBox6.Controls.Add(Me.DSPpnlPanel1)
        Me.GroupBox6.Controls.Add(Me.DSPsplPanel1)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueSingleDropAddressData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueSinglePickupAddressData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueSingleDropTimeEstData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueSingleDropTimeActData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueSinglePickupTimeEstData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueSinglePickupTimeActData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueSingleStatusData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueSingleCallNumberData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueAllQueueOrderCurrentData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueAllDropTimeEstData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueAllPickupTimeActData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueAllPickupTimeEstData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueAllCallNumberData)
        Me.GroupBox6.Controls.Add(Me.DSPlblQueueAllTruckNumberData)
        Me.GroupBox6.Controls.Add(Me.DSPgbxCallQueue)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(992, 656)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "TALVETIA Tow Administrator"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.DSPlvwQueueSum)
        Me.GroupBox21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox21.Location = New System.Drawing.Point(267, 56)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(722, 597)
        Me.GroupBox21.TabIndex = 28
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Dispatch Call List - Right-Click on a Call to Take Action"
        '
        'DSPlvwQueueSum
        '
        Me.DSPlvwQueueSum.AllowDrop = True
        Me.DSPlvwQueueSum.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DSPcolCallNumber, Me.DSPcolStatus, Me.DSPcolTR, Me.DSPcolDR, Me.DSPcolCustomer, Me.DSPcolReqPickupTime, Me.DSPcolAcct, Me.DSPcolZone, Me.DSPcolPDC, Me.DSPcolDept, Me.DSPcolReason, Me.DSPcolPickupTime, Me.DSPcolPickupLoc, Me.DSPcolPickupAddress, Me.DSPcolPickupCity, Me.DSPcolPickupState, Me.DSPcolDropAddress, Me.DSPcolDropCity, Me.DSPcolDropState})
        Me.DSPlvwQueueSum.ContextMenu = Me.cmnuDispatchSummarylvw
        Me.DSPlvwQueueSum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSPlvwQueueSum.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlvwQueueSum.FullRowSelect = True
        Me.DSPlvwQueueSum.GridLines = True
        Me.DSPlvwQueueSum.HideSelection = False
        Me.DSPlvwQueueSum.Location = New System.Drawing.Point(3, 18)
        Me.DSPlvwQueueSum.MultiSelect = False
        Me.DSPlvwQueueSum.Name = "DSPlvwQueueSum"
        Me.DSPlvwQueueSum.Size = New System.Drawing.Size(716, 576)
        Me.DSPlvwQueueSum.TabIndex = 26
        Me.DSPlvwQueueSum.UseCompatibleStateImageBehavior = False
        Me.DSPlvwQueueSum.View = System.Windows.Forms.View.Details
        '
        'DSPcolCallNumber
        '
        Me.DSPcolCallNumber.Text = "CALL NUMBER"
        Me.DSPcolCallNumber.Width = 130
        '
        'DSPcolStatus
        '
        Me.DSPcolStatus.Text = "STATUS"
        Me.DSPcolStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolStatus.Width = 140
        '
        'DSPcolTR
        '
        Me.DSPcolTR.Text = "TR"
        Me.DSPcolTR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolTR.Width = 50
        '
        'DSPcolDR
        '
        Me.DSPcolDR.Text = "DR"
        Me.DSPcolDR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolDR.Width = 50
        '
        'DSPcolCustomer
        '
        Me.DSPcolCustomer.Text = "CUSTOMER"
        Me.DSPcolCustomer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolCustomer.Width = 150
        '
        'DSPcolReqPickupTime
        '
        Me.DSPcolReqPickupTime.Text = "REQ PICKUP TIME"
        Me.DSPcolReqPickupTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolReqPickupTime.Width = 190
        '
        'DSPcolAcct
        '
        Me.DSPcolAcct.Text = "ACCT CODE"
        Me.DSPcolAcct.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolAcct.Width = 90
        '
        'DSPcolZone
        '
        Me.DSPcolZone.Text = "ZONE"
        Me.DSPcolZone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolZone.Width = 90
        '
        'DSPcolPDC
        '
        Me.DSPcolPDC.Text = "PD CODE"
        Me.DSPcolPDC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolPDC.Width = 90
        '
        'DSPcolDept
        '
        Me.DSPcolDept.Text = "DEPT CODE"
        Me.DSPcolDept.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolDept.Width = 90
        '
        'DSPcolReason
        '
        Me.DSPcolReason.Text = "REASON"
        Me.DSPcolReason.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolReason.Width = 90
        '
        'DSPcolPickupTime
        '
        Me.DSPcolPickupTime.Text = "ACT PICKUP TIME"
        Me.DSPcolPickupTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolPickupTime.Width = 165
        '
        'DSPcolPickupLoc
        '
        Me.DSPcolPickupLoc.Text = "PICKUP LOCATION"
        Me.DSPcolPickupLoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolPickupLoc.Width = 190
        '
        'DSPcolPickupAddress
        '
        Me.DSPcolPickupAddress.Text = "PICKUP ADDRESS"
        Me.DSPcolPickupAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolPickupAddress.Width = 190
        '
        'DSPcolPickupCity
        '
        Me.DSPcolPickupCity.Text = "PICKUP CITY"
        Me.DSPcolPickupCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolPickupCity.Width = 0
        '
        'DSPcolPickupState
        '
        Me.DSPcolPickupState.Text = "PICKUP STATE"
        Me.DSPcolPickupState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolPickupState.Width = 0
        '
        'DSPcolDropAddress
        '
        Me.DSPcolDropAddress.Text = "DROP ADDRESS"
        Me.DSPcolDropAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolDropAddress.Width = 190
        '
        'DSPcolDropCity
        '
        Me.DSPcolDropCity.Text = "DROP CITY"
        Me.DSPcolDropCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolDropCity.Width = 0
        '
        'DSPcolDropState
        '
        Me.DSPcolDropState.Text = "DROP STATE"
        Me.DSPcolDropState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DSPcolDropState.Width = 0
        '
        'cmnuDispatchSummarylvw
        '
        Me.cmnuDispatchSummarylvw.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDSPStatus_lvw, Me.mnuDSPAssignTo_lvw, Me.MenuItem35, Me.mnuDSPSendTXTMSG_lvw, Me.mnuDSPSendGPS_lvw, Me.mnuDSPView, Me.mnuDSPMap})
        '
        'mnuDSPStatus_lvw
        '
        Me.mnuDSPStatus_lvw.Index = 0
        Me.mnuDSPStatus_lvw.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDSPStatusUnassigned_lvw, Me.mnuDSPStatusNotDispatched_lvw, Me.mnuDSPStatusDispatched_lvw, Me.mnuDSPStatusResponding_lvw, Me.mnuDSPStatusLoading_lvw, Me.mnuDSPStatusEnroute_lvw, Me.mnuDSPStatusOffloading_lvw, Me.mnuDSPStatusComplete_lvw, Me.MenuItem38, Me.mnuDSPStatusCancel_lvw})
        Me.mnuDSPStatus_lvw.Text = "Change Status..."
        '
        'mnuDSPStatusUnassigned_lvw
        '
        Me.mnuDSPStatusUnassigned_lvw.Index = 0
        Me.mnuDSPStatusUnassigned_lvw.Text = "Unassigned"
        '
        'mnuDSPStatusNotDispatched_lvw
        '
        Me.mnuDSPStatusNotDispatched_lvw.Index = 1
        Me.mnuDSPStatusNotDispatched_lvw.Text = "Not Dispatched"
        '
        'mnuDSPStatusDispatched_lvw
        '
        Me.mnuDSPStatusDispatched_lvw.Index = 2
        Me.mnuDSPStatusDispatched_lvw.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDSPStatusDispatchedExpress_lvw, Me.mnuDSPStatusDispatchedManual_lvw, Me.mnuDSPStatusDispatchedTime_lvw})
        Me.mnuDSPStatusDispatched_lvw.Text = "Dispatch (10-68)"
        '
        'mnuDSPStatusDispatchedExpress_lvw
        '
        Me.mnuDSPStatusDispatchedExpress_lvw.Index = 0
        Me.mnuDSPStatusDispatchedExpress_lvw.Shortcut = System.Windows.Forms.Shortcut.CtrlF5
        Me.mnuDSPStatusDispatchedExpress_lvw.Text = "Send Text Message (Express)"
        '
        'mnuDSPStatusDispatchedManual_lvw
        '
        Me.mnuDSPStatusDispatchedManual_lvw.Index = 1
        Me.mnuDSPStatusDispatchedManual_lvw.Shortcut = System.Windows.Forms.Shortcut.ShiftF5
        Me.mnuDSPStatusDispatchedManual_lvw.Text = "Send Text Message (Manual)"
        '
        'mnuDSPStatusDispatchedTime_lvw
        '
        Me.mnuDSPStatusDispatchedTime_lvw.Index = 2
        Me.mnuDSPStatusDispatchedTime_lvw.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.mnuDSPStatusDispatchedTime_lvw.Text = "Set Dispatch Time Only"
        '
        'mnuDSPStatusResponding_lvw
        '
        Me.mnuDSPStatusResponding_lvw.Index = 3
        Me.mnuDSPStatusResponding_lvw.Shortcut = System.Windows.Forms.Shortcut.AltF5
        Me.mnuDSPStatusResponding_lvw.Text = "Responding (10-76)"
        '
        'mnuDSPStatusLoading_lvw
        '
        Me.mnuDSPStatusLoading_lvw.Index = 4
        Me.mnuDSPStatusLoading_lvw.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.mnuDSPStatusLoading_lvw.Text = "Loading (10-97)"
        '
        'mnuDSPStatusEnroute_lvw
        '
        Me.mnuDSPStatusEnroute_lvw.Index = 5
        Me.mnuDSPStatusEnroute_lvw.Shortcut = System.Windows.Forms.Shortcut.CtrlF6
        Me.mnuDSPStatusEnroute_lvw.Text = "Loaded"
        '
        'mnuDSPStatusOffloading_lvw
        '
        Me.mnuDSPStatusOffloading_lvw.Index = 6
        Me.mnuDSPStatusOffloading_lvw.Shortcut = System.Windows.Forms.Shortcut.ShiftF6
        Me.mnuDSPStatusOffloading_lvw.Text = "Offloading"
        '
        'mnuDSPStatusComplete_lvw
        '
        Me.mnuDSPStatusComplete_lvw.Index = 7
        Me.mnuDSPStatusComplete_lvw.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDSPStatusCompleteKeep_lvw, Me.mnuDSPStatusCompleteImpound_lvw, Me.mnuDSPStatusCompleteTransport_lvw, Me.mnuDSPStatusCompleteClear_lvw})
        Me.mnuDSPStatusComplete_lvw.Text = "Complete (10-98)"
        '
        'mnuDSPStatusCompleteKeep_lvw
        '
        Me.mnuDSPStatusCompleteKeep_lvw.Index = 0
        Me.mnuDSPStatusCompleteKeep_lvw.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.mnuDSPStatusCompleteKeep_lvw.Text = "Complete and Keep on Dispatch List"
        '
        'mnuDSPStatusCompleteImpound_lvw
        '
        Me.mnuDSPStatusCompleteImpound_lvw.Index = 1
        Me.mnuDSPStatusCompleteImpound_lvw.Shortcut = System.Windows.Forms.Shortcut.CtrlF3
        Me.mnuDSPStatusCompleteImpound_lvw.Text = "Complete and Create Impound Invoice"
        '
        'mnuDSPStatusCompleteTransport_lvw
        '
        Me.mnuDSPStatusCompleteTransport_lvw.Index = 2
        Me.mnuDSPStatusCompleteTransport_lvw.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.mnuDSPStatusCompleteTransport_lvw.Text = "Complete and Create Standard Tow Invoice"
        '
        'mnuDSPStatusCompleteClear_lvw
        '
        Me.mnuDSPStatusCompleteClear_lvw.Index = 3
        Me.mnuDSPStatusCompleteClear_lvw.Shortcut = System.Windows.Forms.Shortcut.CtrlF7
        Me.mnuDSPStatusCompleteClear_lvw.Text = "Complete and Clear from Dispatch List"
        '
        'MenuItem38
        '
        Me.MenuItem38.Index = 8
        Me.MenuItem38.Text = "-"
        '
        'mnuDSPStatusCancel_lvw
        '
        Me.mnuDSPStatusCancel_lvw.Index = 9
        Me.mnuDSPStatusCancel_lvw.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF7
        Me.mnuDSPStatusCancel_lvw.Text = "Cancel"
        '
        'mnuDSPAssignTo_lvw
        '
        Me.mnuDSPAssignTo_lvw.Index = 1
        Me.mnuDSPAssignTo_lvw.Shortcut = System.Windows.Forms.Shortcut.CtrlF2
        Me.mnuDSPAssignTo_lvw.Text = "Edit Details / Assign To..."
        '
        'MenuItem35
        '
        Me.MenuItem35.Index = 2
        Me.MenuItem35.Text = "-"
        '
        'mnuDSPSendTXTMSG_lvw
        '
        Me.mnuDSPSendTXTMSG_lvw.Index = 3
        Me.mnuDSPSendTXTMSG_lvw.Text = "Send Text Message"
        '
        'mnuDSPSendGPS_lvw
        '
        Me.mnuDSPSendGPS_lvw.Index = 4
        Me.mnuDSPSendGPS_lvw.Text = "Send Job to GPS"
        '
        'mnuDSPView
        '
        Me.mnuDSPView.Index = 5
        Me.mnuDSPView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDSPViewAll, Me.mnuDSPViewActive, Me.mnuDSPViewComplete, Me.MenuItem47, Me.mnuDSPTruckQ, Me.MenuItem42, Me.mnuDSPRefresh, Me.mnuDSPSound})
        Me.mnuDSPView.Text = "Change Dispatch View"
        '
        'mnuDSPViewAll
        '
        Me.mnuDSPViewAll.Index = 0
        Me.mnuDSPViewAll.Text = "View All (Default)"
        '
        'mnuDSPViewActive
        '
        Me.mnuDSPViewActive.Index = 1
        Me.mnuDSPViewActive.Text = "View Active Only"
        '
        'mnuDSPViewComplete
        '
        Me.mnuDSPViewComplete.Index = 2
        Me.mnuDSPViewComplete.Text = "View Complete, Pre-Posted"
        '
        'MenuItem47
        '
        Me.MenuItem47.Index = 3
        Me.MenuItem47.Text = "-"
        '
        'mnuDSPTruckQ
        '
        Me.mnuDSPTruckQ.Index = 4
        Me.mnuDSPTruckQ.Text = "Show Truck Queue"
        '
        'MenuItem42
        '
        Me.MenuItem42.Index = 5
        Me.MenuItem42.Text = "-"
        '
        'mnuDSPRefresh
        '
        Me.mnuDSPRefresh.Index = 6
        Me.mnuDSPRefresh.Text = "Enable Auto Refresh"
        '
        'mnuDSPSound
        '
        Me.mnuDSPSound.Index = 7
        Me.mnuDSPSound.Text = "Disable Audible Alerts"
        '
        'mnuDSPMap
        '
        Me.mnuDSPMap.Index = 6
        Me.mnuDSPMap.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.mnuDSPMap.Text = "Generate Map"
        '
        'DSPpnlPanel1
        '
        Me.DSPpnlPanel1.Controls.Add(Me.DSPbtnCreateNew)
        Me.DSPpnlPanel1.Controls.Add(Me.DSPbtnTakeAction)
        Me.DSPpnlPanel1.Controls.Add(Me.DSPlnkDefaultsSummary)
        Me.DSPpnlPanel1.Controls.Add(Me.DSPbtnShowLegend)
        Me.DSPpnlPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DSPpnlPanel1.Location = New System.Drawing.Point(267, 18)
        Me.DSPpnlPanel1.Name = "DSPpnlPanel1"
        Me.DSPpnlPanel1.Size = New System.Drawing.Size(722, 38)
        Me.DSPpnlPanel1.TabIndex = 25
        '
        'DSPbtnCreateNew
        '
        Me.DSPbtnCreateNew.ContextMenu = Me.cmnuDispatchSummarylvw
        Me.DSPbtnCreateNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPbtnCreateNew.Location = New System.Drawing.Point(104, 7)
        Me.DSPbtnCreateNew.Name = "DSPbtnCreateNew"
        Me.DSPbtnCreateNew.Size = New System.Drawing.Size(88, 26)
        Me.DSPbtnCreateNew.TabIndex = 32
        Me.DSPbtnCreateNew.Text = "Create New"
        '
        'DSPbtnTakeAction
        '
        Me.DSPbtnTakeAction.ContextMenu = Me.cmnuDispatchSummarylvw
        Me.DSPbtnTakeAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPbtnTakeAction.Location = New System.Drawing.Point(8, 7)
        Me.DSPbtnTakeAction.Name = "DSPbtnTakeAction"
        Me.DSPbtnTakeAction.Size = New System.Drawing.Size(88, 26)
        Me.DSPbtnTakeAction.TabIndex = 31
        Me.DSPbtnTakeAction.Text = "Take Action"
        '
        'DSPlnkDefaultsSummary
        '
        Me.DSPlnkDefaultsSummary.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DSPlnkDefaultsSummary.Enabled = False
        Me.DSPlnkDefaultsSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlnkDefaultsSummary.Location = New System.Drawing.Point(472, 8)
        Me.DSPlnkDefaultsSummary.Name = "DSPlnkDefaultsSummary"
        Me.DSPlnkDefaultsSummary.Size = New System.Drawing.Size(160, 23)
        Me.DSPlnkDefaultsSummary.TabIndex = 34
        Me.DSPlnkDefaultsSummary.TabStop = True
        Me.DSPlnkDefaultsSummary.Text = "Edit Default Dispatch Settings"
        Me.DSPlnkDefaultsSummary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DSPlnkDefaultsSummary.Visible = False
        '
        'DSPbtnShowLegend
        '
        Me.DSPbtnShowLegend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DSPbtnShowLegend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPbtnShowLegend.Location = New System.Drawing.Point(632, 7)
        Me.DSPbtnShowLegend.Name = "DSPbtnShowLegend"
        Me.DSPbtnShowLegend.Size = New System.Drawing.Size(88, 26)
        Me.DSPbtnShowLegend.TabIndex = 33
        Me.DSPbtnShowLegend.Text = "Show Legend"
        '
        'DSPsplPanel1
        '
        Me.DSPsplPanel1.Location = New System.Drawing.Point(264, 18)
        Me.DSPsplPanel1.Name = "DSPsplPanel1"
        Me.DSPsplPanel1.Size = New System.Drawing.Size(3, 635)
        Me.DSPsplPanel1.TabIndex = 29
        Me.DSPsplPanel1.TabStop = False
        '
        'DSPlblQueueSingleDropAddressData
        '
        Me.DSPlblQueueSingleDropAddressData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_Single1, "tbl_DISPATCH.DROP_ADDRESS", True))
        Me.DSPlblQueueSingleDropAddressData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueSingleDropAddressData.Name = "DSPlblQueueSingleDropAddressData"
        Me.DSPlblQueueSingleDropAddressData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueSingleDropAddressData.TabIndex = 23
        Me.DSPlblQueueSingleDropAddressData.Text = "DSPlblQueueSingleDropAddressData"
        '
        'DS_DSP_Queue_Single1
        '
        Me.DS_DSP_Queue_Single1.DataSetName = "DS_DSP_Queue_Single"
        Me.DS_DSP_Queue_Single1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DSP_Queue_Single1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DSPlblQueueSinglePickupAddressData
        '
        Me.DSPlblQueueSinglePickupAddressData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_Single1, "tbl_DISPATCH.PICKUP_ADDRESS", True))
        Me.DSPlblQueueSinglePickupAddressData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueSinglePickupAddressData.Name = "DSPlblQueueSinglePickupAddressData"
        Me.DSPlblQueueSinglePickupAddressData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueSinglePickupAddressData.TabIndex = 22
        Me.DSPlblQueueSinglePickupAddressData.Text = "DSPlblQueueSinglePickupAddressData"
        '
        'DSPlblQueueSingleDropTimeEstData
        '
        Me.DSPlblQueueSingleDropTimeEstData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_Single1, "tbl_DISPATCH.DROP_TIME_ESTIMATED", True))
        Me.DSPlblQueueSingleDropTimeEstData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueSingleDropTimeEstData.Name = "DSPlblQueueSingleDropTimeEstData"
        Me.DSPlblQueueSingleDropTimeEstData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueSingleDropTimeEstData.TabIndex = 21
        Me.DSPlblQueueSingleDropTimeEstData.Text = "DSPlblQueueSingleDropTimeEstData"
        '
        'DSPlblQueueSingleDropTimeActData
        '
        Me.DSPlblQueueSingleDropTimeActData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_Single1, "tbl_DISPATCH.DROP_TIME_ACTUAL", True))
        Me.DSPlblQueueSingleDropTimeActData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueSingleDropTimeActData.Name = "DSPlblQueueSingleDropTimeActData"
        Me.DSPlblQueueSingleDropTimeActData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueSingleDropTimeActData.TabIndex = 20
        Me.DSPlblQueueSingleDropTimeActData.Text = "DSPlblQueueSingleDropTimeActData"
        '
        'DSPlblQueueSinglePickupTimeEstData
        '
        Me.DSPlblQueueSinglePickupTimeEstData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_Single1, "tbl_DISPATCH.PICKUP_TIME_ESTIMATED", True))
        Me.DSPlblQueueSinglePickupTimeEstData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueSinglePickupTimeEstData.Name = "DSPlblQueueSinglePickupTimeEstData"
        Me.DSPlblQueueSinglePickupTimeEstData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueSinglePickupTimeEstData.TabIndex = 18
        Me.DSPlblQueueSinglePickupTimeEstData.Text = "DSPlblQueueSinglePickupTimeEstData"
        '
        'DSPlblQueueSinglePickupTimeActData
        '
        Me.DSPlblQueueSinglePickupTimeActData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_Single1, "tbl_DISPATCH.PICKUP_TIME_ACTUAL", True))
        Me.DSPlblQueueSinglePickupTimeActData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueSinglePickupTimeActData.Name = "DSPlblQueueSinglePickupTimeActData"
        Me.DSPlblQueueSinglePickupTimeActData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueSinglePickupTimeActData.TabIndex = 17
        Me.DSPlblQueueSinglePickupTimeActData.Text = "DSPlblQueueSinglePickupTimeActData"
        '
        'DSPlblQueueSingleStatusData
        '
        Me.DSPlblQueueSingleStatusData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_Single1, "tbl_DISPATCH.CURRENT_STATUS", True))
        Me.DSPlblQueueSingleStatusData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueSingleStatusData.Name = "DSPlblQueueSingleStatusData"
        Me.DSPlblQueueSingleStatusData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueSingleStatusData.TabIndex = 16
        Me.DSPlblQueueSingleStatusData.Text = "DSPlblQueueSingleStatusData"
        '
        'DSPlblQueueSingleCallNumberData
        '
        Me.DSPlblQueueSingleCallNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_Single1, "tbl_DISPATCH.CALL_NUMBER", True))
        Me.DSPlblQueueSingleCallNumberData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueSingleCallNumberData.Name = "DSPlblQueueSingleCallNumberData"
        Me.DSPlblQueueSingleCallNumberData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueSingleCallNumberData.TabIndex = 15
        Me.DSPlblQueueSingleCallNumberData.Text = "DSPlblQueueSingleCallNumberData"
        '
        'DSPlblQueueAllQueueOrderCurrentData
        '
        Me.DSPlblQueueAllQueueOrderCurrentData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_All1, "tbl_DISPATCH.QUEUE_ORDER_CURRENT", True))
        Me.DSPlblQueueAllQueueOrderCurrentData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueAllQueueOrderCurrentData.Name = "DSPlblQueueAllQueueOrderCurrentData"
        Me.DSPlblQueueAllQueueOrderCurrentData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueAllQueueOrderCurrentData.TabIndex = 14
        Me.DSPlblQueueAllQueueOrderCurrentData.Text = "DSPlblQueueAllQueueOrderCurrentData"
        '
        'DS_DSP_Queue_All1
        '
        Me.DS_DSP_Queue_All1.DataSetName = "DS_DSP_Queue_All"
        Me.DS_DSP_Queue_All1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DSP_Queue_All1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DSPlblQueueAllDropTimeEstData
        '
        Me.DSPlblQueueAllDropTimeEstData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_All1, "tbl_DISPATCH.DROP_TIME_ESTIMATED", True))
        Me.DSPlblQueueAllDropTimeEstData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueAllDropTimeEstData.Name = "DSPlblQueueAllDropTimeEstData"
        Me.DSPlblQueueAllDropTimeEstData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueAllDropTimeEstData.TabIndex = 13
        Me.DSPlblQueueAllDropTimeEstData.Text = "DSPlblQueueAllDropTimeEstData"
        '
        'DSPlblQueueAllPickupTimeActData
        '
        Me.DSPlblQueueAllPickupTimeActData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_All1, "tbl_DISPATCH.PICKUP_TIME_ACTUAL", True))
        Me.DSPlblQueueAllPickupTimeActData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueAllPickupTimeActData.Name = "DSPlblQueueAllPickupTimeActData"
        Me.DSPlblQueueAllPickupTimeActData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueAllPickupTimeActData.TabIndex = 12
        Me.DSPlblQueueAllPickupTimeActData.Text = "DSPlblQueueAllPickupTimeActData"
        '
        'DSPlblQueueAllPickupTimeEstData
        '
        Me.DSPlblQueueAllPickupTimeEstData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_All1, "tbl_DISPATCH.PICKUP_TIME_ESTIMATED", True))
        Me.DSPlblQueueAllPickupTimeEstData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueAllPickupTimeEstData.Name = "DSPlblQueueAllPickupTimeEstData"
        Me.DSPlblQueueAllPickupTimeEstData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueAllPickupTimeEstData.TabIndex = 11
        Me.DSPlblQueueAllPickupTimeEstData.Text = "DSPlblQueueAllPickupTimeEstData"
        '
        'DSPlblQueueAllCallNumberData
        '
        Me.DSPlblQueueAllCallNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_All1, "tbl_DISPATCH.CALL_NUMBER", True))
        Me.DSPlblQueueAllCallNumberData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueAllCallNumberData.Name = "DSPlblQueueAllCallNumberData"
        Me.DSPlblQueueAllCallNumberData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueAllCallNumberData.TabIndex = 10
        Me.DSPlblQueueAllCallNumberData.Text = "DSPlblQueueAllCallNumberData"
        '
        'DSPlblQueueAllTruckNumberData
        '
        Me.DSPlblQueueAllTruckNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Queue_All1, "tbl_DISPATCH.TRUCK_NUMBER", True))
        Me.DSPlblQueueAllTruckNumberData.Location = New System.Drawing.Point(20, 20)
        Me.DSPlblQueueAllTruckNumberData.Name = "DSPlblQueueAllTruckNumberData"
        Me.DSPlblQueueAllTruckNumberData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblQueueAllTruckNumberData.TabIndex = 9
        Me.DSPlblQueueAllTruckNumberData.Text = "DSPlblQueueAllTruckNumberData"
        '
        'DSPgbxCallQueue
        '
        Me.DSPgbxCallQueue.Controls.Add(Me.DSPtvwCallQueue)
        Me.DSPgbxCallQueue.Dock = System.Windows.Forms.DockStyle.Left
        Me.DSPgbxCallQueue.Location = New System.Drawing.Point(3, 18)
        Me.DSPgbxCallQueue.Name = "DSPgbxCallQueue"
        Me.DSPgbxCallQueue.Size = New System.Drawing.Size(261, 635)
        Me.DSPgbxCallQueue.TabIndex = 27
        Me.DSPgbxCallQueue.TabStop = False
        Me.DSPgbxCallQueue.Text = "Current Calls, Grouped by Truck"
        '
        'DSPtvwCallQueue
        '
        Me.DSPtvwCallQueue.AllowDrop = True
        Me.DSPtvwCallQueue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSPtvwCallQueue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPtvwCallQueue.Location = New System.Drawing.Point(3, 18)
        Me.DSPtvwCallQueue.Name = "DSPtvwCallQueue"
        Me.DSPtvwCallQueue.Size = New System.Drawing.Size(255, 614)
        Me.DSPtvwCallQueue.TabIndex = 0
        '
        'TPDispatchOnline
        '
        Me.TPDispatchOnline.Controls.Add(Me.TCMapGPS)
        Me.TPDispatchOnline.Location = New System.Drawing.Point(4, 22)
        Me.TPDispatchOnline.Name = "TPDispatchOnline"
        Me.TPDispatchOnline.Size = New System.Drawing.Size(776, 477)
        Me.TPDispatchOnline.TabIndex = 1
        Me.TPDispatchOnline.Text = "Online Mapping"
        Me.TPDispatchOnline.UseVisualStyleBackColor = True
        '
        'TCMapGPS
        '
        Me.TCMapGPS.Controls.Add(Me.TPMaps)
        Me.TCMapGPS.Controls.Add(Me.TPGPS)
        Me.TCMapGPS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCMapGPS.Location = New System.Drawing.Point(0, 0)
        Me.TCMapGPS.Name = "TCMapGPS"
        Me.TCMapGPS.SelectedIndex = 0
        Me.TCMapGPS.Size = New System.Drawing.Size(776, 477)
        Me.TCMapGPS.TabIndex = 0
        '
        'TPMaps
        '
        Me.TPMaps.Controls.Add(Me.DSPpnlMaps2)
        Me.TPMaps.Controls.Add(Me.DSPpnlMaps1)
        Me.TPMaps.Location = New System.Drawing.Point(4, 22)
        Me.TPMaps.Name = "TPMaps"
        Me.TPMaps.Size = New System.Drawing.Size(768, 451)
        Me.TPMaps.TabIndex = 0
        Me.TPMaps.Text = "Mapping"
        '
        'DSPpnlMaps2
        '
        Me.DSPpnlMaps2.Controls.Add(Me.DSPWebMaps)
        Me.DSPpnlMaps2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSPpnlMaps2.Location = New System.Drawing.Point(0, 40)
        Me.DSPpnlMaps2.Name = "DSPpnlMaps2"
        Me.DSPpnlMaps2.Size = New System.Drawing.Size(768, 411)
        Me.DSPpnlMaps2.TabIndex = 1
        '
        'DSPWebMaps
        '
        Me.DSPWebMaps.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSPWebMaps.Location = New System.Drawing.Point(0, 0)
        Me.DSPWebMaps.MinimumSize = New System.Drawing.Size(20, 20)
        Me.DSPWebMaps.Name = "DSPWebMaps"
        Me.DSPWebMaps.Size = New System.Drawing.Size(768, 411)
        Me.DSPWebMaps.TabIndex = 5
        '
        'DSPpnlMaps1
        '
        Me.DSPpnlMaps1.Controls.Add(Me.DSPlnkDefaultsOnline)
        Me.DSPpnlMaps1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DSPpnlMaps1.Location = New System.Drawing.Point(0, 0)
        Me.DSPpnlMaps1.Name = "DSPpnlMaps1"
        Me.DSPpnlMaps1.Size = New System.Drawing.Size(768, 40)
        Me.DSPpnlMaps1.TabIndex = 0
        '
        'DSPlnkDefaultsOnline
        '
        Me.DSPlnkDefaultsOnline.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DSPlnkDefaultsOnline.Enabled = False
        Me.DSPlnkDefaultsOnline.Location = New System.Drawing.Point(600, 8)
        Me.DSPlnkDefaultsOnline.Name = "DSPlnkDefaultsOnline"
        Me.DSPlnkDefaultsOnline.Size = New System.Drawing.Size(160, 23)
        Me.DSPlnkDefaultsOnline.TabIndex = 0
        Me.DSPlnkDefaultsOnline.TabStop = True
        Me.DSPlnkDefaultsOnline.Text = "Edit Default Mapping Settings"
        Me.DSPlnkDefaultsOnline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DSPlnkDefaultsOnline.Visible = False
        '
        'TPGPS
        '
        Me.TPGPS.Controls.Add(Me.DSPpnlGPS2)
        Me.TPGPS.Controls.Add(Me.DSPpnlGPS1)
        Me.TPGPS.Location = New System.Drawing.Point(4, 22)
        Me.TPGPS.Name = "TPGPS"
        Me.TPGPS.Size = New System.Drawing.Size(768, 451)
        Me.TPGPS.TabIndex = 1
        Me.TPGPS.Text = "GPS"
        '
        'DSPpnlGPS2
        '
        Me.DSPpnlGPS2.Controls.Add(Me.DSPWebGPS)
        Me.DSPpnlGPS2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSPpnlGPS2.Location = New System.Drawing.Point(0, 40)
        Me.DSPpnlGPS2.Name = "DSPpnlGPS2"
        Me.DSPpnlGPS2.Size = New System.Drawing.Size(768, 411)
        Me.DSPpnlGPS2.TabIndex = 1
        '
        'DSPWebGPS
        '
        Me.DSPWebGPS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSPWebGPS.Location = New System.Drawing.Point(0, 0)
        Me.DSPWebGPS.MinimumSize = New System.Drawing.Size(20, 20)
        Me.DSPWebGPS.Name = "DSPWebGPS"
        Me.DSPWebGPS.Size = New System.Drawing.Size(768, 411)
        Me.DSPWebGPS.TabIndex = 5
        '
        'DSPpnlGPS1
        '
        Me.DSPpnlGPS1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DSPpnlGPS1.Location = New System.Drawing.Point(0, 0)
        Me.DSPpnlGPS1.Name = "DSPpnlGPS1"
        Me.DSPpnlGPS1.Size = New System.Drawing.Size(768, 40)
        Me.DSPpnlGPS1.TabIndex = 0
        '
        'TPDispatchDetails
        '
        Me.TPDispatchDetails.Controls.Add(Me.GroupBox13)
        Me.TPDispatchDetails.Location = New System.Drawing.Point(4, 22)
        Me.TPDispatchDetails.Name = "TPDispatchDetails"
        Me.TPDispatchDetails.Size = New System.Drawing.Size(776, 477)
        Me.TPDispatchDetails.TabIndex = 2
        Me.TPDispatchDetails.Text = "Dispatch Details"
        Me.TPDispatchDetails.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox13.Controls.Add(Me.DSPlnkManageNotes)
        Me.GroupBox13.Controls.Add(Me.DSPlblNotes)
        Me.GroupBox13.Controls.Add(Me.DSPlnkAddNote)
        Me.GroupBox13.Controls.Add(Me.DSPlblCommentsData1)
        Me.GroupBox13.Controls.Add(Me.DSPlblTimeDispatched)
        Me.GroupBox13.Controls.Add(Me.DSPtxtQuickFind)
        Me.GroupBox13.Controls.Add(Me.DSPbtnQuickFind)
        Me.GroupBox13.Controls.Add(Me.DSPDrivingDirections)
        Me.GroupBox13.Controls.Add(Me.DSPQueueStatus)
        Me.GroupBox13.Controls.Add(Me.DSPbtnDelete)
        Me.GroupBox13.Controls.Add(Me.DSPlblMileageRateData)
        Me.GroupBox13.Controls.Add(Me.DSPlblBaseRateData)
        Me.GroupBox13.Controls.Add(Me.DSPlblDistChargedData)
        Me.GroupBox13.Controls.Add(Me.DSPlblDistTravelledData)
        Me.GroupBox13.Controls.Add(Me.DSPlblPONumberData)
        Me.GroupBox13.Controls.Add(Me.DSPlblBillingNameData)
        Me.GroupBox13.Controls.Add(Me.DSPlblBillingInfo)
        Me.GroupBox13.Controls.Add(Me.DSPlblDistanceInfo)
        Me.GroupBox13.Controls.Add(Me.DSPlblBaseMileage)
        Me.GroupBox13.Controls.Add(Me.DSPlblTimePickupReq)
        Me.GroupBox13.Controls.Add(Me.DSPlblTimeDropAct)
        Me.GroupBox13.Controls.Add(Me.DSPlblDriverData)
        Me.GroupBox13.Controls.Add(Me.DSPlblTruckNumberData)
        Me.GroupBox13.Controls.Add(Me.DSPlblCurrentStatusData)
        Me.GroupBox13.Controls.Add(Me.DSPlblTransitTimeData)
        Me.GroupBox13.Controls.Add(Me.DSPlblDropEstData)
        Me.GroupBox13.Controls.Add(Me.DSPlblDropActData)
        Me.GroupBox13.Controls.Add(Me.DSPlblPickupActData)
        Me.GroupBox13.Controls.Add(Me.DSPlblPickupEstData)
        Me.GroupBox13.Controls.Add(Me.DSPlblCurrentStatus)
        Me.GroupBox13.Controls.Add(Me.DSPlblTimePickupAct)
        Me.GroupBox13.Controls.Add(Me.DSPlblTruckDriver)
        Me.GroupBox13.Controls.Add(Me.DSPlblVehicleLicStateData)
        Me.GroupBox13.Controls.Add(Me.DSPlblVehicleLicNumData)
        Me.GroupBox13.Controls.Add(Me.DSPlblVehicleColorData)
        Me.GroupBox13.Controls.Add(Me.DSPlblVehicleYearData)
        Me.GroupBox13.Controls.Add(Me.DSPlblVehicleModelData)
        Me.GroupBox13.Controls.Add(Me.DSPlblVehicleMakeData)
        Me.GroupBox13.Controls.Add(Me.DSPlblVehicleVINData)
        Me.GroupBox13.Controls.Add(Me.DSPlblVehicleInfo)
        Me.GroupBox13.Controls.Add(Me.DSPlblCallNumberData)
        Me.GroupBox13.Controls.Add(Me.DSPlblContactInfo)
        Me.GroupBox13.Controls.Add(Me.DSPlblDropInfo)
        Me.GroupBox13.Controls.Add(Me.DSPlblPickupInfo)
        Me.GroupBox13.Controls.Add(Me.DSPlblContactPhoneData)
        Me.GroupBox13.Controls.Add(Me.DSPlblContactNameData)
        Me.GroupBox13.Controls.Add(Me.DSPlblDropZipData)
        Me.GroupBox13.Controls.Add(Me.DSPlblDropStateData)
        Me.GroupBox13.Controls.Add(Me.DSPlblDropCityData)
        Me.GroupBox13.Controls.Add(Me.DSPlblDropAddressData)
        Me.GroupBox13.Controls.Add(Me.DSPlblDropLocationData)
        Me.GroupBox13.Controls.Add(Me.DSPlblPickupZipData)
        Me.GroupBox13.Controls.Add(Me.DSPlblPickupStateData)
        Me.GroupBox13.Controls.Add(Me.DSPlblPickupCityData)
        Me.GroupBox13.Controls.Add(Me.DSPlblPickupAddressData)
        Me.GroupBox13.Controls.Add(Me.DSPlblPickupLocationData)
        Me.GroupBox13.Controls.Add(Me.DSPTowingCharges)
        Me.GroupBox13.Controls.Add(Me.DSPQueueAssignment)
        Me.GroupBox13.Controls.Add(Me.DSPVehicleInfo)
        Me.GroupBox13.Controls.Add(Me.DSPTowInformation)
        Me.GroupBox13.Controls.Add(Me.DSPlblCompanyName)
        Me.GroupBox13.Controls.Add(Me.DSPlblCallNumber)
        Me.GroupBox13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox13.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox13.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(776, 477)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "TALVETIA Tow Administrator"
        '
        'DSPlnkManageNotes
        '
        Me.DSPlnkManageNotes.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
