Partial Class IMPInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IMPInformation))
        Me.TOWlblImpoundAgency.Location = New System.Drawing.Point(8, 32)
        Me.TOWlblImpoundAgency.Name = "TOWlblImpoundAgency"
        Me.TOWlblImpoundAgency.Size = New System.Drawing.Size(56, 23)
        Me.TOWlblImpoundAgency.TabIndex = 52
        Me.TOWlblImpoundAgency.Text = "Agency"
        Me.TOWlblImpoundAgency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TOWtxtDailyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AGENCY_DAILY_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.TOWtxtDailyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDailyRate.Location = New System.Drawing.Point(304, 56)
        Me.TOWtxtDailyRate.Name = "TOWtxtDailyRate"
        Me.TOWtxtDailyRate.Size = New System.Drawing.Size(80, 22)
        Me.TOWtxtDailyRate.TabIndex = 11
        Me.TOWtxtDailyRate.Text = "0"
        Me.TOWtxtDailyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TOWtxtHourlyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AGENCY_HOURLY_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.TOWtxtHourlyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtHourlyRate.Location = New System.Drawing.Point(88, 56)
        Me.TOWtxtHourlyRate.Name = "TOWtxtHourlyRate"
        Me.TOWtxtHourlyRate.Size = New System.Drawing.Size(80, 22)
        Me.TOWtxtHourlyRate.TabIndex = 10
        Me.TOWtxtHourlyRate.Text = "0"
        Me.TOWtxtHourlyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TOWcboAgency.DataSource = Me.DS_tbl_AGENCY1
        Me.TOWcboAgency.DisplayMember = "tbl_AGENCY.AGENCY_CODE"
        Me.TOWcboAgency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboAgency.Location = New System.Drawing.Point(64, 32)
        Me.TOWcboAgency.Name = "TOWcboAgency"
        Me.TOWcboAgency.Size = New System.Drawing.Size(72, 24)
        Me.TOWcboAgency.TabIndex = 9
        Me.DS_tbl_AGENCY1.DataSetName = "DS_tbl_AGENCY"
        Me.DS_tbl_AGENCY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_AGENCY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWdtpImpoundEnd)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWlblImpoundEnd)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWlblImpoundStart)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWdtpImpoundStart)
        Me.TOWgbxDateLoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWgbxDateLoc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxDateLoc.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxDateLoc.Location = New System.Drawing.Point(0, 0)
        Me.TOWgbxDateLoc.Name = "TOWgbxDateLoc"
        Me.TOWgbxDateLoc.Size = New System.Drawing.Size(392, 52)
        Me.TOWgbxDateLoc.TabIndex = 1
        Me.TOWgbxDateLoc.TabStop = False
        Me.TOWgbxDateLoc.Text = "Impound Working Time"
        Me.TOWdtpImpoundEnd.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.TOWdtpImpoundEnd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.IMPOUND_END", True))
        Me.TOWdtpImpoundEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWdtpImpoundEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TOWdtpImpoundEnd.Location = New System.Drawing.Point(247, 24)
        Me.TOWdtpImpoundEnd.Name = "TOWdtpImpoundEnd"
        Me.TOWdtpImpoundEnd.ShowUpDown = True
        Me.TOWdtpImpoundEnd.Size = New System.Drawing.Size(136, 20)
        Me.TOWdtpImpoundEnd.TabIndex = 8
        Me.TOWlblImpoundEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblImpoundEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblImpoundEnd.Location = New System.Drawing.Point(205, 24)
        Me.TOWlblImpoundEnd.Name = "TOWlblImpoundEnd"
        Me.TOWlblImpoundEnd.Size = New System.Drawing.Size(40, 23)
        Me.TOWlblImpoundEnd.TabIndex = 31
        Me.TOWlblImpoundEnd.Text = "End"
        Me.TOWlblImpoundEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TOWlblImpoundStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblImpoundStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblImpoundStart.Location = New System.Drawing.Point(8, 24)
        Me.TOWlblImpoundStart.Name = "TOWlblImpoundStart"
        Me.TOWlblImpoundStart.Size = New System.Drawing.Size(52, 23)
        Me.TOWlblImpoundStart.TabIndex = 28
        Me.TOWlblImpoundStart.Text = "Start"
        Me.TOWlblImpoundStart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TOWdtpImpoundStart.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.TOWdtpImpoundStart.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.IMPOUND_START", True))
        Me.TOWdtpImpoundStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWdtpImpoundStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TOWdtpImpoundStart.Location = New System.Drawing.Point(63, 24)
        Me.TOWdtpImpoundStart.Name = "TOWdtpImpoundStart"
        Me.TOWdtpImpoundStart.ShowUpDown = True
        Me.TOWdtpImpoundStart.Size = New System.Drawing.Size(136, 20)
        Me.TOWdtpImpoundStart.TabIndex = 7
        Me.TOWlblPrivateTow.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.PRIVATE_TOW", True))
        Me.TOWlblPrivateTow.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPrivateTow.Name = "TOWlblPrivateTow"
        Me.TOWlblPrivateTow.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPrivateTow.TabIndex = 16
        Me.TOWlblTruckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.TRUCK_NUMBER", True))
        Me.TOWlblTruckNumber.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblTruckNumber.Name = "TOWlblTruckNumber"
        Me.TOWlblTruckNumber.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblTruckNumber.TabIndex = 11
        Me.TOWlblDriverName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.EMPLOYEE_NAME", True))
        Me.TOWlblDriverName.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDriverName.Name = "TOWlblDriverName"
        Me.TOWlblDriverName.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDriverName.TabIndex = 9
        Me.TPVehicleInfo.Controls.Add(Me.VEHpnlVehicleInfo)
        Me.TPVehicleInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPVehicleInfo.Name = "TPVehicleInfo"
        Me.TPVehicleInfo.Size = New System.Drawing.Size(734, 438)
        Me.TPVehicleInfo.TabIndex = 1
        Me.TPVehicleInfo.Text = "Vehicle Information"
        Me.VEHpnlVehicleInfo.Controls.Add(Me.VEHpnlLicense)
        Me.VEHpnlVehicleInfo.Controls.Add(Me.VEHpnlVehicleData)
        Me.VEHpnlVehicleInfo.Controls.Add(Me.VEHpnlVINDecoder)
        Me.VEHpnlVehicleInfo.Controls.Add(Me.VEHbtnWSData)
        Me.VEHpnlVehicleInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VEHpnlVehicleInfo.Location = New System.Drawing.Point(0, 0)
        Me.VEHpnlVehicleInfo.Name = "VEHpnlVehicleInfo"
        Me.VEHpnlVehicleInfo.Size = New System.Drawing.Size(734, 438)
        Me.VEHpnlVehicleInfo.TabIndex = 0
        Me.VEHpnlLicense.Controls.Add(Me.VEHgbxLicense)
        Me.VEHpnlLicense.Dock = System.Windows.Forms.DockStyle.Top
        Me.VEHpnlLicense.Location = New System.Drawing.Point(0, 197)
        Me.VEHpnlLicense.Name = "VEHpnlLicense"
        Me.VEHpnlLicense.Size = New System.Drawing.Size(734, 77)
        Me.VEHpnlLicense.TabIndex = 6
        Me.VEHgbxLicense.Controls.Add(Me.VEHlblLicenseType)
        Me.VEHgbxLicense.Controls.Add(Me.VEHlblLicenseYear)
        Me.VEHgbxLicense.Controls.Add(Me.VEHlblLicensePlateState)
        Me.VEHgbxLicense.Controls.Add(Me.VEHlblLicensePlateNumber)
        Me.VEHgbxLicense.Controls.Add(Me.VEHtxtLicensePlateType)
        Me.VEHgbxLicense.Controls.Add(Me.VEHtxtLicensePlateYear)
        Me.VEHgbxLicense.Controls.Add(Me.VEHtxtLicensePlateState)
        Me.VEHgbxLicense.Controls.Add(Me.VEHtxtLicensePlateNumber)
        Me.VEHgbxLicense.Controls.Add(Me.VEHlblDriverState)
        Me.VEHgbxLicense.Controls.Add(Me.VEHlblDriverLicense)
        Me.VEHgbxLicense.Controls.Add(Me.VEHtxtDriverState)
        Me.VEHgbxLicense.Controls.Add(Me.VEHtxtDriverNumber)
        Me.VEHgbxLicense.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VEHgbxLicense.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.VEHgbxLicense.ForeColor = System.Drawing.Color.Navy
        Me.VEHgbxLicense.Location = New System.Drawing.Point(0, 0)
        Me.VEHgbxLicense.Name = "VEHgbxLicense"
        Me.VEHgbxLicense.Size = New System.Drawing.Size(734, 77)
        Me.VEHgbxLicense.TabIndex = 2
        Me.VEHgbxLicense.TabStop = False
        Me.VEHgbxLicense.Text = "License Information"
        Me.VEHlblLicenseType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblLicenseType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblLicenseType.Location = New System.Drawing.Point(8, 48)
        Me.VEHlblLicenseType.Name = "VEHlblLicenseType"
        Me.VEHlblLicenseType.Size = New System.Drawing.Size(96, 24)
        Me.VEHlblLicenseType.TabIndex = 7
        Me.VEHlblLicenseType.Text = "Vehicle Type"
        Me.VEHlblLicenseType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VEHlblLicenseYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblLicenseYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblLicenseYear.Location = New System.Drawing.Point(264, 48)
        Me.VEHlblLicenseYear.Name = "VEHlblLicenseYear"
        Me.VEHlblLicenseYear.Size = New System.Drawing.Size(40, 24)
        Me.VEHlblLicenseYear.TabIndex = 6
        Me.VEHlblLicenseYear.Text = "Year"
        Me.VEHlblLicenseYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VEHlblLicensePlateState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblLicensePlateState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblLicensePlateState.Location = New System.Drawing.Point(264, 24)
        Me.VEHlblLicensePlateState.Name = "VEHlblLicensePlateState"
        Me.VEHlblLicensePlateState.Size = New System.Drawing.Size(40, 24)
        Me.VEHlblLicensePlateState.TabIndex = 5
        Me.VEHlblLicensePlateState.Text = "State"
        Me.VEHlblLicensePlateState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VEHlblLicensePlateNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblLicensePlateNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblLicensePlateNumber.Location = New System.Drawing.Point(8, 24)
        Me.VEHlblLicensePlateNumber.Name = "VEHlblLicensePlateNumber"
        Me.VEHlblLicensePlateNumber.Size = New System.Drawing.Size(96, 24)
        Me.VEHlblLicensePlateNumber.TabIndex = 4
        Me.VEHlblLicensePlateNumber.Text = "Vehicle Plate #"
        Me.VEHlblLicensePlateNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VEHtxtLicensePlateType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_LICENSE_TYPE", True))
        Me.VEHtxtLicensePlateType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtLicensePlateType.Location = New System.Drawing.Point(104, 48)
        Me.VEHtxtLicensePlateType.Name = "VEHtxtLicensePlateType"
        Me.VEHtxtLicensePlateType.Size = New System.Drawing.Size(152, 22)
        Me.VEHtxtLicensePlateType.TabIndex = 20
        Me.VEHtxtLicensePlateType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHtxtLicensePlateYear.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_LICENSE_YEAR", True))
        Me.VEHtxtLicensePlateYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtLicensePlateYear.Location = New System.Drawing.Point(304, 48)
        Me.VEHtxtLicensePlateYear.Name = "VEHtxtLicensePlateYear"
        Me.VEHtxtLicensePlateYear.Size = New System.Drawing.Size(48, 22)
        Me.VEHtxtLicensePlateYear.TabIndex = 21
        Me.VEHtxtLicensePlateYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHtxtLicensePlateState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_LICENSE_STATE", True))
        Me.VEHtxtLicensePlateState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtLicensePlateState.Location = New System.Drawing.Point(304, 24)
        Me.VEHtxtLicensePlateState.Name = "VEHtxtLicensePlateState"
        Me.VEHtxtLicensePlateState.Size = New System.Drawing.Size(48, 22)
        Me.VEHtxtLicensePlateState.TabIndex = 19
        Me.VEHtxtLicensePlateState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHtxtLicensePlateNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_LICENSE_NUMBER", True))
        Me.VEHtxtLicensePlateNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtLicensePlateNumber.Location = New System.Drawing.Point(104, 24)
        Me.VEHtxtLicensePlateNumber.Name = "VEHtxtLicensePlateNumber"
        Me.VEHtxtLicensePlateNumber.Size = New System.Drawing.Size(152, 22)
        Me.VEHtxtLicensePlateNumber.TabIndex = 18
        Me.VEHtxtLicensePlateNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHlblDriverState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblDriverState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblDriverState.Location = New System.Drawing.Point(640, 24)
        Me.VEHlblDriverState.Name = "VEHlblDriverState"
        Me.VEHlblDriverState.Size = New System.Drawing.Size(40, 24)
        Me.VEHlblDriverState.TabIndex = 3
        Me.VEHlblDriverState.Text = "State"
        Me.VEHlblDriverState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VEHlblDriverLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblDriverLicense.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblDriverLicense.Location = New System.Drawing.Point(368, 24)
        Me.VEHlblDriverLicense.Name = "VEHlblDriverLicense"
        Me.VEHlblDriverLicense.Size = New System.Drawing.Size(115, 24)
        Me.VEHlblDriverLicense.TabIndex = 2
        Me.VEHlblDriverLicense.Text = "Driver License #"
        Me.VEHlblDriverLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VEHtxtDriverState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_DRIVER_STATE", True))
        Me.VEHtxtDriverState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtDriverState.Location = New System.Drawing.Point(680, 24)
        Me.VEHtxtDriverState.Name = "VEHtxtDriverState"
        Me.VEHtxtDriverState.Size = New System.Drawing.Size(48, 22)
        Me.VEHtxtDriverState.TabIndex = 23
        Me.VEHtxtDriverState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHtxtDriverNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_DRIVER_NUMBER", True))
        Me.VEHtxtDriverNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtDriverNumber.Location = New System.Drawing.Point(489, 24)
        Me.VEHtxtDriverNumber.Name = "VEHtxtDriverNumber"
        Me.VEHtxtDriverNumber.Size = New System.Drawing.Size(151, 22)
        Me.VEHtxtDriverNumber.TabIndex = 22
        Me.VEHtxtDriverNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHpnlVehicleData.Controls.Add(Me.VEHgbxVehicleData)
        Me.VEHpnlVehicleData.Dock = System.Windows.Forms.DockStyle.Top
        Me.VEHpnlVehicleData.Location = New System.Drawing.Point(0, 104)
        Me.VEHpnlVehicleData.Name = "VEHpnlVehicleData"
        Me.VEHpnlVehicleData.Size = New System.Drawing.Size(734, 93)
        Me.VEHpnlVehicleData.TabIndex = 4
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHchkJunk)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtValue)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblValue)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblEngineNumber)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtEngineNumber)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtYear)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtMake)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblColor)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblBody)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblYear)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblModel)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblMake)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblVIN)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtColor)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtBody)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtModel)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtVIN)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHpnlVINDecoder2)
        Me.VEHgbxVehicleData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VEHgbxVehicleData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.VEHgbxVehicleData.ForeColor = System.Drawing.Color.Navy
        Me.VEHgbxVehicleData.Location = New System.Drawing.Point(0, 0)
        Me.VEHgbxVehicleData.Name = "VEHgbxVehicleData"
        Me.VEHgbxVehicleData.Size = New System.Drawing.Size(734, 93)
        Me.VEHgbxVehicleData.TabIndex = 1
        Me.VEHgbxVehicleData.TabStop = False
        Me.VEHgbxVehicleData.Text = "Vehicle Data"
        Me.VEHchkJunk.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.JUNK", True))
        Me.VEHchkJunk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHchkJunk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHchkJunk.Location = New System.Drawing.Point(664, 64)
        Me.VEHchkJunk.Name = "VEHchkJunk"
        Me.VEHchkJunk.Size = New System.Drawing.Size(56, 24)
        Me.VEHchkJunk.TabIndex = 26
        Me.VEHchkJunk.Text = "Junk"
        Me.VEHtxtValue.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SALVAGE_VALUE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.VEHtxtValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtValue.Location = New System.Drawing.Point(560, 64)
        Me.VEHtxtValue.Name = "VEHtxtValue"
        Me.VEHtxtValue.Size = New System.Drawing.Size(96, 22)
        Me.VEHtxtValue.TabIndex = 17
        Me.VEHtxtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHlblValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblValue.Location = New System.Drawing.Point(512, 64)
        Me.VEHlblValue.Name = "VEHlblValue"
        Me.VEHlblValue.Size = New System.Drawing.Size(48, 24)
        Me.VEHlblValue.TabIndex = 25
        Me.VEHlblValue.Text = "Value"
        Me.VEHlblValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VEHlblEngineNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblEngineNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblEngineNumber.Location = New System.Drawing.Point(8, 64)
        Me.VEHlblEngineNumber.Name = "VEHlblEngineNumber"
        Me.VEHlblEngineNumber.Size = New System.Drawing.Size(104, 24)
        Me.VEHlblEngineNumber.TabIndex = 23
        Me.VEHlblEngineNumber.Text = "Engine Number"
        Me.VEHlblEngineNumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.VEHtxtEngineNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_ENGINE_NUMBER", True))
        Me.VEHtxtEngineNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtEngineNumber.Location = New System.Drawing.Point(120, 64)
        Me.VEHtxtEngineNumber.Name = "VEHtxtEngineNumber"
        Me.VEHtxtEngineNumber.Size = New System.Drawing.Size(232, 22)
        Me.VEHtxtEngineNumber.TabIndex = 11
        Me.VEHtxtEngineNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHtxtYear.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_YEAR", True))
        Me.VEHtxtYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtYear.Location = New System.Drawing.Point(408, 40)
        Me.VEHtxtYear.Name = "VEHtxtYear"
        Me.VEHtxtYear.Size = New System.Drawing.Size(56, 22)
        Me.VEHtxtYear.TabIndex = 14
        Me.VEHtxtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHtxtMake.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_MAKE", True))
        Me.VEHtxtMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtMake.Location = New System.Drawing.Point(408, 16)
        Me.VEHtxtMake.Name = "VEHtxtMake"
        Me.VEHtxtMake.Size = New System.Drawing.Size(104, 22)
        Me.VEHtxtMake.TabIndex = 12
        Me.VEHtxtMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHlblColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblColor.Location = New System.Drawing.Point(368, 64)
        Me.VEHlblColor.Name = "VEHlblColor"
        Me.VEHlblColor.Size = New System.Drawing.Size(40, 24)
        Me.VEHlblColor.TabIndex = 11
        Me.VEHlblColor.Text = "Color"
        Me.VEHlblColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VEHlblBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblBody.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblBody.Location = New System.Drawing.Point(472, 40)
        Me.VEHlblBody.Name = "VEHlblBody"
        Me.VEHlblBody.Size = New System.Drawing.Size(40, 24)
        Me.VEHlblBody.TabIndex = 10
        Me.VEHlblBody.Text = "Body"
        Me.VEHlblBody.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VEHlblYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblYear.Location = New System.Drawing.Point(368, 40)
        Me.VEHlblYear.Name = "VEHlblYear"
        Me.VEHlblYear.Size = New System.Drawing.Size(40, 24)
        Me.VEHlblYear.TabIndex = 9
        Me.VEHlblYear.Text = "Year"
        Me.VEHlblYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VEHlblModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblModel.Location = New System.Drawing.Point(512, 16)
        Me.VEHlblModel.Name = "VEHlblModel"
        Me.VEHlblModel.Size = New System.Drawing.Size(48, 23)
        Me.VEHlblModel.TabIndex = 8
        Me.VEHlblModel.Text = "Model"
        Me.VEHlblModel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VEHlblMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblMake.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblMake.Location = New System.Drawing.Point(366, 16)
        Me.VEHlblMake.Name = "VEHlblMake"
        Me.VEHlblMake.Size = New System.Drawing.Size(42, 23)
        Me.VEHlblMake.TabIndex = 7
        Me.VEHlblMake.Text = "Make"
        Me.VEHlblMake.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VEHlblVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVIN.Location = New System.Drawing.Point(8, 40)
        Me.VEHlblVIN.Name = "VEHlblVIN"
        Me.VEHlblVIN.Size = New System.Drawing.Size(32, 16)
        Me.VEHlblVIN.TabIndex = 6
        Me.VEHlblVIN.Text = "VIN"
        Me.VEHlblVIN.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.VEHtxtColor.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_COLOR", True))
        Me.VEHtxtColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtColor.Location = New System.Drawing.Point(408, 64)
        Me.VEHtxtColor.Name = "VEHtxtColor"
        Me.VEHtxtColor.Size = New System.Drawing.Size(104, 22)
        Me.VEHtxtColor.TabIndex = 16
        Me.VEHtxtColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHtxtBody.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_BODY", True))
        Me.VEHtxtBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtBody.Location = New System.Drawing.Point(512, 40)
        Me.VEHtxtBody.Name = "VEHtxtBody"
        Me.VEHtxtBody.Size = New System.Drawing.Size(208, 22)
        Me.VEHtxtBody.TabIndex = 15
        Me.VEHtxtBody.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHtxtModel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_MODEL", True))
        Me.VEHtxtModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtModel.Location = New System.Drawing.Point(560, 16)
        Me.VEHtxtModel.Name = "VEHtxtModel"
        Me.VEHtxtModel.Size = New System.Drawing.Size(160, 22)
        Me.VEHtxtModel.TabIndex = 13
        Me.VEHtxtModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHtxtVIN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.VEHICLE_VIN", True))
        Me.VEHtxtVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtVIN.Location = New System.Drawing.Point(48, 40)
        Me.VEHtxtVIN.Name = "VEHtxtVIN"
        Me.VEHtxtVIN.Size = New System.Drawing.Size(304, 22)
        Me.VEHtxtVIN.TabIndex = 10
        Me.VEHtxtVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHpnlVINDecoder2.Controls.Add(Me.VEHradUseVINno)
        Me.VEHpnlVINDecoder2.Controls.Add(Me.VEHradUseVIN)
        Me.VEHpnlVINDecoder2.Location = New System.Drawing.Point(16, 16)
        Me.VEHpnlVINDecoder2.Name = "VEHpnlVINDecoder2"
        Me.VEHpnlVINDecoder2.Size = New System.Drawing.Size(344, 32)
        Me.VEHpnlVINDecoder2.TabIndex = 3
        Me.VEHradUseVINno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHradUseVINno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHradUseVINno.Location = New System.Drawing.Point(152, 0)
        Me.VEHradUseVINno.Name = "VEHradUseVINno"
        Me.VEHradUseVINno.Size = New System.Drawing.Size(200, 24)
        Me.VEHradUseVINno.TabIndex = 9
        Me.VEHradUseVINno.Text = "Do NOT use VIN Decoder Results"
        Me.VEHradUseVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHradUseVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHradUseVIN.Location = New System.Drawing.Point(0, 0)
        Me.VEHradUseVIN.Name = "VEHradUseVIN"
        Me.VEHradUseVIN.Size = New System.Drawing.Size(168, 24)
        Me.VEHradUseVIN.TabIndex = 8
        Me.VEHradUseVIN.Text = "Use VIN Decoder Results"
        Me.VEHpnlVINDecoder.Controls.Add(Me.VEHgbxVINDecoder)
        Me.VEHpnlVINDecoder.Dock = System.Windows.Forms.DockStyle.Top
        Me.VEHpnlVINDecoder.Location = New System.Drawing.Point(0, 0)
        Me.VEHpnlVINDecoder.Name = "VEHpnlVINDecoder"
        Me.VEHpnlVINDecoder.Size = New System.Drawing.Size(734, 104)
        Me.VEHpnlVINDecoder.TabIndex = 0
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHlblEnterVIN)
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHbtnDecodeVIN)
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHtxtVINDecode)
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHpnlVINDecoder1)
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHlblVINCount)
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHbtnClearVIN)
        Me.VEHgbxVINDecoder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VEHgbxVINDecoder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.VEHgbxVINDecoder.ForeColor = System.Drawing.Color.Navy
        Me.VEHgbxVINDecoder.Location = New System.Drawing.Point(0, 0)
        Me.VEHgbxVINDecoder.Name = "VEHgbxVINDecoder"
        Me.VEHgbxVINDecoder.Size = New System.Drawing.Size(734, 104)
        Me.VEHgbxVINDecoder.TabIndex = 0
        Me.VEHgbxVINDecoder.TabStop = False
        Me.VEHgbxVINDecoder.Text = "VIN Decoder"
        Me.VEHlblEnterVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblEnterVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblEnterVIN.Location = New System.Drawing.Point(8, 24)
        Me.VEHlblEnterVIN.Name = "VEHlblEnterVIN"
        Me.VEHlblEnterVIN.Size = New System.Drawing.Size(64, 23)
        Me.VEHlblEnterVIN.TabIndex = 5
        Me.VEHlblEnterVIN.Text = "Enter VIN"
        Me.VEHlblEnterVIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VEHbtnDecodeVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHbtnDecodeVIN.ForeColor = System.Drawing.Color.Navy
        Me.VEHbtnDecodeVIN.Image = CType(resources.GetObject("VEHbtnDecodeVIN.Image"), System.Drawing.Image)
        Me.VEHbtnDecodeVIN.Location = New System.Drawing.Point(234, 48)
        Me.VEHbtnDecodeVIN.Name = "VEHbtnDecodeVIN"
        Me.VEHbtnDecodeVIN.Size = New System.Drawing.Size(104, 26)
        Me.VEHbtnDecodeVIN.TabIndex = 5
        Me.VEHbtnDecodeVIN.Text = "Decode VIN"
        Me.VEHbtnDecodeVIN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.VEHbtnDecodeVIN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.VEHtxtVINDecode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtVINDecode.Location = New System.Drawing.Point(72, 24)
        Me.VEHtxtVINDecode.Name = "VEHtxtVINDecode"
        Me.VEHtxtVINDecode.Size = New System.Drawing.Size(232, 22)
        Me.VEHtxtVINDecode.TabIndex = 4
        Me.VEHtxtVINDecode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeBodyInfo)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeModelInfo)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeMakeInfo)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeYearInfo)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeValidVIN)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeModel)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeMake)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeYear)
        Me.VEHpnlVINDecoder1.Location = New System.Drawing.Point(344, 16)
        Me.VEHpnlVINDecoder1.Name = "VEHpnlVINDecoder1"
        Me.VEHpnlVINDecoder1.Size = New System.Drawing.Size(384, 80)
        Me.VEHpnlVINDecoder1.TabIndex = 5
        Me.VEHlblVINDecodeBodyInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeBodyInfo.Location = New System.Drawing.Point(224, 32)
        Me.VEHlblVINDecodeBodyInfo.Name = "VEHlblVINDecodeBodyInfo"
        Me.VEHlblVINDecodeBodyInfo.Size = New System.Drawing.Size(160, 23)
        Me.VEHlblVINDecodeBodyInfo.TabIndex = 7
        Me.VEHlblVINDecodeModelInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeModelInfo.Location = New System.Drawing.Point(64, 24)
        Me.VEHlblVINDecodeModelInfo.Name = "VEHlblVINDecodeModelInfo"
        Me.VEHlblVINDecodeModelInfo.Size = New System.Drawing.Size(152, 32)
        Me.VEHlblVINDecodeModelInfo.TabIndex = 6
        Me.VEHlblVINDecodeModelInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VEHlblVINDecodeMakeInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeMakeInfo.Location = New System.Drawing.Point(184, 8)
        Me.VEHlblVINDecodeMakeInfo.Name = "VEHlblVINDecodeMakeInfo"
        Me.VEHlblVINDecodeMakeInfo.Size = New System.Drawing.Size(88, 23)
        Me.VEHlblVINDecodeMakeInfo.TabIndex = 5
        Me.VEHlblVINDecodeYearInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeYearInfo.Location = New System.Drawing.Point(64, 8)
        Me.VEHlblVINDecodeYearInfo.Name = "VEHlblVINDecodeYearInfo"
        Me.VEHlblVINDecodeYearInfo.Size = New System.Drawing.Size(64, 23)
        Me.VEHlblVINDecodeYearInfo.TabIndex = 4
        Me.VEHlblVINDecodeValidVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblVINDecodeValidVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeValidVIN.Location = New System.Drawing.Point(8, 56)
        Me.VEHlblVINDecodeValidVIN.Name = "VEHlblVINDecodeValidVIN"
        Me.VEHlblVINDecodeValidVIN.Size = New System.Drawing.Size(360, 24)
        Me.VEHlblVINDecodeValidVIN.TabIndex = 3
        Me.VEHlblVINDecodeValidVIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VEHlblVINDecodeModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblVINDecodeModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeModel.Location = New System.Drawing.Point(8, 32)
        Me.VEHlblVINDecodeModel.Name = "VEHlblVINDecodeModel"
        Me.VEHlblVINDecodeModel.Size = New System.Drawing.Size(48, 23)
        Me.VEHlblVINDecodeModel.TabIndex = 2
        Me.VEHlblVINDecodeModel.Text = "Model:"
        Me.VEHlblVINDecodeMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblVINDecodeMake.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeMake.Location = New System.Drawing.Point(136, 8)
        Me.VEHlblVINDecodeMake.Name = "VEHlblVINDecodeMake"
        Me.VEHlblVINDecodeMake.Size = New System.Drawing.Size(48, 23)
        Me.VEHlblVINDecodeMake.TabIndex = 1
        Me.VEHlblVINDecodeMake.Text = "Make:"
        Me.VEHlblVINDecodeYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblVINDecodeYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeYear.Location = New System.Drawing.Point(8, 8)
        Me.VEHlblVINDecodeYear.Name = "VEHlblVINDecodeYear"
        Me.VEHlblVINDecodeYear.Size = New System.Drawing.Size(48, 23)
        Me.VEHlblVINDecodeYear.TabIndex = 0
        Me.VEHlblVINDecodeYear.Text = "Year:"
        Me.VEHlblVINCount.Location = New System.Drawing.Point(312, 24)
        Me.VEHlblVINCount.Name = "VEHlblVINCount"
        Me.VEHlblVINCount.Size = New System.Drawing.Size(24, 23)
        Me.VEHlblVINCount.TabIndex = 21
        Me.VEHlblVINCount.Text = "0"
        Me.VEHlblVINCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VEHbtnClearVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHbtnClearVIN.ForeColor = System.Drawing.Color.Navy
        Me.VEHbtnClearVIN.Location = New System.Drawing.Point(234, 75)
        Me.VEHbtnClearVIN.Name = "VEHbtnClearVIN"
        Me.VEHbtnClearVIN.Size = New System.Drawing.Size(104, 26)
        Me.VEHbtnClearVIN.TabIndex = 6
        Me.VEHbtnClearVIN.Text = "Clear VIN"
        Me.VEHbtnWSData.Enabled = False
        Me.VEHbtnWSData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHbtnWSData.ForeColor = System.Drawing.Color.Navy
        Me.VEHbtnWSData.Location = New System.Drawing.Point(616, 280)
        Me.VEHbtnWSData.Name = "VEHbtnWSData"
        Me.VEHbtnWSData.Size = New System.Drawing.Size(104, 23)
        Me.VEHbtnWSData.TabIndex = 7
        Me.VEHbtnWSData.Text = "WA AVRS"
        Me.VEHbtnWSData.Visible = False
        Me.TPOwnerInfo.Controls.Add(Me.OWNpnlOwnerInfo)
        Me.TPOwnerInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPOwnerInfo.Name = "TPOwnerInfo"
        Me.TPOwnerInfo.Size = New System.Drawing.Size(734, 438)
        Me.TPOwnerInfo.TabIndex = 2
        Me.TPOwnerInfo.Text = "Owner Information"
        Me.OWNpnlOwnerInfo.Controls.Add(Me.OWNpnlIP)
        Me.OWNpnlOwnerInfo.Controls.Add(Me.OWNpnlSRO)
        Me.OWNpnlOwnerInfo.Controls.Add(Me.OWNpnlLO)
        Me.OWNpnlOwnerInfo.Controls.Add(Me.OWNpnlRO)
        Me.OWNpnlOwnerInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OWNpnlOwnerInfo.Location = New System.Drawing.Point(0, 0)
        Me.OWNpnlOwnerInfo.Name = "OWNpnlOwnerInfo"
        Me.OWNpnlOwnerInfo.Size = New System.Drawing.Size(734, 438)
        Me.OWNpnlOwnerInfo.TabIndex = 3
        Me.OWNpnlIP.Controls.Add(Me.OWNgbxIP)
        Me.OWNpnlIP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OWNpnlIP.Location = New System.Drawing.Point(0, 221)
        Me.OWNpnlIP.Name = "OWNpnlIP"
        Me.OWNpnlIP.Size = New System.Drawing.Size(734, 217)
        Me.OWNpnlIP.TabIndex = 7
        Me.OWNgbxIP.Controls.Add(Me.OWNbtnDelete)
        Me.OWNgbxIP.Controls.Add(Me.OWNbtnEdit)
        Me.OWNgbxIP.Controls.Add(Me.OWNbtnAdd)
        Me.OWNgbxIP.Controls.Add(Me.OWNpnlIPList)
        Me.OWNgbxIP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OWNgbxIP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.OWNgbxIP.ForeColor = System.Drawing.Color.Navy
        Me.OWNgbxIP.Location = New System.Drawing.Point(0, 0)
        Me.OWNgbxIP.Name = "OWNgbxIP"
        Me.OWNgbxIP.Size = New System.Drawing.Size(734, 217)
        Me.OWNgbxIP.TabIndex = 0
        Me.OWNgbxIP.TabStop = False
        Me.OWNgbxIP.Text = "Additional Interested Parties"
        Me.OWNbtnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNbtnDelete.ForeColor = System.Drawing.Color.Navy
        Me.OWNbtnDelete.Image = CType(resources.GetObject("OWNbtnDelete.Image"), System.Drawing.Image)
        Me.OWNbtnDelete.Location = New System.Drawing.Point(6, 152)
        Me.OWNbtnDelete.Name = "OWNbtnDelete"
        Me.OWNbtnDelete.Size = New System.Drawing.Size(74, 26)
        Me.OWNbtnDelete.TabIndex = 22
        Me.OWNbtnDelete.Text = "Delete"
        Me.OWNbtnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OWNbtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OWNbtnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNbtnEdit.ForeColor = System.Drawing.Color.Navy
        Me.OWNbtnEdit.Location = New System.Drawing.Point(6, 51)
        Me.OWNbtnEdit.Name = "OWNbtnEdit"
        Me.OWNbtnEdit.Size = New System.Drawing.Size(74, 26)
        Me.OWNbtnEdit.TabIndex = 21
        Me.OWNbtnEdit.Text = "View/Edit"
        Me.OWNbtnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNbtnAdd.ForeColor = System.Drawing.Color.Navy
        Me.OWNbtnAdd.Location = New System.Drawing.Point(6, 24)
        Me.OWNbtnAdd.Name = "OWNbtnAdd"
        Me.OWNbtnAdd.Size = New System.Drawing.Size(74, 26)
        Me.OWNbtnAdd.TabIndex = 20
        Me.OWNbtnAdd.Text = "Add"
        Me.OWNpnlIPList.Controls.Add(Me.OWNlvwIP)
        Me.OWNpnlIPList.Dock = System.Windows.Forms.DockStyle.Right
        Me.OWNpnlIPList.Location = New System.Drawing.Point(83, 18)
        Me.OWNpnlIPList.Name = "OWNpnlIPList"
        Me.OWNpnlIPList.Size = New System.Drawing.Size(648, 196)
        Me.OWNpnlIPList.TabIndex = 19
        Me.OWNlvwIP.AllowColumnReorder = True
        Me.OWNlvwIP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.OWNlvwIP_ID, Me.OWNlvwIP_Name, Me.OWNlvwIP_Notes, Me.OWNlvwIP_Phone, Me.OWNlvwIP_Address, Me.OWNlvwIP_City, Me.OWNlvwIP_State, Me.OWNlvwIP_Zip})
        Me.OWNlvwIP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OWNlvwIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlvwIP.FullRowSelect = True
        Me.OWNlvwIP.GridLines = True
        Me.OWNlvwIP.HideSelection = False
        Me.OWNlvwIP.Location = New System.Drawing.Point(0, 0)
        Me.OWNlvwIP.MultiSelect = False
        Me.OWNlvwIP.Name = "OWNlvwIP"
        Me.OWNlvwIP.Size = New System.Drawing.Size(648, 196)
        Me.OWNlvwIP.TabIndex = 19
        Me.OWNlvwIP.UseCompatibleStateImageBehavior = False
        Me.OWNlvwIP.View = System.Windows.Forms.View.Details
        Me.OWNlvwIP_ID.Text = "ID"
        Me.OWNlvwIP_ID.Width = 0
        Me.OWNlvwIP_Name.Text = "NAME"
        Me.OWNlvwIP_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OWNlvwIP_Name.Width = 165
        Me.OWNlvwIP_Notes.Text = "NOTES"
        Me.OWNlvwIP_Notes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OWNlvwIP_Notes.Width = 325
        Me.OWNlvwIP_Phone.Text = "PHONE"
        Me.OWNlvwIP_Phone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OWNlvwIP_Phone.Width = 85
        Me.OWNlvwIP_Address.Text = "ADDRESS"
        Me.OWNlvwIP_Address.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OWNlvwIP_Address.Width = 165
        Me.OWNlvwIP_City.Text = "CITY"
        Me.OWNlvwIP_City.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OWNlvwIP_City.Width = 135
        Me.OWNlvwIP_State.Text = "STATE"
        Me.OWNlvwIP_State.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OWNlvwIP_State.Width = 50
        Me.OWNlvwIP_Zip.Text = "ZIP CODE"
        Me.OWNlvwIP_Zip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OWNlvwIP_Zip.Width = 75
        Me.OWNpnlSRO.Controls.Add(Me.OWNgbxSRO)
        Me.OWNpnlSRO.Dock = System.Windows.Forms.DockStyle.Top
        Me.OWNpnlSRO.Location = New System.Drawing.Point(0, 141)
        Me.OWNpnlSRO.Name = "OWNpnlSRO"
        Me.OWNpnlSRO.Size = New System.Drawing.Size(734, 80)
        Me.OWNpnlSRO.TabIndex = 5
        Me.OWNgbxSRO.Controls.Add(Me.OWNtxtSROZip)
        Me.OWNgbxSRO.Controls.Add(Me.OWNtxtSROState)
        Me.OWNgbxSRO.Controls.Add(Me.OWNlblSROPhone)
        Me.OWNgbxSRO.Controls.Add(Me.OWNlblSROZip)
        Me.OWNgbxSRO.Controls.Add(Me.OWNlblSROState)
        Me.OWNgbxSRO.Controls.Add(Me.OWNlblSROCity)
        Me.OWNgbxSRO.Controls.Add(Me.OWNlblSROAddress)
        Me.OWNgbxSRO.Controls.Add(Me.OWNlblSROName)
        Me.OWNgbxSRO.Controls.Add(Me.OWNtxtSROCity)
        Me.OWNgbxSRO.Controls.Add(Me.OWNtxtSROAddress)
        Me.OWNgbxSRO.Controls.Add(Me.OWNtxtSROPhone)
        Me.OWNgbxSRO.Controls.Add(Me.OWNtxtSROName)
        Me.OWNgbxSRO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OWNgbxSRO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.OWNgbxSRO.ForeColor = System.Drawing.Color.Navy
        Me.OWNgbxSRO.Location = New System.Drawing.Point(0, 0)
        Me.OWNgbxSRO.Name = "OWNgbxSRO"
        Me.OWNgbxSRO.Size = New System.Drawing.Size(734, 80)
        Me.OWNgbxSRO.TabIndex = 2
        Me.OWNgbxSRO.TabStop = False
        Me.OWNgbxSRO.Text = "Name on Seller's Report"
        Me.OWNtxtSROZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SO_ZIP", True))
        Me.OWNtxtSROZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtSROZip.Location = New System.Drawing.Point(480, 48)
        Me.OWNtxtSROZip.Name = "OWNtxtSROZip"
        Me.OWNtxtSROZip.Size = New System.Drawing.Size(80, 22)
        Me.OWNtxtSROZip.TabIndex = 19
        Me.OWNtxtSROZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OWNtxtSROState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SO_STATE", True))
        Me.OWNtxtSROState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtSROState.Location = New System.Drawing.Point(416, 48)
        Me.OWNtxtSROState.Name = "OWNtxtSROState"
        Me.OWNtxtSROState.Size = New System.Drawing.Size(32, 22)
        Me.OWNtxtSROState.TabIndex = 18
        Me.OWNtxtSROState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OWNlblSROPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblSROPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblSROPhone.Location = New System.Drawing.Point(568, 48)
        Me.OWNlblSROPhone.Name = "OWNlblSROPhone"
        Me.OWNlblSROPhone.Size = New System.Drawing.Size(48, 23)
        Me.OWNlblSROPhone.TabIndex = 11
        Me.OWNlblSROPhone.Text = "Phone"
        Me.OWNlblSROPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OWNlblSROZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblSROZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblSROZip.Location = New System.Drawing.Point(448, 48)
        Me.OWNlblSROZip.Name = "OWNlblSROZip"
        Me.OWNlblSROZip.Size = New System.Drawing.Size(32, 23)
        Me.OWNlblSROZip.TabIndex = 10
        Me.OWNlblSROZip.Text = "Zip"
        Me.OWNlblSROZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OWNlblSROState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblSROState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblSROState.Location = New System.Drawing.Point(376, 48)
        Me.OWNlblSROState.Name = "OWNlblSROState"
        Me.OWNlblSROState.Size = New System.Drawing.Size(40, 23)
        Me.OWNlblSROState.TabIndex = 9
        Me.OWNlblSROState.Text = "State"
        Me.OWNlblSROState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub

End Class
