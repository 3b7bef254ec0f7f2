Partial Class DSPInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DSPInformation))
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWtxtContactName)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWlblModel)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWlblMake)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWtxtColor)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWtxtYear)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWtxtModel)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWtxtMake)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWdtpReqPickUpTime)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWlblColor)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWlblYear)
        Me.TOWgbxVehicleContact.Controls.Add(Me.Label1)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWlblPlate)
        Me.TOWgbxVehicleContact.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWgbxVehicleContact.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWgbxVehicleContact.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxVehicleContact.Location = New System.Drawing.Point(0, 0)
        Me.TOWgbxVehicleContact.Name = "TOWgbxVehicleContact"
        Me.TOWgbxVehicleContact.Size = New System.Drawing.Size(734, 72)
        Me.TOWgbxVehicleContact.TabIndex = 0
        Me.TOWgbxVehicleContact.TabStop = False
        Me.TOWgbxVehicleContact.Text = "Vehicle and Contact Information"
        '
        'TOWtxtPlateState
        '
        Me.TOWtxtPlateState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_LICENSE_STATE", True))
        Me.TOWtxtPlateState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPlateState.Location = New System.Drawing.Point(696, 17)
        Me.TOWtxtPlateState.Name = "TOWtxtPlateState"
        Me.TOWtxtPlateState.Size = New System.Drawing.Size(31, 22)
        Me.TOWtxtPlateState.TabIndex = 13
        Me.TOWtxtPlateState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblTimeReqPickup
        '
        Me.TOWlblTimeReqPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblTimeReqPickup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblTimeReqPickup.Location = New System.Drawing.Point(464, 40)
        Me.TOWlblTimeReqPickup.Name = "TOWlblTimeReqPickup"
        Me.TOWlblTimeReqPickup.Size = New System.Drawing.Size(128, 23)
        Me.TOWlblTimeReqPickup.TabIndex = 73
        Me.TOWlblTimeReqPickup.Text = "Requested Pickup"
        Me.TOWlblTimeReqPickup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWlblPlate
        '
        Me.TOWlblPlate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPlate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPlate.Location = New System.Drawing.Point(544, 16)
        Me.TOWlblPlate.Name = "TOWlblPlate"
        Me.TOWlblPlate.Size = New System.Drawing.Size(39, 23)
        Me.TOWlblPlate.TabIndex = 82
        Me.TOWlblPlate.Text = "Plate"
        Me.TOWlblPlate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWtxtPlate
        '
        Me.TOWtxtPlate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_LICENSE_NUMBER", True))
        Me.TOWtxtPlate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPlate.Location = New System.Drawing.Point(584, 16)
        Me.TOWtxtPlate.Name = "TOWtxtPlate"
        Me.TOWtxtPlate.Size = New System.Drawing.Size(72, 22)
        Me.TOWtxtPlate.TabIndex = 12
        Me.TOWtxtPlate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtContactPhone
        '
        Me.TOWtxtContactPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.CONTACT_PHONE", True))
        Me.TOWtxtContactPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtContactPhone.Location = New System.Drawing.Point(344, 40)
        Me.TOWtxtContactPhone.Name = "TOWtxtContactPhone"
        Me.TOWtxtContactPhone.Size = New System.Drawing.Size(112, 22)
        Me.TOWtxtContactPhone.TabIndex = 15
        Me.TOWtxtContactPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblContactName
        '
        Me.TOWlblContactName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblContactName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblContactName.Location = New System.Drawing.Point(8, 40)
        Me.TOWlblContactName.Name = "TOWlblContactName"
        Me.TOWlblContactName.Size = New System.Drawing.Size(96, 23)
        Me.TOWlblContactName.TabIndex = 66
        Me.TOWlblContactName.Text = "Contact Name"
        Me.TOWlblContactName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblContactPhone
        '
        Me.TOWlblContactPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblContactPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblContactPhone.Location = New System.Drawing.Point(280, 40)
        Me.TOWlblContactPhone.Name = "TOWlblContactPhone"
        Me.TOWlblContactPhone.Size = New System.Drawing.Size(67, 23)
        Me.TOWlblContactPhone.TabIndex = 67
        Me.TOWlblContactPhone.Text = "Phone #"
        Me.TOWlblContactPhone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWtxtContactName
        '
        Me.TOWtxtContactName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.CONTACT_NAME", True))
        Me.TOWtxtContactName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtContactName.Location = New System.Drawing.Point(104, 40)
        Me.TOWtxtContactName.Name = "TOWtxtContactName"
        Me.TOWtxtContactName.Size = New System.Drawing.Size(176, 22)
        Me.TOWtxtContactName.TabIndex = 14
        Me.TOWtxtContactName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblModel
        '
        Me.TOWlblModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblModel.Location = New System.Drawing.Point(227, 16)
        Me.TOWlblModel.Name = "TOWlblModel"
        Me.TOWlblModel.Size = New System.Drawing.Size(46, 23)
        Me.TOWlblModel.TabIndex = 75
        Me.TOWlblModel.Text = "Model"
        Me.TOWlblModel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWlblMake
        '
        Me.TOWlblMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblMake.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblMake.Location = New System.Drawing.Point(87, 16)
        Me.TOWlblMake.Name = "TOWlblMake"
        Me.TOWlblMake.Size = New System.Drawing.Size(42, 23)
        Me.TOWlblMake.TabIndex = 74
        Me.TOWlblMake.Text = "Make"
        Me.TOWlblMake.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWtxtColor
        '
        Me.TOWtxtColor.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_COLOR", True))
        Me.TOWtxtColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtColor.Location = New System.Drawing.Point(461, 16)
        Me.TOWtxtColor.Name = "TOWtxtColor"
        Me.TOWtxtColor.Size = New System.Drawing.Size(80, 22)
        Me.TOWtxtColor.TabIndex = 11
        Me.TOWtxtColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtYear
        '
        Me.TOWtxtYear.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_YEAR", True))
        Me.TOWtxtYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtYear.Location = New System.Drawing.Point(44, 16)
        Me.TOWtxtYear.Name = "TOWtxtYear"
        Me.TOWtxtYear.Size = New System.Drawing.Size(41, 22)
        Me.TOWtxtYear.TabIndex = 8
        Me.TOWtxtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtModel
        '
        Me.TOWtxtModel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_MODEL", True))
        Me.TOWtxtModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtModel.Location = New System.Drawing.Point(274, 16)
        Me.TOWtxtModel.Name = "TOWtxtModel"
        Me.TOWtxtModel.Size = New System.Drawing.Size(145, 22)
        Me.TOWtxtModel.TabIndex = 10
        Me.TOWtxtModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtMake
        '
        Me.TOWtxtMake.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_MAKE", True))
        Me.TOWtxtMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtMake.Location = New System.Drawing.Point(130, 16)
        Me.TOWtxtMake.Name = "TOWtxtMake"
        Me.TOWtxtMake.Size = New System.Drawing.Size(95, 22)
        Me.TOWtxtMake.TabIndex = 9
        Me.TOWtxtMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWdtpReqPickUpTime
        '
        Me.TOWdtpReqPickUpTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.TOWdtpReqPickUpTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.PICKUP_TIME_REQUESTED", True))
        Me.TOWdtpReqPickUpTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWdtpReqPickUpTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TOWdtpReqPickUpTime.Location = New System.Drawing.Point(592, 40)
        Me.TOWdtpReqPickUpTime.Name = "TOWdtpReqPickUpTime"
        Me.TOWdtpReqPickUpTime.Size = New System.Drawing.Size(136, 21)
        Me.TOWdtpReqPickUpTime.TabIndex = 16
        '
        'TOWlblColor
        '
        Me.TOWlblColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblColor.Location = New System.Drawing.Point(418, 16)
        Me.TOWlblColor.Name = "TOWlblColor"
        Me.TOWlblColor.Size = New System.Drawing.Size(47, 23)
        Me.TOWlblColor.TabIndex = 77
        Me.TOWlblColor.Text = "Color"
        Me.TOWlblColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWlblYear
        '
        Me.TOWlblYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblYear.Location = New System.Drawing.Point(6, 16)
        Me.TOWlblYear.Name = "TOWlblYear"
        Me.TOWlblYear.Size = New System.Drawing.Size(40, 23)
        Me.TOWlblYear.TabIndex = 76
        Me.TOWlblYear.Text = "Year"
        Me.TOWlblYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(659, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 23)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "State"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TPBillingInfo
        '
        Me.TPBillingInfo.Controls.Add(Me.BILpnlBase2)
        Me.TPBillingInfo.Controls.Add(Me.BILpnlBase1)
        Me.TPBillingInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPBillingInfo.Name = "TPBillingInfo"
        Me.TPBillingInfo.Size = New System.Drawing.Size(734, 502)
        Me.TPBillingInfo.TabIndex = 2
        Me.TPBillingInfo.Text = "Additional Information"
        Me.TPBillingInfo.Visible = False
        '
        'BILpnlBase2
        '
        Me.BILpnlBase2.Controls.Add(Me.BILpnlCharges)
        Me.BILpnlBase2.Controls.Add(Me.BILpnlBillingName)
        Me.BILpnlBase2.Dock = System.Windows.Forms.DockStyle.Top
        Me.BILpnlBase2.Location = New System.Drawing.Point(0, 328)
        Me.BILpnlBase2.Name = "BILpnlBase2"
        Me.BILpnlBase2.Size = New System.Drawing.Size(734, 153)
        Me.BILpnlBase2.TabIndex = 8
        '
        'BILpnlCharges
        '
        Me.BILpnlCharges.Controls.Add(Me.BILpnlCollections)
        Me.BILpnlCharges.Controls.Add(Me.BILpnlChargesBase)
        Me.BILpnlCharges.Controls.Add(Me.BILpnlChargesMileage)
        Me.BILpnlCharges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILpnlCharges.Location = New System.Drawing.Point(240, 0)
        Me.BILpnlCharges.Name = "BILpnlCharges"
        Me.BILpnlCharges.Size = New System.Drawing.Size(494, 153)
        Me.BILpnlCharges.TabIndex = 4
        '
        'BILpnlCollections
        '
        Me.BILpnlCollections.Controls.Add(Me.ADLgbxCollections)
        Me.BILpnlCollections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILpnlCollections.Location = New System.Drawing.Point(240, 72)
        Me.BILpnlCollections.Name = "BILpnlCollections"
        Me.BILpnlCollections.Size = New System.Drawing.Size(254, 81)
        Me.BILpnlCollections.TabIndex = 6
        '
        'ADLgbxCollections
        '
        Me.ADLgbxCollections.Controls.Add(Me.txtInvoiceNumber)
        Me.ADLgbxCollections.Controls.Add(Me.lblDispatchCallNumber)
        Me.ADLgbxCollections.Controls.Add(Me.BILlblCollections)
        Me.ADLgbxCollections.Controls.Add(Me.BILtxtCollections)
        Me.ADLgbxCollections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ADLgbxCollections.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ADLgbxCollections.ForeColor = System.Drawing.Color.Navy
        Me.ADLgbxCollections.Location = New System.Drawing.Point(0, 0)
        Me.ADLgbxCollections.Name = "ADLgbxCollections"
        Me.ADLgbxCollections.Size = New System.Drawing.Size(254, 81)
        Me.ADLgbxCollections.TabIndex = 7
        Me.ADLgbxCollections.TabStop = False
        Me.ADLgbxCollections.Text = "Invoice"
        '
        'txtInvoiceNumber
        '
        Me.txtInvoiceNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.INVOICE_NUMBER", True))
        Me.txtInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceNumber.Location = New System.Drawing.Point(72, 24)
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Size = New System.Drawing.Size(168, 22)
        Me.txtInvoiceNumber.TabIndex = 34
        Me.txtInvoiceNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDispatchCallNumber
        '
        Me.lblDispatchCallNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispatchCallNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDispatchCallNumber.Location = New System.Drawing.Point(8, 24)
        Me.lblDispatchCallNumber.Name = "lblDispatchCallNumber"
        Me.lblDispatchCallNumber.Size = New System.Drawing.Size(64, 23)
        Me.lblDispatchCallNumber.TabIndex = 67
        Me.lblDispatchCallNumber.Text = "Invoice #"
        Me.lblDispatchCallNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILlblCollections
        '
        Me.BILlblCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblCollections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblCollections.Location = New System.Drawing.Point(16, 48)
        Me.BILlblCollections.Name = "BILlblCollections"
        Me.BILlblCollections.Size = New System.Drawing.Size(120, 16)
        Me.BILlblCollections.TabIndex = 3
        Me.BILlblCollections.Text = "Amount Submitted"
        Me.BILlblCollections.Visible = False
        '
        'BILtxtCollections
        '
        Me.BILtxtCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtCollections.Location = New System.Drawing.Point(152, 48)
        Me.BILtxtCollections.Name = "BILtxtCollections"
        Me.BILtxtCollections.Size = New System.Drawing.Size(88, 22)
        Me.BILtxtCollections.TabIndex = 15
        Me.BILtxtCollections.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BILtxtCollections.Visible = False
        '
        'BILpnlChargesBase
        '
        Me.BILpnlChargesBase.Controls.Add(Me.ADLgbxBase)
        Me.BILpnlChargesBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.BILpnlChargesBase.Location = New System.Drawing.Point(240, 0)
        Me.BILpnlChargesBase.Name = "BILpnlChargesBase"
        Me.BILpnlChargesBase.Size = New System.Drawing.Size(254, 72)
        Me.BILpnlChargesBase.TabIndex = 5
        '
        'ADLgbxBase
        '
        Me.ADLgbxBase.Controls.Add(Me.BILlblDailyRate)
        Me.ADLgbxBase.Controls.Add(Me.BILlblHourlyRate)
        Me.ADLgbxBase.Controls.Add(Me.BILtxtDailyRate)
        Me.ADLgbxBase.Controls.Add(Me.BILtxtHourlyRate)
        Me.ADLgbxBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ADLgbxBase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ADLgbxBase.ForeColor = System.Drawing.Color.Navy
        Me.ADLgbxBase.Location = New System.Drawing.Point(0, 0)
        Me.ADLgbxBase.Name = "ADLgbxBase"
        Me.ADLgbxBase.Size = New System.Drawing.Size(254, 72)
        Me.ADLgbxBase.TabIndex = 6
        Me.ADLgbxBase.TabStop = False
        Me.ADLgbxBase.Text = "Base Charges"
        '
        'BILlblDailyRate
        '
        Me.BILlblDailyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblDailyRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblDailyRate.Location = New System.Drawing.Point(12, 48)
        Me.BILlblDailyRate.Name = "BILlblDailyRate"
        Me.BILlblDailyRate.Size = New System.Drawing.Size(132, 16)
        Me.BILlblDailyRate.TabIndex = 6
        Me.BILlblDailyRate.Text = "Flat Mileage Rate"
        Me.BILlblDailyRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILlblHourlyRate
        '
        Me.BILlblHourlyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblHourlyRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblHourlyRate.Location = New System.Drawing.Point(12, 24)
        Me.BILlblHourlyRate.Name = "BILlblHourlyRate"
        Me.BILlblHourlyRate.Size = New System.Drawing.Size(132, 23)
        Me.BILlblHourlyRate.TabIndex = 5
        Me.BILlblHourlyRate.Text = "Hourly Base Charge"
        Me.BILlblHourlyRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILtxtDailyRate
        '
        Me.BILtxtDailyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.EXTRA_MILES_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtDailyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtDailyRate.Location = New System.Drawing.Point(152, 48)
        Me.BILtxtDailyRate.Name = "BILtxtDailyRate"
        Me.BILtxtDailyRate.Size = New System.Drawing.Size(88, 22)
        Me.BILtxtDailyRate.TabIndex = 33
        Me.BILtxtDailyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILtxtHourlyRate
        '
        Me.BILtxtHourlyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.BASE_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtHourlyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtHourlyRate.Location = New System.Drawing.Point(152, 24)
        Me.BILtxtHourlyRate.Name = "BILtxtHourlyRate"
        Me.BILtxtHourlyRate.Size = New System.Drawing.Size(88, 22)
        Me.BILtxtHourlyRate.TabIndex = 32
        Me.BILtxtHourlyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILpnlChargesMileage
        '
        Me.BILpnlChargesMileage.Controls.Add(Me.ADLgbxMileage)
        Me.BILpnlChargesMileage.Dock = System.Windows.Forms.DockStyle.Left
        Me.BILpnlChargesMileage.Location = New System.Drawing.Point(0, 0)
        Me.BILpnlChargesMileage.Name = "BILpnlChargesMileage"
        Me.BILpnlChargesMileage.Size = New System.Drawing.Size(240, 153)
        Me.BILpnlChargesMileage.TabIndex = 4
        '
        'ADLgbxMileage
        '
        Me.ADLgbxMileage.Controls.Add(Me.BILbtnMileageCalc)
        Me.ADLgbxMileage.Controls.Add(Me.BILtxtDropRate)
        Me.ADLgbxMileage.Controls.Add(Me.BILtxtDropDist)
        Me.ADLgbxMileage.Controls.Add(Me.BILtxtPickupRate)
        Me.ADLgbxMileage.Controls.Add(Me.BILtxtPickupDist)
        Me.ADLgbxMileage.Controls.Add(Me.BILlblDropRate)
        Me.ADLgbxMileage.Controls.Add(Me.BILlblPickupRate)
        Me.ADLgbxMileage.Controls.Add(Me.BILlblPickupDist)
        Me.ADLgbxMileage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ADLgbxMileage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ADLgbxMileage.ForeColor = System.Drawing.Color.Navy
        Me.ADLgbxMileage.Location = New System.Drawing.Point(0, 0)
        Me.ADLgbxMileage.Name = "ADLgbxMileage"
        Me.ADLgbxMileage.Size = New System.Drawing.Size(240, 153)
        Me.ADLgbxMileage.TabIndex = 5
        Me.ADLgbxMileage.TabStop = False
        Me.ADLgbxMileage.Text = "Mileage Charges"
        '
        'BILbtnMileageCalc
        '
        Me.BILbtnMileageCalc.Enabled = False
        Me.BILbtnMileageCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnMileageCalc.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnMileageCalc.Location = New System.Drawing.Point(9, 22)
        Me.BILbtnMileageCalc.Name = "BILbtnMileageCalc"
        Me.BILbtnMileageCalc.Size = New System.Drawing.Size(223, 23)
        Me.BILbtnMileageCalc.TabIndex = 32
        Me.BILbtnMileageCalc.Text = "Mileage Calculator"
        Me.BILbtnMileageCalc.Visible = False
        '
        'BILtxtDropRate
        '
        Me.BILtxtDropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.DROP_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtDropRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtDropRate.Location = New System.Drawing.Point(144, 96)
        Me.BILtxtDropRate.Name = "BILtxtDropRate"
        Me.BILtxtDropRate.Size = New System.Drawing.Size(88, 22)
        Me.BILtxtDropRate.TabIndex = 31
        Me.BILtxtDropRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILtxtDropDist
        '
        Me.BILtxtDropDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.DROP_DISTANCE", True))
        Me.BILtxtDropDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtDropDist.Location = New System.Drawing.Point(190, 48)
        Me.BILtxtDropDist.Name = "BILtxtDropDist"
        Me.BILtxtDropDist.Size = New System.Drawing.Size(42, 22)
        Me.BILtxtDropDist.TabIndex = 30
        Me.BILtxtDropDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILtxtPickupRate
        '
        Me.BILtxtPickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.PICKUP_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtPickupRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtPickupRate.Location = New System.Drawing.Point(144, 72)
        Me.BILtxtPickupRate.Name = "BILtxtPickupRate"
        Me.BILtxtPickupRate.Size = New System.Drawing.Size(88, 22)
        Me.BILtxtPickupRate.TabIndex = 29
        Me.BILtxtPickupRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILtxtPickupDist
        '
        Me.BILtxtPickupDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.PICKUP_DISTANCE", True))
        Me.BILtxtPickupDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtPickupDist.Location = New System.Drawing.Point(144, 48)
        Me.BILtxtPickupDist.Name = "BILtxtPickupDist"
        Me.BILtxtPickupDist.Size = New System.Drawing.Size(42, 22)
        Me.BILtxtPickupDist.TabIndex = 28
        Me.BILtxtPickupDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILlblDropRate
        '
        Me.BILlblDropRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblDropRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblDropRate.Location = New System.Drawing.Point(6, 96)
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
        Me.BILlblPickupRate.Location = New System.Drawing.Point(6, 72)
        Me.BILlblPickupRate.Name = "BILlblPickupRate"
        Me.BILlblPickupRate.Size = New System.Drawing.Size(144, 23)
        Me.BILlblPickupRate.TabIndex = 9
        Me.BILlblPickupRate.Text = "Pickup Mileage Rate"
        Me.BILlblPickupRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILlblPickupDist
        '
        Me.BILlblPickupDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPickupDist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblPickupDist.Location = New System.Drawing.Point(6, 48)
        Me.BILlblPickupDist.Name = "BILlblPickupDist"
        Me.BILlblPickupDist.Size = New System.Drawing.Size(144, 23)
        Me.BILlblPickupDist.TabIndex = 8
        Me.BILlblPickupDist.Text = "Dist: Enroute/Loaded"
        Me.BILlblPickupDist.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILpnlBillingName
        '
        Me.BILpnlBillingName.Controls.Add(Me.ADLgbxBillingName)
        Me.BILpnlBillingName.Dock = System.Windows.Forms.DockStyle.Left
        Me.BILpnlBillingName.Location = New System.Drawing.Point(0, 0)
        Me.BILpnlBillingName.Name = "BILpnlBillingName"
        Me.BILpnlBillingName.Size = New System.Drawing.Size(240, 153)
        Me.BILpnlBillingName.TabIndex = 3
        '
        'ADLgbxBillingName
        '
        Me.ADLgbxBillingName.Controls.Add(Me.BILlblData_DropRate)
        Me.ADLgbxBillingName.Controls.Add(Me.BILlblData_PickupRate)
        Me.ADLgbxBillingName.Controls.Add(Me.BILlblData_HourlyRate)
        Me.ADLgbxBillingName.Controls.Add(Me.BILlblData_DailyRate)
        Me.ADLgbxBillingName.Controls.Add(Me.BILlblBillingNameData)
        Me.ADLgbxBillingName.Controls.Add(Me.BILtxtBillingName)
        Me.ADLgbxBillingName.Controls.Add(Me.BILtxtPONumber)
        Me.ADLgbxBillingName.Controls.Add(Me.BILlblPONumber)
        Me.ADLgbxBillingName.Controls.Add(Me.BILlblBillingName)
        Me.ADLgbxBillingName.Controls.Add(Me.BILcboBillingName)
        Me.ADLgbxBillingName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ADLgbxBillingName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ADLgbxBillingName.ForeColor = System.Drawing.Color.Navy
        Me.ADLgbxBillingName.Location = New System.Drawing.Point(0, 0)
        Me.ADLgbxBillingName.Name = "ADLgbxBillingName"
        Me.ADLgbxBillingName.Size = New System.Drawing.Size(240, 153)
        Me.ADLgbxBillingName.TabIndex = 4
        Me.ADLgbxBillingName.TabStop = False
        Me.ADLgbxBillingName.Text = "Billing Name and PO #"
        '
        'BILlblData_DropRate
        '
        Me.BILlblData_DropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_DROP_RATE", True))
        Me.BILlblData_DropRate.Location = New System.Drawing.Point(20, 20)
        Me.BILlblData_DropRate.Name = "BILlblData_DropRate"
        Me.BILlblData_DropRate.Size = New System.Drawing.Size(0, 0)
        Me.BILlblData_DropRate.TabIndex = 29
        '
        'DS_tbl_BILLING1
        '
        Me.DS_tbl_BILLING1.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BILlblData_PickupRate
        '
        Me.BILlblData_PickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_PICKUP_RATE", True))
        Me.BILlblData_PickupRate.Location = New System.Drawing.Point(20, 20)
        Me.BILlblData_PickupRate.Name = "BILlblData_PickupRate"
        Me.BILlblData_PickupRate.Size = New System.Drawing.Size(0, 0)
        Me.BILlblData_PickupRate.TabIndex = 28
        '
        'BILlblData_HourlyRate
        '
        Me.BILlblData_HourlyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_BASE", True))
        Me.BILlblData_HourlyRate.Location = New System.Drawing.Point(20, 20)
        Me.BILlblData_HourlyRate.Name = "BILlblData_HourlyRate"
        Me.BILlblData_HourlyRate.Size = New System.Drawing.Size(0, 0)
        Me.BILlblData_HourlyRate.TabIndex = 14
        '
        'BILlblData_DailyRate
        '
        Me.BILlblData_DailyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_RATE", True))
        Me.BILlblData_DailyRate.Location = New System.Drawing.Point(20, 20)
        Me.BILlblData_DailyRate.Name = "BILlblData_DailyRate"
        Me.BILlblData_DailyRate.Size = New System.Drawing.Size(0, 0)
        Me.BILlblData_DailyRate.TabIndex = 13
        '
        'BILlblBillingNameData
        '
        Me.BILlblBillingNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_NAME", True))
        Me.BILlblBillingNameData.Location = New System.Drawing.Point(20, 20)
        Me.BILlblBillingNameData.Name = "BILlblBillingNameData"
        Me.BILlblBillingNameData.Size = New System.Drawing.Size(0, 0)
        Me.BILlblBillingNameData.TabIndex = 12
        '
        'BILtxtBillingName
        '
        Me.BILtxtBillingName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.BILLING_NAME", True))
        Me.BILtxtBillingName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtBillingName.Location = New System.Drawing.Point(8, 72)
        Me.BILtxtBillingName.Multiline = True
        Me.BILtxtBillingName.Name = "BILtxtBillingName"
        Me.BILtxtBillingName.Size = New System.Drawing.Size(224, 48)
        Me.BILtxtBillingName.TabIndex = 27
        Me.BILtxtBillingName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILtxtPONumber
        '
        Me.BILtxtPONumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.PO_NUMBER", True))
        Me.BILtxtPONumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtPONumber.Location = New System.Drawing.Point(56, 48)
        Me.BILtxtPONumber.Name = "BILtxtPONumber"
        Me.BILtxtPONumber.Size = New System.Drawing.Size(176, 22)
        Me.BILtxtPONumber.TabIndex = 26
        Me.BILtxtPONumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILlblPONumber
        '
        Me.BILlblPONumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPONumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblPONumber.Location = New System.Drawing.Point(8, 48)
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
        Me.BILcboBillingName.DataSource = Me.DS_tbl_BILLING1
        Me.BILcboBillingName.DisplayMember = "tbl_BILLING.BILLING_NAME"
        Me.BILcboBillingName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILcboBillingName.Location = New System.Drawing.Point(56, 24)
        Me.BILcboBillingName.Name = "BILcboBillingName"
        Me.BILcboBillingName.Size = New System.Drawing.Size(176, 24)
        Me.BILcboBillingName.TabIndex = 25
        '
        'BILpnlBase1
        '
        Me.BILpnlBase1.Controls.Add(Me.TOWpnlFiles)
        Me.BILpnlBase1.Controls.Add(Me.VEHpnlLicense)
        Me.BILpnlBase1.Controls.Add(Me.BILpnlCallTime)
        Me.BILpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BILpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.BILpnlBase1.Name = "BILpnlBase1"
        Me.BILpnlBase1.Size = New System.Drawing.Size(734, 328)
        Me.BILpnlBase1.TabIndex = 1
        '
        'TOWpnlFiles
        '
        Me.TOWpnlFiles.Controls.Add(Me.lblLinkedFileTypeData)
        Me.TOWpnlFiles.Controls.Add(Me.lblLinkedFileInvoiceNumberData)
        Me.TOWpnlFiles.Controls.Add(Me.lblLinkedFileNameData)
        Me.TOWpnlFiles.Controls.Add(Me.lblLinkedFileLocationData)
        Me.TOWpnlFiles.Controls.Add(Me.ADLgbxFiles)
        Me.TOWpnlFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWpnlFiles.Location = New System.Drawing.Point(328, 136)
        Me.TOWpnlFiles.Name = "TOWpnlFiles"
        Me.TOWpnlFiles.Size = New System.Drawing.Size(406, 192)
        Me.TOWpnlFiles.TabIndex = 50
        '
        'lblLinkedFileTypeData
        '
        Me.lblLinkedFileTypeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES.LINKED_FILE_TYPE", True))
        Me.lblLinkedFileTypeData.Location = New System.Drawing.Point(20, 20)
        Me.lblLinkedFileTypeData.Name = "lblLinkedFileTypeData"
        Me.lblLinkedFileTypeData.Size = New System.Drawing.Size(0, 0)
        Me.lblLinkedFileTypeData.TabIndex = 9
        '
        'DS_tbl_LINKED_FILES1
        '
        Me.DS_tbl_LINKED_FILES1.DataSetName = "DS_tbl_LINKED_FILES"
        Me.DS_tbl_LINKED_FILES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LINKED_FILES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblLinkedFileInvoiceNumberData
        '
        Me.lblLinkedFileInvoiceNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES.LINKED_FILE_INVOICE_NUMBER", True))
        Me.lblLinkedFileInvoiceNumberData.Location = New System.Drawing.Point(20, 20)
        Me.lblLinkedFileInvoiceNumberData.Name = "lblLinkedFileInvoiceNumberData"
        Me.lblLinkedFileInvoiceNumberData.Size = New System.Drawing.Size(0, 0)
        Me.lblLinkedFileInvoiceNumberData.TabIndex = 8
        '
        'lblLinkedFileNameData
        '
        Me.lblLinkedFileNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES.LINKED_FILE_NAME", True))
        Me.lblLinkedFileNameData.Location = New System.Drawing.Point(20, 20)
        Me.lblLinkedFileNameData.Name = "lblLinkedFileNameData"
        Me.lblLinkedFileNameData.Size = New System.Drawing.Size(0, 0)
        Me.lblLinkedFileNameData.TabIndex = 7
        '
        'lblLinkedFileLocationData
        '
        Me.lblLinkedFileLocationData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES.LINKED_FILE_LOCATION", True))
        Me.lblLinkedFileLocationData.Location = New System.Drawing.Point(20, 20)
        Me.lblLinkedFileLocationData.Name = "lblLinkedFileLocationData"
        Me.lblLinkedFileLocationData.Size = New System.Drawing.Size(0, 0)
        Me.lblLinkedFileLocationData.TabIndex = 6
        '
        'ADLgbxFiles
        '
        Me.ADLgbxFiles.Controls.Add(Me.TOWlvwFileNameLoc)
        Me.ADLgbxFiles.Controls.Add(Me.TOWchkLoadPAM)
        Me.ADLgbxFiles.Controls.Add(Me.TOWbtnLoadLF)
        Me.ADLgbxFiles.Controls.Add(Me.TOWcboLoadPAM)
        Me.ADLgbxFiles.Controls.Add(Me.TOWbtnRemove)
        Me.ADLgbxFiles.Controls.Add(Me.TOWbtnAdd)
        Me.ADLgbxFiles.Controls.Add(Me.TOWbtnOpen)
        Me.ADLgbxFiles.Controls.Add(Me.TOWcboLoadCAM)
        Me.ADLgbxFiles.Controls.Add(Me.TOWchkLoadCAM)
        Me.ADLgbxFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ADLgbxFiles.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ADLgbxFiles.ForeColor = System.Drawing.Color.Navy
        Me.ADLgbxFiles.Location = New System.Drawing.Point(0, 0)
        Me.ADLgbxFiles.Name = "ADLgbxFiles"
        Me.ADLgbxFiles.Size = New System.Drawing.Size(406, 192)
        Me.ADLgbxFiles.TabIndex = 3
        Me.ADLgbxFiles.TabStop = False
        Me.ADLgbxFiles.Text = "Linked Files"
        '
        'TOWlvwFileNameLoc
        '
        Me.TOWlvwFileNameLoc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lveRowID, Me.lvwFileName, Me.lvwFileLocation})
        Me.TOWlvwFileNameLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlvwFileNameLoc.FullRowSelect = True
        Me.TOWlvwFileNameLoc.GridLines = True
        Me.TOWlvwFileNameLoc.Location = New System.Drawing.Point(3, 18)
        Me.TOWlvwFileNameLoc.MultiSelect = False
        Me.TOWlvwFileNameLoc.Name = "TOWlvwFileNameLoc"
        Me.TOWlvwFileNameLoc.Size = New System.Drawing.Size(397, 86)
        Me.TOWlvwFileNameLoc.TabIndex = 17
        Me.TOWlvwFileNameLoc.UseCompatibleStateImageBehavior = False
        Me.TOWlvwFileNameLoc.View = System.Windows.Forms.View.Details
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
        Me.lvwFileLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvwFileLocation.Width = 220
        '
        'TOWchkLoadPAM
        '
        Me.TOWchkLoadPAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkLoadPAM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkLoadPAM.Location = New System.Drawing.Point(8, 160)
        Me.TOWchkLoadPAM.Name = "TOWchkLoadPAM"
        Me.TOWchkLoadPAM.Size = New System.Drawing.Size(160, 24)
        Me.TOWchkLoadPAM.TabIndex = 22
        Me.TOWchkLoadPAM.Text = "Load from Property"
        '
        'TOWbtnLoadLF
        '
        Me.TOWbtnLoadLF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWbtnLoadLF.ForeColor = System.Drawing.Color.Navy
        Me.TOWbtnLoadLF.Image = CType(resources.GetObject("TOWbtnLoadLF.Image"), System.Drawing.Image)
        Me.TOWbtnLoadLF.Location = New System.Drawing.Point(320, 160)
        Me.TOWbtnLoadLF.Name = "TOWbtnLoadLF"
        Me.TOWbtnLoadLF.Size = New System.Drawing.Size(80, 26)
        Me.TOWbtnLoadLF.TabIndex = 24
        Me.TOWbtnLoadLF.Text = "Load"
        Me.TOWbtnLoadLF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TOWbtnLoadLF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TOWcboLoadPAM
        '
        Me.TOWcboLoadPAM.Enabled = False
        Me.TOWcboLoadPAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboLoadPAM.Location = New System.Drawing.Point(176, 160)
        Me.TOWcboLoadPAM.Name = "TOWcboLoadPAM"
        Me.TOWcboLoadPAM.Size = New System.Drawing.Size(144, 24)
        Me.TOWcboLoadPAM.TabIndex = 23
        '
        'TOWbtnRemove
        '
        Me.TOWbtnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWbtnRemove.ForeColor = System.Drawing.Color.Navy
        Me.TOWbtnRemove.Image = CType(resources.GetObject("TOWbtnRemove.Image"), System.Drawing.Image)
        Me.TOWbtnRemove.Location = New System.Drawing.Point(320, 108)
        Me.TOWbtnRemove.Name = "TOWbtnRemove"
        Me.TOWbtnRemove.Size = New System.Drawing.Size(80, 26)
        Me.TOWbtnRemove.TabIndex = 48
        Me.TOWbtnRemove.TabStop = False
        Me.TOWbtnRemove.Text = "Remove"
        Me.TOWbtnRemove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TOWbtnRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TOWbtnAdd
        '
        Me.TOWbtnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWbtnAdd.ForeColor = System.Drawing.Color.Navy
        Me.TOWbtnAdd.Location = New System.Drawing.Point(8, 108)
        Me.TOWbtnAdd.Name = "TOWbtnAdd"
        Me.TOWbtnAdd.Size = New System.Drawing.Size(75, 26)
        Me.TOWbtnAdd.TabIndex = 18
        Me.TOWbtnAdd.Text = "Add"
        '
        'TOWbtnOpen
        '
        Me.TOWbtnOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWbtnOpen.ForeColor = System.Drawing.Color.Navy
        Me.TOWbtnOpen.Location = New System.Drawing.Point(88, 108)
        Me.TOWbtnOpen.Name = "TOWbtnOpen"
        Me.TOWbtnOpen.Size = New System.Drawing.Size(75, 26)
        Me.TOWbtnOpen.TabIndex = 19
        Me.TOWbtnOpen.Text = "Open"
        '
        'TOWcboLoadCAM
        '
        Me.TOWcboLoadCAM.Enabled = False
        Me.TOWcboLoadCAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboLoadCAM.Location = New System.Drawing.Point(176, 136)
        Me.TOWcboLoadCAM.Name = "TOWcboLoadCAM"
        Me.TOWcboLoadCAM.Size = New System.Drawing.Size(144, 24)
        Me.TOWcboLoadCAM.TabIndex = 21
        '
        'TOWchkLoadCAM
        '
        Me.TOWchkLoadCAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkLoadCAM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkLoadCAM.Location = New System.Drawing.Point(8, 136)
        Me.TOWchkLoadCAM.Name = "TOWchkLoadCAM"
        Me.TOWchkLoadCAM.Size = New System.Drawing.Size(160, 24)
        Me.TOWchkLoadCAM.TabIndex = 20
        Me.TOWchkLoadCAM.Text = "Load from Customer"
        '
        'VEHpnlLicense
        '
        Me.VEHpnlLicense.Controls.Add(Me.ADLgbxLicense)
        Me.VEHpnlLicense.Dock = System.Windows.Forms.DockStyle.Top
        Me.VEHpnlLicense.Location = New System.Drawing.Point(328, 0)
        Me.VEHpnlLicense.Name = "VEHpnlLicense"
        Me.VEHpnlLicense.Size = New System.Drawing.Size(406, 136)
        Me.VEHpnlLicense.TabIndex = 1
        '
        'ADLgbxLicense
        '
        Me.ADLgbxLicense.Controls.Add(Me.VEHlblDriverInfo)
        Me.ADLgbxLicense.Controls.Add(Me.VEHlblLicenseType)
        Me.ADLgbxLicense.Controls.Add(Me.VEHlblLicenseYear)
        Me.ADLgbxLicense.Controls.Add(Me.VEHlblLicensePlateState)
        Me.ADLgbxLicense.Controls.Add(Me.VEHlblLicensePlateNumber)
        Me.ADLgbxLicense.Controls.Add(Me.VEHtxtLicensePlateType)
        Me.ADLgbxLicense.Controls.Add(Me.VEHtxtLicensePlateYear)
        Me.ADLgbxLicense.Controls.Add(Me.VEHtxtLicensePlateState)
        Me.ADLgbxLicense.Controls.Add(Me.VEHtxtLicensePlateNumber)
        Me.ADLgbxLicense.Controls.Add(Me.VEHlblDriverState)
        Me.ADLgbxLicense.Controls.Add(Me.VEHlblDriverLicense)
        Me.ADLgbxLicense.Controls.Add(Me.VEHtxtDriverState)
        Me.ADLgbxLicense.Controls.Add(Me.VEHtxtDriverNumber)
        Me.ADLgbxLicense.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ADLgbxLicense.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ADLgbxLicense.ForeColor = System.Drawing.Color.Navy
        Me.ADLgbxLicense.Location = New System.Drawing.Point(0, 0)
        Me.ADLgbxLicense.Name = "ADLgbxLicense"
        Me.ADLgbxLicense.Size = New System.Drawing.Size(406, 136)
        Me.ADLgbxLicense.TabIndex = 2
        Me.ADLgbxLicense.TabStop = False
        Me.ADLgbxLicense.Text = "License Information"
        '
        'VEHlblDriverInfo
        '
        Me.VEHlblDriverInfo.Location = New System.Drawing.Point(8, 80)
        Me.VEHlblDriverInfo.Name = "VEHlblDriverInfo"
        Me.VEHlblDriverInfo.Size = New System.Drawing.Size(192, 16)
        Me.VEHlblDriverInfo.TabIndex = 8
        Me.VEHlblDriverInfo.Text = "Driver License Information"
        '
        'VEHlblLicenseType
        '
        Me.VEHlblLicenseType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblLicenseType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblLicenseType.Location = New System.Drawing.Point(8, 48)
        Me.VEHlblLicenseType.Name = "VEHlblLicenseType"
        Me.VEHlblLicenseType.Size = New System.Drawing.Size(96, 21)
        Me.VEHlblLicenseType.TabIndex = 7
        Me.VEHlblLicenseType.Text = "Vehicle Type"
        Me.VEHlblLicenseType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VEHlblLicenseYear
        '
        Me.VEHlblLicenseYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblLicenseYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblLicenseYear.Location = New System.Drawing.Point(312, 48)
        Me.VEHlblLicenseYear.Name = "VEHlblLicenseYear"
        Me.VEHlblLicenseYear.Size = New System.Drawing.Size(40, 22)
        Me.VEHlblLicenseYear.TabIndex = 6
        Me.VEHlblLicenseYear.Text = "Year"
        Me.VEHlblLicenseYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VEHlblLicensePlateState
        '
        Me.VEHlblLicensePlateState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblLicensePlateState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblLicensePlateState.Location = New System.Drawing.Point(312, 24)
        Me.VEHlblLicensePlateState.Name = "VEHlblLicensePlateState"
        Me.VEHlblLicensePlateState.Size = New System.Drawing.Size(40, 21)
        Me.VEHlblLicensePlateState.TabIndex = 5
        Me.VEHlblLicensePlateState.Text = "State"
        Me.VEHlblLicensePlateState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VEHlblLicensePlateNumber
        '
        Me.VEHlblLicensePlateNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblLicensePlateNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblLicensePlateNumber.Location = New System.Drawing.Point(8, 24)
        Me.VEHlblLicensePlateNumber.Name = "VEHlblLicensePlateNumber"
        Me.VEHlblLicensePlateNumber.Size = New System.Drawing.Size(96, 22)
        Me.VEHlblLicensePlateNumber.TabIndex = 4
        Me.VEHlblLicensePlateNumber.Text = "Vehicle Plate #"
        Me.VEHlblLicensePlateNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VEHtxtLicensePlateType
        '
        Me.VEHtxtLicensePlateType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_LICENSE_TYPE", True))
        Me.VEHtxtLicensePlateType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtLicensePlateType.Location = New System.Drawing.Point(104, 48)
        Me.VEHtxtLicensePlateType.Name = "VEHtxtLicensePlateType"
        Me.VEHtxtLicensePlateType.Size = New System.Drawing.Size(200, 22)
        Me.VEHtxtLicensePlateType.TabIndex = 13
        Me.VEHtxtLicensePlateType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtLicensePlateYear
        '
        Me.VEHtxtLicensePlateYear.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_LICENSE_YEAR", True))
        Me.VEHtxtLicensePlateYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtLicensePlateYear.Location = New System.Drawing.Point(352, 48)
        Me.VEHtxtLicensePlateYear.Name = "VEHtxtLicensePlateYear"
        Me.VEHtxtLicensePlateYear.Size = New System.Drawing.Size(48, 22)
        Me.VEHtxtLicensePlateYear.TabIndex = 14
        Me.VEHtxtLicensePlateYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtLicensePlateState
        '
        Me.VEHtxtLicensePlateState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_LICENSE_STATE", True))
        Me.VEHtxtLicensePlateState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtLicensePlateState.Location = New System.Drawing.Point(352, 24)
        Me.VEHtxtLicensePlateState.Name = "VEHtxtLicensePlateState"
        Me.VEHtxtLicensePlateState.Size = New System.Drawing.Size(48, 22)
        Me.VEHtxtLicensePlateState.TabIndex = 12
        Me.VEHtxtLicensePlateState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtLicensePlateNumber
        '
        Me.VEHtxtLicensePlateNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_LICENSE_NUMBER", True))
        Me.VEHtxtLicensePlateNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtLicensePlateNumber.Location = New System.Drawing.Point(104, 24)
        Me.VEHtxtLicensePlateNumber.Name = "VEHtxtLicensePlateNumber"
        Me.VEHtxtLicensePlateNumber.Size = New System.Drawing.Size(200, 22)
        Me.VEHtxtLicensePlateNumber.TabIndex = 11
    End Sub


End Class
