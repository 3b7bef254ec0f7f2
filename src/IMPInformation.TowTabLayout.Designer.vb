Partial Class IMPInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.TOWtxtReceiptComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtReceiptComments.Location = New System.Drawing.Point(3, 18)
        Me.TOWtxtReceiptComments.Multiline = True
        Me.TOWtxtReceiptComments.Name = "TOWtxtReceiptComments"
        Me.TOWtxtReceiptComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TOWtxtReceiptComments.Size = New System.Drawing.Size(197, 82)
        Me.TOWtxtReceiptComments.TabIndex = 45
        '
        'TOWgbxDispCodes
        '
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblDataCondition)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblCondition)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWcboCondition)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWchkHasKeys)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblDataPDCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblDataAccountRef)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblDataReasonCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWtxtZone)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblZone)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWtxtDept)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblDept)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWcboPDCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWcboReasonCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWcboAccountRef)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWtxtPDCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblPDCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWtxtAccountRef)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblAccountRef)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWtxtReasonCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWlblReasonCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWchkPDCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWchkReasonCode)
        Me.TOWgbxDispCodes.Controls.Add(Me.TOWchkAccountRef)
        Me.TOWgbxDispCodes.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWgbxDispCodes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxDispCodes.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxDispCodes.Location = New System.Drawing.Point(0, 194)
        Me.TOWgbxDispCodes.Name = "TOWgbxDispCodes"
        Me.TOWgbxDispCodes.Size = New System.Drawing.Size(342, 141)
        Me.TOWgbxDispCodes.TabIndex = 6
        Me.TOWgbxDispCodes.TabStop = False
        Me.TOWgbxDispCodes.Text = "Reporting Codes"
        '
        'TOWlblDataCondition
        '
        Me.TOWlblDataCondition.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_CONDITION", True))
        Me.TOWlblDataCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDataCondition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDataCondition.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDataCondition.Name = "TOWlblDataCondition"
        Me.TOWlblDataCondition.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDataCondition.TabIndex = 100
        Me.TOWlblDataCondition.Text = "Fair"
        '
        'TOWlblCondition
        '
        Me.TOWlblCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblCondition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblCondition.Location = New System.Drawing.Point(8, 112)
        Me.TOWlblCondition.Name = "TOWlblCondition"
        Me.TOWlblCondition.Size = New System.Drawing.Size(112, 24)
        Me.TOWlblCondition.TabIndex = 99
        Me.TOWlblCondition.Text = "Vehicle Condition"
        Me.TOWlblCondition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWcboCondition
        '
        Me.TOWcboCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboCondition.Items.AddRange(New Object() {"Good", "Fair", "Poor", "Totaled"})
        Me.TOWcboCondition.Location = New System.Drawing.Point(128, 112)
        Me.TOWcboCondition.Name = "TOWcboCondition"
        Me.TOWcboCondition.Size = New System.Drawing.Size(72, 24)
        Me.TOWcboCondition.TabIndex = 43
        '
        'TOWchkHasKeys
        '
        Me.TOWchkHasKeys.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_HASKEYS", True))
        Me.TOWchkHasKeys.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkHasKeys.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkHasKeys.Location = New System.Drawing.Point(208, 112)
        Me.TOWchkHasKeys.Name = "TOWchkHasKeys"
        Me.TOWchkHasKeys.Size = New System.Drawing.Size(126, 24)
        Me.TOWchkHasKeys.TabIndex = 44
        Me.TOWchkHasKeys.Text = "Key is Available"
        '
        'TOWlblDataPDCode
        '
        Me.TOWlblDataPDCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES3, "tbl_REPORT_CODES.REPORT_CODES_CODE", True))
        Me.TOWlblDataPDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDataPDCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDataPDCode.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDataPDCode.Name = "TOWlblDataPDCode"
        Me.TOWlblDataPDCode.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDataPDCode.TabIndex = 96
        Me.TOWlblDataPDCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DS_tbl_REPORT_CODES3
        '
        Me.DS_tbl_REPORT_CODES3.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblDataAccountRef
        '
        Me.TOWlblDataAccountRef.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES.REPORT_CODES_CODE", True))
        Me.TOWlblDataAccountRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDataAccountRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDataAccountRef.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDataAccountRef.Name = "TOWlblDataAccountRef"
        Me.TOWlblDataAccountRef.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDataAccountRef.TabIndex = 95
        Me.TOWlblDataAccountRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DS_tbl_REPORT_CODES1
        '
        Me.DS_tbl_REPORT_CODES1.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblDataReasonCode
        '
        Me.TOWlblDataReasonCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES2, "tbl_REPORT_CODES.REPORT_CODES_CODE", True))
        Me.TOWlblDataReasonCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDataReasonCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDataReasonCode.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDataReasonCode.Name = "TOWlblDataReasonCode"
        Me.TOWlblDataReasonCode.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDataReasonCode.TabIndex = 94
        Me.TOWlblDataReasonCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DS_tbl_REPORT_CODES2
        '
        Me.DS_tbl_REPORT_CODES2.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWtxtZone
        '
        Me.TOWtxtZone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_ZONE_NUMBER", True))
        Me.TOWtxtZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtZone.Location = New System.Drawing.Point(256, 88)
        Me.TOWtxtZone.Name = "TOWtxtZone"
        Me.TOWtxtZone.Size = New System.Drawing.Size(72, 22)
        Me.TOWtxtZone.TabIndex = 42
        Me.TOWtxtZone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblZone
        '
        Me.TOWlblZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblZone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblZone.Location = New System.Drawing.Point(203, 88)
        Me.TOWlblZone.Name = "TOWlblZone"
        Me.TOWlblZone.Size = New System.Drawing.Size(53, 23)
        Me.TOWlblZone.TabIndex = 93
        Me.TOWlblZone.Text = "Zone #"
        Me.TOWlblZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWtxtDept
        '
        Me.TOWtxtDept.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_DEPT_RECORD", True))
        Me.TOWtxtDept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDept.Location = New System.Drawing.Point(104, 88)
        Me.TOWtxtDept.Name = "TOWtxtDept"
        Me.TOWtxtDept.Size = New System.Drawing.Size(96, 22)
        Me.TOWtxtDept.TabIndex = 41
        Me.TOWtxtDept.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblDept
        '
        Me.TOWlblDept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDept.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDept.Location = New System.Drawing.Point(6, 88)
        Me.TOWlblDept.Name = "TOWlblDept"
        Me.TOWlblDept.Size = New System.Drawing.Size(98, 23)
        Me.TOWlblDept.TabIndex = 92
        Me.TOWlblDept.Text = "Dept. Record #"
        Me.TOWlblDept.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWcboPDCode
        '
        Me.TOWcboPDCode.DataSource = Me.DS_tbl_REPORT_CODES3
        Me.TOWcboPDCode.DisplayMember = "tbl_REPORT_CODES.REPORT_CODES_CODE"
        Me.TOWcboPDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboPDCode.Location = New System.Drawing.Point(104, 64)
        Me.TOWcboPDCode.Name = "TOWcboPDCode"
        Me.TOWcboPDCode.Size = New System.Drawing.Size(96, 24)
        Me.TOWcboPDCode.TabIndex = 38
        '
        'TOWcboReasonCode
        '
        Me.TOWcboReasonCode.DataSource = Me.DS_tbl_REPORT_CODES2
        Me.TOWcboReasonCode.DisplayMember = "tbl_REPORT_CODES.REPORT_CODES_CODE"
        Me.TOWcboReasonCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboReasonCode.Location = New System.Drawing.Point(104, 40)
        Me.TOWcboReasonCode.Name = "TOWcboReasonCode"
        Me.TOWcboReasonCode.Size = New System.Drawing.Size(96, 24)
        Me.TOWcboReasonCode.TabIndex = 35
        '
        'TOWcboAccountRef
        '
        Me.TOWcboAccountRef.DataSource = Me.DS_tbl_REPORT_CODES1
        Me.TOWcboAccountRef.DisplayMember = "tbl_REPORT_CODES.REPORT_CODES_CODE"
        Me.TOWcboAccountRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboAccountRef.Location = New System.Drawing.Point(104, 16)
        Me.TOWcboAccountRef.Name = "TOWcboAccountRef"
        Me.TOWcboAccountRef.Size = New System.Drawing.Size(96, 24)
        Me.TOWcboAccountRef.TabIndex = 32
        '
        'TOWtxtPDCode
        '
        Me.TOWtxtPDCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_PD_CODE", True))
        Me.TOWtxtPDCode.Enabled = False
        Me.TOWtxtPDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPDCode.Location = New System.Drawing.Point(232, 64)
        Me.TOWtxtPDCode.Name = "TOWtxtPDCode"
        Me.TOWtxtPDCode.Size = New System.Drawing.Size(96, 22)
        Me.TOWtxtPDCode.TabIndex = 40
        Me.TOWtxtPDCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblPDCode
        '
        Me.TOWlblPDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPDCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPDCode.Location = New System.Drawing.Point(6, 64)
        Me.TOWlblPDCode.Name = "TOWlblPDCode"
        Me.TOWlblPDCode.Size = New System.Drawing.Size(64, 23)
        Me.TOWlblPDCode.TabIndex = 89
        Me.TOWlblPDCode.Text = "PD Code"
        Me.TOWlblPDCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWtxtAccountRef
        '
        Me.TOWtxtAccountRef.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_ACCT_REFERENCE", True))
        Me.TOWtxtAccountRef.Enabled = False
        Me.TOWtxtAccountRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtAccountRef.Location = New System.Drawing.Point(232, 16)
        Me.TOWtxtAccountRef.Name = "TOWtxtAccountRef"
        Me.TOWtxtAccountRef.Size = New System.Drawing.Size(96, 22)
        Me.TOWtxtAccountRef.TabIndex = 34
        Me.TOWtxtAccountRef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblAccountRef
        '
        Me.TOWlblAccountRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblAccountRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblAccountRef.Location = New System.Drawing.Point(6, 16)
        Me.TOWlblAccountRef.Name = "TOWlblAccountRef"
        Me.TOWlblAccountRef.Size = New System.Drawing.Size(96, 23)
        Me.TOWlblAccountRef.TabIndex = 88
        Me.TOWlblAccountRef.Text = "Account Ref #"
        Me.TOWlblAccountRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWtxtReasonCode
        '
        Me.TOWtxtReasonCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_REASON_CODE", True))
        Me.TOWtxtReasonCode.Enabled = False
        Me.TOWtxtReasonCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtReasonCode.Location = New System.Drawing.Point(232, 40)
        Me.TOWtxtReasonCode.Name = "TOWtxtReasonCode"
        Me.TOWtxtReasonCode.Size = New System.Drawing.Size(96, 22)
        Me.TOWtxtReasonCode.TabIndex = 37
        Me.TOWtxtReasonCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblReasonCode
        '
        Me.TOWlblReasonCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblReasonCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblReasonCode.Location = New System.Drawing.Point(6, 40)
        Me.TOWlblReasonCode.Name = "TOWlblReasonCode"
        Me.TOWlblReasonCode.Size = New System.Drawing.Size(96, 23)
        Me.TOWlblReasonCode.TabIndex = 87
        Me.TOWlblReasonCode.Text = "Reason Code"
        Me.TOWlblReasonCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWchkPDCode
        '
        Me.TOWchkPDCode.Location = New System.Drawing.Point(208, 64)
        Me.TOWchkPDCode.Name = "TOWchkPDCode"
        Me.TOWchkPDCode.Size = New System.Drawing.Size(16, 24)
        Me.TOWchkPDCode.TabIndex = 39
        '
        'TOWchkReasonCode
        '
        Me.TOWchkReasonCode.Location = New System.Drawing.Point(208, 40)
        Me.TOWchkReasonCode.Name = "TOWchkReasonCode"
        Me.TOWchkReasonCode.Size = New System.Drawing.Size(16, 24)
        Me.TOWchkReasonCode.TabIndex = 36
        '
        'TOWchkAccountRef
        '
        Me.TOWchkAccountRef.Location = New System.Drawing.Point(208, 16)
        Me.TOWchkAccountRef.Name = "TOWchkAccountRef"
        Me.TOWchkAccountRef.Size = New System.Drawing.Size(16, 24)
        Me.TOWchkAccountRef.TabIndex = 33
        '
        'TOWgbxMiscInfo
        '
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWtxtOdometerDrop)
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWlblOdometerDrop)
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWtxtOdometerPickup)
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWlblOdometerPickup)
        Me.TOWgbxMiscInfo.Controls.Add(Me.MSCtxtDataCertified)
        Me.TOWgbxMiscInfo.Controls.Add(Me.MSClblCertified)
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWlblDispatchCallNumber)
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWtxtDispatchCallNumber)
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWlblCourtName)
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWlblCourt)
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWlblTruck)
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWlblDriver)
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWcboCourt)
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWcboTruck)
        Me.TOWgbxMiscInfo.Controls.Add(Me.TOWcboDriver)
        Me.TOWgbxMiscInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWgbxMiscInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxMiscInfo.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxMiscInfo.Location = New System.Drawing.Point(0, 0)
        Me.TOWgbxMiscInfo.Name = "TOWgbxMiscInfo"
        Me.TOWgbxMiscInfo.Size = New System.Drawing.Size(342, 194)
        Me.TOWgbxMiscInfo.TabIndex = 5
        Me.TOWgbxMiscInfo.TabStop = False
        Me.TOWgbxMiscInfo.Text = "Misc. Information"
        '
        'TOWtxtOdometerDrop
        '
        Me.TOWtxtOdometerDrop.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.ODOMETER_END", True))
        Me.TOWtxtOdometerDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtOdometerDrop.Location = New System.Drawing.Point(152, 168)
        Me.TOWtxtOdometerDrop.Name = "TOWtxtOdometerDrop"
        Me.TOWtxtOdometerDrop.Size = New System.Drawing.Size(176, 22)
        Me.TOWtxtOdometerDrop.TabIndex = 31
        Me.TOWtxtOdometerDrop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_IMPOUNDS1
        '
        Me.DS_tbl_IMPOUNDS1.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_IMPOUNDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblOdometerDrop
        '
        Me.TOWlblOdometerDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblOdometerDrop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblOdometerDrop.Location = New System.Drawing.Point(8, 168)
        Me.TOWlblOdometerDrop.Name = "TOWlblOdometerDrop"
        Me.TOWlblOdometerDrop.Size = New System.Drawing.Size(144, 20)
        Me.TOWlblOdometerDrop.TabIndex = 70
        Me.TOWlblOdometerDrop.Text = "Odometer at Drop"
        '
        'TOWtxtOdometerPickup
        '
        Me.TOWtxtOdometerPickup.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.ODOMETER_START", True))
        Me.TOWtxtOdometerPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtOdometerPickup.Location = New System.Drawing.Point(152, 144)
        Me.TOWtxtOdometerPickup.Name = "TOWtxtOdometerPickup"
        Me.TOWtxtOdometerPickup.Size = New System.Drawing.Size(176, 22)
        Me.TOWtxtOdometerPickup.TabIndex = 30
        Me.TOWtxtOdometerPickup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblOdometerPickup
        '
        Me.TOWlblOdometerPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblOdometerPickup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblOdometerPickup.Location = New System.Drawing.Point(8, 144)
        Me.TOWlblOdometerPickup.Name = "TOWlblOdometerPickup"
        Me.TOWlblOdometerPickup.Size = New System.Drawing.Size(144, 24)
        Me.TOWlblOdometerPickup.TabIndex = 68
        Me.TOWlblOdometerPickup.Text = "Odometer at Pickup"
        '
        'MSCtxtDataCertified
        '
        Me.MSCtxtDataCertified.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.CERTIFIED_MAIL", True))
        Me.MSCtxtDataCertified.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCtxtDataCertified.Location = New System.Drawing.Point(152, 120)
        Me.MSCtxtDataCertified.Name = "MSCtxtDataCertified"
        Me.MSCtxtDataCertified.Size = New System.Drawing.Size(176, 22)
        Me.MSCtxtDataCertified.TabIndex = 29
        Me.MSCtxtDataCertified.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MSClblCertified
        '
        Me.MSClblCertified.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCertified.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblCertified.Location = New System.Drawing.Point(8, 120)
        Me.MSClblCertified.Name = "MSClblCertified"
        Me.MSClblCertified.Size = New System.Drawing.Size(144, 24)
        Me.MSClblCertified.TabIndex = 66
        Me.MSClblCertified.Text = "Certified Postal Mail #"
        '
        'TOWlblDispatchCallNumber
        '
        Me.TOWlblDispatchCallNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDispatchCallNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDispatchCallNumber.Location = New System.Drawing.Point(8, 96)
        Me.TOWlblDispatchCallNumber.Name = "TOWlblDispatchCallNumber"
        Me.TOWlblDispatchCallNumber.Size = New System.Drawing.Size(144, 24)
        Me.TOWlblDispatchCallNumber.TabIndex = 65
        Me.TOWlblDispatchCallNumber.Text = "Dispatch Call Number"
        '
        'TOWtxtDispatchCallNumber
        '
        Me.TOWtxtDispatchCallNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.CALL_NUMBER", True))
        Me.TOWtxtDispatchCallNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDispatchCallNumber.Location = New System.Drawing.Point(152, 96)
        Me.TOWtxtDispatchCallNumber.Name = "TOWtxtDispatchCallNumber"
        Me.TOWtxtDispatchCallNumber.Size = New System.Drawing.Size(176, 22)
        Me.TOWtxtDispatchCallNumber.TabIndex = 28
        Me.TOWtxtDispatchCallNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblCourtName
        '
        Me.TOWlblCourtName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.COURT_NAME", True))
        Me.TOWlblCourtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblCourtName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblCourtName.Location = New System.Drawing.Point(8, 72)
        Me.TOWlblCourtName.Name = "TOWlblCourtName"
        Me.TOWlblCourtName.Size = New System.Drawing.Size(320, 24)
        Me.TOWlblCourtName.TabIndex = 55
        Me.TOWlblCourtName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWlblCourt
        '
        Me.TOWlblCourt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblCourt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblCourt.Location = New System.Drawing.Point(8, 48)
        Me.TOWlblCourt.Name = "TOWlblCourt"
        Me.TOWlblCourt.Size = New System.Drawing.Size(40, 23)
        Me.TOWlblCourt.TabIndex = 54
        Me.TOWlblCourt.Text = "Court"
        '
        'TOWlblTruck
        '
        Me.TOWlblTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblTruck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblTruck.Location = New System.Drawing.Point(200, 24)
        Me.TOWlblTruck.Name = "TOWlblTruck"
        Me.TOWlblTruck.Size = New System.Drawing.Size(56, 23)
        Me.TOWlblTruck.TabIndex = 53
        Me.TOWlblTruck.Text = "Truck #"
        Me.TOWlblTruck.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TOWlblDriver
        '
        Me.TOWlblDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDriver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDriver.Location = New System.Drawing.Point(8, 24)
        Me.TOWlblDriver.Name = "TOWlblDriver"
        Me.TOWlblDriver.Size = New System.Drawing.Size(48, 23)
        Me.TOWlblDriver.TabIndex = 52
        Me.TOWlblDriver.Text = "Driver"
        '
        'TOWcboCourt
        '
        Me.TOWcboCourt.DataSource = Me.DS_IMP_Court_Info1
        Me.TOWcboCourt.DisplayMember = "tbl_COURT.COURT_CODE"
        Me.TOWcboCourt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboCourt.Location = New System.Drawing.Point(56, 48)
        Me.TOWcboCourt.Name = "TOWcboCourt"
        Me.TOWcboCourt.Size = New System.Drawing.Size(120, 24)
        Me.TOWcboCourt.TabIndex = 27
        '
        'DS_IMP_Court_Info1
        '
        Me.DS_IMP_Court_Info1.DataSetName = "DS_IMP_Court_Info"
        Me.DS_IMP_Court_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Court_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWcboTruck
        '
        Me.TOWcboTruck.DataSource = Me.DS_IMP_Truck_Info1
        Me.TOWcboTruck.DisplayMember = "tbl_TRUCK.TRUCK_NUMBER"
        Me.TOWcboTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboTruck.Location = New System.Drawing.Point(256, 24)
        Me.TOWcboTruck.Name = "TOWcboTruck"
        Me.TOWcboTruck.Size = New System.Drawing.Size(72, 24)
        Me.TOWcboTruck.TabIndex = 26
        '
        'DS_IMP_Truck_Info1
        '
        Me.DS_IMP_Truck_Info1.DataSetName = "DS_IMP_Truck_Info"
        Me.DS_IMP_Truck_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Truck_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWcboDriver
        '
        Me.TOWcboDriver.DataSource = Me.DS_IMP_Employee_Info1
        Me.TOWcboDriver.DisplayMember = "tbl_EMPLOYEE.EMPLOYEE_CODE"
        Me.TOWcboDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboDriver.Location = New System.Drawing.Point(56, 24)
        Me.TOWcboDriver.Name = "TOWcboDriver"
        Me.TOWcboDriver.Size = New System.Drawing.Size(136, 24)
        Me.TOWcboDriver.TabIndex = 25
        '
        'DS_IMP_Employee_Info1
        '
        Me.DS_IMP_Employee_Info1.DataSetName = "DS_IMP_Employee_Info"
        Me.DS_IMP_Employee_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Employee_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TOWgbxRFI)
        Me.Panel1.Controls.Add(Me.TOWgbxImpoundLoc)
        Me.Panel1.Controls.Add(Me.TOWgbxAgency)
        Me.Panel1.Controls.Add(Me.TOWgbxDateLoc)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(392, 438)
        Me.Panel1.TabIndex = 0
        '
        'TOWgbxRFI
        '
        Me.TOWgbxRFI.Controls.Add(Me.TOWtxtRFI)
        Me.TOWgbxRFI.Controls.Add(Me.WebBrowser)
        Me.TOWgbxRFI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWgbxRFI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxRFI.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxRFI.Location = New System.Drawing.Point(0, 335)
        Me.TOWgbxRFI.Name = "TOWgbxRFI"
        Me.TOWgbxRFI.Size = New System.Drawing.Size(392, 103)
        Me.TOWgbxRFI.TabIndex = 4
        Me.TOWgbxRFI.TabStop = False
        Me.TOWgbxRFI.Text = "Reason for Impound"
        '
        'TOWtxtRFI
        '
        Me.TOWtxtRFI.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RFI", True))
        Me.TOWtxtRFI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWtxtRFI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtRFI.Location = New System.Drawing.Point(3, 18)
        Me.TOWtxtRFI.Multiline = True
        Me.TOWtxtRFI.Name = "TOWtxtRFI"
        Me.TOWtxtRFI.Size = New System.Drawing.Size(386, 82)
        Me.TOWtxtRFI.TabIndex = 24
        '
        'WebBrowser
        '
        Me.WebBrowser.Location = New System.Drawing.Point(40, 40)
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser.TabIndex = 28
        Me.WebBrowser.TabStop = False
        '
        'TOWgbxImpoundLoc
        '
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWbtnCopyImpLoc)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWtxtAgentName)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWlblData_HourlyRate)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWlblData_DailyRate)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWlblBillingNameData)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWtxtImpoundLocZip)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWtxtImpoundLocState)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWlblImpoundLocZip)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWtxtImpoundLocCity)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWlblImpoundLocState)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWtxtImpoundLocStreet)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWlblImpoundLocCity)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWlblImpoundLocation)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWlblImpoundLocStAdd)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWtxtImpoundLocation)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWchkPrivate)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWcboAgent)
        Me.TOWgbxImpoundLoc.Controls.Add(Me.TOWlblBillingName)
        Me.TOWgbxImpoundLoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWgbxImpoundLoc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxImpoundLoc.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxImpoundLoc.Location = New System.Drawing.Point(0, 194)
        Me.TOWgbxImpoundLoc.Name = "TOWgbxImpoundLoc"
        Me.TOWgbxImpoundLoc.Size = New System.Drawing.Size(392, 141)
        Me.TOWgbxImpoundLoc.TabIndex = 3
        Me.TOWgbxImpoundLoc.TabStop = False
        Me.TOWgbxImpoundLoc.Text = "Impound Location"
        '
        'TOWbtnCopyImpLoc
        '
        Me.TOWbtnCopyImpLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWbtnCopyImpLoc.ForeColor = System.Drawing.Color.Navy
        Me.TOWbtnCopyImpLoc.Location = New System.Drawing.Point(341, 64)
        Me.TOWbtnCopyImpLoc.Name = "TOWbtnCopyImpLoc"
        Me.TOWbtnCopyImpLoc.Size = New System.Drawing.Size(42, 22)
        Me.TOWbtnCopyImpLoc.TabIndex = 20
        Me.TOWbtnCopyImpLoc.Text = "Copy"
        '
        'TOWtxtAgentName
        '
        Me.TOWtxtAgentName.BackColor = System.Drawing.SystemColors.Control
        Me.TOWtxtAgentName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AGENT_NAME", True))
        Me.TOWtxtAgentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtAgentName.Location = New System.Drawing.Point(128, 16)
        Me.TOWtxtAgentName.Multiline = True
        Me.TOWtxtAgentName.Name = "TOWtxtAgentName"
        Me.TOWtxtAgentName.Size = New System.Drawing.Size(256, 48)
        Me.TOWtxtAgentName.TabIndex = 18
        Me.TOWtxtAgentName.TabStop = False
        Me.TOWtxtAgentName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblData_HourlyRate
        '
        Me.TOWlblData_HourlyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data1, "tbl_BILLING.BILLING_BASE", True))
        Me.TOWlblData_HourlyRate.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblData_HourlyRate.Name = "TOWlblData_HourlyRate"
        Me.TOWlblData_HourlyRate.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblData_HourlyRate.TabIndex = 65
        '
        'DS_IMP_Billing_Data1
        '
        Me.DS_IMP_Billing_Data1.DataSetName = "DS_IMP_Billing_Data"
        Me.DS_IMP_Billing_Data1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Billing_Data1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblData_DailyRate
        '
        Me.TOWlblData_DailyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data1, "tbl_BILLING.BILLING_RATE", True))
        Me.TOWlblData_DailyRate.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblData_DailyRate.Name = "TOWlblData_DailyRate"
        Me.TOWlblData_DailyRate.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblData_DailyRate.TabIndex = 64
        '
        'TOWlblBillingNameData
        '
        Me.TOWlblBillingNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data1, "tbl_BILLING.BILLING_NAME", True))
        Me.TOWlblBillingNameData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblBillingNameData.Name = "TOWlblBillingNameData"
        Me.TOWlblBillingNameData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblBillingNameData.TabIndex = 63
        '
        'TOWtxtImpoundLocZip
        '
        Me.TOWtxtImpoundLocZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.IMPOUND_LOC_ZIP", True))
        Me.TOWtxtImpoundLocZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtImpoundLocZip.Location = New System.Drawing.Point(320, 112)
        Me.TOWtxtImpoundLocZip.Name = "TOWtxtImpoundLocZip"
        Me.TOWtxtImpoundLocZip.Size = New System.Drawing.Size(64, 22)
        Me.TOWtxtImpoundLocZip.TabIndex = 24
        Me.TOWtxtImpoundLocZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtImpoundLocState
        '
        Me.TOWtxtImpoundLocState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.IMPOUND_LOC_STATE", True))
        Me.TOWtxtImpoundLocState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtImpoundLocState.Location = New System.Drawing.Point(256, 112)
        Me.TOWtxtImpoundLocState.Name = "TOWtxtImpoundLocState"
        Me.TOWtxtImpoundLocState.Size = New System.Drawing.Size(32, 22)
        Me.TOWtxtImpoundLocState.TabIndex = 23
        Me.TOWtxtImpoundLocState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblImpoundLocZip
        '
        Me.TOWlblImpoundLocZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblImpoundLocZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblImpoundLocZip.Location = New System.Drawing.Point(287, 112)
        Me.TOWlblImpoundLocZip.Name = "TOWlblImpoundLocZip"
        Me.TOWlblImpoundLocZip.Size = New System.Drawing.Size(33, 23)
        Me.TOWlblImpoundLocZip.TabIndex = 39
        Me.TOWlblImpoundLocZip.Text = "Zip"
        Me.TOWlblImpoundLocZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWtxtImpoundLocCity
        '
        Me.TOWtxtImpoundLocCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.IMPOUND_LOC_CITY", True))
        Me.TOWtxtImpoundLocCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtImpoundLocCity.Location = New System.Drawing.Point(40, 112)
        Me.TOWtxtImpoundLocCity.Name = "TOWtxtImpoundLocCity"
        Me.TOWtxtImpoundLocCity.Size = New System.Drawing.Size(168, 22)
        Me.TOWtxtImpoundLocCity.TabIndex = 22
        Me.TOWtxtImpoundLocCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblImpoundLocState
        '
        Me.TOWlblImpoundLocState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblImpoundLocState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblImpoundLocState.Location = New System.Drawing.Point(208, 112)
        Me.TOWlblImpoundLocState.Name = "TOWlblImpoundLocState"
        Me.TOWlblImpoundLocState.Size = New System.Drawing.Size(48, 23)
        Me.TOWlblImpoundLocState.TabIndex = 37
        Me.TOWlblImpoundLocState.Text = "State"
        Me.TOWlblImpoundLocState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWtxtImpoundLocStreet
        '
        Me.TOWtxtImpoundLocStreet.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.IMPOUND_LOC_ST_ADD", True))
        Me.TOWtxtImpoundLocStreet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtImpoundLocStreet.Location = New System.Drawing.Point(112, 88)
        Me.TOWtxtImpoundLocStreet.Name = "TOWtxtImpoundLocStreet"
        Me.TOWtxtImpoundLocStreet.Size = New System.Drawing.Size(272, 22)
        Me.TOWtxtImpoundLocStreet.TabIndex = 21
        Me.TOWtxtImpoundLocStreet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblImpoundLocCity
        '
        Me.TOWlblImpoundLocCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblImpoundLocCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblImpoundLocCity.Location = New System.Drawing.Point(8, 112)
        Me.TOWlblImpoundLocCity.Name = "TOWlblImpoundLocCity"
        Me.TOWlblImpoundLocCity.Size = New System.Drawing.Size(32, 23)
        Me.TOWlblImpoundLocCity.TabIndex = 35
        Me.TOWlblImpoundLocCity.Text = "City"
        Me.TOWlblImpoundLocCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblImpoundLocation
        '
        Me.TOWlblImpoundLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblImpoundLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblImpoundLocation.Location = New System.Drawing.Point(8, 64)
        Me.TOWlblImpoundLocation.Name = "TOWlblImpoundLocation"
        Me.TOWlblImpoundLocation.Size = New System.Drawing.Size(120, 23)
        Me.TOWlblImpoundLocation.TabIndex = 32
        Me.TOWlblImpoundLocation.Text = "Impound Location"
        Me.TOWlblImpoundLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblImpoundLocStAdd
        '
        Me.TOWlblImpoundLocStAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblImpoundLocStAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblImpoundLocStAdd.Location = New System.Drawing.Point(8, 88)
        Me.TOWlblImpoundLocStAdd.Name = "TOWlblImpoundLocStAdd"
        Me.TOWlblImpoundLocStAdd.Size = New System.Drawing.Size(100, 23)
        Me.TOWlblImpoundLocStAdd.TabIndex = 33
        Me.TOWlblImpoundLocStAdd.Text = "Street Address"
        Me.TOWlblImpoundLocStAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWtxtImpoundLocation
        '
        Me.TOWtxtImpoundLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.IMPOUND_LOC", True))
        Me.TOWtxtImpoundLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtImpoundLocation.Location = New System.Drawing.Point(128, 64)
        Me.TOWtxtImpoundLocation.Name = "TOWtxtImpoundLocation"
        Me.TOWtxtImpoundLocation.Size = New System.Drawing.Size(207, 22)
        Me.TOWtxtImpoundLocation.TabIndex = 19
        Me.TOWtxtImpoundLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWchkPrivate
        '
        Me.TOWchkPrivate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkPrivate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkPrivate.Location = New System.Drawing.Point(8, 16)
        Me.TOWchkPrivate.Name = "TOWchkPrivate"
        Me.TOWchkPrivate.Size = New System.Drawing.Size(128, 24)
        Me.TOWchkPrivate.TabIndex = 16
        Me.TOWchkPrivate.Text = "Private Impound"
        '
        'TOWcboAgent
        '
        Me.TOWcboAgent.DataSource = Me.DS_tbl_PROPERTY1
        Me.TOWcboAgent.DisplayMember = "tbl_PROPERTY.PROPERTY_NAME"
        Me.TOWcboAgent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboAgent.Location = New System.Drawing.Point(8, 40)
        Me.TOWcboAgent.Name = "TOWcboAgent"
        Me.TOWcboAgent.Size = New System.Drawing.Size(120, 24)
        Me.TOWcboAgent.TabIndex = 17
        '
        'DS_tbl_PROPERTY1
        '
        Me.DS_tbl_PROPERTY1.DataSetName = "DS_tbl_PROPERTY"
        Me.DS_tbl_PROPERTY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PROPERTY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblBillingName
        '
        Me.TOWlblBillingName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.BILLING_NAME", True))
        Me.TOWlblBillingName.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblBillingName.Name = "TOWlblBillingName"
        Me.TOWlblBillingName.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblBillingName.TabIndex = 17
        '
        'TOWgbxAgency
        '
        Me.TOWgbxAgency.Controls.Add(Me.TOWtxtInfractionNumber)
        Me.TOWgbxAgency.Controls.Add(Me.TOWlblInfractionNumber)
        Me.TOWgbxAgency.Controls.Add(Me.TOWtxtIncidentNumber)
        Me.TOWgbxAgency.Controls.Add(Me.TOWlblIncidentNumber)
        Me.TOWgbxAgency.Controls.Add(Me.TOWtxtBadgeNumber)
        Me.TOWgbxAgency.Controls.Add(Me.TOWlblBadgeNumber)
        Me.TOWgbxAgency.Controls.Add(Me.TOWtxtOfficerName)
        Me.TOWgbxAgency.Controls.Add(Me.TOWlblOfficerName)
        Me.TOWgbxAgency.Controls.Add(Me.TOWlblAgencyName)
        Me.TOWgbxAgency.Controls.Add(Me.TOWlblDailyRate)
        Me.TOWgbxAgency.Controls.Add(Me.TOWlblHourlyRate)
        Me.TOWgbxAgency.Controls.Add(Me.TOWlblImpoundAgency)
        Me.TOWgbxAgency.Controls.Add(Me.TOWtxtDailyRate)
        Me.TOWgbxAgency.Controls.Add(Me.TOWtxtHourlyRate)
        Me.TOWgbxAgency.Controls.Add(Me.TOWcboAgency)
        Me.TOWgbxAgency.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWgbxAgency.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxAgency.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxAgency.Location = New System.Drawing.Point(0, 52)
        Me.TOWgbxAgency.Name = "TOWgbxAgency"
        Me.TOWgbxAgency.Size = New System.Drawing.Size(392, 142)
        Me.TOWgbxAgency.TabIndex = 2
        Me.TOWgbxAgency.TabStop = False
        Me.TOWgbxAgency.Text = "Agency Information"
        '
        'TOWtxtInfractionNumber
        '
        Me.TOWtxtInfractionNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.INFRACTION_NUMBER", True))
        Me.TOWtxtInfractionNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtInfractionNumber.Location = New System.Drawing.Point(264, 104)
        Me.TOWtxtInfractionNumber.Name = "TOWtxtInfractionNumber"
        Me.TOWtxtInfractionNumber.Size = New System.Drawing.Size(120, 22)
        Me.TOWtxtInfractionNumber.TabIndex = 15
        Me.TOWtxtInfractionNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblInfractionNumber
        '
        Me.TOWlblInfractionNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblInfractionNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblInfractionNumber.Location = New System.Drawing.Point(192, 104)
        Me.TOWlblInfractionNumber.Name = "TOWlblInfractionNumber"
        Me.TOWlblInfractionNumber.Size = New System.Drawing.Size(72, 23)
        Me.TOWlblInfractionNumber.TabIndex = 62
        Me.TOWlblInfractionNumber.Text = "Infraction #"
        Me.TOWlblInfractionNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWtxtIncidentNumber
        '
        Me.TOWtxtIncidentNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.INCIDENT_NUMBER", True))
        Me.TOWtxtIncidentNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtIncidentNumber.Location = New System.Drawing.Point(72, 104)
        Me.TOWtxtIncidentNumber.Name = "TOWtxtIncidentNumber"
        Me.TOWtxtIncidentNumber.Size = New System.Drawing.Size(112, 22)
        Me.TOWtxtIncidentNumber.TabIndex = 14
        Me.TOWtxtIncidentNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblIncidentNumber
        '
        Me.TOWlblIncidentNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblIncidentNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblIncidentNumber.Location = New System.Drawing.Point(8, 104)
        Me.TOWlblIncidentNumber.Name = "TOWlblIncidentNumber"
        Me.TOWlblIncidentNumber.Size = New System.Drawing.Size(64, 23)
        Me.TOWlblIncidentNumber.TabIndex = 60
        Me.TOWlblIncidentNumber.Text = "Incident #"
        Me.TOWlblIncidentNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWtxtBadgeNumber
        '
        Me.TOWtxtBadgeNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.OFFICER_BADGE", True))
        Me.TOWtxtBadgeNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtBadgeNumber.Location = New System.Drawing.Point(320, 80)
        Me.TOWtxtBadgeNumber.Name = "TOWtxtBadgeNumber"
        Me.TOWtxtBadgeNumber.Size = New System.Drawing.Size(64, 22)
        Me.TOWtxtBadgeNumber.TabIndex = 13
        Me.TOWtxtBadgeNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblBadgeNumber
        '
        Me.TOWlblBadgeNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblBadgeNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblBadgeNumber.Location = New System.Drawing.Point(256, 80)
        Me.TOWlblBadgeNumber.Name = "TOWlblBadgeNumber"
        Me.TOWlblBadgeNumber.Size = New System.Drawing.Size(64, 23)
        Me.TOWlblBadgeNumber.TabIndex = 58
        Me.TOWlblBadgeNumber.Text = "Badge #"
        Me.TOWlblBadgeNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWtxtOfficerName
        '
        Me.TOWtxtOfficerName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.OFFICER_NAME", True))
        Me.TOWtxtOfficerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtOfficerName.Location = New System.Drawing.Point(96, 80)
        Me.TOWtxtOfficerName.Name = "TOWtxtOfficerName"
        Me.TOWtxtOfficerName.Size = New System.Drawing.Size(152, 22)
        Me.TOWtxtOfficerName.TabIndex = 12
        Me.TOWtxtOfficerName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblOfficerName
        '
        Me.TOWlblOfficerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblOfficerName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblOfficerName.Location = New System.Drawing.Point(8, 80)
        Me.TOWlblOfficerName.Name = "TOWlblOfficerName"
        Me.TOWlblOfficerName.Size = New System.Drawing.Size(88, 23)
        Me.TOWlblOfficerName.TabIndex = 56
        Me.TOWlblOfficerName.Text = "Officer Name"
        Me.TOWlblOfficerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblAgencyName
        '
        Me.TOWlblAgencyName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AGENCY_NAME", True))
        Me.TOWlblAgencyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblAgencyName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblAgencyName.Location = New System.Drawing.Point(144, 24)
        Me.TOWlblAgencyName.Name = "TOWlblAgencyName"
        Me.TOWlblAgencyName.Size = New System.Drawing.Size(240, 32)
        Me.TOWlblAgencyName.TabIndex = 55
        Me.TOWlblAgencyName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWlblDailyRate
        '
        Me.TOWlblDailyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDailyRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDailyRate.Location = New System.Drawing.Point(176, 56)
        Me.TOWlblDailyRate.Name = "TOWlblDailyRate"
        Me.TOWlblDailyRate.Size = New System.Drawing.Size(128, 23)
        Me.TOWlblDailyRate.TabIndex = 54
        Me.TOWlblDailyRate.Text = "Daily Storage Rate"
        Me.TOWlblDailyRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWlblHourlyRate
        '
        Me.TOWlblHourlyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblHourlyRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblHourlyRate.Location = New System.Drawing.Point(8, 56)
        Me.TOWlblHourlyRate.Name = "TOWlblHourlyRate"
        Me.TOWlblHourlyRate.Size = New System.Drawing.Size(80, 23)
        Me.TOWlblHourlyRate.TabIndex = 53
        Me.TOWlblHourlyRate.Text = "Base Rate"
        Me.TOWlblHourlyRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblImpoundAgency
        '
        Me.TOWlblImpoundAgency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblImpoundAgency.ForeColor = System.Drawing.SystemColors.ControlText
    End Sub

End Class
