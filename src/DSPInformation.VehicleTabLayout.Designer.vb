Partial Class DSPInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DSPInformation))
        Me.VEHtxtLicensePlateNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHlblDriverState
        '
        Me.VEHlblDriverState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblDriverState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblDriverState.Location = New System.Drawing.Point(312, 104)
        Me.VEHlblDriverState.Name = "VEHlblDriverState"
        Me.VEHlblDriverState.Size = New System.Drawing.Size(40, 22)
        Me.VEHlblDriverState.TabIndex = 3
        Me.VEHlblDriverState.Text = "State"
        Me.VEHlblDriverState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VEHlblDriverLicense
        '
        Me.VEHlblDriverLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblDriverLicense.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblDriverLicense.Location = New System.Drawing.Point(8, 104)
        Me.VEHlblDriverLicense.Name = "VEHlblDriverLicense"
        Me.VEHlblDriverLicense.Size = New System.Drawing.Size(96, 22)
        Me.VEHlblDriverLicense.TabIndex = 2
        Me.VEHlblDriverLicense.Text = "Driver Lic. #"
        Me.VEHlblDriverLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VEHtxtDriverState
        '
        Me.VEHtxtDriverState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_DRIVER_STATE", True))
        Me.VEHtxtDriverState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtDriverState.Location = New System.Drawing.Point(352, 104)
        Me.VEHtxtDriverState.Name = "VEHtxtDriverState"
        Me.VEHtxtDriverState.Size = New System.Drawing.Size(48, 22)
        Me.VEHtxtDriverState.TabIndex = 16
        Me.VEHtxtDriverState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtDriverNumber
        '
        Me.VEHtxtDriverNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_DRIVER_NUMBER", True))
        Me.VEHtxtDriverNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtDriverNumber.Location = New System.Drawing.Point(104, 104)
        Me.VEHtxtDriverNumber.Name = "VEHtxtDriverNumber"
        Me.VEHtxtDriverNumber.Size = New System.Drawing.Size(200, 22)
        Me.VEHtxtDriverNumber.TabIndex = 15
        Me.VEHtxtDriverNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BILpnlCallTime
        '
        Me.BILpnlCallTime.Controls.Add(Me.ADLgbxCallTimeInfo)
        Me.BILpnlCallTime.Dock = System.Windows.Forms.DockStyle.Left
        Me.BILpnlCallTime.Location = New System.Drawing.Point(0, 0)
        Me.BILpnlCallTime.Name = "BILpnlCallTime"
        Me.BILpnlCallTime.Size = New System.Drawing.Size(328, 328)
        Me.BILpnlCallTime.TabIndex = 0
        '
        'ADLgbxCallTimeInfo
        '
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.lblDepartureTime)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.dtpDepartureTime)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.CALlblDeparture)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.btnReactivate)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.lblTimeCurrentStatus)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.CALlblTimeStatus)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.cboCurrentStatus)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.lblTimeDropAct)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.lblTimePickupAct)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.lblTimeDispatched)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.lblTimeCallTaken)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.chkModifyTimes)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.CALlblTimeNote2)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.CALlblTimeNote)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.dtpActDropTime)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.dtpActPickUpTime)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.CALlblTimeDropTime)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.CALlblTimePickup)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.dtpEstPickupTime)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.dtpCallTime)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.CALlblTimeDispatched)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.CALlblTimeTaken)
        Me.ADLgbxCallTimeInfo.Controls.Add(Me.btnSaveTemplate)
        Me.ADLgbxCallTimeInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ADLgbxCallTimeInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADLgbxCallTimeInfo.ForeColor = System.Drawing.Color.Navy
        Me.ADLgbxCallTimeInfo.Location = New System.Drawing.Point(0, 0)
        Me.ADLgbxCallTimeInfo.Name = "ADLgbxCallTimeInfo"
        Me.ADLgbxCallTimeInfo.Size = New System.Drawing.Size(328, 328)
        Me.ADLgbxCallTimeInfo.TabIndex = 0
        Me.ADLgbxCallTimeInfo.TabStop = False
        Me.ADLgbxCallTimeInfo.Text = "Call Information"
        '
        'lblDepartureTime
        '
        Me.lblDepartureTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDepartureTime.Location = New System.Drawing.Point(184, 96)
        Me.lblDepartureTime.Name = "lblDepartureTime"
        Me.lblDepartureTime.Size = New System.Drawing.Size(136, 23)
        Me.lblDepartureTime.TabIndex = 37
        '
        'dtpDepartureTime
        '
        Me.dtpDepartureTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.dtpDepartureTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.DROP_TIME_ESTIMATED", True))
        Me.dtpDepartureTime.Enabled = False
        Me.dtpDepartureTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDepartureTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDepartureTime.Location = New System.Drawing.Point(184, 96)
        Me.dtpDepartureTime.Name = "dtpDepartureTime"
        Me.dtpDepartureTime.Size = New System.Drawing.Size(136, 21)
        Me.dtpDepartureTime.TabIndex = 13
        '
        'CALlblDeparture
        '
        Me.CALlblDeparture.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CALlblDeparture.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CALlblDeparture.Location = New System.Drawing.Point(16, 96)
        Me.CALlblDeparture.Name = "CALlblDeparture"
        Me.CALlblDeparture.Size = New System.Drawing.Size(168, 23)
        Me.CALlblDeparture.TabIndex = 35
        Me.CALlblDeparture.Text = "Scene Departure Time"
        '
        'btnReactivate
        '
        Me.btnReactivate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReactivate.Location = New System.Drawing.Point(104, 144)
        Me.btnReactivate.Name = "btnReactivate"
        Me.btnReactivate.Size = New System.Drawing.Size(75, 23)
        Me.btnReactivate.TabIndex = 8
        Me.btnReactivate.Text = "Reactivate"
        Me.btnReactivate.Visible = False
        '
        'lblTimeCurrentStatus
        '
        Me.lblTimeCurrentStatus.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.CURRENT_STATUS", True))
        Me.lblTimeCurrentStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeCurrentStatus.Location = New System.Drawing.Point(184, 144)
        Me.lblTimeCurrentStatus.Name = "lblTimeCurrentStatus"
        Me.lblTimeCurrentStatus.Size = New System.Drawing.Size(136, 23)
        Me.lblTimeCurrentStatus.TabIndex = 34
        '
        'CALlblTimeStatus
        '
        Me.CALlblTimeStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CALlblTimeStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CALlblTimeStatus.Location = New System.Drawing.Point(16, 144)
        Me.CALlblTimeStatus.Name = "CALlblTimeStatus"
        Me.CALlblTimeStatus.Size = New System.Drawing.Size(168, 23)
        Me.CALlblTimeStatus.TabIndex = 33
        Me.CALlblTimeStatus.Text = "Current Status"
        '
        'cboCurrentStatus
        '
        Me.cboCurrentStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCurrentStatus.Items.AddRange(New Object() {"UNASSIGNED", "NOT DISPATCHED", "DISPATCHED", "RESPONDING", "LOADING", "LOADED", "OFFLOADING", "COMPLETE", "CANCELLED"})
        Me.cboCurrentStatus.Location = New System.Drawing.Point(184, 144)
        Me.cboCurrentStatus.Name = "cboCurrentStatus"
        Me.cboCurrentStatus.Size = New System.Drawing.Size(136, 21)
        Me.cboCurrentStatus.TabIndex = 15
        Me.cboCurrentStatus.Text = "UNASSIGNED"
        '
        'lblTimeDropAct
        '
        Me.lblTimeDropAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeDropAct.Location = New System.Drawing.Point(184, 120)
        Me.lblTimeDropAct.Name = "lblTimeDropAct"
        Me.lblTimeDropAct.Size = New System.Drawing.Size(136, 23)
        Me.lblTimeDropAct.TabIndex = 31
        '
        'lblTimePickupAct
        '
        Me.lblTimePickupAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimePickupAct.Location = New System.Drawing.Point(184, 72)
        Me.lblTimePickupAct.Name = "lblTimePickupAct"
        Me.lblTimePickupAct.Size = New System.Drawing.Size(136, 23)
        Me.lblTimePickupAct.TabIndex = 29
        '
        'lblTimeDispatched
        '
        Me.lblTimeDispatched.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeDispatched.Location = New System.Drawing.Point(184, 48)
        Me.lblTimeDispatched.Name = "lblTimeDispatched"
        Me.lblTimeDispatched.Size = New System.Drawing.Size(136, 23)
        Me.lblTimeDispatched.TabIndex = 28
        '
        'lblTimeCallTaken
        '
        Me.lblTimeCallTaken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeCallTaken.Location = New System.Drawing.Point(184, 24)
        Me.lblTimeCallTaken.Name = "lblTimeCallTaken"
        Me.lblTimeCallTaken.Size = New System.Drawing.Size(136, 23)
        Me.lblTimeCallTaken.TabIndex = 27
        '
        'chkModifyTimes
        '
        Me.chkModifyTimes.Enabled = False
        Me.chkModifyTimes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkModifyTimes.Location = New System.Drawing.Point(16, 224)
        Me.chkModifyTimes.Name = "chkModifyTimes"
        Me.chkModifyTimes.Size = New System.Drawing.Size(304, 24)
        Me.chkModifyTimes.TabIndex = 9
        Me.chkModifyTimes.Text = "I understand, let me modify these date directly"
        '
        'CALlblTimeNote2
        '
        Me.CALlblTimeNote2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CALlblTimeNote2.ForeColor = System.Drawing.Color.Maroon
        Me.CALlblTimeNote2.Location = New System.Drawing.Point(8, 248)
        Me.CALlblTimeNote2.Name = "CALlblTimeNote2"
        Me.CALlblTimeNote2.Size = New System.Drawing.Size(312, 32)
        Me.CALlblTimeNote2.TabIndex = 25
        Me.CALlblTimeNote2.Text = "Only users with Level 5 or 'Dispatch Delete' security permissions can directly ed" &
    "it these times."
        '
        'CALlblTimeNote
        '
        Me.CALlblTimeNote.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CALlblTimeNote.ForeColor = System.Drawing.Color.Maroon
        Me.CALlblTimeNote.Location = New System.Drawing.Point(8, 176)
        Me.CALlblTimeNote.Name = "CALlblTimeNote"
        Me.CALlblTimeNote.Size = New System.Drawing.Size(312, 52)
        Me.CALlblTimeNote.TabIndex = 24
        Me.CALlblTimeNote.Text = "Times are set via the 'Change Status' settings on the Dispatch Summary screen. Mo" &
    "difying these times directly may impact dispatch workflow."
        '
        'dtpActDropTime
        '
        Me.dtpActDropTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.dtpActDropTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.DROP_TIME_ACTUAL", True))
        Me.dtpActDropTime.Enabled = False
        Me.dtpActDropTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpActDropTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpActDropTime.Location = New System.Drawing.Point(184, 120)
        Me.dtpActDropTime.Name = "dtpActDropTime"
        Me.dtpActDropTime.Size = New System.Drawing.Size(136, 21)
        Me.dtpActDropTime.TabIndex = 14
        '
        'dtpActPickUpTime
        '
        Me.dtpActPickUpTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.dtpActPickUpTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.PICKUP_TIME_ACTUAL", True))
        Me.dtpActPickUpTime.Enabled = False
        Me.dtpActPickUpTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpActPickUpTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpActPickUpTime.Location = New System.Drawing.Point(184, 72)
        Me.dtpActPickUpTime.Name = "dtpActPickUpTime"
        Me.dtpActPickUpTime.Size = New System.Drawing.Size(136, 21)
        Me.dtpActPickUpTime.TabIndex = 12
        '
        'CALlblTimeDropTime
        '
        Me.CALlblTimeDropTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CALlblTimeDropTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CALlblTimeDropTime.Location = New System.Drawing.Point(16, 120)
        Me.CALlblTimeDropTime.Name = "CALlblTimeDropTime"
        Me.CALlblTimeDropTime.Size = New System.Drawing.Size(168, 23)
        Me.CALlblTimeDropTime.TabIndex = 10
        Me.CALlblTimeDropTime.Text = "Actual Drop Time"
        '
        'CALlblTimePickup
        '
        Me.CALlblTimePickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CALlblTimePickup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CALlblTimePickup.Location = New System.Drawing.Point(16, 72)
        Me.CALlblTimePickup.Name = "CALlblTimePickup"
        Me.CALlblTimePickup.Size = New System.Drawing.Size(168, 23)
        Me.CALlblTimePickup.TabIndex = 8
        Me.CALlblTimePickup.Text = "Arrival / Pickup Time"
        '
        'dtpEstPickupTime
        '
        Me.dtpEstPickupTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.dtpEstPickupTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.PICKUP_TIME_ESTIMATED", True))
        Me.dtpEstPickupTime.Enabled = False
        Me.dtpEstPickupTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEstPickupTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEstPickupTime.Location = New System.Drawing.Point(184, 48)
        Me.dtpEstPickupTime.Name = "dtpEstPickupTime"
        Me.dtpEstPickupTime.Size = New System.Drawing.Size(136, 21)
        Me.dtpEstPickupTime.TabIndex = 11
        '
        'dtpCallTime
        '
        Me.dtpCallTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.dtpCallTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.CALL_TIME", True))
        Me.dtpCallTime.Enabled = False
        Me.dtpCallTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCallTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCallTime.Location = New System.Drawing.Point(184, 24)
        Me.dtpCallTime.Name = "dtpCallTime"
        Me.dtpCallTime.Size = New System.Drawing.Size(136, 21)
        Me.dtpCallTime.TabIndex = 10
        '
        'CALlblTimeDispatched
        '
        Me.CALlblTimeDispatched.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CALlblTimeDispatched.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CALlblTimeDispatched.Location = New System.Drawing.Point(16, 48)
        Me.CALlblTimeDispatched.Name = "CALlblTimeDispatched"
        Me.CALlblTimeDispatched.Size = New System.Drawing.Size(168, 23)
        Me.CALlblTimeDispatched.TabIndex = 2
        Me.CALlblTimeDispatched.Text = "Time Dispatched to Driver"
        '
        'CALlblTimeTaken
        '
        Me.CALlblTimeTaken.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CALlblTimeTaken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CALlblTimeTaken.Location = New System.Drawing.Point(16, 24)
        Me.CALlblTimeTaken.Name = "CALlblTimeTaken"
        Me.CALlblTimeTaken.Size = New System.Drawing.Size(168, 23)
        Me.CALlblTimeTaken.TabIndex = 1
        Me.CALlblTimeTaken.Text = "Time Call Taken"
        '
        'btnSaveTemplate
        '
        Me.btnSaveTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveTemplate.ForeColor = System.Drawing.Color.Navy
        Me.btnSaveTemplate.Image = CType(resources.GetObject("btnSaveTemplate.Image"), System.Drawing.Image)
        Me.btnSaveTemplate.Location = New System.Drawing.Point(8, 296)
        Me.btnSaveTemplate.Name = "btnSaveTemplate"
        Me.btnSaveTemplate.Size = New System.Drawing.Size(136, 26)
        Me.btnSaveTemplate.TabIndex = 16
        Me.btnSaveTemplate.Text = "Save as Template"
        Me.btnSaveTemplate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveTemplate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TPVehicleInfo
        '
        Me.TPVehicleInfo.Controls.Add(Me.VEHpnlVehicleInfo)
        Me.TPVehicleInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPVehicleInfo.Name = "TPVehicleInfo"
        Me.TPVehicleInfo.Size = New System.Drawing.Size(734, 502)
        Me.TPVehicleInfo.TabIndex = 1
        Me.TPVehicleInfo.Text = "Vehicle Information"
        Me.TPVehicleInfo.Visible = False
        '
        'VEHpnlVehicleInfo
        '
        Me.VEHpnlVehicleInfo.Controls.Add(Me.VEHpnlVehicleDetails)
        Me.VEHpnlVehicleInfo.Controls.Add(Me.VEHsplVINLicVeh)
        Me.VEHpnlVehicleInfo.Controls.Add(Me.VEHpnlVINLicense)
        Me.VEHpnlVehicleInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.VEHpnlVehicleInfo.Location = New System.Drawing.Point(0, 0)
        Me.VEHpnlVehicleInfo.Name = "VEHpnlVehicleInfo"
        Me.VEHpnlVehicleInfo.Size = New System.Drawing.Size(734, 208)
        Me.VEHpnlVehicleInfo.TabIndex = 5
        '
        'VEHpnlVehicleDetails
        '
        Me.VEHpnlVehicleDetails.Controls.Add(Me.VEHgbxVehicleData)
        Me.VEHpnlVehicleDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.VEHpnlVehicleDetails.Location = New System.Drawing.Point(0, 139)
        Me.VEHpnlVehicleDetails.Name = "VEHpnlVehicleDetails"
        Me.VEHpnlVehicleDetails.Size = New System.Drawing.Size(734, 69)
        Me.VEHpnlVehicleDetails.TabIndex = 3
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
        Me.VEHgbxVehicleData.Size = New System.Drawing.Size(734, 69)
        Me.VEHgbxVehicleData.TabIndex = 4
        Me.VEHgbxVehicleData.TabStop = False
        Me.VEHgbxVehicleData.Text = "Vehicle Data"
        '
        'VEHlblColor
        '
        Me.VEHlblColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblColor.Location = New System.Drawing.Point(600, 40)
        Me.VEHlblColor.Name = "VEHlblColor"
        Me.VEHlblColor.Size = New System.Drawing.Size(40, 16)
        Me.VEHlblColor.TabIndex = 11
        Me.VEHlblColor.Text = "Color"
        Me.VEHlblColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'VEHlblBody
        '
        Me.VEHlblBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblBody.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblBody.Location = New System.Drawing.Point(472, 40)
        Me.VEHlblBody.Name = "VEHlblBody"
        Me.VEHlblBody.Size = New System.Drawing.Size(40, 16)
        Me.VEHlblBody.TabIndex = 10
        Me.VEHlblBody.Text = "Body"
        Me.VEHlblBody.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'VEHlblYear
        '
        Me.VEHlblYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblYear.Location = New System.Drawing.Point(368, 40)
        Me.VEHlblYear.Name = "VEHlblYear"
        Me.VEHlblYear.Size = New System.Drawing.Size(40, 16)
        Me.VEHlblYear.TabIndex = 9
        Me.VEHlblYear.Text = "Year"
        Me.VEHlblYear.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.VEHlblModel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'VEHlblMake
        '
        Me.VEHlblMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblMake.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblMake.Location = New System.Drawing.Point(368, 16)
        Me.VEHlblMake.Name = "VEHlblMake"
        Me.VEHlblMake.Size = New System.Drawing.Size(40, 23)
        Me.VEHlblMake.TabIndex = 7
        Me.VEHlblMake.Text = "Make"
        Me.VEHlblMake.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'VEHlblVIN
        '
        Me.VEHlblVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHlblVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VEHlblVIN.Location = New System.Drawing.Point(8, 40)
        Me.VEHlblVIN.Name = "VEHlblVIN"
        Me.VEHlblVIN.Size = New System.Drawing.Size(32, 16)
        Me.VEHlblVIN.TabIndex = 6
        Me.VEHlblVIN.Text = "VIN"
        Me.VEHlblVIN.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'VEHtxtColor
        '
        Me.VEHtxtColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtColor.Location = New System.Drawing.Point(640, 40)
        Me.VEHtxtColor.Name = "VEHtxtColor"
        Me.VEHtxtColor.Size = New System.Drawing.Size(80, 22)
        Me.VEHtxtColor.TabIndex = 45
        Me.VEHtxtColor.TabStop = False
        Me.VEHtxtColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtBody
        '
        Me.VEHtxtBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtBody.Location = New System.Drawing.Point(512, 40)
        Me.VEHtxtBody.Name = "VEHtxtBody"
        Me.VEHtxtBody.Size = New System.Drawing.Size(80, 22)
        Me.VEHtxtBody.TabIndex = 44
        Me.VEHtxtBody.TabStop = False
        Me.VEHtxtBody.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtYear
        '
        Me.VEHtxtYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtYear.Location = New System.Drawing.Point(408, 40)
        Me.VEHtxtYear.Name = "VEHtxtYear"
        Me.VEHtxtYear.Size = New System.Drawing.Size(56, 22)
        Me.VEHtxtYear.TabIndex = 43
        Me.VEHtxtYear.TabStop = False
        Me.VEHtxtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtModel
        '
        Me.VEHtxtModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtModel.Location = New System.Drawing.Point(560, 16)
        Me.VEHtxtModel.Name = "VEHtxtModel"
        Me.VEHtxtModel.Size = New System.Drawing.Size(160, 22)
        Me.VEHtxtModel.TabIndex = 42
        Me.VEHtxtModel.TabStop = False
        Me.VEHtxtModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtMake
        '
        Me.VEHtxtMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtMake.Location = New System.Drawing.Point(408, 16)
        Me.VEHtxtMake.Name = "VEHtxtMake"
        Me.VEHtxtMake.Size = New System.Drawing.Size(104, 22)
        Me.VEHtxtMake.TabIndex = 41
        Me.VEHtxtMake.TabStop = False
        Me.VEHtxtMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHtxtVIN
        '
        Me.VEHtxtVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtVIN.Location = New System.Drawing.Point(48, 40)
        Me.VEHtxtVIN.Name = "VEHtxtVIN"
        Me.VEHtxtVIN.Size = New System.Drawing.Size(304, 22)
        Me.VEHtxtVIN.TabIndex = 40
        Me.VEHtxtVIN.TabStop = False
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
        'VEHsplVINLicVeh
        '
        Me.VEHsplVINLicVeh.Dock = System.Windows.Forms.DockStyle.Top
        Me.VEHsplVINLicVeh.Location = New System.Drawing.Point(0, 136)
        Me.VEHsplVINLicVeh.Name = "VEHsplVINLicVeh"
        Me.VEHsplVINLicVeh.Size = New System.Drawing.Size(734, 3)
        Me.VEHsplVINLicVeh.TabIndex = 1
        Me.VEHsplVINLicVeh.TabStop = False
        '
        'VEHpnlVINLicense
        '
        Me.VEHpnlVINLicense.Controls.Add(Me.VEHpnlVINDecoder)
        Me.VEHpnlVINLicense.Controls.Add(Me.VEHsplVINLicense)
        Me.VEHpnlVINLicense.Dock = System.Windows.Forms.DockStyle.Top
        Me.VEHpnlVINLicense.Location = New System.Drawing.Point(0, 0)
        Me.VEHpnlVINLicense.Name = "VEHpnlVINLicense"
        Me.VEHpnlVINLicense.Size = New System.Drawing.Size(734, 136)
        Me.VEHpnlVINLicense.TabIndex = 1
        '
        'VEHpnlVINDecoder
        '
        Me.VEHpnlVINDecoder.Controls.Add(Me.VEHgbxVINDecoder)
        Me.VEHpnlVINDecoder.Location = New System.Drawing.Point(8, 8)
        Me.VEHpnlVINDecoder.Name = "VEHpnlVINDecoder"
        Me.VEHpnlVINDecoder.Size = New System.Drawing.Size(406, 144)
        Me.VEHpnlVINDecoder.TabIndex = 7
        '
        'VEHgbxVINDecoder
        '
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHlblEnterVIN)
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHbtnDecodeVIN)
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHtxtVINDecode)
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHpnlVINDecoder1)
        Me.VEHgbxVINDecoder.Controls.Add(Me.VEHlblVINCount)
        Me.VEHgbxVINDecoder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VEHgbxVINDecoder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.VEHgbxVINDecoder.ForeColor = System.Drawing.Color.Navy
        Me.VEHgbxVINDecoder.Location = New System.Drawing.Point(0, 0)
        Me.VEHgbxVINDecoder.Name = "VEHgbxVINDecoder"
        Me.VEHgbxVINDecoder.Size = New System.Drawing.Size(406, 144)
        Me.VEHgbxVINDecoder.TabIndex = 6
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
        '
        'VEHbtnDecodeVIN
        '
        Me.VEHbtnDecodeVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHbtnDecodeVIN.ForeColor = System.Drawing.Color.Navy
        Me.VEHbtnDecodeVIN.Image = CType(resources.GetObject("VEHbtnDecodeVIN.Image"), System.Drawing.Image)
        Me.VEHbtnDecodeVIN.Location = New System.Drawing.Point(296, 24)
        Me.VEHbtnDecodeVIN.Name = "VEHbtnDecodeVIN"
        Me.VEHbtnDecodeVIN.Size = New System.Drawing.Size(104, 23)
        Me.VEHbtnDecodeVIN.TabIndex = 31
        Me.VEHbtnDecodeVIN.Text = "Decode VIN"
        Me.VEHbtnDecodeVIN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.VEHbtnDecodeVIN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'VEHtxtVINDecode
        '
        Me.VEHtxtVINDecode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_DISPATCH1, "tbl_DISPATCH.VEHICLE_VIN", True))
        Me.VEHtxtVINDecode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHtxtVINDecode.Location = New System.Drawing.Point(72, 24)
        Me.VEHtxtVINDecode.Name = "VEHtxtVINDecode"
        Me.VEHtxtVINDecode.Size = New System.Drawing.Size(200, 22)
        Me.VEHtxtVINDecode.TabIndex = 30
        Me.VEHtxtVINDecode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VEHpnlVINDecoder1
        '
        Me.VEHpnlVINDecoder1.Controls.Add(Me.VEHbtnClearVIN)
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
        Me.VEHpnlVINDecoder1.Size = New System.Drawing.Size(392, 80)
        Me.VEHpnlVINDecoder1.TabIndex = 5
        '
        'VEHbtnClearVIN
        '
        Me.VEHbtnClearVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEHbtnClearVIN.ForeColor = System.Drawing.Color.Navy
        Me.VEHbtnClearVIN.Location = New System.Drawing.Point(312, 0)
        Me.VEHbtnClearVIN.Name = "VEHbtnClearVIN"
        Me.VEHbtnClearVIN.Size = New System.Drawing.Size(80, 23)
        Me.VEHbtnClearVIN.TabIndex = 32
        Me.VEHbtnClearVIN.TabStop = False
        Me.VEHbtnClearVIN.Text = "Clear VIN"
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
        Me.VEHlblVINDecodeYear.TabIndex = 1
        Me.VEHlblVINDecodeYear.Text = "Year:"
        '
        'VEHlblVINCount
        '
        Me.VEHlblVINCount.Location = New System.Drawing.Point(272, 24)
        Me.VEHlblVINCount.Name = "VEHlblVINCount"
        Me.VEHlblVINCount.Size = New System.Drawing.Size(24, 23)
        Me.VEHlblVINCount.TabIndex = 21
        Me.VEHlblVINCount.Text = "0"
        Me.VEHlblVINCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VEHsplVINLicense
        '
        Me.VEHsplVINLicense.Location = New System.Drawing.Point(0, 0)
        Me.VEHsplVINLicense.Name = "VEHsplVINLicense"
        Me.VEHsplVINLicense.Size = New System.Drawing.Size(3, 136)
        Me.VEHsplVINLicense.TabIndex = 1
        Me.VEHsplVINLicense.TabStop = False
        '
        'TPMiscInfo
        '
        Me.TPMiscInfo.Controls.Add(Me.pnlPayment)
        Me.TPMiscInfo.Controls.Add(Me.pnlMiscCharges)
        Me.TPMiscInfo.Controls.Add(Me.MSCpnlBase1)
        Me.TPMiscInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPMiscInfo.Name = "TPMiscInfo"
        Me.TPMiscInfo.Size = New System.Drawing.Size(734, 502)
        Me.TPMiscInfo.TabIndex = 3
        Me.TPMiscInfo.Text = "Misc Information"
        Me.TPMiscInfo.Visible = False
        '
        'pnlPayment
        '
        Me.pnlPayment.Controls.Add(Me.gbxPayments)
        Me.pnlPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPayment.Location = New System.Drawing.Point(0, 268)
        Me.pnlPayment.Name = "pnlPayment"
        Me.pnlPayment.Size = New System.Drawing.Size(734, 234)
        Me.pnlPayment.TabIndex = 5
        '
        'gbxPayments
        '
        Me.gbxPayments.Controls.Add(Me.lblPaymentTax)
        Me.gbxPayments.Controls.Add(Me.lblPaymentTaxText)
        Me.gbxPayments.Controls.Add(Me.lblPaymentNet)
        Me.gbxPayments.Controls.Add(Me.lblPaymentNetText)
        Me.gbxPayments.Controls.Add(Me.btnPaymentDelete)
        Me.gbxPayments.Controls.Add(Me.btnPaymentEdit)
        Me.gbxPayments.Controls.Add(Me.btnPaymentAdd)
        Me.gbxPayments.Controls.Add(Me.pnlPaymentList)
        Me.gbxPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxPayments.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gbxPayments.ForeColor = System.Drawing.Color.Navy
        Me.gbxPayments.Location = New System.Drawing.Point(0, 0)
        Me.gbxPayments.Name = "gbxPayments"
        Me.gbxPayments.Size = New System.Drawing.Size(734, 234)
        Me.gbxPayments.TabIndex = 5
        Me.gbxPayments.TabStop = False
        Me.gbxPayments.Text = "Payments"
        Me.gbxPayments.Visible = False
        '
        'lblPaymentTax
        '
        Me.lblPaymentTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaymentTax.ForeColor = System.Drawing.Color.Maroon
        Me.lblPaymentTax.Location = New System.Drawing.Point(48, 80)
        Me.lblPaymentTax.Name = "lblPaymentTax"
        Me.lblPaymentTax.Size = New System.Drawing.Size(88, 23)
        Me.lblPaymentTax.TabIndex = 51
        '
        'lblPaymentTaxText
        '
        Me.lblPaymentTaxText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaymentTaxText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPaymentTaxText.Location = New System.Drawing.Point(8, 80)
        Me.lblPaymentTaxText.Name = "lblPaymentTaxText"
        Me.lblPaymentTaxText.Size = New System.Drawing.Size(40, 23)
        Me.lblPaymentTaxText.TabIndex = 50
        Me.lblPaymentTaxText.Text = "Tax:"
        Me.lblPaymentTaxText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPaymentNet
        '
        Me.lblPaymentNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaymentNet.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblPaymentNet.Location = New System.Drawing.Point(48, 56)
        Me.lblPaymentNet.Name = "lblPaymentNet"
        Me.lblPaymentNet.Size = New System.Drawing.Size(88, 23)
        Me.lblPaymentNet.TabIndex = 49
        '
        'lblPaymentNetText
        '
        Me.lblPaymentNetText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaymentNetText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPaymentNetText.Location = New System.Drawing.Point(8, 56)
        Me.lblPaymentNetText.Name = "lblPaymentNetText"
        Me.lblPaymentNetText.Size = New System.Drawing.Size(40, 23)
        Me.lblPaymentNetText.TabIndex = 48
        Me.lblPaymentNetText.Text = "Total:"
        Me.lblPaymentNetText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnPaymentDelete
        '
        Me.btnPaymentDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaymentDelete.ForeColor = System.Drawing.Color.Navy
        Me.btnPaymentDelete.Location = New System.Drawing.Point(32, 112)
        Me.btnPaymentDelete.Name = "btnPaymentDelete"
        Me.btnPaymentDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnPaymentDelete.TabIndex = 21
        Me.btnPaymentDelete.TabStop = False
        Me.btnPaymentDelete.Text = "Delete"
        Me.btnPaymentDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPaymentDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnPaymentEdit
        '
        Me.btnPaymentEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaymentEdit.ForeColor = System.Drawing.Color.Navy
        Me.btnPaymentEdit.Location = New System.Drawing.Point(72, 24)
        Me.btnPaymentEdit.Name = "btnPaymentEdit"
        Me.btnPaymentEdit.Size = New System.Drawing.Size(64, 23)
        Me.btnPaymentEdit.TabIndex = 20
        Me.btnPaymentEdit.TabStop = False
        Me.btnPaymentEdit.Text = "Edit"
        '
        'btnPaymentAdd
        '
        Me.btnPaymentAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaymentAdd.ForeColor = System.Drawing.Color.Navy
        Me.btnPaymentAdd.Location = New System.Drawing.Point(8, 24)
        Me.btnPaymentAdd.Name = "btnPaymentAdd"
        Me.btnPaymentAdd.Size = New System.Drawing.Size(64, 23)
        Me.btnPaymentAdd.TabIndex = 19
        Me.btnPaymentAdd.TabStop = False
        Me.btnPaymentAdd.Text = "Add"
        '
        'pnlPaymentList
        '
        Me.pnlPaymentList.Controls.Add(Me.lvwPayments)
        Me.pnlPaymentList.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPaymentList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlPaymentList.ForeColor = System.Drawing.Color.Navy
        Me.pnlPaymentList.Location = New System.Drawing.Point(139, 18)
        Me.pnlPaymentList.Name = "pnlPaymentList"
        Me.pnlPaymentList.Size = New System.Drawing.Size(592, 213)
        Me.pnlPaymentList.TabIndex = 1
        '
        'lvwPayments
        '
        Me.lvwPayments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PaymentID, Me.PaymentDate, Me.PaymentBaseAmount, Me.PaymentTaxPaid, Me.PaymentMethod, Me.PayeeName})
        Me.lvwPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwPayments.FullRowSelect = True
        Me.lvwPayments.GridLines = True
        Me.lvwPayments.Location = New System.Drawing.Point(0, 0)
        Me.lvwPayments.MultiSelect = False
        Me.lvwPayments.Name = "lvwPayments"
        Me.lvwPayments.Size = New System.Drawing.Size(592, 213)
        Me.lvwPayments.TabIndex = 1
        Me.lvwPayments.TabStop = False
        Me.lvwPayments.UseCompatibleStateImageBehavior = False
        Me.lvwPayments.View = System.Windows.Forms.View.Details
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
        'pnlMiscCharges
        '
        Me.pnlMiscCharges.Controls.Add(Me.Panel1)
        Me.pnlMiscCharges.Controls.Add(Me.BILgbxMiscCharges)
        Me.pnlMiscCharges.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMiscCharges.Location = New System.Drawing.Point(0, 128)
        Me.pnlMiscCharges.Name = "pnlMiscCharges"
        Me.pnlMiscCharges.Size = New System.Drawing.Size(734, 140)
        Me.pnlMiscCharges.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gbxCharges)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(734, 140)
        Me.Panel1.TabIndex = 5
        '
        'gbxCharges
        '
        Me.gbxCharges.Controls.Add(Me.lblChargesTax)
        Me.gbxCharges.Controls.Add(Me.lblChargeTaxLabel)
        Me.gbxCharges.Controls.Add(Me.lblChargeTotal)
        Me.gbxCharges.Controls.Add(Me.lblChargeTotalLabel)
        Me.gbxCharges.Controls.Add(Me.btnChargeDelete)
        Me.gbxCharges.Controls.Add(Me.btnChargeEdit)
        Me.gbxCharges.Controls.Add(Me.btnChargeAdd)
        Me.gbxCharges.Controls.Add(Me.pnlCharges)
        Me.gbxCharges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxCharges.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gbxCharges.ForeColor = System.Drawing.Color.Navy
        Me.gbxCharges.Location = New System.Drawing.Point(0, 0)
        Me.gbxCharges.Name = "gbxCharges"
        Me.gbxCharges.Size = New System.Drawing.Size(734, 140)
        Me.gbxCharges.TabIndex = 4
        Me.gbxCharges.TabStop = False
        Me.gbxCharges.Text = "Misc Charges"
        Me.gbxCharges.Visible = False
        '
        'lblChargesTax
        '
        Me.lblChargesTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChargesTax.ForeColor = System.Drawing.Color.Maroon
        Me.lblChargesTax.Location = New System.Drawing.Point(48, 80)
        Me.lblChargesTax.Name = "lblChargesTax"
        Me.lblChargesTax.Size = New System.Drawing.Size(88, 23)
        Me.lblChargesTax.TabIndex = 44
        '
        'lblChargeTaxLabel
        '
        Me.lblChargeTaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChargeTaxLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChargeTaxLabel.Location = New System.Drawing.Point(8, 80)
        Me.lblChargeTaxLabel.Name = "lblChargeTaxLabel"
        Me.lblChargeTaxLabel.Size = New System.Drawing.Size(40, 23)
        Me.lblChargeTaxLabel.TabIndex = 43
        Me.lblChargeTaxLabel.Text = "Tax:"
        Me.lblChargeTaxLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblChargeTotal
        '
        Me.lblChargeTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChargeTotal.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblChargeTotal.Location = New System.Drawing.Point(48, 56)
        Me.lblChargeTotal.Name = "lblChargeTotal"
        Me.lblChargeTotal.Size = New System.Drawing.Size(88, 23)
        Me.lblChargeTotal.TabIndex = 42
        '
        'lblChargeTotalLabel
        '
        Me.lblChargeTotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChargeTotalLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChargeTotalLabel.Location = New System.Drawing.Point(8, 56)
        Me.lblChargeTotalLabel.Name = "lblChargeTotalLabel"
        Me.lblChargeTotalLabel.Size = New System.Drawing.Size(40, 23)
        Me.lblChargeTotalLabel.TabIndex = 41
        Me.lblChargeTotalLabel.Text = "Total:"
        Me.lblChargeTotalLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnChargeDelete
        '
        Me.btnChargeDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChargeDelete.ForeColor = System.Drawing.Color.Navy
        Me.btnChargeDelete.Location = New System.Drawing.Point(32, 112)
        Me.btnChargeDelete.Name = "btnChargeDelete"
        Me.btnChargeDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnChargeDelete.TabIndex = 18
        Me.btnChargeDelete.TabStop = False
        Me.btnChargeDelete.Text = "Delete"
        Me.btnChargeDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChargeDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnChargeEdit
        '
        Me.btnChargeEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChargeEdit.ForeColor = System.Drawing.Color.Navy
        Me.btnChargeEdit.Location = New System.Drawing.Point(72, 24)
        Me.btnChargeEdit.Name = "btnChargeEdit"
        Me.btnChargeEdit.Size = New System.Drawing.Size(64, 23)
        Me.btnChargeEdit.TabIndex = 17
        Me.btnChargeEdit.TabStop = False
        Me.btnChargeEdit.Text = "Edit"
        '
        'btnChargeAdd
        '
        Me.btnChargeAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChargeAdd.ForeColor = System.Drawing.Color.Navy
        Me.btnChargeAdd.Location = New System.Drawing.Point(8, 24)
        Me.btnChargeAdd.Name = "btnChargeAdd"
        Me.btnChargeAdd.Size = New System.Drawing.Size(64, 23)
        Me.btnChargeAdd.TabIndex = 16
        Me.btnChargeAdd.TabStop = False
        Me.btnChargeAdd.Text = "Add"
    End Sub

End Class
