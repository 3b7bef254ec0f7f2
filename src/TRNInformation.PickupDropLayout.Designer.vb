Partial Class TRNInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TRNInformation))
        Me.TOWtxtReasonCode.Enabled = False
        Me.TOWtxtReasonCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtReasonCode.Location = New System.Drawing.Point(248, 48)
        Me.TOWtxtReasonCode.Name = "TOWtxtReasonCode"
        Me.TOWtxtReasonCode.Size = New System.Drawing.Size(112, 22)
        Me.TOWtxtReasonCode.TabIndex = 44
        Me.TOWtxtReasonCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblReasonCode
        '
        Me.TOWlblReasonCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblReasonCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblReasonCode.Location = New System.Drawing.Point(8, 48)
        Me.TOWlblReasonCode.Name = "TOWlblReasonCode"
        Me.TOWlblReasonCode.Size = New System.Drawing.Size(96, 23)
        Me.TOWlblReasonCode.TabIndex = 87
        Me.TOWlblReasonCode.Text = "Reason Code"
        Me.TOWlblReasonCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWchkPDCode
        '
        Me.TOWchkPDCode.Location = New System.Drawing.Point(224, 72)
        Me.TOWchkPDCode.Name = "TOWchkPDCode"
        Me.TOWchkPDCode.Size = New System.Drawing.Size(16, 24)
        Me.TOWchkPDCode.TabIndex = 46
        '
        'TOWchkReasonCode
        '
        Me.TOWchkReasonCode.Location = New System.Drawing.Point(224, 48)
        Me.TOWchkReasonCode.Name = "TOWchkReasonCode"
        Me.TOWchkReasonCode.Size = New System.Drawing.Size(16, 24)
        Me.TOWchkReasonCode.TabIndex = 43
        '
        'TOWchkAccountRef
        '
        Me.TOWchkAccountRef.Location = New System.Drawing.Point(224, 24)
        Me.TOWchkAccountRef.Name = "TOWchkAccountRef"
        Me.TOWchkAccountRef.Size = New System.Drawing.Size(16, 24)
        Me.TOWchkAccountRef.TabIndex = 40
        '
        'TOWgbxDate
        '
        Me.TOWgbxDate.Controls.Add(Me.TOWlblImpoundStart)
        Me.TOWgbxDate.Controls.Add(Me.TOWdtpImpoundStart)
        Me.TOWgbxDate.Controls.Add(Me.TOWdtpImpoundEnd)
        Me.TOWgbxDate.Controls.Add(Me.TOWlblImpoundEnd)
        Me.TOWgbxDate.Controls.Add(Me.TOWbtnDistance)
        Me.TOWgbxDate.Controls.Add(Me.TOWbtnDirections)
        Me.TOWgbxDate.Controls.Add(Me.TOWchkTestMsg)
        Me.TOWgbxDate.Controls.Add(Me.txtDistanceTraveled)
        Me.TOWgbxDate.Controls.Add(Me.lblDistanceTraveled)
        Me.TOWgbxDate.Controls.Add(Me.txtDistanceCharged)
        Me.TOWgbxDate.Controls.Add(Me.TOWtxtOdometerDrop)
        Me.TOWgbxDate.Controls.Add(Me.TOWtxtOdometerPickup)
        Me.TOWgbxDate.Controls.Add(Me.TOWlblOdometerPickup)
        Me.TOWgbxDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWgbxDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxDate.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxDate.Location = New System.Drawing.Point(0, 0)
        Me.TOWgbxDate.Name = "TOWgbxDate"
        Me.TOWgbxDate.Size = New System.Drawing.Size(736, 80)
        Me.TOWgbxDate.TabIndex = 2
        Me.TOWgbxDate.TabStop = False
        Me.TOWgbxDate.Text = "Towing Time"
        '
        'TOWlblImpoundStart
        '
        Me.TOWlblImpoundStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblImpoundStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblImpoundStart.Location = New System.Drawing.Point(6, 24)
        Me.TOWlblImpoundStart.Name = "TOWlblImpoundStart"
        Me.TOWlblImpoundStart.Size = New System.Drawing.Size(50, 23)
        Me.TOWlblImpoundStart.TabIndex = 28
        Me.TOWlblImpoundStart.Text = "    Start"
        Me.TOWlblImpoundStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWdtpImpoundStart
        '
        Me.TOWdtpImpoundStart.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.TOWdtpImpoundStart.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.TOW_START", True))
        Me.TOWdtpImpoundStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWdtpImpoundStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TOWdtpImpoundStart.Location = New System.Drawing.Point(56, 24)
        Me.TOWdtpImpoundStart.Name = "TOWdtpImpoundStart"
        Me.TOWdtpImpoundStart.ShowUpDown = True
        Me.TOWdtpImpoundStart.Size = New System.Drawing.Size(128, 20)
        Me.TOWdtpImpoundStart.TabIndex = 24
        '
        'TOWdtpImpoundEnd
        '
        Me.TOWdtpImpoundEnd.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.TOWdtpImpoundEnd.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.TOW_END", True))
        Me.TOWdtpImpoundEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWdtpImpoundEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TOWdtpImpoundEnd.Location = New System.Drawing.Point(56, 48)
        Me.TOWdtpImpoundEnd.Name = "TOWdtpImpoundEnd"
        Me.TOWdtpImpoundEnd.ShowUpDown = True
        Me.TOWdtpImpoundEnd.Size = New System.Drawing.Size(128, 20)
        Me.TOWdtpImpoundEnd.TabIndex = 25
        '
        'TOWlblImpoundEnd
        '
        Me.TOWlblImpoundEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblImpoundEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblImpoundEnd.Location = New System.Drawing.Point(16, 48)
        Me.TOWlblImpoundEnd.Name = "TOWlblImpoundEnd"
        Me.TOWlblImpoundEnd.Size = New System.Drawing.Size(40, 23)
        Me.TOWlblImpoundEnd.TabIndex = 31
        Me.TOWlblImpoundEnd.Text = "End"
        Me.TOWlblImpoundEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWbtnDistance
        '
        Me.TOWbtnDistance.Enabled = False
        Me.TOWbtnDistance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWbtnDistance.ForeColor = System.Drawing.Color.Navy
        Me.TOWbtnDistance.Image = CType(resources.GetObject("TOWbtnDistance.Image"), System.Drawing.Image)
        Me.TOWbtnDistance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TOWbtnDistance.Location = New System.Drawing.Point(192, 24)
        Me.TOWbtnDistance.Name = "TOWbtnDistance"
        Me.TOWbtnDistance.Size = New System.Drawing.Size(136, 24)
        Me.TOWbtnDistance.TabIndex = 26
        Me.TOWbtnDistance.Text = "Calculate Distance"
        Me.TOWbtnDistance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TOWbtnDistance.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TOWbtnDistance.Visible = False
        '
        'TOWbtnDirections
        '
        Me.TOWbtnDirections.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWbtnDirections.ForeColor = System.Drawing.Color.Navy
        Me.TOWbtnDirections.Image = CType(resources.GetObject("TOWbtnDirections.Image"), System.Drawing.Image)
        Me.TOWbtnDirections.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TOWbtnDirections.Location = New System.Drawing.Point(192, 48)
        Me.TOWbtnDirections.Name = "TOWbtnDirections"
        Me.TOWbtnDirections.Size = New System.Drawing.Size(136, 24)
        Me.TOWbtnDirections.TabIndex = 28
        Me.TOWbtnDirections.Text = "Driving Directions"
        Me.TOWbtnDirections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TOWbtnDirections.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TOWbtnDirections.Visible = False
        '
        'TOWchkTestMsg
        '
        Me.TOWchkTestMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkTestMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkTestMsg.Location = New System.Drawing.Point(336, 48)
        Me.TOWchkTestMsg.Name = "TOWchkTestMsg"
        Me.TOWchkTestMsg.Size = New System.Drawing.Size(96, 24)
        Me.TOWchkTestMsg.TabIndex = 27
        Me.TOWchkTestMsg.TabStop = False
        Me.TOWchkTestMsg.Text = "Text Message"
        Me.TOWchkTestMsg.Visible = False
        '
        'txtDistanceTraveled
        '
        Me.txtDistanceTraveled.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.TOTAL_DISTANCE", True))
        Me.txtDistanceTraveled.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistanceTraveled.Location = New System.Drawing.Point(628, 48)
        Me.txtDistanceTraveled.Name = "txtDistanceTraveled"
        Me.txtDistanceTraveled.Size = New System.Drawing.Size(50, 22)
        Me.txtDistanceTraveled.TabIndex = 31
        Me.txtDistanceTraveled.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDistanceTraveled
        '
        Me.lblDistanceTraveled.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistanceTraveled.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDistanceTraveled.Location = New System.Drawing.Point(429, 48)
        Me.lblDistanceTraveled.Name = "lblDistanceTraveled"
        Me.lblDistanceTraveled.Size = New System.Drawing.Size(197, 23)
        Me.lblDistanceTraveled.TabIndex = 71
        Me.lblDistanceTraveled.Text = "Distance Traveled / Charged   "
        Me.lblDistanceTraveled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDistanceCharged
        '
        Me.txtDistanceCharged.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.EXTRA_MILES", True))
        Me.txtDistanceCharged.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistanceCharged.Location = New System.Drawing.Point(678, 48)
        Me.txtDistanceCharged.Name = "txtDistanceCharged"
        Me.txtDistanceCharged.Size = New System.Drawing.Size(50, 22)
        Me.txtDistanceCharged.TabIndex = 32
        Me.txtDistanceCharged.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtOdometerDrop
        '
        Me.TOWtxtOdometerDrop.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.ODOMETER_END", True))
        Me.TOWtxtOdometerDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtOdometerDrop.Location = New System.Drawing.Point(640, 24)
        Me.TOWtxtOdometerDrop.Name = "TOWtxtOdometerDrop"
        Me.TOWtxtOdometerDrop.Size = New System.Drawing.Size(88, 22)
        Me.TOWtxtOdometerDrop.TabIndex = 30
        Me.TOWtxtOdometerDrop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtOdometerPickup
        '
        Me.TOWtxtOdometerPickup.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.ODOMETER_START", True))
        Me.TOWtxtOdometerPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtOdometerPickup.Location = New System.Drawing.Point(552, 24)
        Me.TOWtxtOdometerPickup.Name = "TOWtxtOdometerPickup"
        Me.TOWtxtOdometerPickup.Size = New System.Drawing.Size(88, 22)
        Me.TOWtxtOdometerPickup.TabIndex = 29
        Me.TOWtxtOdometerPickup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblOdometerPickup
        '
        Me.TOWlblOdometerPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblOdometerPickup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblOdometerPickup.Location = New System.Drawing.Point(376, 24)
        Me.TOWlblOdometerPickup.Name = "TOWlblOdometerPickup"
        Me.TOWlblOdometerPickup.Size = New System.Drawing.Size(168, 24)
        Me.TOWlblOdometerPickup.TabIndex = 74
        Me.TOWlblOdometerPickup.Text = "Odometer at Pickup / Drop"
        Me.TOWlblOdometerPickup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblAgentNameData
        '
        Me.TOWlblAgentNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_NAME", True))
        Me.TOWlblAgentNameData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblAgentNameData.Name = "TOWlblAgentNameData"
        Me.TOWlblAgentNameData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblAgentNameData.TabIndex = 15
        '
        'DS_tbl_PROPERTY1
        '
        Me.DS_tbl_PROPERTY1.DataSetName = "DS_tbl_PROPERTY"
        Me.DS_tbl_PROPERTY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PROPERTY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblCourtNameData
        '
        Me.TOWlblCourtNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Court_Info1, "tbl_COURT.COURT_NAME", True))
        Me.TOWlblCourtNameData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCourtNameData.Name = "TOWlblCourtNameData"
        Me.TOWlblCourtNameData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCourtNameData.TabIndex = 14
        '
        'TOWlblTruckNumberData
        '
        Me.TOWlblTruckNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Truck_Info1, "tbl_TRUCK.TRUCK_NUMBER", True))
        Me.TOWlblTruckNumberData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblTruckNumberData.Name = "TOWlblTruckNumberData"
        Me.TOWlblTruckNumberData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblTruckNumberData.TabIndex = 12
        '
        'TOWlblTruckNumber
        '
        Me.TOWlblTruckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.TRUCK_NUMBER", True))
        Me.TOWlblTruckNumber.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblTruckNumber.Name = "TOWlblTruckNumber"
        Me.TOWlblTruckNumber.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblTruckNumber.TabIndex = 11
        '
        'TOWlblDriverNameData
        '
        Me.TOWlblDriverNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Employee_Info1, "tbl_EMPLOYEE.EMPLOYEE_CODE", True))
        Me.TOWlblDriverNameData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDriverNameData.Name = "TOWlblDriverNameData"
        Me.TOWlblDriverNameData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDriverNameData.TabIndex = 10
        '
        'TOWlblDriverName
        '
        Me.TOWlblDriverName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.EMPLOYEE_CODE", True))
        Me.TOWlblDriverName.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDriverName.Name = "TOWlblDriverName"
        Me.TOWlblDriverName.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDriverName.TabIndex = 9
        '
        'TOWlblDailyRateData
        '
        Me.TOWlblDailyRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Agency_Info1, "tbl_AGENCY.AGENCY_DAILY_RATE", True))
        Me.TOWlblDailyRateData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDailyRateData.Name = "TOWlblDailyRateData"
        Me.TOWlblDailyRateData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDailyRateData.TabIndex = 8
        '
        'TOWlblHourlyRateData
        '
        Me.TOWlblHourlyRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Agency_Info1, "tbl_AGENCY.AGENCY_HOURLY_RATE", True))
        Me.TOWlblHourlyRateData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblHourlyRateData.Name = "TOWlblHourlyRateData"
        Me.TOWlblHourlyRateData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblHourlyRateData.TabIndex = 7
        '
        'TOWlblAgencyNameData
        '
        Me.TOWlblAgencyNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Agency_Info1, "tbl_AGENCY.AGENCY_NAME", True))
        Me.TOWlblAgencyNameData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblAgencyNameData.Name = "TOWlblAgencyNameData"
        Me.TOWlblAgencyNameData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblAgencyNameData.TabIndex = 6
        '
        'TOWpnlPickupDrop
        '
        Me.TOWpnlPickupDrop.Controls.Add(Me.TOWpnlDrop)
        Me.TOWpnlPickupDrop.Controls.Add(Me.TOWpnlPickup)
        Me.TOWpnlPickupDrop.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWpnlPickupDrop.Location = New System.Drawing.Point(0, 0)
        Me.TOWpnlPickupDrop.Name = "TOWpnlPickupDrop"
        Me.TOWpnlPickupDrop.Size = New System.Drawing.Size(736, 152)
        Me.TOWpnlPickupDrop.TabIndex = 0
        '
        'TOWpnlDrop
        '
        Me.TOWpnlDrop.Controls.Add(Me.TOWgbxDrop)
        Me.TOWpnlDrop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWpnlDrop.Location = New System.Drawing.Point(366, 0)
        Me.TOWpnlDrop.Name = "TOWpnlDrop"
        Me.TOWpnlDrop.Size = New System.Drawing.Size(370, 152)
        Me.TOWpnlDrop.TabIndex = 2
        '
        'TOWgbxDrop
        '
        Me.TOWgbxDrop.Controls.Add(Me.TOWcboPAMDrop)
        Me.TOWgbxDrop.Controls.Add(Me.TOWcboCAMDrop)
        Me.TOWgbxDrop.Controls.Add(Me.TOWchkPAMDrop)
        Me.TOWgbxDrop.Controls.Add(Me.TOWtxtDropZip)
        Me.TOWgbxDrop.Controls.Add(Me.TOWtxtDropState)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblDropZip)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblDropState)
        Me.TOWgbxDrop.Controls.Add(Me.TOWtxtDropCity)
        Me.TOWgbxDrop.Controls.Add(Me.TOWtxtDropAddress)
        Me.TOWgbxDrop.Controls.Add(Me.TOWtxtDropLocation)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblDropCity)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblDropAddress)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblDropLocation)
        Me.TOWgbxDrop.Controls.Add(Me.TOWchkCAMDrop)
        Me.TOWgbxDrop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWgbxDrop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxDrop.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxDrop.Location = New System.Drawing.Point(0, 0)
        Me.TOWgbxDrop.Name = "TOWgbxDrop"
        Me.TOWgbxDrop.Size = New System.Drawing.Size(370, 152)
        Me.TOWgbxDrop.TabIndex = 1
        Me.TOWgbxDrop.TabStop = False
        Me.TOWgbxDrop.Text = "Drop Information"
        '
        'TOWcboPAMDrop
        '
        Me.TOWcboPAMDrop.Enabled = False
        Me.TOWcboPAMDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboPAMDrop.Location = New System.Drawing.Point(216, 48)
        Me.TOWcboPAMDrop.Name = "TOWcboPAMDrop"
        Me.TOWcboPAMDrop.Size = New System.Drawing.Size(144, 24)
        Me.TOWcboPAMDrop.TabIndex = 18
        '
        'TOWcboCAMDrop
        '
        Me.TOWcboCAMDrop.Enabled = False
        Me.TOWcboCAMDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboCAMDrop.Location = New System.Drawing.Point(216, 24)
        Me.TOWcboCAMDrop.Name = "TOWcboCAMDrop"
        Me.TOWcboCAMDrop.Size = New System.Drawing.Size(144, 24)
        Me.TOWcboCAMDrop.TabIndex = 16
        '
        'TOWchkPAMDrop
        '
        Me.TOWchkPAMDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkPAMDrop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkPAMDrop.Location = New System.Drawing.Point(16, 48)
        Me.TOWchkPAMDrop.Name = "TOWchkPAMDrop"
        Me.TOWchkPAMDrop.Size = New System.Drawing.Size(202, 24)
        Me.TOWchkPAMDrop.TabIndex = 17
        Me.TOWchkPAMDrop.Text = "Property Account Location"
        '
        'TOWtxtDropZip
        '
        Me.TOWtxtDropZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.DROP_ZIP", True))
        Me.TOWtxtDropZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropZip.Location = New System.Drawing.Point(288, 120)
        Me.TOWtxtDropZip.Name = "TOWtxtDropZip"
        Me.TOWtxtDropZip.Size = New System.Drawing.Size(72, 22)
        Me.TOWtxtDropZip.TabIndex = 23
        Me.TOWtxtDropZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtDropState
        '
        Me.TOWtxtDropState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.DROP_STATE", True))
        Me.TOWtxtDropState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropState.Location = New System.Drawing.Point(216, 120)
        Me.TOWtxtDropState.Name = "TOWtxtDropState"
        Me.TOWtxtDropState.Size = New System.Drawing.Size(32, 22)
        Me.TOWtxtDropState.TabIndex = 22
        Me.TOWtxtDropState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblDropZip
        '
        Me.TOWlblDropZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDropZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDropZip.Location = New System.Drawing.Point(250, 120)
        Me.TOWlblDropZip.Name = "TOWlblDropZip"
        Me.TOWlblDropZip.Size = New System.Drawing.Size(38, 23)
        Me.TOWlblDropZip.TabIndex = 20
        Me.TOWlblDropZip.Text = "Zip"
        Me.TOWlblDropZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWlblDropState
        '
        Me.TOWlblDropState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDropState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDropState.Location = New System.Drawing.Point(174, 120)
        Me.TOWlblDropState.Name = "TOWlblDropState"
        Me.TOWlblDropState.Size = New System.Drawing.Size(42, 23)
        Me.TOWlblDropState.TabIndex = 19
        Me.TOWlblDropState.Text = "State"
        Me.TOWlblDropState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWtxtDropCity
        '
        Me.TOWtxtDropCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.DROP_CITY", True))
        Me.TOWtxtDropCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropCity.Location = New System.Drawing.Point(40, 120)
        Me.TOWtxtDropCity.Name = "TOWtxtDropCity"
        Me.TOWtxtDropCity.Size = New System.Drawing.Size(128, 22)
        Me.TOWtxtDropCity.TabIndex = 21
        Me.TOWtxtDropCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtDropAddress
        '
        Me.TOWtxtDropAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.DROP_ADDRESS", True))
        Me.TOWtxtDropAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropAddress.Location = New System.Drawing.Point(112, 96)
        Me.TOWtxtDropAddress.Name = "TOWtxtDropAddress"
        Me.TOWtxtDropAddress.Size = New System.Drawing.Size(248, 22)
        Me.TOWtxtDropAddress.TabIndex = 20
        Me.TOWtxtDropAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtDropLocation
        '
        Me.TOWtxtDropLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.DROP_LOCATION", True))
        Me.TOWtxtDropLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropLocation.Location = New System.Drawing.Point(72, 72)
        Me.TOWtxtDropLocation.Name = "TOWtxtDropLocation"
        Me.TOWtxtDropLocation.Size = New System.Drawing.Size(288, 22)
        Me.TOWtxtDropLocation.TabIndex = 19
        Me.TOWtxtDropLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblDropCity
        '
        Me.TOWlblDropCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDropCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDropCity.Location = New System.Drawing.Point(8, 120)
        Me.TOWlblDropCity.Name = "TOWlblDropCity"
        Me.TOWlblDropCity.Size = New System.Drawing.Size(32, 23)
        Me.TOWlblDropCity.TabIndex = 2
        Me.TOWlblDropCity.Text = "City"
        Me.TOWlblDropCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblDropAddress
        '
        Me.TOWlblDropAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDropAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDropAddress.Location = New System.Drawing.Point(8, 96)
        Me.TOWlblDropAddress.Name = "TOWlblDropAddress"
        Me.TOWlblDropAddress.Size = New System.Drawing.Size(104, 23)
        Me.TOWlblDropAddress.TabIndex = 1
        Me.TOWlblDropAddress.Text = "Street Address"
        Me.TOWlblDropAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblDropLocation
        '
        Me.TOWlblDropLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDropLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDropLocation.Location = New System.Drawing.Point(8, 72)
        Me.TOWlblDropLocation.Name = "TOWlblDropLocation"
        Me.TOWlblDropLocation.Size = New System.Drawing.Size(64, 23)
        Me.TOWlblDropLocation.TabIndex = 0
        Me.TOWlblDropLocation.Text = "Location"
        Me.TOWlblDropLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWchkCAMDrop
        '
        Me.TOWchkCAMDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkCAMDrop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkCAMDrop.Location = New System.Drawing.Point(16, 24)
        Me.TOWchkCAMDrop.Name = "TOWchkCAMDrop"
        Me.TOWchkCAMDrop.Size = New System.Drawing.Size(202, 24)
        Me.TOWchkCAMDrop.TabIndex = 15
        Me.TOWchkCAMDrop.Text = "Customer Account Location"
        '
        'TOWpnlPickup
        '
        Me.TOWpnlPickup.Controls.Add(Me.TOWgbxPickup)
        Me.TOWpnlPickup.Dock = System.Windows.Forms.DockStyle.Left
        Me.TOWpnlPickup.Location = New System.Drawing.Point(0, 0)
        Me.TOWpnlPickup.Name = "TOWpnlPickup"
        Me.TOWpnlPickup.Size = New System.Drawing.Size(366, 152)
        Me.TOWpnlPickup.TabIndex = 0
        '
        'TOWgbxPickup
        '
        Me.TOWgbxPickup.Controls.Add(Me.TOWcboPAMPickup)
        Me.TOWgbxPickup.Controls.Add(Me.TOWcboCAMPickup)
        Me.TOWgbxPickup.Controls.Add(Me.TOWchkPAMPickup)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupZip)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupState)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupState)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupCity)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupAddress)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupLocation)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupCity)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupAddress)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupLocation)
        Me.TOWgbxPickup.Controls.Add(Me.TOWchkCAMPickup)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupZip)
        Me.TOWgbxPickup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWgbxPickup.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxPickup.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxPickup.Location = New System.Drawing.Point(0, 0)
        Me.TOWgbxPickup.Name = "TOWgbxPickup"
        Me.TOWgbxPickup.Size = New System.Drawing.Size(366, 152)
        Me.TOWgbxPickup.TabIndex = 0
        Me.TOWgbxPickup.TabStop = False
        Me.TOWgbxPickup.Text = "Pickup Information"
        '
        'TOWcboPAMPickup
        '
        Me.TOWcboPAMPickup.Enabled = False
        Me.TOWcboPAMPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboPAMPickup.Location = New System.Drawing.Point(216, 48)
        Me.TOWcboPAMPickup.Name = "TOWcboPAMPickup"
        Me.TOWcboPAMPickup.Size = New System.Drawing.Size(144, 24)
        Me.TOWcboPAMPickup.TabIndex = 9
        '
        'TOWcboCAMPickup
        '
        Me.TOWcboCAMPickup.Enabled = False
        Me.TOWcboCAMPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboCAMPickup.Location = New System.Drawing.Point(216, 24)
        Me.TOWcboCAMPickup.Name = "TOWcboCAMPickup"
        Me.TOWcboCAMPickup.Size = New System.Drawing.Size(144, 24)
        Me.TOWcboCAMPickup.TabIndex = 7
        '
        'TOWchkPAMPickup
        '
        Me.TOWchkPAMPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkPAMPickup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkPAMPickup.Location = New System.Drawing.Point(16, 48)
        Me.TOWchkPAMPickup.Name = "TOWchkPAMPickup"
        Me.TOWchkPAMPickup.Size = New System.Drawing.Size(200, 24)
        Me.TOWchkPAMPickup.TabIndex = 8
        Me.TOWchkPAMPickup.Text = "Property Account Location"
        '
        'TOWtxtPickupZip
        '
        Me.TOWtxtPickupZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.PICKUP_ZIP", True))
        Me.TOWtxtPickupZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupZip.Location = New System.Drawing.Point(288, 120)
        Me.TOWtxtPickupZip.Name = "TOWtxtPickupZip"
        Me.TOWtxtPickupZip.Size = New System.Drawing.Size(72, 22)
        Me.TOWtxtPickupZip.TabIndex = 14
        Me.TOWtxtPickupZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtPickupState
        '
        Me.TOWtxtPickupState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.PICKUP_STATE", True))
        Me.TOWtxtPickupState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupState.Location = New System.Drawing.Point(216, 120)
        Me.TOWtxtPickupState.Name = "TOWtxtPickupState"
        Me.TOWtxtPickupState.Size = New System.Drawing.Size(32, 22)
        Me.TOWtxtPickupState.TabIndex = 13
        Me.TOWtxtPickupState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblPickupState
        '
        Me.TOWlblPickupState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPickupState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPickupState.Location = New System.Drawing.Point(174, 120)
        Me.TOWlblPickupState.Name = "TOWlblPickupState"
        Me.TOWlblPickupState.Size = New System.Drawing.Size(42, 23)
        Me.TOWlblPickupState.TabIndex = 12
        Me.TOWlblPickupState.Text = "State"
        Me.TOWlblPickupState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWtxtPickupCity
        '
        Me.TOWtxtPickupCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.PICKUP_CITY", True))
        Me.TOWtxtPickupCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupCity.Location = New System.Drawing.Point(40, 120)
        Me.TOWtxtPickupCity.Name = "TOWtxtPickupCity"
        Me.TOWtxtPickupCity.Size = New System.Drawing.Size(128, 22)
        Me.TOWtxtPickupCity.TabIndex = 12
        Me.TOWtxtPickupCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtPickupAddress
        '
        Me.TOWtxtPickupAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.PICKUP_ADDRESS", True))
        Me.TOWtxtPickupAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupAddress.Location = New System.Drawing.Point(112, 96)
        Me.TOWtxtPickupAddress.Name = "TOWtxtPickupAddress"
        Me.TOWtxtPickupAddress.Size = New System.Drawing.Size(248, 22)
        Me.TOWtxtPickupAddress.TabIndex = 11
        Me.TOWtxtPickupAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtPickupLocation
        '
        Me.TOWtxtPickupLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.PICKUP_LOCATION", True))
        Me.TOWtxtPickupLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupLocation.Location = New System.Drawing.Point(72, 72)
        Me.TOWtxtPickupLocation.Name = "TOWtxtPickupLocation"
        Me.TOWtxtPickupLocation.Size = New System.Drawing.Size(288, 22)
        Me.TOWtxtPickupLocation.TabIndex = 10
        Me.TOWtxtPickupLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblPickupCity
        '
        Me.TOWlblPickupCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPickupCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPickupCity.Location = New System.Drawing.Point(8, 120)
        Me.TOWlblPickupCity.Name = "TOWlblPickupCity"
        Me.TOWlblPickupCity.Size = New System.Drawing.Size(32, 23)
        Me.TOWlblPickupCity.TabIndex = 2
        Me.TOWlblPickupCity.Text = "City"
        Me.TOWlblPickupCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblPickupAddress
        '
        Me.TOWlblPickupAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPickupAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPickupAddress.Location = New System.Drawing.Point(8, 96)
        Me.TOWlblPickupAddress.Name = "TOWlblPickupAddress"
        Me.TOWlblPickupAddress.Size = New System.Drawing.Size(104, 23)
        Me.TOWlblPickupAddress.TabIndex = 1
        Me.TOWlblPickupAddress.Text = "Street Address"
        Me.TOWlblPickupAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWlblPickupLocation
        '
        Me.TOWlblPickupLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPickupLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPickupLocation.Location = New System.Drawing.Point(8, 72)
        Me.TOWlblPickupLocation.Name = "TOWlblPickupLocation"
        Me.TOWlblPickupLocation.Size = New System.Drawing.Size(64, 23)
        Me.TOWlblPickupLocation.TabIndex = 0
        Me.TOWlblPickupLocation.Text = "Location"
        Me.TOWlblPickupLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWchkCAMPickup
        '
        Me.TOWchkCAMPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkCAMPickup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkCAMPickup.Location = New System.Drawing.Point(16, 24)
        Me.TOWchkCAMPickup.Name = "TOWchkCAMPickup"
        Me.TOWchkCAMPickup.Size = New System.Drawing.Size(200, 24)
        Me.TOWchkCAMPickup.TabIndex = 6
        Me.TOWchkCAMPickup.Text = "Customer Account Location"
        '
        'TOWlblPickupZip
        '
        Me.TOWlblPickupZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPickupZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPickupZip.Location = New System.Drawing.Point(248, 120)
        Me.TOWlblPickupZip.Name = "TOWlblPickupZip"
        Me.TOWlblPickupZip.Size = New System.Drawing.Size(42, 23)
        Me.TOWlblPickupZip.TabIndex = 13
        Me.TOWlblPickupZip.Text = "Zip"
        Me.TOWlblPickupZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TPVehicleInfo
        '
        Me.TPVehicleInfo.Controls.Add(Me.OWNgbxRO)
        Me.TPVehicleInfo.Controls.Add(Me.VEHpnlVehicleInfo)
        Me.TPVehicleInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPVehicleInfo.Name = "TPVehicleInfo"
        Me.TPVehicleInfo.Size = New System.Drawing.Size(736, 438)
        Me.TPVehicleInfo.TabIndex = 1
        Me.TPVehicleInfo.Text = "Vehicle Information"
        Me.TPVehicleInfo.Visible = False
        '
        'OWNgbxRO
        '
        Me.OWNgbxRO.Controls.Add(Me.OWNlblROPhone)
        Me.OWNgbxRO.Controls.Add(Me.OWNlblROZip)
        Me.OWNgbxRO.Controls.Add(Me.OWNlblROState)
        Me.OWNgbxRO.Controls.Add(Me.OWNlblROCity)
        Me.OWNgbxRO.Controls.Add(Me.OWNlblROAddress)
        Me.OWNgbxRO.Controls.Add(Me.OWNlblROName)
        Me.OWNgbxRO.Controls.Add(Me.OWNtxtROPhone)
        Me.OWNgbxRO.Controls.Add(Me.OWNtxtROZip)
        Me.OWNgbxRO.Controls.Add(Me.OWNtxtROState)
        Me.OWNgbxRO.Controls.Add(Me.OWNtxtROCity)
        Me.OWNgbxRO.Controls.Add(Me.OWNtxtROAddress)
        Me.OWNgbxRO.Controls.Add(Me.OWNtxtROName)
        Me.OWNgbxRO.Dock = System.Windows.Forms.DockStyle.Top
        Me.OWNgbxRO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.OWNgbxRO.ForeColor = System.Drawing.Color.Navy
        Me.OWNgbxRO.Location = New System.Drawing.Point(0, 208)
        Me.OWNgbxRO.Name = "OWNgbxRO"
        Me.OWNgbxRO.Size = New System.Drawing.Size(736, 72)
        Me.OWNgbxRO.TabIndex = 2
        Me.OWNgbxRO.TabStop = False
        Me.OWNgbxRO.Text = "Vehicle Owner Information"
        '
        'OWNlblROPhone
        '
        Me.OWNlblROPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblROPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblROPhone.Location = New System.Drawing.Point(568, 40)
        Me.OWNlblROPhone.Name = "OWNlblROPhone"
        Me.OWNlblROPhone.Size = New System.Drawing.Size(48, 23)
        Me.OWNlblROPhone.TabIndex = 11
        Me.OWNlblROPhone.Text = "Phone"
        Me.OWNlblROPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblROZip
        '
        Me.OWNlblROZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblROZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblROZip.Location = New System.Drawing.Point(448, 40)
        Me.OWNlblROZip.Name = "OWNlblROZip"
        Me.OWNlblROZip.Size = New System.Drawing.Size(32, 23)
        Me.OWNlblROZip.TabIndex = 10
        Me.OWNlblROZip.Text = "Zip"
        Me.OWNlblROZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OWNlblROState
        '
        Me.OWNlblROState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblROState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblROState.Location = New System.Drawing.Point(376, 40)
        Me.OWNlblROState.Name = "OWNlblROState"
        Me.OWNlblROState.Size = New System.Drawing.Size(40, 23)
        Me.OWNlblROState.TabIndex = 9
        Me.OWNlblROState.Text = "State"
        Me.OWNlblROState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblROCity
        '
        Me.OWNlblROCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblROCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblROCity.Location = New System.Drawing.Point(376, 16)
        Me.OWNlblROCity.Name = "OWNlblROCity"
        Me.OWNlblROCity.Size = New System.Drawing.Size(32, 23)
        Me.OWNlblROCity.TabIndex = 8
        Me.OWNlblROCity.Text = "City"
        Me.OWNlblROCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblROAddress
        '
        Me.OWNlblROAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblROAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblROAddress.Location = New System.Drawing.Point(8, 40)
        Me.OWNlblROAddress.Name = "OWNlblROAddress"
        Me.OWNlblROAddress.Size = New System.Drawing.Size(56, 23)
        Me.OWNlblROAddress.TabIndex = 7
        Me.OWNlblROAddress.Text = "Address"
        Me.OWNlblROAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblROName
        '
        Me.OWNlblROName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblROName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblROName.Location = New System.Drawing.Point(8, 16)
        Me.OWNlblROName.Name = "OWNlblROName"
        Me.OWNlblROName.Size = New System.Drawing.Size(48, 23)
        Me.OWNlblROName.TabIndex = 6
        Me.OWNlblROName.Text = "Name"
        Me.OWNlblROName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNtxtROPhone
        '
        Me.OWNtxtROPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.OWNER_PHONE", True))
        Me.OWNtxtROPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtROPhone.Location = New System.Drawing.Point(616, 40)
        Me.OWNtxtROPhone.Name = "OWNtxtROPhone"
        Me.OWNtxtROPhone.Size = New System.Drawing.Size(104, 22)
        Me.OWNtxtROPhone.TabIndex = 8
        Me.OWNtxtROPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtROZip
        '
        Me.OWNtxtROZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.OWNER_ZIP", True))
        Me.OWNtxtROZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtROZip.Location = New System.Drawing.Point(480, 40)
        Me.OWNtxtROZip.Name = "OWNtxtROZip"
        Me.OWNtxtROZip.Size = New System.Drawing.Size(80, 22)
        Me.OWNtxtROZip.TabIndex = 7
        Me.OWNtxtROZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtROState
        '
        Me.OWNtxtROState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.OWNER_STATE", True))
        Me.OWNtxtROState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtROState.Location = New System.Drawing.Point(416, 40)
        Me.OWNtxtROState.Name = "OWNtxtROState"
        Me.OWNtxtROState.Size = New System.Drawing.Size(32, 22)
        Me.OWNtxtROState.TabIndex = 6
        Me.OWNtxtROState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtROCity
        '
        Me.OWNtxtROCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.OWNER_CITY", True))
        Me.OWNtxtROCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtROCity.Location = New System.Drawing.Point(416, 16)
        Me.OWNtxtROCity.Name = "OWNtxtROCity"
        Me.OWNtxtROCity.Size = New System.Drawing.Size(304, 22)
        Me.OWNtxtROCity.TabIndex = 5
        Me.OWNtxtROCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtROAddress
        '
        Me.OWNtxtROAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.OWNER_ADDRESS", True))
        Me.OWNtxtROAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtROAddress.Location = New System.Drawing.Point(64, 40)
        Me.OWNtxtROAddress.Name = "OWNtxtROAddress"
        Me.OWNtxtROAddress.Size = New System.Drawing.Size(288, 22)
        Me.OWNtxtROAddress.TabIndex = 4
        Me.OWNtxtROAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtROName
        '
        Me.OWNtxtROName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.OWNER_NAME", True))
        Me.OWNtxtROName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtROName.Location = New System.Drawing.Point(64, 16)
        Me.OWNtxtROName.Name = "OWNtxtROName"
        Me.OWNtxtROName.Size = New System.Drawing.Size(288, 22)
        Me.OWNtxtROName.TabIndex = 3
        Me.OWNtxtROName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHpnlVehicleInfo
        '
        Me.VEHpnlVehicleInfo.Controls.Add(Me.VEHpnlVehicleDetails)
        Me.VEHpnlVehicleInfo.Controls.Add(Me.VEHpnlVINLicense)
        Me.VEHpnlVehicleInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.VEHpnlVehicleInfo.Location = New System.Drawing.Point(0, 0)
        Me.VEHpnlVehicleInfo.Name = "VEHpnlVehicleInfo"
        Me.VEHpnlVehicleInfo.Size = New System.Drawing.Size(736, 208)
        Me.VEHpnlVehicleInfo.TabIndex = 0
        '
        'VEHpnlVehicleDetails
        '
        Me.VEHpnlVehicleDetails.Controls.Add(Me.VEHgbxVehicleData)
        Me.VEHpnlVehicleDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VEHpnlVehicleDetails.Location = New System.Drawing.Point(0, 136)
        Me.VEHpnlVehicleDetails.Name = "VEHpnlVehicleDetails"
        Me.VEHpnlVehicleDetails.Size = New System.Drawing.Size(736, 72)
        Me.VEHpnlVehicleDetails.TabIndex = 2
        '
        'VEHgbxVehicleData
        '
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblColor)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblBody)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblYear)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblModel)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblMake)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHlblVIN)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtColor)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtBody)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtYear)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtModel)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtMake)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHtxtVIN)
        Me.VEHgbxVehicleData.Controls.Add(Me.VEHpnlVINDecoder2)
        Me.VEHgbxVehicleData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VEHgbxVehicleData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.VEHgbxVehicleData.ForeColor = System.Drawing.Color.Navy
        Me.VEHgbxVehicleData.Location = New System.Drawing.Point(0, 0)
        Me.VEHgbxVehicleData.Name = "VEHgbxVehicleData"
        Me.VEHgbxVehicleData.Size = New System.Drawing.Size(736, 72)
        Me.VEHgbxVehicleData.TabIndex = 1
        Me.VEHgbxVehicleData.TabStop = False
        Me.VEHgbxVehicleData.Text = "Vehicle Data"
        '
        'VEHlblColor
        '
        Me.VEHlblColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblColor.Location = New System.Drawing.Point(600, 40)
        Me.VEHlblColor.Name = "VEHlblColor"
        Me.VEHlblColor.Size = New System.Drawing.Size(40, 23)
        Me.VEHlblColor.TabIndex = 11
        Me.VEHlblColor.Text = "Color"
        Me.VEHlblColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VEHlblBody
        '
        Me.VEHlblBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblBody.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblBody.Location = New System.Drawing.Point(472, 40)
        Me.VEHlblBody.Name = "VEHlblBody"
        Me.VEHlblBody.Size = New System.Drawing.Size(40, 23)
        Me.VEHlblBody.TabIndex = 10
        Me.VEHlblBody.Text = "Body"
        Me.VEHlblBody.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VEHlblYear
        '
        Me.VEHlblYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblYear.Location = New System.Drawing.Point(368, 40)
        Me.VEHlblYear.Name = "VEHlblYear"
        Me.VEHlblYear.Size = New System.Drawing.Size(40, 23)
        Me.VEHlblYear.TabIndex = 9
        Me.VEHlblYear.Text = "Year"
        Me.VEHlblYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VEHlblModel
        '
        Me.VEHlblModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblModel.Location = New System.Drawing.Point(512, 16)
        Me.VEHlblModel.Name = "VEHlblModel"
        Me.VEHlblModel.Size = New System.Drawing.Size(48, 23)
        Me.VEHlblModel.TabIndex = 8
        Me.VEHlblModel.Text = "Model"
        Me.VEHlblModel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VEHlblMake
        '
        Me.VEHlblMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblMake.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblMake.Location = New System.Drawing.Point(366, 16)
        Me.VEHlblMake.Name = "VEHlblMake"
        Me.VEHlblMake.Size = New System.Drawing.Size(42, 23)
        Me.VEHlblMake.TabIndex = 7
        Me.VEHlblMake.Text = "Make"
        Me.VEHlblMake.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VEHlblVIN
        '
        Me.VEHlblVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVIN.Location = New System.Drawing.Point(8, 40)
        Me.VEHlblVIN.Name = "VEHlblVIN"
        Me.VEHlblVIN.Size = New System.Drawing.Size(32, 23)
        Me.VEHlblVIN.TabIndex = 6
        Me.VEHlblVIN.Text = "VIN"
        Me.VEHlblVIN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VEHtxtColor
        '
        Me.VEHtxtColor.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS.VEHICLE_COLOR", True))
        Me.VEHtxtColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtColor.Location = New System.Drawing.Point(640, 40)
        Me.VEHtxtColor.Name = "VEHtxtColor"
        Me.VEHtxtColor.Size = New System.Drawing.Size(80, 22)
        Me.VEHtxtColor.TabIndex = 19
        Me.VEHtxtColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center

    End Sub

End Class
