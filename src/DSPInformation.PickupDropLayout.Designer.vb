Partial Class DSPInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DSPInformation))
        Me.TOWlblOdometerEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TOWtxtOdometerEnd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.ODOMETER_END", True))
        Me.TOWtxtOdometerEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtOdometerEnd.Location = New System.Drawing.Point(248, 20)
        Me.TOWtxtOdometerEnd.Name = "TOWtxtOdometerEnd"
        Me.TOWtxtOdometerEnd.Size = New System.Drawing.Size(104, 22)
        Me.TOWtxtOdometerEnd.TabIndex = 48
        Me.TOWtxtOdometerEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_DISPATCH1
        '
        Me.DS_tbl_DISPATCH1.DataSetName = "DS_tbl_DISPATCH"
        Me.DS_tbl_DISPATCH1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_DISPATCH1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWtxtOdometerStart
        '
        Me.TOWtxtOdometerStart.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.ODOMETER_START", True))
        Me.TOWtxtOdometerStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtOdometerStart.Location = New System.Drawing.Point(80, 20)
        Me.TOWtxtOdometerStart.Name = "TOWtxtOdometerStart"
        Me.TOWtxtOdometerStart.Size = New System.Drawing.Size(104, 22)
        Me.TOWtxtOdometerStart.TabIndex = 47
        Me.TOWtxtOdometerStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblOdometerStart
        '
        Me.TOWlblOdometerStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblOdometerStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblOdometerStart.Location = New System.Drawing.Point(8, 20)
        Me.TOWlblOdometerStart.Name = "TOWlblOdometerStart"
        Me.TOWlblOdometerStart.Size = New System.Drawing.Size(72, 23)
        Me.TOWlblOdometerStart.TabIndex = 24
        Me.TOWlblOdometerStart.Text = "at Pickup"
        Me.TOWlblOdometerStart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWgbxReceiptComments
        '
        Me.TOWgbxReceiptComments.Controls.Add(Me.TOWtxtReceiptComments)
        Me.TOWgbxReceiptComments.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWgbxReceiptComments.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxReceiptComments.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxReceiptComments.Location = New System.Drawing.Point(0, 84)
        Me.TOWgbxReceiptComments.Name = "TOWgbxReceiptComments"
        Me.TOWgbxReceiptComments.Size = New System.Drawing.Size(360, 60)
        Me.TOWgbxReceiptComments.TabIndex = 5
        Me.TOWgbxReceiptComments.TabStop = False
        Me.TOWgbxReceiptComments.Text = "Receipt Comments"
        '
        'TOWtxtReceiptComments
        '
        Me.TOWtxtReceiptComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_RECEIPT_COMMENT", True))
        Me.TOWtxtReceiptComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWtxtReceiptComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtReceiptComments.Location = New System.Drawing.Point(3, 18)
        Me.TOWtxtReceiptComments.Multiline = True
        Me.TOWtxtReceiptComments.Name = "TOWtxtReceiptComments"
        Me.TOWtxtReceiptComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TOWtxtReceiptComments.Size = New System.Drawing.Size(354, 39)
        Me.TOWtxtReceiptComments.TabIndex = 46
        '
        'TOWgbxComments
        '
        Me.TOWgbxComments.Controls.Add(Me.TOWtxtTowMethod)
        Me.TOWgbxComments.Controls.Add(Me.TOWlblTowMethod)
        Me.TOWgbxComments.Controls.Add(Me.TOWtxtComments)
        Me.TOWgbxComments.Controls.Add(Me.WebBrowser)
        Me.TOWgbxComments.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWgbxComments.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxComments.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxComments.Location = New System.Drawing.Point(0, 0)
        Me.TOWgbxComments.Name = "TOWgbxComments"
        Me.TOWgbxComments.Size = New System.Drawing.Size(360, 84)
        Me.TOWgbxComments.TabIndex = 4
        Me.TOWgbxComments.TabStop = False
        Me.TOWgbxComments.Text = "Dispatch Comments"
        '
        'TOWtxtTowMethod
        '
        Me.TOWtxtTowMethod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_TOW_METHOD", True))
        Me.TOWtxtTowMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWtxtTowMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtTowMethod.Location = New System.Drawing.Point(248, 38)
        Me.TOWtxtTowMethod.Multiline = True
        Me.TOWtxtTowMethod.Name = "TOWtxtTowMethod"
        Me.TOWtxtTowMethod.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TOWtxtTowMethod.Size = New System.Drawing.Size(109, 43)
        Me.TOWtxtTowMethod.TabIndex = 45
        '
        'TOWlblTowMethod
        '
        Me.TOWlblTowMethod.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWlblTowMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblTowMethod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblTowMethod.Location = New System.Drawing.Point(248, 18)
        Me.TOWlblTowMethod.Name = "TOWlblTowMethod"
        Me.TOWlblTowMethod.Size = New System.Drawing.Size(109, 20)
        Me.TOWlblTowMethod.TabIndex = 76
        Me.TOWlblTowMethod.Text = "Towing Method"
        Me.TOWlblTowMethod.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TOWtxtComments
        '
        Me.TOWtxtComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.COMMENTS", True))
        Me.TOWtxtComments.Dock = System.Windows.Forms.DockStyle.Left
        Me.TOWtxtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtComments.Location = New System.Drawing.Point(3, 18)
        Me.TOWtxtComments.Multiline = True
        Me.TOWtxtComments.Name = "TOWtxtComments"
        Me.TOWtxtComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TOWtxtComments.Size = New System.Drawing.Size(245, 63)
        Me.TOWtxtComments.TabIndex = 44
        '
        'WebBrowser
        '
        Me.WebBrowser.Location = New System.Drawing.Point(23, 38)
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser.TabIndex = 73
        Me.WebBrowser.TabStop = False
        '
        'TOWpnlInfo
        '
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblAgentNameData)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblTruckNumberData)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblTruckNumber)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblDailyRateData)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblHourlyRateData)
        Me.TOWpnlInfo.Controls.Add(Me.TOWlblAgencyNameData)
        Me.TOWpnlInfo.Controls.Add(Me.TOWgbxDateLoc)
        Me.TOWpnlInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWpnlInfo.Location = New System.Drawing.Point(0, 229)
        Me.TOWpnlInfo.Name = "TOWpnlInfo"
        Me.TOWpnlInfo.Size = New System.Drawing.Size(734, 80)
        Me.TOWpnlInfo.TabIndex = 3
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
        'TOWlblTruckNumberData
        '
        Me.TOWlblTruckNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_NUMBER", True))
        Me.TOWlblTruckNumberData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblTruckNumberData.Name = "TOWlblTruckNumberData"
        Me.TOWlblTruckNumberData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblTruckNumberData.TabIndex = 12
        '
        'DS_tbl_TRUCK1
        '
        Me.DS_tbl_TRUCK1.DataSetName = "DS_tbl_TRUCK"
        Me.DS_tbl_TRUCK1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRUCK1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblTruckNumber
        '
        Me.TOWlblTruckNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.TRUCK_NUMBER", True))
        Me.TOWlblTruckNumber.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblTruckNumber.Name = "TOWlblTruckNumber"
        Me.TOWlblTruckNumber.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblTruckNumber.TabIndex = 11
        '
        'TOWlblDailyRateData
        '
        Me.TOWlblDailyRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_AGENCY1, "tbl_AGENCY.AGENCY_DAILY_RATE", True))
        Me.TOWlblDailyRateData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDailyRateData.Name = "TOWlblDailyRateData"
        Me.TOWlblDailyRateData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDailyRateData.TabIndex = 8
        '
        'DS_tbl_AGENCY1
        '
        Me.DS_tbl_AGENCY1.DataSetName = "DS_tbl_AGENCY"
        Me.DS_tbl_AGENCY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_AGENCY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblHourlyRateData
        '
        Me.TOWlblHourlyRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_AGENCY1, "tbl_AGENCY.AGENCY_HOURLY_RATE", True))
        Me.TOWlblHourlyRateData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblHourlyRateData.Name = "TOWlblHourlyRateData"
        Me.TOWlblHourlyRateData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblHourlyRateData.TabIndex = 7
        '
        'TOWlblAgencyNameData
        '
        Me.TOWlblAgencyNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_AGENCY1, "tbl_AGENCY.AGENCY_NAME", True))
        Me.TOWlblAgencyNameData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblAgencyNameData.Name = "TOWlblAgencyNameData"
        Me.TOWlblAgencyNameData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblAgencyNameData.TabIndex = 6
        '
        'TOWgbxDateLoc
        '
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWchkDriver)
        Me.TOWgbxDateLoc.Controls.Add(Me.txtDistanceCharged)
        Me.TOWgbxDateLoc.Controls.Add(Me.txtDistanceTraveled)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWlblDriverName)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWlblDriverNameData)
        Me.TOWgbxDateLoc.Controls.Add(Me.lblDistanceCharged)
        Me.TOWgbxDateLoc.Controls.Add(Me.lblDistanceTraveled)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWbtnDistance)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWcboDriver)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWcboTruck)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWtxtTaxRate)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWlblTaxRateText)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWchkTestMsg)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWbtnDirections)
        Me.TOWgbxDateLoc.Controls.Add(Me.TOWchkTruck)
        Me.TOWgbxDateLoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWgbxDateLoc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxDateLoc.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxDateLoc.Location = New System.Drawing.Point(0, 0)
        Me.TOWgbxDateLoc.Name = "TOWgbxDateLoc"
        Me.TOWgbxDateLoc.Size = New System.Drawing.Size(734, 80)
        Me.TOWgbxDateLoc.TabIndex = 3
        Me.TOWgbxDateLoc.TabStop = False
        Me.TOWgbxDateLoc.Text = "Dispatch Information"
        '
        'TOWchkDriver
        '
        Me.TOWchkDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkDriver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkDriver.Location = New System.Drawing.Point(197, 48)
        Me.TOWchkDriver.Name = "TOWchkDriver"
        Me.TOWchkDriver.Size = New System.Drawing.Size(108, 24)
        Me.TOWchkDriver.TabIndex = 40
        Me.TOWchkDriver.Text = "Assign Driver"
        '
        'txtDistanceCharged
        '
        Me.txtDistanceCharged.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.EXTRA_MILES", True))
        Me.txtDistanceCharged.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistanceCharged.Location = New System.Drawing.Point(544, 24)
        Me.txtDistanceCharged.Name = "txtDistanceCharged"
        Me.txtDistanceCharged.Size = New System.Drawing.Size(40, 22)
        Me.txtDistanceCharged.TabIndex = 36
        Me.txtDistanceCharged.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDistanceTraveled
        '
        Me.txtDistanceTraveled.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.TOTAL_DISTANCE", True))
        Me.txtDistanceTraveled.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistanceTraveled.Location = New System.Drawing.Point(352, 24)
        Me.txtDistanceTraveled.Name = "txtDistanceTraveled"
        Me.txtDistanceTraveled.Size = New System.Drawing.Size(40, 22)
        Me.txtDistanceTraveled.TabIndex = 35
        Me.txtDistanceTraveled.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblDriverName
        '
        Me.TOWlblDriverName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.EMPLOYEE_CODE", True))
        Me.TOWlblDriverName.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDriverName.Name = "TOWlblDriverName"
        Me.TOWlblDriverName.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDriverName.TabIndex = 9
        '
        'TOWlblDriverNameData
        '
        Me.TOWlblDriverNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_CODE", True))
        Me.TOWlblDriverNameData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDriverNameData.Name = "TOWlblDriverNameData"
        Me.TOWlblDriverNameData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDriverNameData.TabIndex = 10
        '
        'DS_tbl_EMPLOYEE1
        '
        Me.DS_tbl_EMPLOYEE1.DataSetName = "DS_tbl_EMPLOYEE"
        Me.DS_tbl_EMPLOYEE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_EMPLOYEE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblDistanceCharged
        '
        Me.lblDistanceCharged.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistanceCharged.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDistanceCharged.Location = New System.Drawing.Point(392, 24)
        Me.lblDistanceCharged.Name = "lblDistanceCharged"
        Me.lblDistanceCharged.Size = New System.Drawing.Size(152, 23)
        Me.lblDistanceCharged.TabIndex = 72
        Me.lblDistanceCharged.Text = "Total Distance Charged"
        Me.lblDistanceCharged.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDistanceTraveled
        '
        Me.lblDistanceTraveled.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistanceTraveled.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDistanceTraveled.Location = New System.Drawing.Point(192, 24)
        Me.lblDistanceTraveled.Name = "lblDistanceTraveled"
        Me.lblDistanceTraveled.Size = New System.Drawing.Size(156, 23)
        Me.lblDistanceTraveled.TabIndex = 71
        Me.lblDistanceTraveled.Text = "Total Distance Traveled"
        Me.lblDistanceTraveled.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWbtnDistance
        '
        Me.TOWbtnDistance.Enabled = False
        Me.TOWbtnDistance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWbtnDistance.ForeColor = System.Drawing.Color.Navy
        Me.TOWbtnDistance.Image = CType(resources.GetObject("TOWbtnDistance.Image"), System.Drawing.Image)
        Me.TOWbtnDistance.Location = New System.Drawing.Point(8, 24)
        Me.TOWbtnDistance.Name = "TOWbtnDistance"
        Me.TOWbtnDistance.Size = New System.Drawing.Size(176, 24)
        Me.TOWbtnDistance.TabIndex = 34
        Me.TOWbtnDistance.Text = "Calculate Driving Distance"
        Me.TOWbtnDistance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TOWbtnDistance.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TOWbtnDistance.Visible = False
        '
        'TOWcboDriver
        '
        Me.TOWcboDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboDriver.Location = New System.Drawing.Point(308, 48)
        Me.TOWcboDriver.Name = "TOWcboDriver"
        Me.TOWcboDriver.Size = New System.Drawing.Size(84, 24)
        Me.TOWcboDriver.TabIndex = 41
        '
        'TOWcboTruck
        '
        Me.TOWcboTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboTruck.Location = New System.Drawing.Point(118, 48)
        Me.TOWcboTruck.Name = "TOWcboTruck"
        Me.TOWcboTruck.Size = New System.Drawing.Size(66, 24)
        Me.TOWcboTruck.TabIndex = 39
        '
        'TOWtxtTaxRate
        '
        Me.TOWtxtTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.TAX_RATE", True))
        Me.TOWtxtTaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtTaxRate.Location = New System.Drawing.Point(680, 24)
        Me.TOWtxtTaxRate.Name = "TOWtxtTaxRate"
        Me.TOWtxtTaxRate.Size = New System.Drawing.Size(48, 22)
        Me.TOWtxtTaxRate.TabIndex = 37
        Me.TOWtxtTaxRate.Text = "0"
        Me.TOWtxtTaxRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblTaxRateText
        '
        Me.TOWlblTaxRateText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblTaxRateText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblTaxRateText.Location = New System.Drawing.Point(592, 24)
        Me.TOWlblTaxRateText.Name = "TOWlblTaxRateText"
        Me.TOWlblTaxRateText.Size = New System.Drawing.Size(88, 24)
        Me.TOWlblTaxRateText.TabIndex = 58
        Me.TOWlblTaxRateText.Text = "Tax Rate (%)"
        Me.TOWlblTaxRateText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWchkTestMsg
        '
        Me.TOWchkTestMsg.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TOWchkTestMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkTestMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkTestMsg.Location = New System.Drawing.Point(395, 48)
        Me.TOWchkTestMsg.Name = "TOWchkTestMsg"
        Me.TOWchkTestMsg.Size = New System.Drawing.Size(179, 24)
        Me.TOWchkTestMsg.TabIndex = 42
        Me.TOWchkTestMsg.Text = "Send via Text Message"
        Me.TOWchkTestMsg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TOWchkTestMsg.Visible = False
        '
        'TOWbtnDirections
        '
        Me.TOWbtnDirections.Enabled = False
        Me.TOWbtnDirections.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWbtnDirections.ForeColor = System.Drawing.Color.Navy
        Me.TOWbtnDirections.Image = CType(resources.GetObject("TOWbtnDirections.Image"), System.Drawing.Image)
        Me.TOWbtnDirections.Location = New System.Drawing.Point(576, 48)
        Me.TOWbtnDirections.Name = "TOWbtnDirections"
        Me.TOWbtnDirections.Size = New System.Drawing.Size(152, 24)
        Me.TOWbtnDirections.TabIndex = 43
        Me.TOWbtnDirections.Text = "Get Driving Directions"
        Me.TOWbtnDirections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TOWbtnDirections.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TOWbtnDirections.Visible = False
        '
        'TOWchkTruck
        '
        Me.TOWchkTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkTruck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkTruck.Location = New System.Drawing.Point(8, 48)
        Me.TOWchkTruck.Name = "TOWchkTruck"
        Me.TOWchkTruck.Size = New System.Drawing.Size(108, 24)
        Me.TOWchkTruck.TabIndex = 38
        Me.TOWchkTruck.Text = "Assign Truck"
        '
        'TOWpnlPickupDrop
        '
        Me.TOWpnlPickupDrop.Controls.Add(Me.TOWpnlDrop)
        Me.TOWpnlPickupDrop.Controls.Add(Me.TOWpnlPickup)
        Me.TOWpnlPickupDrop.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWpnlPickupDrop.Location = New System.Drawing.Point(0, 72)
        Me.TOWpnlPickupDrop.Name = "TOWpnlPickupDrop"
        Me.TOWpnlPickupDrop.Size = New System.Drawing.Size(734, 157)
        Me.TOWpnlPickupDrop.TabIndex = 1
        '
        'TOWpnlDrop
        '
        Me.TOWpnlDrop.Controls.Add(Me.TOWgbxDrop)
        Me.TOWpnlDrop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWpnlDrop.Location = New System.Drawing.Point(366, 0)
        Me.TOWpnlDrop.Name = "TOWpnlDrop"
        Me.TOWpnlDrop.Size = New System.Drawing.Size(368, 157)
        Me.TOWpnlDrop.TabIndex = 2
        '
        'TOWgbxDrop
        '
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblPAMDropZip)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblPAMDropState)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblPAMDropCity)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblPAMDropAddress)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblPAMDropName)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblCAMDropZip)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblCAMDropState)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblCAMDropName)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblCAMDropAddress)
        Me.TOWgbxDrop.Controls.Add(Me.TOWlblCAMDropCity)
        Me.TOWgbxDrop.Controls.Add(Me.TOWchkCAMDrop)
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
        Me.TOWgbxDrop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWgbxDrop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxDrop.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxDrop.Location = New System.Drawing.Point(0, 0)
        Me.TOWgbxDrop.Name = "TOWgbxDrop"
        Me.TOWgbxDrop.Size = New System.Drawing.Size(368, 157)
        Me.TOWgbxDrop.TabIndex = 2
        Me.TOWgbxDrop.TabStop = False
        Me.TOWgbxDrop.Text = "Drop Information"
        '
        'TOWlblPAMDropZip
        '
        Me.TOWlblPAMDropZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_ZIP", True))
        Me.TOWlblPAMDropZip.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMDropZip.Name = "TOWlblPAMDropZip"
        Me.TOWlblPAMDropZip.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMDropZip.TabIndex = 42
        '
        'TOWlblPAMDropState
        '
        Me.TOWlblPAMDropState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_STATE", True))
        Me.TOWlblPAMDropState.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMDropState.Name = "TOWlblPAMDropState"
        Me.TOWlblPAMDropState.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMDropState.TabIndex = 41
        '
        'TOWlblPAMDropCity
        '
        Me.TOWlblPAMDropCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_CITY", True))
        Me.TOWlblPAMDropCity.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMDropCity.Name = "TOWlblPAMDropCity"
        Me.TOWlblPAMDropCity.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMDropCity.TabIndex = 40
        '
        'TOWlblPAMDropAddress
        '
        Me.TOWlblPAMDropAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_ADDRESS", True))
        Me.TOWlblPAMDropAddress.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMDropAddress.Name = "TOWlblPAMDropAddress"
        Me.TOWlblPAMDropAddress.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMDropAddress.TabIndex = 39
        '
        'TOWlblPAMDropName
        '
        Me.TOWlblPAMDropName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_NAME", True))
        Me.TOWlblPAMDropName.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMDropName.Name = "TOWlblPAMDropName"
        Me.TOWlblPAMDropName.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMDropName.TabIndex = 38
        '
        'TOWlblCAMDropZip
        '
        Me.TOWlblCAMDropZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_ZIP", True))
        Me.TOWlblCAMDropZip.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMDropZip.Name = "TOWlblCAMDropZip"
        Me.TOWlblCAMDropZip.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMDropZip.TabIndex = 37
        '
        'DS_tbl_BILLING2
        '
        Me.DS_tbl_BILLING2.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblCAMDropState
        '
        Me.TOWlblCAMDropState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_STATE", True))
        Me.TOWlblCAMDropState.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMDropState.Name = "TOWlblCAMDropState"
        Me.TOWlblCAMDropState.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMDropState.TabIndex = 36
        '
        'TOWlblCAMDropName
        '
        Me.TOWlblCAMDropName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_NAME", True))
        Me.TOWlblCAMDropName.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMDropName.Name = "TOWlblCAMDropName"
        Me.TOWlblCAMDropName.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMDropName.TabIndex = 27
        '
        'TOWlblCAMDropAddress
        '
        Me.TOWlblCAMDropAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_ADDRESS", True))
        Me.TOWlblCAMDropAddress.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMDropAddress.Name = "TOWlblCAMDropAddress"
        Me.TOWlblCAMDropAddress.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMDropAddress.TabIndex = 28
        '
        'TOWlblCAMDropCity
        '
        Me.TOWlblCAMDropCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_CITY", True))
        Me.TOWlblCAMDropCity.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMDropCity.Name = "TOWlblCAMDropCity"
        Me.TOWlblCAMDropCity.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMDropCity.TabIndex = 29
        '
        'TOWchkCAMDrop
        '
        Me.TOWchkCAMDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkCAMDrop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkCAMDrop.Location = New System.Drawing.Point(8, 24)
        Me.TOWchkCAMDrop.Name = "TOWchkCAMDrop"
        Me.TOWchkCAMDrop.Size = New System.Drawing.Size(232, 24)
        Me.TOWchkCAMDrop.TabIndex = 25
        Me.TOWchkCAMDrop.Text = "Use Customer Account Location"
        '
        'TOWcboPAMDrop
        '
        Me.TOWcboPAMDrop.Enabled = False
        Me.TOWcboPAMDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboPAMDrop.Location = New System.Drawing.Point(240, 48)
        Me.TOWcboPAMDrop.Name = "TOWcboPAMDrop"
        Me.TOWcboPAMDrop.Size = New System.Drawing.Size(120, 24)
        Me.TOWcboPAMDrop.TabIndex = 28
        '
        'TOWcboCAMDrop
        '
        Me.TOWcboCAMDrop.Enabled = False
        Me.TOWcboCAMDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboCAMDrop.Location = New System.Drawing.Point(240, 24)
        Me.TOWcboCAMDrop.Name = "TOWcboCAMDrop"
        Me.TOWcboCAMDrop.Size = New System.Drawing.Size(120, 24)
        Me.TOWcboCAMDrop.TabIndex = 26
        '
        'TOWchkPAMDrop
        '
        Me.TOWchkPAMDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkPAMDrop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkPAMDrop.Location = New System.Drawing.Point(8, 48)
        Me.TOWchkPAMDrop.Name = "TOWchkPAMDrop"
        Me.TOWchkPAMDrop.Size = New System.Drawing.Size(232, 24)
        Me.TOWchkPAMDrop.TabIndex = 27
        Me.TOWchkPAMDrop.Text = "Use Property Account Location"
        '
        'TOWtxtDropZip
        '
        Me.TOWtxtDropZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.DROP_ZIP", True))
        Me.TOWtxtDropZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropZip.Location = New System.Drawing.Point(288, 128)
        Me.TOWtxtDropZip.Name = "TOWtxtDropZip"
        Me.TOWtxtDropZip.Size = New System.Drawing.Size(72, 22)
        Me.TOWtxtDropZip.TabIndex = 33
        Me.TOWtxtDropZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtDropState
        '
        Me.TOWtxtDropState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.DROP_STATE", True))
        Me.TOWtxtDropState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropState.Location = New System.Drawing.Point(216, 128)
        Me.TOWtxtDropState.Name = "TOWtxtDropState"
        Me.TOWtxtDropState.Size = New System.Drawing.Size(32, 22)
        Me.TOWtxtDropState.TabIndex = 32
        Me.TOWtxtDropState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblDropZip
        '
        Me.TOWlblDropZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDropZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDropZip.Location = New System.Drawing.Point(256, 128)
        Me.TOWlblDropZip.Name = "TOWlblDropZip"
        Me.TOWlblDropZip.Size = New System.Drawing.Size(28, 23)
        Me.TOWlblDropZip.TabIndex = 20
        Me.TOWlblDropZip.Text = "Zip"
        Me.TOWlblDropZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWlblDropState
        '
        Me.TOWlblDropState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDropState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDropState.Location = New System.Drawing.Point(176, 128)
        Me.TOWlblDropState.Name = "TOWlblDropState"
        Me.TOWlblDropState.Size = New System.Drawing.Size(40, 23)
        Me.TOWlblDropState.TabIndex = 19
        Me.TOWlblDropState.Text = "State"
        Me.TOWlblDropState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWtxtDropCity
        '
        Me.TOWtxtDropCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.DROP_CITY", True))
        Me.TOWtxtDropCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropCity.Location = New System.Drawing.Point(40, 128)
        Me.TOWtxtDropCity.Name = "TOWtxtDropCity"
        Me.TOWtxtDropCity.Size = New System.Drawing.Size(128, 22)
        Me.TOWtxtDropCity.TabIndex = 31
        Me.TOWtxtDropCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtDropAddress
        '
        Me.TOWtxtDropAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.DROP_ADDRESS", True))
        Me.TOWtxtDropAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropAddress.Location = New System.Drawing.Point(112, 104)
        Me.TOWtxtDropAddress.Name = "TOWtxtDropAddress"
        Me.TOWtxtDropAddress.Size = New System.Drawing.Size(248, 22)
        Me.TOWtxtDropAddress.TabIndex = 30
        Me.TOWtxtDropAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtDropLocation
        '
        Me.TOWtxtDropLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.DROP_LOCATION", True))
        Me.TOWtxtDropLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtDropLocation.Location = New System.Drawing.Point(72, 80)
        Me.TOWtxtDropLocation.Name = "TOWtxtDropLocation"
        Me.TOWtxtDropLocation.Size = New System.Drawing.Size(288, 22)
        Me.TOWtxtDropLocation.TabIndex = 29
        Me.TOWtxtDropLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblDropCity
        '
        Me.TOWlblDropCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblDropCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDropCity.Location = New System.Drawing.Point(8, 128)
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
        Me.TOWlblDropAddress.Location = New System.Drawing.Point(8, 104)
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
        Me.TOWlblDropLocation.Location = New System.Drawing.Point(8, 80)
        Me.TOWlblDropLocation.Name = "TOWlblDropLocation"
        Me.TOWlblDropLocation.Size = New System.Drawing.Size(64, 23)
        Me.TOWlblDropLocation.TabIndex = 1
        Me.TOWlblDropLocation.Text = "Location"
        Me.TOWlblDropLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWpnlPickup
        '
        Me.TOWpnlPickup.Controls.Add(Me.TOWgbxPickup)
        Me.TOWpnlPickup.Dock = System.Windows.Forms.DockStyle.Left
        Me.TOWpnlPickup.Location = New System.Drawing.Point(0, 0)
        Me.TOWpnlPickup.Name = "TOWpnlPickup"
        Me.TOWpnlPickup.Size = New System.Drawing.Size(366, 157)
        Me.TOWpnlPickup.TabIndex = 1
        '
        'TOWgbxPickup
        '
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPAMPickupZip)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPAMPickupState)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPAMPickupCity)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPAMPickupAddress)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPAMPickupName)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblCAMPickupZip)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblCAMPickupState)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblCAMPickupName)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblCAMPickupAddress)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblCAMPickupCity)
        Me.TOWgbxPickup.Controls.Add(Me.TOWchkCAMPickup)
        Me.TOWgbxPickup.Controls.Add(Me.TOWcboPAMPickup)
        Me.TOWgbxPickup.Controls.Add(Me.TOWcboCAMPickup)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupZip)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupState)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupZip)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupState)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupCity)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupAddress)
        Me.TOWgbxPickup.Controls.Add(Me.TOWtxtPickupLocation)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupCity)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupAddress)
        Me.TOWgbxPickup.Controls.Add(Me.TOWlblPickupLocation)
        Me.TOWgbxPickup.Controls.Add(Me.TOWchkPAMPickup)
        Me.TOWgbxPickup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWgbxPickup.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxPickup.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxPickup.Location = New System.Drawing.Point(0, 0)
        Me.TOWgbxPickup.Name = "TOWgbxPickup"
        Me.TOWgbxPickup.Size = New System.Drawing.Size(366, 157)
        Me.TOWgbxPickup.TabIndex = 1
        Me.TOWgbxPickup.TabStop = False
        Me.TOWgbxPickup.Text = "Pickup Information"
        '
        'TOWlblPAMPickupZip
        '
        Me.TOWlblPAMPickupZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_ZIP", True))
        Me.TOWlblPAMPickupZip.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMPickupZip.Name = "TOWlblPAMPickupZip"
        Me.TOWlblPAMPickupZip.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMPickupZip.TabIndex = 47
        '
        'TOWlblPAMPickupState
        '
        Me.TOWlblPAMPickupState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_STATE", True))
        Me.TOWlblPAMPickupState.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMPickupState.Name = "TOWlblPAMPickupState"
        Me.TOWlblPAMPickupState.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMPickupState.TabIndex = 46
        '
        'TOWlblPAMPickupCity
        '
        Me.TOWlblPAMPickupCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_CITY", True))
        Me.TOWlblPAMPickupCity.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMPickupCity.Name = "TOWlblPAMPickupCity"
        Me.TOWlblPAMPickupCity.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMPickupCity.TabIndex = 45
        '
        'TOWlblPAMPickupAddress
        '
        Me.TOWlblPAMPickupAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_ADDRESS", True))
        Me.TOWlblPAMPickupAddress.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMPickupAddress.Name = "TOWlblPAMPickupAddress"
        Me.TOWlblPAMPickupAddress.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMPickupAddress.TabIndex = 44
        '
        'TOWlblPAMPickupName
        '
        Me.TOWlblPAMPickupName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_NAME", True))
        Me.TOWlblPAMPickupName.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblPAMPickupName.Name = "TOWlblPAMPickupName"
        Me.TOWlblPAMPickupName.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblPAMPickupName.TabIndex = 43
        '
        'TOWlblCAMPickupZip
        '
        Me.TOWlblCAMPickupZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_ZIP", True))
        Me.TOWlblCAMPickupZip.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMPickupZip.Name = "TOWlblCAMPickupZip"
        Me.TOWlblCAMPickupZip.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMPickupZip.TabIndex = 42
        '
        'TOWlblCAMPickupState
        '
        Me.TOWlblCAMPickupState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_STATE", True))
        Me.TOWlblCAMPickupState.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMPickupState.Name = "TOWlblCAMPickupState"
        Me.TOWlblCAMPickupState.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMPickupState.TabIndex = 41
        '
        'TOWlblCAMPickupName
        '
        Me.TOWlblCAMPickupName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_NAME", True))
        Me.TOWlblCAMPickupName.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMPickupName.Name = "TOWlblCAMPickupName"
        Me.TOWlblCAMPickupName.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMPickupName.TabIndex = 38
        '
        'TOWlblCAMPickupAddress
        '
        Me.TOWlblCAMPickupAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_ADDRESS", True))
        Me.TOWlblCAMPickupAddress.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMPickupAddress.Name = "TOWlblCAMPickupAddress"
        Me.TOWlblCAMPickupAddress.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMPickupAddress.TabIndex = 39
        '
        'TOWlblCAMPickupCity
        '
        Me.TOWlblCAMPickupCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_CITY", True))
        Me.TOWlblCAMPickupCity.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblCAMPickupCity.Name = "TOWlblCAMPickupCity"
        Me.TOWlblCAMPickupCity.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblCAMPickupCity.TabIndex = 40
        '
        'TOWchkCAMPickup
        '
        Me.TOWchkCAMPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkCAMPickup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkCAMPickup.Location = New System.Drawing.Point(8, 24)
        Me.TOWchkCAMPickup.Name = "TOWchkCAMPickup"
        Me.TOWchkCAMPickup.Size = New System.Drawing.Size(232, 24)
        Me.TOWchkCAMPickup.TabIndex = 16
        Me.TOWchkCAMPickup.Text = "Use Customer Account Location"
        '
        'TOWcboPAMPickup
        '
        Me.TOWcboPAMPickup.Enabled = False
        Me.TOWcboPAMPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboPAMPickup.Location = New System.Drawing.Point(240, 48)
        Me.TOWcboPAMPickup.Name = "TOWcboPAMPickup"
        Me.TOWcboPAMPickup.Size = New System.Drawing.Size(120, 24)
        Me.TOWcboPAMPickup.TabIndex = 19
        '
        'TOWcboCAMPickup
        '
        Me.TOWcboCAMPickup.Enabled = False
        Me.TOWcboCAMPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWcboCAMPickup.Location = New System.Drawing.Point(240, 24)
        Me.TOWcboCAMPickup.Name = "TOWcboCAMPickup"
        Me.TOWcboCAMPickup.Size = New System.Drawing.Size(120, 24)
        Me.TOWcboCAMPickup.TabIndex = 17
        '
        'TOWtxtPickupZip
        '
        Me.TOWtxtPickupZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.PICKUP_ZIP", True))
        Me.TOWtxtPickupZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupZip.Location = New System.Drawing.Point(288, 128)
        Me.TOWtxtPickupZip.Name = "TOWtxtPickupZip"
        Me.TOWtxtPickupZip.Size = New System.Drawing.Size(72, 22)
        Me.TOWtxtPickupZip.TabIndex = 24
        Me.TOWtxtPickupZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtPickupState
        '
        Me.TOWtxtPickupState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.PICKUP_STATE", True))
        Me.TOWtxtPickupState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupState.Location = New System.Drawing.Point(216, 128)
        Me.TOWtxtPickupState.Name = "TOWtxtPickupState"
        Me.TOWtxtPickupState.Size = New System.Drawing.Size(32, 22)
        Me.TOWtxtPickupState.TabIndex = 23
        Me.TOWtxtPickupState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblPickupZip
        '
        Me.TOWlblPickupZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPickupZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPickupZip.Location = New System.Drawing.Point(256, 128)
        Me.TOWlblPickupZip.Name = "TOWlblPickupZip"
        Me.TOWlblPickupZip.Size = New System.Drawing.Size(28, 23)
        Me.TOWlblPickupZip.TabIndex = 13
        Me.TOWlblPickupZip.Text = "Zip"
        Me.TOWlblPickupZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWlblPickupState
        '
        Me.TOWlblPickupState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPickupState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPickupState.Location = New System.Drawing.Point(176, 128)
        Me.TOWlblPickupState.Name = "TOWlblPickupState"
        Me.TOWlblPickupState.Size = New System.Drawing.Size(40, 23)
        Me.TOWlblPickupState.TabIndex = 12
        Me.TOWlblPickupState.Text = "State"
        Me.TOWlblPickupState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TOWtxtPickupCity
        '
        Me.TOWtxtPickupCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.PICKUP_CITY", True))
        Me.TOWtxtPickupCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupCity.Location = New System.Drawing.Point(40, 128)
        Me.TOWtxtPickupCity.Name = "TOWtxtPickupCity"
        Me.TOWtxtPickupCity.Size = New System.Drawing.Size(128, 22)
        Me.TOWtxtPickupCity.TabIndex = 22
        Me.TOWtxtPickupCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtPickupAddress
        '
        Me.TOWtxtPickupAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.PICKUP_ADDRESS", True))
        Me.TOWtxtPickupAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupAddress.Location = New System.Drawing.Point(112, 104)
        Me.TOWtxtPickupAddress.Name = "TOWtxtPickupAddress"
        Me.TOWtxtPickupAddress.Size = New System.Drawing.Size(248, 22)
        Me.TOWtxtPickupAddress.TabIndex = 21
        Me.TOWtxtPickupAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWtxtPickupLocation
        '
        Me.TOWtxtPickupLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.PICKUP_LOCATION", True))
        Me.TOWtxtPickupLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtPickupLocation.Location = New System.Drawing.Point(72, 80)
        Me.TOWtxtPickupLocation.Name = "TOWtxtPickupLocation"
        Me.TOWtxtPickupLocation.Size = New System.Drawing.Size(288, 22)
        Me.TOWtxtPickupLocation.TabIndex = 20
        Me.TOWtxtPickupLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblPickupCity
        '
        Me.TOWlblPickupCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWlblPickupCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPickupCity.Location = New System.Drawing.Point(8, 128)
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
        Me.TOWlblPickupAddress.Location = New System.Drawing.Point(8, 104)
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
        Me.TOWlblPickupLocation.Location = New System.Drawing.Point(8, 80)
        Me.TOWlblPickupLocation.Name = "TOWlblPickupLocation"
        Me.TOWlblPickupLocation.Size = New System.Drawing.Size(64, 23)
        Me.TOWlblPickupLocation.TabIndex = 1
        Me.TOWlblPickupLocation.Text = "Location"
        Me.TOWlblPickupLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWchkPAMPickup
        '
        Me.TOWchkPAMPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWchkPAMPickup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkPAMPickup.Location = New System.Drawing.Point(8, 48)
        Me.TOWchkPAMPickup.Name = "TOWchkPAMPickup"
        Me.TOWchkPAMPickup.Size = New System.Drawing.Size(232, 24)
        Me.TOWchkPAMPickup.TabIndex = 18
        Me.TOWchkPAMPickup.Text = "Use Property Account Location"
        '
        'TOWgbxVehicleContact
        '
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWtxtPlateState)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWlblTimeReqPickup)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWtxtPlate)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWtxtContactPhone)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWlblContactName)
        Me.TOWgbxVehicleContact.Controls.Add(Me.TOWlblContactPhone)
    End Sub

End Class
