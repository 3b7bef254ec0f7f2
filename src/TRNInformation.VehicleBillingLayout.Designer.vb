Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TRNInformation))
        Me.VEHtxtBody.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.VEHICLE_BODY", True))
        Me.VEHtxtBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtBody.Location = New System.Drawing.Point(512, 40)
        Me.VEHtxtBody.Name = "VEHtxtBody"
        Me.VEHtxtBody.Size = New System.Drawing.Size(80, 22)
        Me.VEHtxtBody.TabIndex = 18
        Me.VEHtxtBody.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtYear
        '
        Me.VEHtxtYear.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.VEHICLE_YEAR", True))
        Me.VEHtxtYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtYear.Location = New System.Drawing.Point(408, 40)
        Me.VEHtxtYear.Name = "VEHtxtYear"
        Me.VEHtxtYear.Size = New System.Drawing.Size(56, 22)
        Me.VEHtxtYear.TabIndex = 17
        Me.VEHtxtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtModel
        '
        Me.VEHtxtModel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.VEHICLE_MODEL", True))
        Me.VEHtxtModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtModel.Location = New System.Drawing.Point(560, 16)
        Me.VEHtxtModel.Name = "VEHtxtModel"
        Me.VEHtxtModel.Size = New System.Drawing.Size(160, 22)
        Me.VEHtxtModel.TabIndex = 16
        Me.VEHtxtModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtMake
        '
        Me.VEHtxtMake.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.VEHICLE_MAKE", True))
        Me.VEHtxtMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtMake.Location = New System.Drawing.Point(408, 16)
        Me.VEHtxtMake.Name = "VEHtxtMake"
        Me.VEHtxtMake.Size = New System.Drawing.Size(104, 22)
        Me.VEHtxtMake.TabIndex = 15
        Me.VEHtxtMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtVIN
        '
        Me.VEHtxtVIN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.VEHICLE_VIN", True))
        Me.VEHtxtVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtVIN.Location = New System.Drawing.Point(48, 40)
        Me.VEHtxtVIN.Name = "VEHtxtVIN"
        Me.VEHtxtVIN.Size = New System.Drawing.Size(304, 22)
        Me.VEHtxtVIN.TabIndex = 14
        Me.VEHtxtVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHpnlVINDecoder2
        '
        Me.VEHpnlVINDecoder2.Controls.Add(Me.VEHradUseVINno)
        Me.VEHpnlVINDecoder2.Controls.Add(Me.VEHradUseVIN)
        Me.VEHpnlVINDecoder2.Location = New System.Drawing.Point(16, 16)
        Me.VEHpnlVINDecoder2.Name = "VEHpnlVINDecoder2"
        Me.VEHpnlVINDecoder2.Size = New System.Drawing.Size(344, 32)
        Me.VEHpnlVINDecoder2.TabIndex = 11
        '
        'VEHradUseVINno
        '
        Me.VEHradUseVINno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHradUseVINno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHradUseVINno.Location = New System.Drawing.Point(152, 0)
        Me.VEHradUseVINno.Name = "VEHradUseVINno"
        Me.VEHradUseVINno.Size = New System.Drawing.Size(200, 24)
        Me.VEHradUseVINno.TabIndex = 13
        Me.VEHradUseVINno.Text = "Do NOT use VIN Decoder Results"
        '
        'VEHradUseVIN
        '
        Me.VEHradUseVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHradUseVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHradUseVIN.Location = New System.Drawing.Point(0, 0)
        Me.VEHradUseVIN.Name = "VEHradUseVIN"
        Me.VEHradUseVIN.Size = New System.Drawing.Size(168, 24)
        Me.VEHradUseVIN.TabIndex = 12
        Me.VEHradUseVIN.Text = "Use VIN Decoder Results"
        '
        'VEHpnlVINLicense
        '
        Me.VEHpnlVINLicense.Controls.Add(Me.VEHpnlLicense)
        Me.VEHpnlVINLicense.Controls.Add(Me.VEHpnlVINDecoder)
        Me.VEHpnlVINLicense.Dock = System.Windows.Forms.DockStyle.Top
        Me.VEHpnlVINLicense.Location = New System.Drawing.Point(0, 0)
        Me.VEHpnlVINLicense.Name = "VEHpnlVINLicense"
        Me.VEHpnlVINLicense.Size = New System.Drawing.Size(736, 136)
        Me.VEHpnlVINLicense.TabIndex = 0
        '
        'VEHpnlLicense
        '
        Me.VEHpnlLicense.Controls.Add(Me.VEHgbxLicense)
        Me.VEHpnlLicense.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VEHpnlLicense.Location = New System.Drawing.Point(392, 0)
        Me.VEHpnlLicense.Name = "VEHpnlLicense"
        Me.VEHpnlLicense.Size = New System.Drawing.Size(344, 136)
        Me.VEHpnlLicense.TabIndex = 2
        '
        'VEHgbxLicense
        '
        Me.VEHgbxLicense.Controls.Add(Me.VEHlblDriverInfo)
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
        Me.VEHgbxLicense.Size = New System.Drawing.Size(344, 136)
        Me.VEHgbxLicense.TabIndex = 2
        Me.VEHgbxLicense.TabStop = False
        Me.VEHgbxLicense.Text = "License Information"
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
        Me.VEHlblLicenseType.Size = New System.Drawing.Size(96, 23)
        Me.VEHlblLicenseType.TabIndex = 7
        Me.VEHlblLicenseType.Text = "Vehicle Type"
        Me.VEHlblLicenseType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VEHlblLicenseYear
        '
        Me.VEHlblLicenseYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblLicenseYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblLicenseYear.Location = New System.Drawing.Point(232, 48)
        Me.VEHlblLicenseYear.Name = "VEHlblLicenseYear"
        Me.VEHlblLicenseYear.Size = New System.Drawing.Size(40, 23)
        Me.VEHlblLicenseYear.TabIndex = 6
        Me.VEHlblLicenseYear.Text = "Year"
        Me.VEHlblLicenseYear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'VEHlblLicensePlateState
        '
        Me.VEHlblLicensePlateState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblLicensePlateState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblLicensePlateState.Location = New System.Drawing.Point(232, 24)
        Me.VEHlblLicensePlateState.Name = "VEHlblLicensePlateState"
        Me.VEHlblLicensePlateState.Size = New System.Drawing.Size(40, 23)
        Me.VEHlblLicensePlateState.TabIndex = 5
        Me.VEHlblLicensePlateState.Text = "State"
        Me.VEHlblLicensePlateState.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'VEHlblLicensePlateNumber
        '
        Me.VEHlblLicensePlateNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblLicensePlateNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblLicensePlateNumber.Location = New System.Drawing.Point(8, 24)
        Me.VEHlblLicensePlateNumber.Name = "VEHlblLicensePlateNumber"
        Me.VEHlblLicensePlateNumber.Size = New System.Drawing.Size(96, 23)
        Me.VEHlblLicensePlateNumber.TabIndex = 4
        Me.VEHlblLicensePlateNumber.Text = "Vehicle Plate #"
        Me.VEHlblLicensePlateNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VEHtxtLicensePlateType
        '
        Me.VEHtxtLicensePlateType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.VEHICLE_LICENSE_TYPE", True))
        Me.VEHtxtLicensePlateType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtLicensePlateType.Location = New System.Drawing.Point(104, 48)
        Me.VEHtxtLicensePlateType.Name = "VEHtxtLicensePlateType"
        Me.VEHtxtLicensePlateType.Size = New System.Drawing.Size(128, 22)
        Me.VEHtxtLicensePlateType.TabIndex = 8
        Me.VEHtxtLicensePlateType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtLicensePlateYear
        '
        Me.VEHtxtLicensePlateYear.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.VEHICLE_LICENSE_YEAR", True))
        Me.VEHtxtLicensePlateYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtLicensePlateYear.Location = New System.Drawing.Point(272, 48)
        Me.VEHtxtLicensePlateYear.Name = "VEHtxtLicensePlateYear"
        Me.VEHtxtLicensePlateYear.Size = New System.Drawing.Size(48, 22)
        Me.VEHtxtLicensePlateYear.TabIndex = 9
        Me.VEHtxtLicensePlateYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtLicensePlateState
        '
        Me.VEHtxtLicensePlateState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.VEHICLE_LICENSE_STATE", True))
        Me.VEHtxtLicensePlateState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtLicensePlateState.Location = New System.Drawing.Point(272, 24)
        Me.VEHtxtLicensePlateState.Name = "VEHtxtLicensePlateState"
        Me.VEHtxtLicensePlateState.Size = New System.Drawing.Size(48, 22)
        Me.VEHtxtLicensePlateState.TabIndex = 7
        Me.VEHtxtLicensePlateState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtLicensePlateNumber
        '
        Me.VEHtxtLicensePlateNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.VEHICLE_LICENSE_NUMBER", True))
        Me.VEHtxtLicensePlateNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtLicensePlateNumber.Location = New System.Drawing.Point(104, 24)
        Me.VEHtxtLicensePlateNumber.Name = "VEHtxtLicensePlateNumber"
        Me.VEHtxtLicensePlateNumber.Size = New System.Drawing.Size(128, 22)
        Me.VEHtxtLicensePlateNumber.TabIndex = 6
        Me.VEHtxtLicensePlateNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHlblDriverState
        '
        Me.VEHlblDriverState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblDriverState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblDriverState.Location = New System.Drawing.Point(232, 104)
        Me.VEHlblDriverState.Name = "VEHlblDriverState"
        Me.VEHlblDriverState.Size = New System.Drawing.Size(40, 23)
        Me.VEHlblDriverState.TabIndex = 3
        Me.VEHlblDriverState.Text = "State"
        Me.VEHlblDriverState.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'VEHlblDriverLicense
        '
        Me.VEHlblDriverLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblDriverLicense.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblDriverLicense.Location = New System.Drawing.Point(8, 104)
        Me.VEHlblDriverLicense.Name = "VEHlblDriverLicense"
        Me.VEHlblDriverLicense.Size = New System.Drawing.Size(96, 23)
        Me.VEHlblDriverLicense.TabIndex = 2
        Me.VEHlblDriverLicense.Text = "Driver Lic. #"
        Me.VEHlblDriverLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VEHtxtDriverState
        '
        Me.VEHtxtDriverState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.VEHICLE_DRIVER_STATE", True))
        Me.VEHtxtDriverState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtDriverState.Location = New System.Drawing.Point(272, 104)
        Me.VEHtxtDriverState.Name = "VEHtxtDriverState"
        Me.VEHtxtDriverState.Size = New System.Drawing.Size(48, 22)
        Me.VEHtxtDriverState.TabIndex = 11
        Me.VEHtxtDriverState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtDriverNumber
        '
        Me.VEHtxtDriverNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.VEHICLE_DRIVER_NUMBER", True))
        Me.VEHtxtDriverNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtDriverNumber.Location = New System.Drawing.Point(104, 104)
        Me.VEHtxtDriverNumber.Name = "VEHtxtDriverNumber"
        Me.VEHtxtDriverNumber.Size = New System.Drawing.Size(128, 22)
        Me.VEHtxtDriverNumber.TabIndex = 10
        Me.VEHtxtDriverNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHpnlVINDecoder
        '
        Me.VEHpnlVINDecoder.Controls.Add(Me.VEHgbxVINDecoder)
        Me.VEHpnlVINDecoder.Dock = System.Windows.Forms.DockStyle.Left
        Me.VEHpnlVINDecoder.Location = New System.Drawing.Point(0, 0)
        Me.VEHpnlVINDecoder.Name = "VEHpnlVINDecoder"
        Me.VEHpnlVINDecoder.Size = New System.Drawing.Size(392, 136)
        Me.VEHpnlVINDecoder.TabIndex = 0
        '
        'VEHgbxVINDecoder
        '
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHlblEnterVIN)
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHbtnDecodeVIN)
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHtxtVINDecode)
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHpnlVINDecoder1)
        Me.VEHgbxVINDecoder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VEHgbxVINDecoder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.VEHgbxVINDecoder.ForeColor = System.Drawing.Color.Navy
        Me.VEHgbxVINDecoder.Location = New System.Drawing.Point(0, 0)
        Me.VEHgbxVINDecoder.Name = "VEHgbxVINDecoder"
        Me.VEHgbxVINDecoder.Size = New System.Drawing.Size(392, 136)
        Me.VEHgbxVINDecoder.TabIndex = 0
        Me.VEHgbxVINDecoder.TabStop = False
        Me.VEHgbxVINDecoder.Text = "VIN Decoder"
        '
        'VEHlblEnterVIN
        '
        Me.VEHlblEnterVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblEnterVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblEnterVIN.Location = New System.Drawing.Point(8, 24)
        Me.VEHlblEnterVIN.Name = "VEHlblEnterVIN"
        Me.VEHlblEnterVIN.Size = New System.Drawing.Size(64, 23)
        Me.VEHlblEnterVIN.TabIndex = 5
        Me.VEHlblEnterVIN.Text = "Enter VIN"
        Me.VEHlblEnterVIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VEHbtnDecodeVIN
        '
        Me.VEHbtnDecodeVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHbtnDecodeVIN.ForeColor = System.Drawing.Color.Navy
        Me.VEHbtnDecodeVIN.Image = CType(resources.GetObject("VEHbtnDecodeVIN.Image"), System.Drawing.Image)
        Me.VEHbtnDecodeVIN.Location = New System.Drawing.Point(280, 24)
        Me.VEHbtnDecodeVIN.Name = "VEHbtnDecodeVIN"
        Me.VEHbtnDecodeVIN.Size = New System.Drawing.Size(104, 26)
        Me.VEHbtnDecodeVIN.TabIndex = 4
        Me.VEHbtnDecodeVIN.Text = "Decode VIN"
        Me.VEHbtnDecodeVIN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.VEHbtnDecodeVIN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'VEHtxtVINDecode
        '
        Me.VEHtxtVINDecode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtVINDecode.Location = New System.Drawing.Point(72, 24)
        Me.VEHtxtVINDecode.Name = "VEHtxtVINDecode"
        Me.VEHtxtVINDecode.Size = New System.Drawing.Size(200, 22)
        Me.VEHtxtVINDecode.TabIndex = 3
        Me.VEHtxtVINDecode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHpnlVINDecoder1
        '
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHbtnClearVIN)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINCount)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeBodyInfo)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeModelInfo)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeMakeInfo)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeYearInfo)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeValidVIN)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeModel)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeMake)
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHlblVINDecodeYear)
        Me.VEHpnlVINDecoder1.Location = New System.Drawing.Point(8, 48)
        Me.VEHpnlVINDecoder1.Name = "VEHpnlVINDecoder1"
        Me.VEHpnlVINDecoder1.Size = New System.Drawing.Size(376, 80)
        Me.VEHpnlVINDecoder1.TabIndex = 5
        '
        'VEHbtnClearVIN
        '
        Me.VEHbtnClearVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHbtnClearVIN.ForeColor = System.Drawing.Color.Navy
        Me.VEHbtnClearVIN.Location = New System.Drawing.Point(296, 2)
        Me.VEHbtnClearVIN.Name = "VEHbtnClearVIN"
        Me.VEHbtnClearVIN.Size = New System.Drawing.Size(80, 23)
        Me.VEHbtnClearVIN.TabIndex = 5
        Me.VEHbtnClearVIN.Text = "Clear VIN"
        '
        'VEHlblVINCount
        '
        Me.VEHlblVINCount.Location = New System.Drawing.Point(272, 8)
        Me.VEHlblVINCount.Name = "VEHlblVINCount"
        Me.VEHlblVINCount.Size = New System.Drawing.Size(24, 23)
        Me.VEHlblVINCount.TabIndex = 21
        Me.VEHlblVINCount.Text = "0"
        Me.VEHlblVINCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VEHlblVINDecodeBodyInfo
        '
        Me.VEHlblVINDecodeBodyInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeBodyInfo.Location = New System.Drawing.Point(224, 32)
        Me.VEHlblVINDecodeBodyInfo.Name = "VEHlblVINDecodeBodyInfo"
        Me.VEHlblVINDecodeBodyInfo.Size = New System.Drawing.Size(72, 23)
        Me.VEHlblVINDecodeBodyInfo.TabIndex = 7
        '
        'VEHlblVINDecodeModelInfo
        '
        Me.VEHlblVINDecodeModelInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeModelInfo.Location = New System.Drawing.Point(64, 32)
        Me.VEHlblVINDecodeModelInfo.Name = "VEHlblVINDecodeModelInfo"
        Me.VEHlblVINDecodeModelInfo.Size = New System.Drawing.Size(152, 23)
        Me.VEHlblVINDecodeModelInfo.TabIndex = 6
        '
        'VEHlblVINDecodeMakeInfo
        '
        Me.VEHlblVINDecodeMakeInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeMakeInfo.Location = New System.Drawing.Point(184, 8)
        Me.VEHlblVINDecodeMakeInfo.Name = "VEHlblVINDecodeMakeInfo"
        Me.VEHlblVINDecodeMakeInfo.Size = New System.Drawing.Size(88, 23)
        Me.VEHlblVINDecodeMakeInfo.TabIndex = 5
        '
        'VEHlblVINDecodeYearInfo
        '
        Me.VEHlblVINDecodeYearInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeYearInfo.Location = New System.Drawing.Point(64, 8)
        Me.VEHlblVINDecodeYearInfo.Name = "VEHlblVINDecodeYearInfo"
        Me.VEHlblVINDecodeYearInfo.Size = New System.Drawing.Size(64, 23)
        Me.VEHlblVINDecodeYearInfo.TabIndex = 4
        '
        'VEHlblVINDecodeValidVIN
        '
        Me.VEHlblVINDecodeValidVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblVINDecodeValidVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeValidVIN.Location = New System.Drawing.Point(8, 56)
        Me.VEHlblVINDecodeValidVIN.Name = "VEHlblVINDecodeValidVIN"
        Me.VEHlblVINDecodeValidVIN.Size = New System.Drawing.Size(360, 24)
        Me.VEHlblVINDecodeValidVIN.TabIndex = 3
        Me.VEHlblVINDecodeValidVIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VEHlblVINDecodeModel
        '
        Me.VEHlblVINDecodeModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblVINDecodeModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeModel.Location = New System.Drawing.Point(8, 32)
        Me.VEHlblVINDecodeModel.Name = "VEHlblVINDecodeModel"
        Me.VEHlblVINDecodeModel.Size = New System.Drawing.Size(48, 23)
        Me.VEHlblVINDecodeModel.TabIndex = 2
        Me.VEHlblVINDecodeModel.Text = "Model:"
        '
        'VEHlblVINDecodeMake
        '
        Me.VEHlblVINDecodeMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblVINDecodeMake.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeMake.Location = New System.Drawing.Point(136, 8)
        Me.VEHlblVINDecodeMake.Name = "VEHlblVINDecodeMake"
        Me.VEHlblVINDecodeMake.Size = New System.Drawing.Size(48, 23)
        Me.VEHlblVINDecodeMake.TabIndex = 1
        Me.VEHlblVINDecodeMake.Text = "Make:"
        '
        'VEHlblVINDecodeYear
        '
        Me.VEHlblVINDecodeYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblVINDecodeYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVINDecodeYear.Location = New System.Drawing.Point(8, 8)
        Me.VEHlblVINDecodeYear.Name = "VEHlblVINDecodeYear"
        Me.VEHlblVINDecodeYear.Size = New System.Drawing.Size(48, 23)
        Me.VEHlblVINDecodeYear.TabIndex = 0
        Me.VEHlblVINDecodeYear.Text = "Year:"
        '
        'TPBillingInfo
        '
        Me.TPBillingInfo.Controls.Add(Me.BILpnlPayment)
        Me.TPBillingInfo.Controls.Add(Me.BILpnlMiscCharges)
        Me.TPBillingInfo.Controls.Add(Me.BILpnlNameBase)
        Me.TPBillingInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPBillingInfo.Name = "TPBillingInfo"
        Me.TPBillingInfo.Size = New System.Drawing.Size(736, 438)
        Me.TPBillingInfo.TabIndex = 2
        Me.TPBillingInfo.Text = "Billing Information"
        Me.TPBillingInfo.Visible = False
        '
        'BILpnlPayment
        '
        Me.BILpnlPayment.Controls.Add(Me.BILgbxPayment)
        Me.BILpnlPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILpnlPayment.Location = New System.Drawing.Point(0, 268)
        Me.BILpnlPayment.Name = "BILpnlPayment"
        Me.BILpnlPayment.Size = New System.Drawing.Size(736, 170)
        Me.BILpnlPayment.TabIndex = 4
        '
        'BILgbxPayment
        '
        Me.BILgbxPayment.Controls.Add(Me.BILlblPaymentTax)
        Me.BILgbxPayment.Controls.Add(Me.BILlblPaymentTaxText)
        Me.BILgbxPayment.Controls.Add(Me.BILlblPaymentNet)
        Me.BILgbxPayment.Controls.Add(Me.BILlblPaymentNetText)
        Me.BILgbxPayment.Controls.Add(Me.BILbtnPaymentDelete)
        Me.BILgbxPayment.Controls.Add(Me.BILbtnPaymentEdit)
        Me.BILgbxPayment.Controls.Add(Me.BILbtnPaymentAdd)
        Me.BILgbxPayment.Controls.Add(Me.BILpnlPaymentList)
        Me.BILgbxPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILgbxPayment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BILgbxPayment.ForeColor = System.Drawing.Color.Navy
        Me.BILgbxPayment.Location = New System.Drawing.Point(0, 0)
        Me.BILgbxPayment.Name = "BILgbxPayment"
        Me.BILgbxPayment.Size = New System.Drawing.Size(736, 170)
        Me.BILgbxPayment.TabIndex = 5
        Me.BILgbxPayment.TabStop = False
        Me.BILgbxPayment.Text = "Payments"
        '
        'BILlblPaymentTax
        '
        Me.BILlblPaymentTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPaymentTax.ForeColor = System.Drawing.Color.Maroon
        Me.BILlblPaymentTax.Location = New System.Drawing.Point(48, 80)
        Me.BILlblPaymentTax.Name = "BILlblPaymentTax"
        Me.BILlblPaymentTax.Size = New System.Drawing.Size(88, 23)
        Me.BILlblPaymentTax.TabIndex = 51
        '
        'BILlblPaymentTaxText
        '
        Me.BILlblPaymentTaxText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPaymentTaxText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblPaymentTaxText.Location = New System.Drawing.Point(8, 80)
        Me.BILlblPaymentTaxText.Name = "BILlblPaymentTaxText"
        Me.BILlblPaymentTaxText.Size = New System.Drawing.Size(40, 23)
        Me.BILlblPaymentTaxText.TabIndex = 50
        Me.BILlblPaymentTaxText.Text = "Tax:"
        Me.BILlblPaymentTaxText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BILlblPaymentNet
        '
        Me.BILlblPaymentNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPaymentNet.ForeColor = System.Drawing.Color.DarkGreen
        Me.BILlblPaymentNet.Location = New System.Drawing.Point(48, 56)
        Me.BILlblPaymentNet.Name = "BILlblPaymentNet"
        Me.BILlblPaymentNet.Size = New System.Drawing.Size(88, 23)
        Me.BILlblPaymentNet.TabIndex = 49
        '
        'BILlblPaymentNetText
        '
        Me.BILlblPaymentNetText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPaymentNetText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblPaymentNetText.Location = New System.Drawing.Point(8, 56)
        Me.BILlblPaymentNetText.Name = "BILlblPaymentNetText"
        Me.BILlblPaymentNetText.Size = New System.Drawing.Size(40, 23)
        Me.BILlblPaymentNetText.TabIndex = 48
        Me.BILlblPaymentNetText.Text = "Total:"
        Me.BILlblPaymentNetText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BILbtnPaymentDelete
        '
        Me.BILbtnPaymentDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnPaymentDelete.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnPaymentDelete.Image = CType(resources.GetObject("BILbtnPaymentDelete.Image"), System.Drawing.Image)
        Me.BILbtnPaymentDelete.Location = New System.Drawing.Point(32, 112)
        Me.BILbtnPaymentDelete.Name = "BILbtnPaymentDelete"
        Me.BILbtnPaymentDelete.Size = New System.Drawing.Size(75, 26)
        Me.BILbtnPaymentDelete.TabIndex = 21
        Me.BILbtnPaymentDelete.Text = "Delete"
        Me.BILbtnPaymentDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BILbtnPaymentDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BILbtnPaymentEdit
        '
        Me.BILbtnPaymentEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnPaymentEdit.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnPaymentEdit.Location = New System.Drawing.Point(72, 23)
        Me.BILbtnPaymentEdit.Name = "BILbtnPaymentEdit"
        Me.BILbtnPaymentEdit.Size = New System.Drawing.Size(64, 26)
        Me.BILbtnPaymentEdit.TabIndex = 20
        Me.BILbtnPaymentEdit.Text = "Edit"
        '
        'BILbtnPaymentAdd
        '
        Me.BILbtnPaymentAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnPaymentAdd.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnPaymentAdd.Location = New System.Drawing.Point(8, 23)
        Me.BILbtnPaymentAdd.Name = "BILbtnPaymentAdd"
        Me.BILbtnPaymentAdd.Size = New System.Drawing.Size(64, 26)
        Me.BILbtnPaymentAdd.TabIndex = 19
        Me.BILbtnPaymentAdd.Text = "Add"
        '
        'BILpnlPaymentList
        '
        Me.BILpnlPaymentList.Controls.Add(Me.BILtxtCollectionsAmount)
        Me.BILpnlPaymentList.Controls.Add(Me.BILbtnCollectionsAmount)
        Me.BILpnlPaymentList.Controls.Add(Me.BILdtpCollectionsDate)
        Me.BILpnlPaymentList.Controls.Add(Me.BILbtnCollectionsDate)
        Me.BILpnlPaymentList.Controls.Add(Me.BILlblCollectionsDate)
        Me.BILpnlPaymentList.Controls.Add(Me.BILchkCollections)
        Me.BILpnlPaymentList.Controls.Add(Me.BILlvwPayments)
        Me.BILpnlPaymentList.Dock = System.Windows.Forms.DockStyle.Right
        Me.BILpnlPaymentList.Location = New System.Drawing.Point(141, 18)
        Me.BILpnlPaymentList.Name = "BILpnlPaymentList"
        Me.BILpnlPaymentList.Size = New System.Drawing.Size(592, 149)
        Me.BILpnlPaymentList.TabIndex = 0
        '
        'BILtxtCollectionsAmount
        '
        Me.BILtxtCollectionsAmount.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_COLLECTION_AMOUNT", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtCollectionsAmount.Enabled = False
        Me.BILtxtCollectionsAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtCollectionsAmount.Location = New System.Drawing.Point(372, 96)
        Me.BILtxtCollectionsAmount.Name = "BILtxtCollectionsAmount"
        Me.BILtxtCollectionsAmount.Size = New System.Drawing.Size(88, 22)
        Me.BILtxtCollectionsAmount.TabIndex = 49
        Me.BILtxtCollectionsAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILbtnCollectionsAmount
        '
        Me.BILbtnCollectionsAmount.Enabled = False
        Me.BILbtnCollectionsAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnCollectionsAmount.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnCollectionsAmount.Location = New System.Drawing.Point(466, 92)
        Me.BILbtnCollectionsAmount.Name = "BILbtnCollectionsAmount"
        Me.BILbtnCollectionsAmount.Size = New System.Drawing.Size(126, 26)
        Me.BILbtnCollectionsAmount.TabIndex = 48
        Me.BILbtnCollectionsAmount.Text = "Set Amount Submitted"
        '
        'BILdtpCollectionsDate
        '
        Me.BILdtpCollectionsDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILdtpCollectionsDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.BILdtpCollectionsDate.Location = New System.Drawing.Point(372, 122)
        Me.BILdtpCollectionsDate.Name = "BILdtpCollectionsDate"
        Me.BILdtpCollectionsDate.Size = New System.Drawing.Size(88, 20)
        Me.BILdtpCollectionsDate.TabIndex = 47
        Me.BILdtpCollectionsDate.Visible = False
        '
        'BILbtnCollectionsDate
        '
        Me.BILbtnCollectionsDate.Enabled = False
        Me.BILbtnCollectionsDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnCollectionsDate.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnCollectionsDate.Location = New System.Drawing.Point(466, 118)
        Me.BILbtnCollectionsDate.Name = "BILbtnCollectionsDate"
        Me.BILbtnCollectionsDate.Size = New System.Drawing.Size(126, 26)
        Me.BILbtnCollectionsDate.TabIndex = 46
        Me.BILbtnCollectionsDate.Text = "Save Collections Date"
        '
        'BILlblCollectionsDate
        '
        Me.BILlblCollectionsDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblCollectionsDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblCollectionsDate.Location = New System.Drawing.Point(0, 121)
        Me.BILlblCollectionsDate.Name = "BILlblCollectionsDate"
        Me.BILlblCollectionsDate.Size = New System.Drawing.Size(312, 23)
        Me.BILlblCollectionsDate.TabIndex = 45
        Me.BILlblCollectionsDate.Text = "Date Sent to Collections"
        '
        'BILchkCollections
        '
        Me.BILchkCollections.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_COLLECTION_READY", True))
        Me.BILchkCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILchkCollections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILchkCollections.Location = New System.Drawing.Point(3, 94)
        Me.BILchkCollections.Name = "BILchkCollections"
        Me.BILchkCollections.Size = New System.Drawing.Size(144, 24)
        Me.BILchkCollections.TabIndex = 44
        Me.BILchkCollections.Text = "Send to Collections"
        '
        'BILlvwPayments
        '
        Me.BILlvwPayments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PaymentID, Me.PaymentDate, Me.PaymentBaseAmount, Me.PaymentTaxPaid, Me.PaymentMethod, Me.PayeeName})
        Me.BILlvwPayments.Dock = System.Windows.Forms.DockStyle.Top
        Me.BILlvwPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlvwPayments.FullRowSelect = True
        Me.BILlvwPayments.GridLines = True
        Me.BILlvwPayments.Location = New System.Drawing.Point(0, 0)
        Me.BILlvwPayments.MultiSelect = False
        Me.BILlvwPayments.Name = "BILlvwPayments"
        Me.BILlvwPayments.Size = New System.Drawing.Size(592, 86)
        Me.BILlvwPayments.TabIndex = 1
        Me.BILlvwPayments.UseCompatibleStateImageBehavior = False
        Me.BILlvwPayments.View = System.Windows.Forms.View.Details
        '
        'PaymentID
        '
        Me.PaymentID.Text = "ID"
        Me.PaymentID.Width = 0
        '
        'PaymentDate
        '
        Me.PaymentDate.Text = "PAYMENT DATE"
        Me.PaymentDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PaymentDate.Width = 140
        '
        'PaymentBaseAmount
        '
        Me.PaymentBaseAmount.Text = "BASE PAYMENT"
        Me.PaymentBaseAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PaymentBaseAmount.Width = 96
        '
        'PaymentTaxPaid
        '
        Me.PaymentTaxPaid.Text = "TAX PAID"
        Me.PaymentTaxPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PaymentTaxPaid.Width = 63
        '
        'PaymentMethod
        '
        Me.PaymentMethod.Text = "PAYMENT METHOD"
        Me.PaymentMethod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PaymentMethod.Width = 115
        '
        'PayeeName
        '
        Me.PayeeName.Text = "PAYEE NAME"
        Me.PayeeName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PayeeName.Width = 146
        '
        'BILpnlMiscCharges
        '
        Me.BILpnlMiscCharges.Controls.Add(Me.BILgbxMiscCharges)
        Me.BILpnlMiscCharges.Dock = System.Windows.Forms.DockStyle.Top
        Me.BILpnlMiscCharges.Location = New System.Drawing.Point(0, 128)
        Me.BILpnlMiscCharges.Name = "BILpnlMiscCharges"
        Me.BILpnlMiscCharges.Size = New System.Drawing.Size(736, 140)
        Me.BILpnlMiscCharges.TabIndex = 2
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
        Me.BILgbxMiscCharges.Controls.Add(Me.BILpnlChargeList)
        Me.BILgbxMiscCharges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILgbxMiscCharges.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BILgbxMiscCharges.ForeColor = System.Drawing.Color.Navy
        Me.BILgbxMiscCharges.Location = New System.Drawing.Point(0, 0)
        Me.BILgbxMiscCharges.Name = "BILgbxMiscCharges"
        Me.BILgbxMiscCharges.Size = New System.Drawing.Size(736, 140)
        Me.BILgbxMiscCharges.TabIndex = 4
        Me.BILgbxMiscCharges.TabStop = False
        Me.BILgbxMiscCharges.Text = "Misc Charges"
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
        Me.BILbtnChargeDelete.Image = CType(resources.GetObject("BILbtnChargeDelete.Image"), System.Drawing.Image)
        Me.BILbtnChargeDelete.Location = New System.Drawing.Point(32, 110)
        Me.BILbtnChargeDelete.Name = "BILbtnChargeDelete"
        Me.BILbtnChargeDelete.Size = New System.Drawing.Size(75, 26)
        Me.BILbtnChargeDelete.TabIndex = 18
        Me.BILbtnChargeDelete.Text = "Delete"
        Me.BILbtnChargeDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BILbtnChargeDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'BILbtnChargeEdit
        '
        Me.BILbtnChargeEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnChargeEdit.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnChargeEdit.Location = New System.Drawing.Point(72, 23)
        Me.BILbtnChargeEdit.Name = "BILbtnChargeEdit"
        Me.BILbtnChargeEdit.Size = New System.Drawing.Size(64, 26)
        Me.BILbtnChargeEdit.TabIndex = 17
        Me.BILbtnChargeEdit.Text = "Edit"
        '
        'BILbtnChargeAdd
        '
        Me.BILbtnChargeAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILbtnChargeAdd.ForeColor = System.Drawing.Color.Navy
        Me.BILbtnChargeAdd.Location = New System.Drawing.Point(8, 23)
        Me.BILbtnChargeAdd.Name = "BILbtnChargeAdd"
        Me.BILbtnChargeAdd.Size = New System.Drawing.Size(64, 26)
        Me.BILbtnChargeAdd.TabIndex = 16
        Me.BILbtnChargeAdd.Text = "Add"
        '
        'BILpnlChargeList
        '
        Me.BILpnlChargeList.Controls.Add(Me.BILlvwCharges)
        Me.BILpnlChargeList.Dock = System.Windows.Forms.DockStyle.Right
        Me.BILpnlChargeList.Location = New System.Drawing.Point(141, 18)
        Me.BILpnlChargeList.Name = "BILpnlChargeList"
        Me.BILpnlChargeList.Size = New System.Drawing.Size(592, 119)
        Me.BILpnlChargeList.TabIndex = 0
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
        'BILpnlNameBase
        '
        Me.BILpnlNameBase.Controls.Add(Me.BILpnlBase)
        Me.BILpnlNameBase.Controls.Add(Me.BILpnlBillingName)
        Me.BILpnlNameBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.BILpnlNameBase.Location = New System.Drawing.Point(0, 0)
        Me.BILpnlNameBase.Name = "BILpnlNameBase"
        Me.BILpnlNameBase.Size = New System.Drawing.Size(736, 128)
        Me.BILpnlNameBase.TabIndex = 0
        '
        'BILpnlBase
        '
        Me.BILpnlBase.Controls.Add(Me.BILpnlBaseRate)
        Me.BILpnlBase.Controls.Add(Me.BILpnlMileage)
        Me.BILpnlBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILpnlBase.Location = New System.Drawing.Point(240, 0)
        Me.BILpnlBase.Name = "BILpnlBase"
        Me.BILpnlBase.Size = New System.Drawing.Size(496, 128)
        Me.BILpnlBase.TabIndex = 2
        '
        'BILpnlBaseRate
        '
        Me.BILpnlBaseRate.Controls.Add(Me.BILgbxBase)
        Me.BILpnlBaseRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILpnlBaseRate.Location = New System.Drawing.Point(240, 0)
        Me.BILpnlBaseRate.Name = "BILpnlBaseRate"
        Me.BILpnlBaseRate.Size = New System.Drawing.Size(256, 128)
        Me.BILpnlBaseRate.TabIndex = 2
        '
        'BILgbxBase
        '
        Me.BILgbxBase.Controls.Add(Me.BILtxtHourlyRate)
        Me.BILgbxBase.Controls.Add(Me.TOWtxtTaxRate)
        Me.BILgbxBase.Controls.Add(Me.TOWlblTaxRateText)
        Me.BILgbxBase.Controls.Add(Me.BILlblDailyRate)
        Me.BILgbxBase.Controls.Add(Me.BILlblHourlyRate)
        Me.BILgbxBase.Controls.Add(Me.BILtxtDailyRate)
        Me.BILgbxBase.Controls.Add(Me.BILlblCollections)
        Me.BILgbxBase.Controls.Add(Me.BILtxtCollections)
        Me.BILgbxBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILgbxBase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BILgbxBase.ForeColor = System.Drawing.Color.Navy
        Me.BILgbxBase.Location = New System.Drawing.Point(0, 0)
        Me.BILgbxBase.Name = "BILgbxBase"
        Me.BILgbxBase.Size = New System.Drawing.Size(256, 128)
        Me.BILgbxBase.TabIndex = 2
        Me.BILgbxBase.TabStop = False
        Me.BILgbxBase.Text = "Base Charges"
        '
        'BILtxtHourlyRate
        '
        Me.BILtxtHourlyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.BASE_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtHourlyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtHourlyRate.Location = New System.Drawing.Point(144, 24)
        Me.BILtxtHourlyRate.Name = "BILtxtHourlyRate"
        Me.BILtxtHourlyRate.Size = New System.Drawing.Size(96, 22)
        Me.BILtxtHourlyRate.TabIndex = 13
        Me.BILtxtHourlyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtTaxRate
        '
        Me.TOWtxtTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.TAX_RATE", True))
        Me.TOWtxtTaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtTaxRate.Location = New System.Drawing.Point(144, 72)
        Me.TOWtxtTaxRate.Name = "TOWtxtTaxRate"
        Me.TOWtxtTaxRate.Size = New System.Drawing.Size(48, 22)
        Me.TOWtxtTaxRate.TabIndex = 15
        Me.TOWtxtTaxRate.Text = "0"
        Me.TOWtxtTaxRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblTaxRateText
        '
        Me.TOWlblTaxRateText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblTaxRateText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblTaxRateText.Location = New System.Drawing.Point(48, 71)
        Me.TOWlblTaxRateText.Name = "TOWlblTaxRateText"
        Me.TOWlblTaxRateText.Size = New System.Drawing.Size(88, 24)
        Me.TOWlblTaxRateText.TabIndex = 60
        Me.TOWlblTaxRateText.Text = "Tax Rate (%)"
        Me.TOWlblTaxRateText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILlblDailyRate
        '
        Me.BILlblDailyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblDailyRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblDailyRate.Location = New System.Drawing.Point(8, 49)
        Me.BILlblDailyRate.Name = "BILlblDailyRate"
        Me.BILlblDailyRate.Size = New System.Drawing.Size(132, 20)
        Me.BILlblDailyRate.TabIndex = 6
        Me.BILlblDailyRate.Text = "Flat Mileage Rate"
        Me.BILlblDailyRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILlblHourlyRate
        '
        Me.BILlblHourlyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblHourlyRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblHourlyRate.Location = New System.Drawing.Point(8, 24)
        Me.BILlblHourlyRate.Name = "BILlblHourlyRate"
        Me.BILlblHourlyRate.Size = New System.Drawing.Size(140, 23)
        Me.BILlblHourlyRate.TabIndex = 5
        Me.BILlblHourlyRate.Text = "Base Towing Charge"
        Me.BILlblHourlyRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILtxtDailyRate
        '
        Me.BILtxtDailyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.EXTRA_MILES_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtDailyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtDailyRate.Location = New System.Drawing.Point(144, 48)
        Me.BILtxtDailyRate.Name = "BILtxtDailyRate"
        Me.BILtxtDailyRate.Size = New System.Drawing.Size(96, 22)
        Me.BILtxtDailyRate.TabIndex = 14
        Me.BILtxtDailyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILlblCollections
        '
        Me.BILlblCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblCollections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblCollections.Location = New System.Drawing.Point(8, 96)
        Me.BILlblCollections.Name = "BILlblCollections"
        Me.BILlblCollections.Size = New System.Drawing.Size(128, 20)
        Me.BILlblCollections.TabIndex = 3
        Me.BILlblCollections.Text = "Discount Applied"
        Me.BILlblCollections.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BILtxtCollections
        '
        Me.BILtxtCollections.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.COLLECTIONS", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.BILtxtCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILtxtCollections.Location = New System.Drawing.Point(144, 96)
        Me.BILtxtCollections.Name = "BILtxtCollections"
    End Sub


End Class
