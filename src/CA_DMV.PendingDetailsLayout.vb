Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Me.NEWlblPriority.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NEWlblPriority.Location = New System.Drawing.Point(8, 152)
        Me.NEWlblPriority.Name = "NEWlblPriority"
        Me.NEWlblPriority.Size = New System.Drawing.Size(48, 23)
        Me.NEWlblPriority.TabIndex = 20
        Me.NEWlblPriority.Text = "Priority:"
        '
        'NEWbtnAddToQueue
        '
        Me.NEWbtnAddToQueue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWbtnAddToQueue.Location = New System.Drawing.Point(168, 176)
        Me.NEWbtnAddToQueue.Name = "NEWbtnAddToQueue"
        Me.NEWbtnAddToQueue.Size = New System.Drawing.Size(88, 23)
        Me.NEWbtnAddToQueue.TabIndex = 13
        Me.NEWbtnAddToQueue.Text = "Add to Queue"
        '
        'NEWtxtModel
        '
        Me.NEWtxtModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWtxtModel.Location = New System.Drawing.Point(64, 128)
        Me.NEWtxtModel.MaxLength = 7
        Me.NEWtxtModel.Name = "NEWtxtModel"
        Me.NEWtxtModel.Size = New System.Drawing.Size(192, 22)
        Me.NEWtxtModel.TabIndex = 10
        Me.NEWtxtModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NEWtxtMake
        '
        Me.NEWtxtMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWtxtMake.Location = New System.Drawing.Point(64, 104)
        Me.NEWtxtMake.MaxLength = 7
        Me.NEWtxtMake.Name = "NEWtxtMake"
        Me.NEWtxtMake.Size = New System.Drawing.Size(96, 22)
        Me.NEWtxtMake.TabIndex = 8
        Me.NEWtxtMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NEWtxtYear
        '
        Me.NEWtxtYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWtxtYear.Location = New System.Drawing.Point(208, 80)
        Me.NEWtxtYear.MaxLength = 7
        Me.NEWtxtYear.Name = "NEWtxtYear"
        Me.NEWtxtYear.Size = New System.Drawing.Size(48, 22)
        Me.NEWtxtYear.TabIndex = 7
        Me.NEWtxtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NEWtxtVIN
        '
        Me.NEWtxtVIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NEWtxtVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWtxtVIN.Location = New System.Drawing.Point(40, 56)
        Me.NEWtxtVIN.MaxLength = 17
        Me.NEWtxtVIN.Name = "NEWtxtVIN"
        Me.NEWtxtVIN.Size = New System.Drawing.Size(216, 22)
        Me.NEWtxtVIN.TabIndex = 5
        Me.NEWtxtVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NEWtxtLicense
        '
        Me.NEWtxtLicense.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NEWtxtLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWtxtLicense.Location = New System.Drawing.Point(64, 80)
        Me.NEWtxtLicense.MaxLength = 7
        Me.NEWtxtLicense.Name = "NEWtxtLicense"
        Me.NEWtxtLicense.Size = New System.Drawing.Size(96, 22)
        Me.NEWtxtLicense.TabIndex = 6
        Me.NEWtxtLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NEWlblLicense
        '
        Me.NEWlblLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWlblLicense.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NEWlblLicense.Location = New System.Drawing.Point(8, 80)
        Me.NEWlblLicense.Name = "NEWlblLicense"
        Me.NEWlblLicense.Size = New System.Drawing.Size(56, 23)
        Me.NEWlblLicense.TabIndex = 15
        Me.NEWlblLicense.Text = "License"
        '
        'NEWlblVIN
        '
        Me.NEWlblVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWlblVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NEWlblVIN.Location = New System.Drawing.Point(8, 56)
        Me.NEWlblVIN.Name = "NEWlblVIN"
        Me.NEWlblVIN.Size = New System.Drawing.Size(32, 23)
        Me.NEWlblVIN.TabIndex = 14
        Me.NEWlblVIN.Text = "VIN"
        '
        'NEWlblModel
        '
        Me.NEWlblModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWlblModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NEWlblModel.Location = New System.Drawing.Point(8, 128)
        Me.NEWlblModel.Name = "NEWlblModel"
        Me.NEWlblModel.Size = New System.Drawing.Size(48, 23)
        Me.NEWlblModel.TabIndex = 9
        Me.NEWlblModel.Text = "Model:"
        '
        'NEWlblMake
        '
        Me.NEWlblMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWlblMake.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NEWlblMake.Location = New System.Drawing.Point(8, 104)
        Me.NEWlblMake.Name = "NEWlblMake"
        Me.NEWlblMake.Size = New System.Drawing.Size(48, 23)
        Me.NEWlblMake.TabIndex = 8
        Me.NEWlblMake.Text = "Make:"
        '
        'NEWlblYear
        '
        Me.NEWlblYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWlblYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NEWlblYear.Location = New System.Drawing.Point(168, 80)
        Me.NEWlblYear.Name = "NEWlblYear"
        Me.NEWlblYear.Size = New System.Drawing.Size(40, 23)
        Me.NEWlblYear.TabIndex = 7
        Me.NEWlblYear.Text = "Year:"
        Me.NEWlblYear.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'NEWlblInvoiceNumber
        '
        Me.NEWlblInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWlblInvoiceNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NEWlblInvoiceNumber.Location = New System.Drawing.Point(8, 24)
        Me.NEWlblInvoiceNumber.Name = "NEWlblInvoiceNumber"
        Me.NEWlblInvoiceNumber.Size = New System.Drawing.Size(64, 23)
        Me.NEWlblInvoiceNumber.TabIndex = 6
        Me.NEWlblInvoiceNumber.Text = "Invoice #"
        '
        'NEWtxtInvoiceNumber
        '
        Me.NEWtxtInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWtxtInvoiceNumber.Location = New System.Drawing.Point(72, 24)
        Me.NEWtxtInvoiceNumber.Name = "NEWtxtInvoiceNumber"
        Me.NEWtxtInvoiceNumber.Size = New System.Drawing.Size(112, 22)
        Me.NEWtxtInvoiceNumber.TabIndex = 3
        Me.NEWtxtInvoiceNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NEWbtnLoadInvoice
        '
        Me.NEWbtnLoadInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWbtnLoadInvoice.Location = New System.Drawing.Point(184, 24)
        Me.NEWbtnLoadInvoice.Name = "NEWbtnLoadInvoice"
        Me.NEWbtnLoadInvoice.Size = New System.Drawing.Size(75, 23)
        Me.NEWbtnLoadInvoice.TabIndex = 4
        Me.NEWbtnLoadInvoice.Text = "Load Details"
        '
        'TPPending
        '
        Me.TPPending.Controls.Add(Me.PENpnlBase2)
        Me.TPPending.Controls.Add(Me.PENpnlBase1)
        Me.TPPending.Location = New System.Drawing.Point(4, 22)
        Me.TPPending.Name = "TPPending"
        Me.TPPending.Size = New System.Drawing.Size(686, 525)
        Me.TPPending.TabIndex = 1
        Me.TPPending.Text = "Pending Action"
        '
        'PENpnlBase2
        '
        Me.PENpnlBase2.Controls.Add(Me.PENgbx2)
        Me.PENpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PENpnlBase2.Location = New System.Drawing.Point(0, 208)
        Me.PENpnlBase2.Name = "PENpnlBase2"
        Me.PENpnlBase2.Size = New System.Drawing.Size(686, 317)
        Me.PENpnlBase2.TabIndex = 2
        '
        'PENgbx2
        '
        Me.PENgbx2.Controls.Add(Me.PENbtnProcessResponseAll)
        Me.PENgbx2.Controls.Add(Me.PENbtnProcessResponse)
        Me.PENgbx2.Controls.Add(Me.PENlvwToProcess)
        Me.PENgbx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PENgbx2.Enabled = False
        Me.PENgbx2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PENgbx2.ForeColor = System.Drawing.Color.Navy
        Me.PENgbx2.Location = New System.Drawing.Point(0, 0)
        Me.PENgbx2.Name = "PENgbx2"
        Me.PENgbx2.Size = New System.Drawing.Size(686, 317)
        Me.PENgbx2.TabIndex = 1
        Me.PENgbx2.TabStop = False
        Me.PENgbx2.Text = "DMV Vehicle History Responses Received - To Be Processed"
        '
        'PENbtnProcessResponseAll
        '
        Me.PENbtnProcessResponseAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PENbtnProcessResponseAll.Location = New System.Drawing.Point(128, 288)
        Me.PENbtnProcessResponseAll.Name = "PENbtnProcessResponseAll"
        Me.PENbtnProcessResponseAll.Size = New System.Drawing.Size(112, 23)
        Me.PENbtnProcessResponseAll.TabIndex = 25
        Me.PENbtnProcessResponseAll.Text = "Process All"
        '
        'PENbtnProcessResponse
        '
        Me.PENbtnProcessResponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PENbtnProcessResponse.Location = New System.Drawing.Point(8, 288)
        Me.PENbtnProcessResponse.Name = "PENbtnProcessResponse"
        Me.PENbtnProcessResponse.Size = New System.Drawing.Size(112, 23)
        Me.PENbtnProcessResponse.TabIndex = 24
        Me.PENbtnProcessResponse.Text = "Process Response"
        '
        'PENlvwToProcess
        '
        Me.PENlvwToProcess.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PENcolResponseRID, Me.PENcolResponseSID, Me.PENcolResponseInvoice, Me.PENcolResponsePriority, Me.PENcolResponseVIN, Me.PENcolResponseLicense, Me.PENcolResponseMake, Me.PENcolResponseModel, Me.PENcolResponseYear, Me.PENcolResponseType, Me.NEWcolResponseDateUpload, Me.NEWcolResponseDateDownload})
        Me.PENlvwToProcess.Dock = System.Windows.Forms.DockStyle.Top
        Me.PENlvwToProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PENlvwToProcess.FullRowSelect = True
        Me.PENlvwToProcess.GridLines = True
        Me.PENlvwToProcess.Location = New System.Drawing.Point(3, 18)
        Me.PENlvwToProcess.MultiSelect = False
        Me.PENlvwToProcess.Name = "PENlvwToProcess"
        Me.PENlvwToProcess.Size = New System.Drawing.Size(680, 262)
        Me.PENlvwToProcess.TabIndex = 2
        Me.PENlvwToProcess.UseCompatibleStateImageBehavior = False
        Me.PENlvwToProcess.View = System.Windows.Forms.View.Details
        '
        'PENcolResponseRID
        '
        Me.PENcolResponseRID.Text = "QueueID"
        Me.PENcolResponseRID.Width = 0
        '
        'PENcolResponseSID
        '
        Me.PENcolResponseSID.Text = "SEARCH ID"
        Me.PENcolResponseSID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolResponseSID.Width = 120
        '
        'PENcolResponseInvoice
        '
        Me.PENcolResponseInvoice.Text = "INVOICE NUMBER"
        Me.PENcolResponseInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolResponseInvoice.Width = 120
        '
        'PENcolResponsePriority
        '
        Me.PENcolResponsePriority.Text = "PRIORITY"
        Me.PENcolResponsePriority.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolResponsePriority.Width = 110
        '
        'PENcolResponseVIN
        '
        Me.PENcolResponseVIN.Text = "VIN"
        Me.PENcolResponseVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolResponseVIN.Width = 180
        '
        'PENcolResponseLicense
        '
        Me.PENcolResponseLicense.Text = "LICENSE"
        Me.PENcolResponseLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolResponseLicense.Width = 80
        '
        'PENcolResponseMake
        '
        Me.PENcolResponseMake.Text = "MAKE"
        Me.PENcolResponseMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolResponseMake.Width = 80
        '
        'PENcolResponseModel
        '
        Me.PENcolResponseModel.Text = "MODEL"
        Me.PENcolResponseModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolResponseModel.Width = 100
        '
        'PENcolResponseYear
        '
        Me.PENcolResponseYear.Text = "YEAR"
        Me.PENcolResponseYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolResponseYear.Width = 50
        '
        'PENcolResponseType
        '
        Me.PENcolResponseType.Text = "TYPE"
        Me.PENcolResponseType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolResponseType.Width = 40
        '
        'NEWcolResponseDateUpload
        '
        Me.NEWcolResponseDateUpload.Text = "UPLOAD DATE"
        Me.NEWcolResponseDateUpload.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolResponseDateUpload.Width = 130
        '
        'NEWcolResponseDateDownload
        '
        Me.NEWcolResponseDateDownload.Text = "DOWNLOAD DATE"
        Me.NEWcolResponseDateDownload.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolResponseDateDownload.Width = 130
        '
        'PENpnlBase1
        '
        Me.PENpnlBase1.Controls.Add(Me.PENgbx1)
        Me.PENpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PENpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.PENpnlBase1.Name = "PENpnlBase1"
        Me.PENpnlBase1.Size = New System.Drawing.Size(686, 208)
        Me.PENpnlBase1.TabIndex = 0
        '
        'PENgbx1
        '
        Me.PENgbx1.Controls.Add(Me.PENbtnCancel)
        Me.PENgbx1.Controls.Add(Me.PENbtnUpdate)
        Me.PENgbx1.Controls.Add(Me.PENlvwPending)
        Me.PENgbx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PENgbx1.Enabled = False
        Me.PENgbx1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PENgbx1.ForeColor = System.Drawing.Color.Navy
        Me.PENgbx1.Location = New System.Drawing.Point(0, 0)
        Me.PENgbx1.Name = "PENgbx1"
        Me.PENgbx1.Size = New System.Drawing.Size(686, 208)
        Me.PENgbx1.TabIndex = 0
        Me.PENgbx1.TabStop = False
        Me.PENgbx1.Text = "DMV Vehicle History Requests Pending a Response"
        '
        'PENbtnCancel
        '
        Me.PENbtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PENbtnCancel.Location = New System.Drawing.Point(584, 176)
        Me.PENbtnCancel.Name = "PENbtnCancel"
        Me.PENbtnCancel.Size = New System.Drawing.Size(88, 23)
        Me.PENbtnCancel.TabIndex = 24
        Me.PENbtnCancel.Text = "Cancel Inquiry"
        Me.PENbtnCancel.Visible = False
        '
        'PENbtnUpdate
        '
        Me.PENbtnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PENbtnUpdate.Location = New System.Drawing.Point(8, 176)
        Me.PENbtnUpdate.Name = "PENbtnUpdate"
        Me.PENbtnUpdate.Size = New System.Drawing.Size(112, 23)
        Me.PENbtnUpdate.TabIndex = 23
        Me.PENbtnUpdate.Text = "Check for Updates"
        '
        'PENlvwPending
        '
        Me.PENlvwPending.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PENcolPendingRID, Me.PENcolPendingSID, Me.PENcolPendingInvoice, Me.PENcolPendingPriority, Me.PENcolPendingVIN, Me.PENcolPendingLicense, Me.PENcolPendingMake, Me.PENcolPendingModel, Me.PENcolPendingYear, Me.PENcolPendingType, Me.NEWcolPendingDateUpload})
        Me.PENlvwPending.Dock = System.Windows.Forms.DockStyle.Top
        Me.PENlvwPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PENlvwPending.FullRowSelect = True
        Me.PENlvwPending.GridLines = True
        Me.PENlvwPending.Location = New System.Drawing.Point(3, 18)
        Me.PENlvwPending.MultiSelect = False
        Me.PENlvwPending.Name = "PENlvwPending"
        Me.PENlvwPending.Size = New System.Drawing.Size(680, 150)
        Me.PENlvwPending.TabIndex = 2
        Me.PENlvwPending.UseCompatibleStateImageBehavior = False
        Me.PENlvwPending.View = System.Windows.Forms.View.Details
        '
        'PENcolPendingRID
        '
        Me.PENcolPendingRID.Text = "QueueID"
        Me.PENcolPendingRID.Width = 0
        '
        'PENcolPendingSID
        '
        Me.PENcolPendingSID.Text = "SEARCH ID"
        Me.PENcolPendingSID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolPendingSID.Width = 120
        '
        'PENcolPendingInvoice
        '
        Me.PENcolPendingInvoice.Text = "INVOICE NUMBER"
        Me.PENcolPendingInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolPendingInvoice.Width = 120
        '
        'PENcolPendingPriority
        '
        Me.PENcolPendingPriority.Text = "PRIORITY"
        Me.PENcolPendingPriority.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolPendingPriority.Width = 110
        '
        'PENcolPendingVIN
        '
        Me.PENcolPendingVIN.Text = "VIN"
        Me.PENcolPendingVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolPendingVIN.Width = 180
        '
        'PENcolPendingLicense
        '
        Me.PENcolPendingLicense.Text = "LICENSE"
        Me.PENcolPendingLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolPendingLicense.Width = 80
        '
        'PENcolPendingMake
        '
        Me.PENcolPendingMake.Text = "MAKE"
        Me.PENcolPendingMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolPendingMake.Width = 80
        '
        'PENcolPendingModel
        '
        Me.PENcolPendingModel.Text = "MODEL"
        Me.PENcolPendingModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolPendingModel.Width = 100
        '
        'PENcolPendingYear
        '
        Me.PENcolPendingYear.Text = "YEAR"
        Me.PENcolPendingYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolPendingYear.Width = 50
        '
        'PENcolPendingType
        '
        Me.PENcolPendingType.Text = "TYPE"
        Me.PENcolPendingType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PENcolPendingType.Width = 40
        '
        'NEWcolPendingDateUpload
        '
        Me.NEWcolPendingDateUpload.Text = "UPLOAD DATE"
        Me.NEWcolPendingDateUpload.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEWcolPendingDateUpload.Width = 130
        '
        'TPDetails
        '
        Me.TPDetails.Controls.Add(Me.DETpnlBase3)
        Me.TPDetails.Controls.Add(Me.DETsplBase2Base3)
        Me.TPDetails.Controls.Add(Me.DETpnlBase2)
        Me.TPDetails.Controls.Add(Me.DETsplBase1Base2)
        Me.TPDetails.Controls.Add(Me.DETpnlBase1)
        Me.TPDetails.Location = New System.Drawing.Point(4, 22)
        Me.TPDetails.Name = "TPDetails"
        Me.TPDetails.Size = New System.Drawing.Size(686, 525)
        Me.TPDetails.TabIndex = 2
        Me.TPDetails.Text = "Response Details"
        '
        'DETpnlBase3
        '
        Me.DETpnlBase3.Controls.Add(Me.DETbtnCheckAll)
        Me.DETpnlBase3.Controls.Add(Me.DETchkSaveSubReports)
        Me.DETpnlBase3.Controls.Add(Me.DETchkSaveAddlVehicleInfo)
        Me.DETpnlBase3.Controls.Add(Me.DETlblDataInvoiceNumber)
        Me.DETpnlBase3.Controls.Add(Me.DETbtnApplyInfo)
        Me.DETpnlBase3.Controls.Add(Me.DETchkIPInfo)
        Me.DETpnlBase3.Controls.Add(Me.DETchkLOInfo)
        Me.DETpnlBase3.Controls.Add(Me.DETchkVehicleInfo)
        Me.DETpnlBase3.Controls.Add(Me.DETchkROInfo)
        Me.DETpnlBase3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETpnlBase3.Location = New System.Drawing.Point(0, 467)
        Me.DETpnlBase3.Name = "DETpnlBase3"
        Me.DETpnlBase3.Size = New System.Drawing.Size(686, 58)
        Me.DETpnlBase3.TabIndex = 13
        '
        'DETbtnCheckAll
        '
        Me.DETbtnCheckAll.ForeColor = System.Drawing.Color.Navy
        Me.DETbtnCheckAll.Location = New System.Drawing.Point(448, 8)
        Me.DETbtnCheckAll.Name = "DETbtnCheckAll"
        Me.DETbtnCheckAll.Size = New System.Drawing.Size(75, 23)
        Me.DETbtnCheckAll.TabIndex = 21
        Me.DETbtnCheckAll.Text = "Check All"
        '
        'DETchkSaveSubReports
        '
        Me.DETchkSaveSubReports.Location = New System.Drawing.Point(256, 32)
        Me.DETchkSaveSubReports.Name = "DETchkSaveSubReports"
        Me.DETchkSaveSubReports.Size = New System.Drawing.Size(168, 24)
        Me.DETchkSaveSubReports.TabIndex = 28
        Me.DETchkSaveSubReports.Text = "Vehicle History Sub Reports"
        Me.DETchkSaveSubReports.Visible = False
        '
        'DETchkSaveAddlVehicleInfo
        '
        Me.DETchkSaveAddlVehicleInfo.Location = New System.Drawing.Point(256, 8)
        Me.DETchkSaveAddlVehicleInfo.Name = "DETchkSaveAddlVehicleInfo"
        Me.DETchkSaveAddlVehicleInfo.Size = New System.Drawing.Size(168, 24)
        Me.DETchkSaveAddlVehicleInfo.TabIndex = 25
        Me.DETchkSaveAddlVehicleInfo.Text = "Full DMV Vehicle Histoy"
        '
        'DETlblDataInvoiceNumber
        '
        Me.DETlblDataInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlblDataInvoiceNumber.ForeColor = System.Drawing.Color.DarkGreen
        Me.DETlblDataInvoiceNumber.Location = New System.Drawing.Point(528, 32)
        Me.DETlblDataInvoiceNumber.Name = "DETlblDataInvoiceNumber"
        Me.DETlblDataInvoiceNumber.Size = New System.Drawing.Size(152, 23)
        Me.DETlblDataInvoiceNumber.TabIndex = 10
        Me.DETlblDataInvoiceNumber.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DETbtnApplyInfo
        '
        Me.DETbtnApplyInfo.Enabled = False
        Me.DETbtnApplyInfo.ForeColor = System.Drawing.Color.Navy
        Me.DETbtnApplyInfo.Location = New System.Drawing.Point(528, 8)
        Me.DETbtnApplyInfo.Name = "DETbtnApplyInfo"
        Me.DETbtnApplyInfo.Size = New System.Drawing.Size(152, 23)
        Me.DETbtnApplyInfo.TabIndex = 22
        Me.DETbtnApplyInfo.Text = "Apply Selected to Invoice"
        '
        'DETchkIPInfo
        '
        Me.DETchkIPInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETchkIPInfo.Location = New System.Drawing.Point(120, 32)
        Me.DETchkIPInfo.Name = "DETchkIPInfo"
        Me.DETchkIPInfo.Size = New System.Drawing.Size(136, 24)
        Me.DETchkIPInfo.TabIndex = 27
        Me.DETchkIPInfo.Text = "Interested Parties"
        '
        'DETchkLOInfo
        '
        Me.DETchkLOInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETchkLOInfo.Location = New System.Drawing.Point(152, 8)
        Me.DETchkLOInfo.Name = "DETchkLOInfo"
        Me.DETchkLOInfo.Size = New System.Drawing.Size(104, 24)
        Me.DETchkLOInfo.TabIndex = 24
        Me.DETchkLOInfo.Text = "Legal Owner"
        '
        'DETchkVehicleInfo
        '
        Me.DETchkVehicleInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETchkVehicleInfo.Location = New System.Drawing.Point(8, 32)
        Me.DETchkVehicleInfo.Name = "DETchkVehicleInfo"
        Me.DETchkVehicleInfo.Size = New System.Drawing.Size(112, 24)
        Me.DETchkVehicleInfo.TabIndex = 26
        Me.DETchkVehicleInfo.Text = "Vehicle Data"
        '
        'DETchkROInfo
        '
        Me.DETchkROInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETchkROInfo.Location = New System.Drawing.Point(8, 8)
        Me.DETchkROInfo.Name = "DETchkROInfo"
        Me.DETchkROInfo.Size = New System.Drawing.Size(144, 24)
        Me.DETchkROInfo.TabIndex = 23
        Me.DETchkROInfo.Text = "Registered Owner"
        '
        'DETsplBase2Base3
        '
        Me.DETsplBase2Base3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DETsplBase2Base3.Location = New System.Drawing.Point(0, 464)
        Me.DETsplBase2Base3.Name = "DETsplBase2Base3"
        Me.DETsplBase2Base3.Size = New System.Drawing.Size(686, 3)
        Me.DETsplBase2Base3.TabIndex = 12
        Me.DETsplBase2Base3.TabStop = False
        '
        'DETpnlBase2
        '
        Me.DETpnlBase2.Controls.Add(Me.DETpnlBase203)
        Me.DETpnlBase2.Controls.Add(Me.DETsplBase202Base203)
        Me.DETpnlBase2.Controls.Add(Me.DETpnlBase202)
        Me.DETpnlBase2.Controls.Add(Me.DETsplBase201Base202)
        Me.DETpnlBase2.Controls.Add(Me.DETpnlBase201)
        Me.DETpnlBase2.Dock = System.Windows.Forms.DockStyle.Top
        Me.DETpnlBase2.Location = New System.Drawing.Point(0, 211)
        Me.DETpnlBase2.Name = "DETpnlBase2"
        Me.DETpnlBase2.Size = New System.Drawing.Size(686, 253)
        Me.DETpnlBase2.TabIndex = 11
        '
        'DETpnlBase203
        '
        Me.DETpnlBase203.Controls.Add(Me.DETgbxSubReports)
        Me.DETpnlBase203.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETpnlBase203.Location = New System.Drawing.Point(687, 0)
        Me.DETpnlBase203.Name = "DETpnlBase203"
        Me.DETpnlBase203.Size = New System.Drawing.Size(0, 253)
        Me.DETpnlBase203.TabIndex = 4
        '
        'DETgbxSubReports
        '
        Me.DETgbxSubReports.Controls.Add(Me.DETtxtSubReports)
        Me.DETgbxSubReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETgbxSubReports.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETgbxSubReports.ForeColor = System.Drawing.Color.Navy
        Me.DETgbxSubReports.Location = New System.Drawing.Point(0, 0)
        Me.DETgbxSubReports.Name = "DETgbxSubReports"
        Me.DETgbxSubReports.Size = New System.Drawing.Size(0, 253)
        Me.DETgbxSubReports.TabIndex = 0
        Me.DETgbxSubReports.TabStop = False
        Me.DETgbxSubReports.Text = "Vehicle History Sub Reports"
        '
        'DETtxtSubReports
        '
        Me.DETtxtSubReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETtxtSubReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtSubReports.Location = New System.Drawing.Point(3, 18)
        Me.DETtxtSubReports.Multiline = True
        Me.DETtxtSubReports.Name = "DETtxtSubReports"
        Me.DETtxtSubReports.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DETtxtSubReports.Size = New System.Drawing.Size(0, 232)
        Me.DETtxtSubReports.TabIndex = 0
        Me.DETtxtSubReports.TabStop = False
        '
        'DETsplBase202Base203
        '
        Me.DETsplBase202Base203.Location = New System.Drawing.Point(684, 0)
        Me.DETsplBase202Base203.Name = "DETsplBase202Base203"
        Me.DETsplBase202Base203.Size = New System.Drawing.Size(3, 253)
        Me.DETsplBase202Base203.TabIndex = 3
        Me.DETsplBase202Base203.TabStop = False
        '
        'DETpnlBase202
        '
        Me.DETpnlBase202.Controls.Add(Me.DETgbxAdditionalInfo)
        Me.DETpnlBase202.Dock = System.Windows.Forms.DockStyle.Left
        Me.DETpnlBase202.Location = New System.Drawing.Point(179, 0)
        Me.DETpnlBase202.Name = "DETpnlBase202"
        Me.DETpnlBase202.Size = New System.Drawing.Size(505, 253)
        Me.DETpnlBase202.TabIndex = 2
        '
        'DETgbxAdditionalInfo
        '
        Me.DETgbxAdditionalInfo.Controls.Add(Me.DETtxtAdditionalInfo)
        Me.DETgbxAdditionalInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETgbxAdditionalInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETgbxAdditionalInfo.ForeColor = System.Drawing.Color.Navy
        Me.DETgbxAdditionalInfo.Location = New System.Drawing.Point(0, 0)
        Me.DETgbxAdditionalInfo.Name = "DETgbxAdditionalInfo"
        Me.DETgbxAdditionalInfo.Size = New System.Drawing.Size(505, 253)
        Me.DETgbxAdditionalInfo.TabIndex = 0
        Me.DETgbxAdditionalInfo.TabStop = False
        Me.DETgbxAdditionalInfo.Text = "Full DMV Vehicle Histoy"
        '
        'DETtxtAdditionalInfo
        '
        Me.DETtxtAdditionalInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETtxtAdditionalInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtAdditionalInfo.Location = New System.Drawing.Point(3, 18)
        Me.DETtxtAdditionalInfo.Multiline = True
        Me.DETtxtAdditionalInfo.Name = "DETtxtAdditionalInfo"
        Me.DETtxtAdditionalInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DETtxtAdditionalInfo.Size = New System.Drawing.Size(499, 232)
        Me.DETtxtAdditionalInfo.TabIndex = 0
        Me.DETtxtAdditionalInfo.TabStop = False
        '
        'DETsplBase201Base202
        '
        Me.DETsplBase201Base202.Location = New System.Drawing.Point(176, 0)
        Me.DETsplBase201Base202.Name = "DETsplBase201Base202"
        Me.DETsplBase201Base202.Size = New System.Drawing.Size(3, 253)
        Me.DETsplBase201Base202.TabIndex = 1
        Me.DETsplBase201Base202.TabStop = False
        '
        'DETpnlBase201
        '
        Me.DETpnlBase201.Controls.Add(Me.DETgbxVehicleInfo)
        Me.DETpnlBase201.Dock = System.Windows.Forms.DockStyle.Left
        Me.DETpnlBase201.Location = New System.Drawing.Point(0, 0)
        Me.DETpnlBase201.Name = "DETpnlBase201"
        Me.DETpnlBase201.Size = New System.Drawing.Size(176, 253)
        Me.DETpnlBase201.TabIndex = 0
        '
        'DETgbxVehicleInfo
        '
        Me.DETgbxVehicleInfo.Controls.Add(Me.DETlblBody)
        Me.DETgbxVehicleInfo.Controls.Add(Me.DETlblYearModel)
        Me.DETgbxVehicleInfo.Controls.Add(Me.DETlblLicense)
        Me.DETgbxVehicleInfo.Controls.Add(Me.DETlblMake)
        Me.DETgbxVehicleInfo.Controls.Add(Me.DETlblEIN)
        Me.DETgbxVehicleInfo.Controls.Add(Me.DETlblVIN)
        Me.DETgbxVehicleInfo.Controls.Add(Me.DETtxtDataYearModel)
        Me.DETgbxVehicleInfo.Controls.Add(Me.DETtxtDataMake)
        Me.DETgbxVehicleInfo.Controls.Add(Me.DETtxtDataBody)
        Me.DETgbxVehicleInfo.Controls.Add(Me.DETtxtDataLicensePlate)
        Me.DETgbxVehicleInfo.Controls.Add(Me.DETtxtDataEIN)
        Me.DETgbxVehicleInfo.Controls.Add(Me.DETtxtDataVIN)
        Me.DETgbxVehicleInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETgbxVehicleInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETgbxVehicleInfo.ForeColor = System.Drawing.Color.Navy
        Me.DETgbxVehicleInfo.Location = New System.Drawing.Point(0, 0)
        Me.DETgbxVehicleInfo.Name = "DETgbxVehicleInfo"
        Me.DETgbxVehicleInfo.Size = New System.Drawing.Size(176, 253)
        Me.DETgbxVehicleInfo.TabIndex = 1
        Me.DETgbxVehicleInfo.TabStop = False
        Me.DETgbxVehicleInfo.Text = "Vehicle Information"
        '
        'DETlblBody
        '
        Me.DETlblBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlblBody.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DETlblBody.Location = New System.Drawing.Point(8, 72)
        Me.DETlblBody.Name = "DETlblBody"
        Me.DETlblBody.Size = New System.Drawing.Size(32, 23)
        Me.DETlblBody.TabIndex = 29
        Me.DETlblBody.Text = "Body"
        Me.DETlblBody.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DETlblYearModel
        '
        Me.DETlblYearModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlblYearModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DETlblYearModel.Location = New System.Drawing.Point(8, 144)
        Me.DETlblYearModel.Name = "DETlblYearModel"
        Me.DETlblYearModel.Size = New System.Drawing.Size(64, 23)
        Me.DETlblYearModel.TabIndex = 28
        Me.DETlblYearModel.Text = "Year/Model"
        Me.DETlblYearModel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DETlblLicense
        '
        Me.DETlblLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlblLicense.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DETlblLicense.Location = New System.Drawing.Point(8, 120)
        Me.DETlblLicense.Name = "DETlblLicense"
        Me.DETlblLicense.Size = New System.Drawing.Size(56, 23)
        Me.DETlblLicense.TabIndex = 27
        Me.DETlblLicense.Text = "License #"
        Me.DETlblLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DETlblMake
        '
        Me.DETlblMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlblMake.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DETlblMake.Location = New System.Drawing.Point(8, 96)
        Me.DETlblMake.Name = "DETlblMake"
        Me.DETlblMake.Size = New System.Drawing.Size(40, 23)
        Me.DETlblMake.TabIndex = 26
        Me.DETlblMake.Text = "Make"
        Me.DETlblMake.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DETlblEIN
        '
        Me.DETlblEIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlblEIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DETlblEIN.Location = New System.Drawing.Point(8, 48)
        Me.DETlblEIN.Name = "DETlblEIN"
        Me.DETlblEIN.Size = New System.Drawing.Size(32, 23)
        Me.DETlblEIN.TabIndex = 25
        Me.DETlblEIN.Text = "EIN"
        Me.DETlblEIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DETlblVIN
        '
        Me.DETlblVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlblVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DETlblVIN.Location = New System.Drawing.Point(8, 24)
        Me.DETlblVIN.Name = "DETlblVIN"
        Me.DETlblVIN.Size = New System.Drawing.Size(32, 23)
        Me.DETlblVIN.TabIndex = 24
        Me.DETlblVIN.Text = "VIN"
        Me.DETlblVIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DETtxtDataYearModel
        '
        Me.DETtxtDataYearModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataYearModel.Location = New System.Drawing.Point(72, 144)
        Me.DETtxtDataYearModel.Name = "DETtxtDataYearModel"
        Me.DETtxtDataYearModel.Size = New System.Drawing.Size(96, 20)
        Me.DETtxtDataYearModel.TabIndex = 20
        Me.DETtxtDataYearModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DETtxtDataMake
        '
        Me.DETtxtDataMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataMake.Location = New System.Drawing.Point(48, 96)
        Me.DETtxtDataMake.Name = "DETtxtDataMake"
        Me.DETtxtDataMake.Size = New System.Drawing.Size(120, 20)
        Me.DETtxtDataMake.TabIndex = 18
        Me.DETtxtDataMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DETtxtDataBody
        '
        Me.DETtxtDataBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataBody.Location = New System.Drawing.Point(48, 72)
        Me.DETtxtDataBody.Name = "DETtxtDataBody"
        Me.DETtxtDataBody.Size = New System.Drawing.Size(120, 20)
        Me.DETtxtDataBody.TabIndex = 17
        Me.DETtxtDataBody.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DETtxtDataLicensePlate
        '
        Me.DETtxtDataLicensePlate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataLicensePlate.Location = New System.Drawing.Point(72, 120)
        Me.DETtxtDataLicensePlate.Name = "DETtxtDataLicensePlate"
        Me.DETtxtDataLicensePlate.Size = New System.Drawing.Size(96, 20)
        Me.DETtxtDataLicensePlate.TabIndex = 19
        Me.DETtxtDataLicensePlate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DETtxtDataEIN
        '
        Me.DETtxtDataEIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataEIN.Location = New System.Drawing.Point(40, 48)
        Me.DETtxtDataEIN.Name = "DETtxtDataEIN"
        Me.DETtxtDataEIN.Size = New System.Drawing.Size(128, 20)
        Me.DETtxtDataEIN.TabIndex = 16
        Me.DETtxtDataEIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DETtxtDataVIN
        '
        Me.DETtxtDataVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataVIN.Location = New System.Drawing.Point(40, 24)
        Me.DETtxtDataVIN.Name = "DETtxtDataVIN"
        Me.DETtxtDataVIN.Size = New System.Drawing.Size(128, 20)
        Me.DETtxtDataVIN.TabIndex = 15
        Me.DETtxtDataVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DETsplBase1Base2
        '
        Me.DETsplBase1Base2.Dock = System.Windows.Forms.DockStyle.Top
        Me.DETsplBase1Base2.Location = New System.Drawing.Point(0, 208)
        Me.DETsplBase1Base2.Name = "DETsplBase1Base2"
        Me.DETsplBase1Base2.Size = New System.Drawing.Size(686, 3)
        Me.DETsplBase1Base2.TabIndex = 10
        Me.DETsplBase1Base2.TabStop = False
        '
        'DETpnlBase1
        '
        Me.DETpnlBase1.Controls.Add(Me.DETpnlBase102)
        Me.DETpnlBase1.Controls.Add(Me.DETsplBase101Base102)
        Me.DETpnlBase1.Controls.Add(Me.DETpnlBase101)
        Me.DETpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DETpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.DETpnlBase1.Name = "DETpnlBase1"
        Me.DETpnlBase1.Size = New System.Drawing.Size(686, 208)
        Me.DETpnlBase1.TabIndex = 9
        '
        'DETpnlBase102
        '
        Me.DETpnlBase102.Controls.Add(Me.DETgbxIP)
        Me.DETpnlBase102.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETpnlBase102.Location = New System.Drawing.Point(387, 0)
        Me.DETpnlBase102.Name = "DETpnlBase102"
        Me.DETpnlBase102.Size = New System.Drawing.Size(299, 208)
        Me.DETpnlBase102.TabIndex = 2
        '
        'DETgbxIP
        '
        Me.DETgbxIP.Controls.Add(Me.DETlvwIP)
        Me.DETgbxIP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETgbxIP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETgbxIP.ForeColor = System.Drawing.Color.Navy
        Me.DETgbxIP.Location = New System.Drawing.Point(0, 0)
        Me.DETgbxIP.Name = "DETgbxIP"
        Me.DETgbxIP.Size = New System.Drawing.Size(299, 208)
        Me.DETgbxIP.TabIndex = 2
        Me.DETgbxIP.TabStop = False
        Me.DETgbxIP.Text = "Other Interested Parties"
        '
        'DETlvwIP
        '
        Me.DETlvwIP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DETcolIPName, Me.DETcolIPAddress, Me.DETcolIPCity, Me.DETcolIPZip, Me.DETcolIPNotes})
        Me.DETlvwIP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETlvwIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlvwIP.FullRowSelect = True
        Me.DETlvwIP.GridLines = True
        Me.DETlvwIP.Location = New System.Drawing.Point(3, 18)
        Me.DETlvwIP.Name = "DETlvwIP"
        Me.DETlvwIP.Size = New System.Drawing.Size(293, 187)
        Me.DETlvwIP.TabIndex = 0
        Me.DETlvwIP.TabStop = False
        Me.DETlvwIP.UseCompatibleStateImageBehavior = False
        Me.DETlvwIP.View = System.Windows.Forms.View.Details
        '
        'DETcolIPName
        '
        Me.DETcolIPName.Text = "NAME"
        Me.DETcolIPName.Width = 180
        '
        'DETcolIPAddress
        '
        Me.DETcolIPAddress.Text = "ADDRESS"
        Me.DETcolIPAddress.Width = 180
        '
        'DETcolIPCity
        '
        Me.DETcolIPCity.Text = "CITY"
        Me.DETcolIPCity.Width = 120
        '
        'DETcolIPZip
        '
        Me.DETcolIPZip.Text = "STATE/ZIP"
        Me.DETcolIPZip.Width = 80
        '
        'DETcolIPNotes
        '
        Me.DETcolIPNotes.Text = "NOTES"
        Me.DETcolIPNotes.Width = 300
        '
        'DETsplBase101Base102
        '
        Me.DETsplBase101Base102.Location = New System.Drawing.Point(384, 0)
        Me.DETsplBase101Base102.Name = "DETsplBase101Base102"
        Me.DETsplBase101Base102.Size = New System.Drawing.Size(3, 208)
        Me.DETsplBase101Base102.TabIndex = 1
        Me.DETsplBase101Base102.TabStop = False
        '
        'DETpnlBase101
        '
        Me.DETpnlBase101.Controls.Add(Me.DETgbxDetails)
        Me.DETpnlBase101.Dock = System.Windows.Forms.DockStyle.Left
        Me.DETpnlBase101.Location = New System.Drawing.Point(0, 0)
        Me.DETpnlBase101.Name = "DETpnlBase101"
        Me.DETpnlBase101.Size = New System.Drawing.Size(384, 208)
        Me.DETpnlBase101.TabIndex = 0
        '
        'DETgbxDetails
        '
        Me.DETgbxDetails.Controls.Add(Me.DETchkNonRep)
        Me.DETgbxDetails.Controls.Add(Me.DETchkSalvage)
        Me.DETgbxDetails.Controls.Add(Me.DETchkSuspended)
        Me.DETgbxDetails.Controls.Add(Me.DETlblTIP)
        Me.DETgbxDetails.Controls.Add(Me.DETlblNonRep)
        Me.DETgbxDetails.Controls.Add(Me.DETlblSalvage)
        Me.DETgbxDetails.Controls.Add(Me.DETlblSuspended)
        Me.DETgbxDetails.Controls.Add(Me.DETchkTIP)
        Me.DETgbxDetails.Controls.Add(Me.DETlblDMVStop)
        Me.DETgbxDetails.Controls.Add(Me.DETlblNoRecord)
        Me.DETgbxDetails.Controls.Add(Me.DETchkNoRecord)
        Me.DETgbxDetails.Controls.Add(Me.DETlblLO)
        Me.DETgbxDetails.Controls.Add(Me.DETlblRO)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataROLine5)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataLOLine4)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataLOLine3)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataLOLine2)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataROLine4)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataROLine3)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataROLine2)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataLOZip)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataLOCity)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataLOName)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataROZip)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataROCity)
        Me.DETgbxDetails.Controls.Add(Me.DETtxtDataROName)
        Me.DETgbxDetails.Controls.Add(Me.DETchkDMVStop)
        Me.DETgbxDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETgbxDetails.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETgbxDetails.ForeColor = System.Drawing.Color.Navy
        Me.DETgbxDetails.Location = New System.Drawing.Point(0, 0)
        Me.DETgbxDetails.Name = "DETgbxDetails"
        Me.DETgbxDetails.Size = New System.Drawing.Size(384, 208)
        Me.DETgbxDetails.TabIndex = 0
        Me.DETgbxDetails.TabStop = False
        Me.DETgbxDetails.Text = "Vehicle Record Details"
        '
        'DETchkNonRep
        '
        Me.DETchkNonRep.Enabled = False
        Me.DETchkNonRep.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETchkNonRep.ForeColor = System.Drawing.Color.Maroon
        Me.DETchkNonRep.Location = New System.Drawing.Point(288, 176)
        Me.DETchkNonRep.Name = "DETchkNonRep"
        Me.DETchkNonRep.Size = New System.Drawing.Size(16, 24)
        Me.DETchkNonRep.TabIndex = 40
        Me.DETchkNonRep.Visible = False
        '
        'DETchkSalvage
        '
        Me.DETchkSalvage.Enabled = False
        Me.DETchkSalvage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETchkSalvage.ForeColor = System.Drawing.Color.Maroon
        Me.DETchkSalvage.Location = New System.Drawing.Point(192, 176)
        Me.DETchkSalvage.Name = "DETchkSalvage"
        Me.DETchkSalvage.Size = New System.Drawing.Size(16, 24)
        Me.DETchkSalvage.TabIndex = 39
        Me.DETchkSalvage.Visible = False
        '
        'DETchkSuspended
        '
        Me.DETchkSuspended.Enabled = False
        Me.DETchkSuspended.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETchkSuspended.ForeColor = System.Drawing.Color.Maroon
        Me.DETchkSuspended.Location = New System.Drawing.Point(72, 176)
        Me.DETchkSuspended.Name = "DETchkSuspended"
        Me.DETchkSuspended.Size = New System.Drawing.Size(16, 24)
        Me.DETchkSuspended.TabIndex = 38
        Me.DETchkSuspended.Visible = False
        '
        'DETlblTIP
        '
        Me.DETlblTIP.ForeColor = System.Drawing.Color.Maroon
        Me.DETlblTIP.Location = New System.Drawing.Point(24, 176)
        Me.DETlblTIP.Name = "DETlblTIP"
        Me.DETlblTIP.Size = New System.Drawing.Size(32, 23)
        Me.DETlblTIP.TabIndex = 37
        Me.DETlblTIP.Text = "TIP"
        Me.DETlblTIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DETlblTIP.Visible = False
        '
        'DETlblNonRep
        '
        Me.DETlblNonRep.ForeColor = System.Drawing.Color.Maroon
        Me.DETlblNonRep.Location = New System.Drawing.Point(304, 176)
        Me.DETlblNonRep.Name = "DETlblNonRep"
        Me.DETlblNonRep.Size = New System.Drawing.Size(64, 23)
        Me.DETlblNonRep.TabIndex = 36
        Me.DETlblNonRep.Text = "Non Rep"
        Me.DETlblNonRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DETlblNonRep.Visible = False
        '
        'DETlblSalvage
        '
        Me.DETlblSalvage.ForeColor = System.Drawing.Color.Maroon
        Me.DETlblSalvage.Location = New System.Drawing.Point(208, 176)
        Me.DETlblSalvage.Name = "DETlblSalvage"
        Me.DETlblSalvage.Size = New System.Drawing.Size(72, 23)
        Me.DETlblSalvage.TabIndex = 35
        Me.DETlblSalvage.Text = "Salvage"
        Me.DETlblSalvage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DETlblSalvage.Visible = False
        '
        'DETlblSuspended
        '
        Me.DETlblSuspended.ForeColor = System.Drawing.Color.Maroon
        Me.DETlblSuspended.Location = New System.Drawing.Point(88, 176)
        Me.DETlblSuspended.Name = "DETlblSuspended"
        Me.DETlblSuspended.Size = New System.Drawing.Size(88, 23)
        Me.DETlblSuspended.TabIndex = 34
        Me.DETlblSuspended.Text = "Suspension"
        Me.DETlblSuspended.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DETlblSuspended.Visible = False
        '
        'DETchkTIP
        '
        Me.DETchkTIP.Enabled = False
        Me.DETchkTIP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETchkTIP.ForeColor = System.Drawing.Color.Maroon
        Me.DETchkTIP.Location = New System.Drawing.Point(8, 176)
        Me.DETchkTIP.Name = "DETchkTIP"
        Me.DETchkTIP.Size = New System.Drawing.Size(16, 24)
        Me.DETchkTIP.TabIndex = 33
        Me.DETchkTIP.Visible = False
        '
        'DETlblDMVStop
        '
        Me.DETlblDMVStop.ForeColor = System.Drawing.Color.Maroon
        Me.DETlblDMVStop.Location = New System.Drawing.Point(304, 152)
        Me.DETlblDMVStop.Name = "DETlblDMVStop"
        Me.DETlblDMVStop.Size = New System.Drawing.Size(72, 23)
        Me.DETlblDMVStop.TabIndex = 32
        Me.DETlblDMVStop.Text = "DMV Stop"
        Me.DETlblDMVStop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DETlblDMVStop.Visible = False
        '
        'DETlblNoRecord
        '
        Me.DETlblNoRecord.ForeColor = System.Drawing.Color.Maroon
        Me.DETlblNoRecord.Location = New System.Drawing.Point(208, 152)
        Me.DETlblNoRecord.Name = "DETlblNoRecord"
        Me.DETlblNoRecord.Size = New System.Drawing.Size(80, 23)
        Me.DETlblNoRecord.TabIndex = 31
        Me.DETlblNoRecord.Text = "No Record"
        Me.DETlblNoRecord.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DETlblNoRecord.Visible = False
        '
        'DETchkNoRecord
        '
        Me.DETchkNoRecord.Enabled = False
        Me.DETchkNoRecord.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETchkNoRecord.ForeColor = System.Drawing.Color.Maroon
        Me.DETchkNoRecord.Location = New System.Drawing.Point(192, 152)
        Me.DETchkNoRecord.Name = "DETchkNoRecord"
        Me.DETchkNoRecord.Size = New System.Drawing.Size(16, 24)
        Me.DETchkNoRecord.TabIndex = 30
        Me.DETchkNoRecord.Visible = False
        '
        'DETlblLO
        '
        Me.DETlblLO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlblLO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DETlblLO.Location = New System.Drawing.Point(192, 16)
        Me.DETlblLO.Name = "DETlblLO"
        Me.DETlblLO.Size = New System.Drawing.Size(184, 16)
        Me.DETlblLO.TabIndex = 23
        Me.DETlblLO.Text = "Legal Owner Information:"
        Me.DETlblLO.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'DETlblRO
        '
        Me.DETlblRO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlblRO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DETlblRO.Location = New System.Drawing.Point(8, 16)
        Me.DETlblRO.Name = "DETlblRO"
        Me.DETlblRO.Size = New System.Drawing.Size(184, 16)
        Me.DETlblRO.TabIndex = 22
        Me.DETlblRO.Text = "Registered Owner Information:"
        Me.DETlblRO.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'DETtxtDataROLine5
        '
        Me.DETtxtDataROLine5.Enabled = False
        Me.DETtxtDataROLine5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataROLine5.Location = New System.Drawing.Point(8, 152)
        Me.DETtxtDataROLine5.Name = "DETtxtDataROLine5"
        Me.DETtxtDataROLine5.Size = New System.Drawing.Size(184, 20)
        Me.DETtxtDataROLine5.TabIndex = 8
        '
        'DETtxtDataLOLine4
        '
        Me.DETtxtDataLOLine4.Enabled = False
        Me.DETtxtDataLOLine4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataLOLine4.Location = New System.Drawing.Point(192, 128)
        Me.DETtxtDataLOLine4.Name = "DETtxtDataLOLine4"
        Me.DETtxtDataLOLine4.Size = New System.Drawing.Size(184, 20)
        Me.DETtxtDataLOLine4.TabIndex = 14
        '
        'DETtxtDataLOLine3
        '
        Me.DETtxtDataLOLine3.Enabled = False
        Me.DETtxtDataLOLine3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataLOLine3.Location = New System.Drawing.Point(192, 104)
        Me.DETtxtDataLOLine3.Name = "DETtxtDataLOLine3"
        Me.DETtxtDataLOLine3.Size = New System.Drawing.Size(184, 20)
        Me.DETtxtDataLOLine3.TabIndex = 13
        '
        'DETtxtDataLOLine2
        '
        Me.DETtxtDataLOLine2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataLOLine2.Location = New System.Drawing.Point(192, 56)
        Me.DETtxtDataLOLine2.Name = "DETtxtDataLOLine2"
        Me.DETtxtDataLOLine2.Size = New System.Drawing.Size(184, 20)
        Me.DETtxtDataLOLine2.TabIndex = 10
        '
        'DETtxtDataROLine4
        '
        Me.DETtxtDataROLine4.Enabled = False
    End Sub

#End Region

End Class
