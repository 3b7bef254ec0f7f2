Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        '
        'DSPlnkManageNotes
        '
        Me.DSPlnkManageNotes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DSPlnkManageNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlnkManageNotes.LinkColor = System.Drawing.Color.Navy
        Me.DSPlnkManageNotes.Location = New System.Drawing.Point(555, 318)
        Me.DSPlnkManageNotes.Name = "DSPlnkManageNotes"
        Me.DSPlnkManageNotes.Size = New System.Drawing.Size(117, 23)
        Me.DSPlnkManageNotes.TabIndex = 211
        Me.DSPlnkManageNotes.TabStop = True
        Me.DSPlnkManageNotes.Text = "Manage Notes"
        '
        'DSPlblNotes
        '
        Me.DSPlblNotes.BackColor = System.Drawing.SystemColors.Control
        Me.DSPlblNotes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DSPlblNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblNotes.Location = New System.Drawing.Point(480, 344)
        Me.DSPlblNotes.Multiline = True
        Me.DSPlblNotes.Name = "DSPlblNotes"
        Me.DSPlblNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DSPlblNotes.Size = New System.Drawing.Size(288, 104)
        Me.DSPlblNotes.TabIndex = 210
        '
        'DSPlnkAddNote
        '
        Me.DSPlnkAddNote.BackColor = System.Drawing.Color.Transparent
        Me.DSPlnkAddNote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DSPlnkAddNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlnkAddNote.LinkColor = System.Drawing.Color.Navy
        Me.DSPlnkAddNote.Location = New System.Drawing.Point(477, 318)
        Me.DSPlnkAddNote.Name = "DSPlnkAddNote"
        Me.DSPlnkAddNote.Size = New System.Drawing.Size(72, 23)
        Me.DSPlnkAddNote.TabIndex = 209
        Me.DSPlnkAddNote.TabStop = True
        Me.DSPlnkAddNote.Text = "Add Note"
        '
        'DSPlblCommentsData1
        '
        Me.DSPlblCommentsData1.BackColor = System.Drawing.SystemColors.Control
        Me.DSPlblCommentsData1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DSPlblCommentsData1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.COMMENTS", True))
        Me.DSPlblCommentsData1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblCommentsData1.Location = New System.Drawing.Point(480, 72)
        Me.DSPlblCommentsData1.Multiline = True
        Me.DSPlblCommentsData1.Name = "DSPlblCommentsData1"
        Me.DSPlblCommentsData1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DSPlblCommentsData1.Size = New System.Drawing.Size(288, 104)
        Me.DSPlblCommentsData1.TabIndex = 193
        '
        'DS_DSP_Details1
        '
        Me.DS_DSP_Details1.DataSetName = "DS_DSP_Details"
        Me.DS_DSP_Details1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DSP_Details1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DSPlblTimeDispatched
        '
        Me.DSPlblTimeDispatched.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblTimeDispatched.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblTimeDispatched.Location = New System.Drawing.Point(16, 296)
        Me.DSPlblTimeDispatched.Name = "DSPlblTimeDispatched"
        Me.DSPlblTimeDispatched.Size = New System.Drawing.Size(440, 24)
        Me.DSPlblTimeDispatched.TabIndex = 192
        Me.DSPlblTimeDispatched.Text = "-"
        Me.DSPlblTimeDispatched.UseMnemonic = False
        '
        'DSPtxtQuickFind
        '
        Me.DSPtxtQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPtxtQuickFind.Location = New System.Drawing.Point(464, 448)
        Me.DSPtxtQuickFind.Name = "DSPtxtQuickFind"
        Me.DSPtxtQuickFind.Size = New System.Drawing.Size(128, 22)
        Me.DSPtxtQuickFind.TabIndex = 190
        Me.DSPtxtQuickFind.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DSPbtnQuickFind
        '
        Me.DSPbtnQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPbtnQuickFind.ForeColor = System.Drawing.Color.Navy
        Me.DSPbtnQuickFind.Image = CType(resources.GetObject("DSPbtnQuickFind.Image"), System.Drawing.Image)
        Me.DSPbtnQuickFind.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.DSPbtnQuickFind.Location = New System.Drawing.Point(592, 448)
        Me.DSPbtnQuickFind.Name = "DSPbtnQuickFind"
        Me.DSPbtnQuickFind.Size = New System.Drawing.Size(32, 24)
        Me.DSPbtnQuickFind.TabIndex = 191
        '
        'DSPDrivingDirections
        '
        Me.DSPDrivingDirections.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DSPDrivingDirections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPDrivingDirections.LinkColor = System.Drawing.Color.Navy
        Me.DSPDrivingDirections.Location = New System.Drawing.Point(152, 48)
        Me.DSPDrivingDirections.Name = "DSPDrivingDirections"
        Me.DSPDrivingDirections.Size = New System.Drawing.Size(128, 23)
        Me.DSPDrivingDirections.TabIndex = 138
        Me.DSPDrivingDirections.TabStop = True
        Me.DSPDrivingDirections.Text = "Driving Directions"
        Me.DSPDrivingDirections.UseMnemonic = False
        '
        'DSPQueueStatus
        '
        Me.DSPQueueStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DSPQueueStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPQueueStatus.LinkColor = System.Drawing.Color.Navy
        Me.DSPQueueStatus.Location = New System.Drawing.Point(664, 48)
        Me.DSPQueueStatus.Name = "DSPQueueStatus"
        Me.DSPQueueStatus.Size = New System.Drawing.Size(104, 23)
        Me.DSPQueueStatus.TabIndex = 137
        Me.DSPQueueStatus.TabStop = True
        Me.DSPQueueStatus.Text = "Change Status"
        Me.DSPQueueStatus.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.DSPQueueStatus.UseMnemonic = False
        Me.DSPQueueStatus.Visible = False
        '
        'DSPbtnDelete
        '
        Me.DSPbtnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPbtnDelete.ForeColor = System.Drawing.Color.Navy
        Me.DSPbtnDelete.Image = CType(resources.GetObject("DSPbtnDelete.Image"), System.Drawing.Image)
        Me.DSPbtnDelete.Location = New System.Drawing.Point(696, 448)
        Me.DSPbtnDelete.Name = "DSPbtnDelete"
        Me.DSPbtnDelete.Size = New System.Drawing.Size(72, 26)
        Me.DSPbtnDelete.TabIndex = 136
        Me.DSPbtnDelete.Text = "Delete"
        Me.DSPbtnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DSPbtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DSPlblMileageRateData
        '
        Me.DSPlblMileageRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.EXTRA_MILES_RATE", True))
        Me.DSPlblMileageRateData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblMileageRateData.Name = "DSPlblMileageRateData"
        Me.DSPlblMileageRateData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblMileageRateData.TabIndex = 99
        Me.DSPlblMileageRateData.Text = "DSPlblMileageRateData"
        Me.DSPlblMileageRateData.UseMnemonic = False
        '
        'DSPlblBaseRateData
        '
        Me.DSPlblBaseRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.BASE_RATE", True))
        Me.DSPlblBaseRateData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblBaseRateData.Name = "DSPlblBaseRateData"
        Me.DSPlblBaseRateData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblBaseRateData.TabIndex = 98
        Me.DSPlblBaseRateData.Text = "DSPlblBaseRateData"
        Me.DSPlblBaseRateData.UseMnemonic = False
        '
        'DSPlblDistChargedData
        '
        Me.DSPlblDistChargedData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.EXTRA_MILES", True))
        Me.DSPlblDistChargedData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblDistChargedData.Name = "DSPlblDistChargedData"
        Me.DSPlblDistChargedData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblDistChargedData.TabIndex = 97
        Me.DSPlblDistChargedData.Text = "DSPlblDistChargedData"
        Me.DSPlblDistChargedData.UseMnemonic = False
        '
        'DSPlblDistTravelledData
        '
        Me.DSPlblDistTravelledData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.TOTAL_DISTANCE", True))
        Me.DSPlblDistTravelledData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblDistTravelledData.Name = "DSPlblDistTravelledData"
        Me.DSPlblDistTravelledData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblDistTravelledData.TabIndex = 96
        Me.DSPlblDistTravelledData.Text = "DSPlblDistTravelledData"
        Me.DSPlblDistTravelledData.UseMnemonic = False
        '
        'DSPlblPONumberData
        '
        Me.DSPlblPONumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.PO_NUMBER", True))
        Me.DSPlblPONumberData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblPONumberData.Name = "DSPlblPONumberData"
        Me.DSPlblPONumberData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblPONumberData.TabIndex = 95
        Me.DSPlblPONumberData.Text = "DSPlblPONumberData"
        Me.DSPlblPONumberData.UseMnemonic = False
        '
        'DSPlblBillingNameData
        '
        Me.DSPlblBillingNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.BILLING_NAME", True))
        Me.DSPlblBillingNameData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblBillingNameData.Name = "DSPlblBillingNameData"
        Me.DSPlblBillingNameData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblBillingNameData.TabIndex = 94
        Me.DSPlblBillingNameData.Text = "DSPlblBillingNameData"
        Me.DSPlblBillingNameData.UseMnemonic = False
        '
        'DSPlblBillingInfo
        '
        Me.DSPlblBillingInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblBillingInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblBillingInfo.Location = New System.Drawing.Point(16, 440)
        Me.DSPlblBillingInfo.Name = "DSPlblBillingInfo"
        Me.DSPlblBillingInfo.Size = New System.Drawing.Size(448, 32)
        Me.DSPlblBillingInfo.TabIndex = 93
        Me.DSPlblBillingInfo.Text = "-"
        Me.DSPlblBillingInfo.UseMnemonic = False
        '
        'DSPlblDistanceInfo
        '
        Me.DSPlblDistanceInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblDistanceInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblDistanceInfo.Location = New System.Drawing.Point(16, 416)
        Me.DSPlblDistanceInfo.Name = "DSPlblDistanceInfo"
        Me.DSPlblDistanceInfo.Size = New System.Drawing.Size(448, 24)
        Me.DSPlblDistanceInfo.TabIndex = 92
        Me.DSPlblDistanceInfo.Text = "-"
        Me.DSPlblDistanceInfo.UseMnemonic = False
        '
        'DSPlblBaseMileage
        '
        Me.DSPlblBaseMileage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblBaseMileage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblBaseMileage.Location = New System.Drawing.Point(16, 392)
        Me.DSPlblBaseMileage.Name = "DSPlblBaseMileage"
        Me.DSPlblBaseMileage.Size = New System.Drawing.Size(448, 24)
        Me.DSPlblBaseMileage.TabIndex = 91
        Me.DSPlblBaseMileage.Text = "-"
        Me.DSPlblBaseMileage.UseMnemonic = False
        '
        'DSPlblTimePickupReq
        '
        Me.DSPlblTimePickupReq.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblTimePickupReq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblTimePickupReq.Location = New System.Drawing.Point(16, 272)
        Me.DSPlblTimePickupReq.Name = "DSPlblTimePickupReq"
        Me.DSPlblTimePickupReq.Size = New System.Drawing.Size(440, 24)
        Me.DSPlblTimePickupReq.TabIndex = 90
        Me.DSPlblTimePickupReq.Text = "-"
        Me.DSPlblTimePickupReq.UseMnemonic = False
        '
        'DSPlblTimeDropAct
        '
        Me.DSPlblTimeDropAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblTimeDropAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblTimeDropAct.Location = New System.Drawing.Point(16, 344)
        Me.DSPlblTimeDropAct.Name = "DSPlblTimeDropAct"
        Me.DSPlblTimeDropAct.Size = New System.Drawing.Size(440, 24)
        Me.DSPlblTimeDropAct.TabIndex = 89
        Me.DSPlblTimeDropAct.Text = "-"
        Me.DSPlblTimeDropAct.UseMnemonic = False
        '
        'DSPlblDriverData
        '
        Me.DSPlblDriverData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.EMPLOYEE_CODE", True))
        Me.DSPlblDriverData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblDriverData.Name = "DSPlblDriverData"
        Me.DSPlblDriverData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblDriverData.TabIndex = 88
        Me.DSPlblDriverData.Text = "DSPlblDriverData"
        Me.DSPlblDriverData.UseMnemonic = False
        '
        'DSPlblTruckNumberData
        '
        Me.DSPlblTruckNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.TRUCK_NUMBER", True))
        Me.DSPlblTruckNumberData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblTruckNumberData.Name = "DSPlblTruckNumberData"
        Me.DSPlblTruckNumberData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblTruckNumberData.TabIndex = 87
        Me.DSPlblTruckNumberData.Text = "DSPlblTruckNumberData"
        Me.DSPlblTruckNumberData.UseMnemonic = False
        '
        'DSPlblCurrentStatusData
        '
        Me.DSPlblCurrentStatusData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.CURRENT_STATUS", True))
        Me.DSPlblCurrentStatusData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblCurrentStatusData.Name = "DSPlblCurrentStatusData"
        Me.DSPlblCurrentStatusData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblCurrentStatusData.TabIndex = 86
        Me.DSPlblCurrentStatusData.Text = "DSPlblCurrentStatusData"
        Me.DSPlblCurrentStatusData.UseMnemonic = False
        '
        'DSPlblTransitTimeData
        '
        Me.DSPlblTransitTimeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.ESTIMATED_TRANSIT_TIME", True))
        Me.DSPlblTransitTimeData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblTransitTimeData.Name = "DSPlblTransitTimeData"
        Me.DSPlblTransitTimeData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblTransitTimeData.TabIndex = 85
        Me.DSPlblTransitTimeData.Text = "DSPlblTransitTimeData"
        Me.DSPlblTransitTimeData.UseMnemonic = False
        '
        'DSPlblDropEstData
        '
        Me.DSPlblDropEstData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.DROP_TIME_ESTIMATED", True))
        Me.DSPlblDropEstData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblDropEstData.Name = "DSPlblDropEstData"
        Me.DSPlblDropEstData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblDropEstData.TabIndex = 84
        Me.DSPlblDropEstData.Text = "DSPlblDropEstData"
        Me.DSPlblDropEstData.UseMnemonic = False
        '
        'DSPlblDropActData
        '
        Me.DSPlblDropActData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.DROP_TIME_ACTUAL", True))
        Me.DSPlblDropActData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblDropActData.Name = "DSPlblDropActData"
        Me.DSPlblDropActData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblDropActData.TabIndex = 83
        Me.DSPlblDropActData.Text = "DSPlblDropActData"
        Me.DSPlblDropActData.UseMnemonic = False
        '
        'DSPlblPickupActData
        '
        Me.DSPlblPickupActData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.PICKUP_TIME_ACTUAL", True))
        Me.DSPlblPickupActData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblPickupActData.Name = "DSPlblPickupActData"
        Me.DSPlblPickupActData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblPickupActData.TabIndex = 82
        Me.DSPlblPickupActData.Text = "DSPlblPickupActData"
        Me.DSPlblPickupActData.UseMnemonic = False
        '
        'DSPlblPickupEstData
        '
        Me.DSPlblPickupEstData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.PICKUP_TIME_ESTIMATED", True))
        Me.DSPlblPickupEstData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblPickupEstData.Name = "DSPlblPickupEstData"
        Me.DSPlblPickupEstData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblPickupEstData.TabIndex = 81
        Me.DSPlblPickupEstData.Text = "DSPlblPickupEstData"
        Me.DSPlblPickupEstData.UseMnemonic = False
        '
        'DSPlblCurrentStatus
        '
        Me.DSPlblCurrentStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblCurrentStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblCurrentStatus.Location = New System.Drawing.Point(464, 16)
        Me.DSPlblCurrentStatus.Name = "DSPlblCurrentStatus"
        Me.DSPlblCurrentStatus.Size = New System.Drawing.Size(304, 23)
        Me.DSPlblCurrentStatus.TabIndex = 80
        Me.DSPlblCurrentStatus.Text = "-"
        Me.DSPlblCurrentStatus.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.DSPlblCurrentStatus.UseMnemonic = False
        '
        'DSPlblTimePickupAct
        '
        Me.DSPlblTimePickupAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblTimePickupAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblTimePickupAct.Location = New System.Drawing.Point(16, 320)
        Me.DSPlblTimePickupAct.Name = "DSPlblTimePickupAct"
        Me.DSPlblTimePickupAct.Size = New System.Drawing.Size(440, 24)
        Me.DSPlblTimePickupAct.TabIndex = 79
        Me.DSPlblTimePickupAct.Text = "-"
        Me.DSPlblTimePickupAct.UseMnemonic = False
        '
        'DSPlblTruckDriver
        '
        Me.DSPlblTruckDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblTruckDriver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblTruckDriver.Location = New System.Drawing.Point(136, 248)
        Me.DSPlblTruckDriver.Name = "DSPlblTruckDriver"
        Me.DSPlblTruckDriver.Size = New System.Drawing.Size(632, 23)
        Me.DSPlblTruckDriver.TabIndex = 78
        Me.DSPlblTruckDriver.Text = "-"
        Me.DSPlblTruckDriver.UseMnemonic = False
        '
        'DSPlblVehicleLicStateData
        '
        Me.DSPlblVehicleLicStateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.VEHICLE_LICENSE_STATE", True))
        Me.DSPlblVehicleLicStateData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblVehicleLicStateData.Name = "DSPlblVehicleLicStateData"
        Me.DSPlblVehicleLicStateData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblVehicleLicStateData.TabIndex = 73
        Me.DSPlblVehicleLicStateData.Text = "DSPlblVehicleLicStateData"
        Me.DSPlblVehicleLicStateData.UseMnemonic = False
        '
        'DSPlblVehicleLicNumData
        '
        Me.DSPlblVehicleLicNumData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.VEHICLE_LICENSE_NUMBER", True))
        Me.DSPlblVehicleLicNumData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblVehicleLicNumData.Name = "DSPlblVehicleLicNumData"
        Me.DSPlblVehicleLicNumData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblVehicleLicNumData.TabIndex = 72
        Me.DSPlblVehicleLicNumData.Text = "DSPlblVehicleLicNumData"
        Me.DSPlblVehicleLicNumData.UseMnemonic = False
        '
        'DSPlblVehicleColorData
        '
        Me.DSPlblVehicleColorData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.VEHICLE_COLOR", True))
        Me.DSPlblVehicleColorData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblVehicleColorData.Name = "DSPlblVehicleColorData"
        Me.DSPlblVehicleColorData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblVehicleColorData.TabIndex = 71
        Me.DSPlblVehicleColorData.Text = "DSPlblVehicleColorData"
        Me.DSPlblVehicleColorData.UseMnemonic = False
        '
        'DSPlblVehicleYearData
        '
        Me.DSPlblVehicleYearData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.VEHICLE_YEAR", True))
        Me.DSPlblVehicleYearData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblVehicleYearData.Name = "DSPlblVehicleYearData"
        Me.DSPlblVehicleYearData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblVehicleYearData.TabIndex = 69
        Me.DSPlblVehicleYearData.Text = "DSPlblVehicleYearData"
        Me.DSPlblVehicleYearData.UseMnemonic = False
        '
        'DSPlblVehicleModelData
        '
        Me.DSPlblVehicleModelData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.VEHICLE_MODEL", True))
        Me.DSPlblVehicleModelData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblVehicleModelData.Name = "DSPlblVehicleModelData"
        Me.DSPlblVehicleModelData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblVehicleModelData.TabIndex = 68
        Me.DSPlblVehicleModelData.Text = "DSPlblVehicleModelData"
        Me.DSPlblVehicleModelData.UseMnemonic = False
        '
        'DSPlblVehicleMakeData
        '
        Me.DSPlblVehicleMakeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.VEHICLE_MAKE", True))
        Me.DSPlblVehicleMakeData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblVehicleMakeData.Name = "DSPlblVehicleMakeData"
        Me.DSPlblVehicleMakeData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblVehicleMakeData.TabIndex = 67
        Me.DSPlblVehicleMakeData.Text = "DSPlblVehicleMakeData"
        Me.DSPlblVehicleMakeData.UseMnemonic = False
        '
        'DSPlblVehicleVINData
        '
        Me.DSPlblVehicleVINData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.VEHICLE_VIN", True))
        Me.DSPlblVehicleVINData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblVehicleVINData.Name = "DSPlblVehicleVINData"
        Me.DSPlblVehicleVINData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblVehicleVINData.TabIndex = 66
        Me.DSPlblVehicleVINData.Text = "DSPlblVehicleVINData"
        Me.DSPlblVehicleVINData.UseMnemonic = False
        '
        'DSPlblVehicleInfo
        '
        Me.DSPlblVehicleInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblVehicleInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblVehicleInfo.Location = New System.Drawing.Point(16, 216)
        Me.DSPlblVehicleInfo.Name = "DSPlblVehicleInfo"
        Me.DSPlblVehicleInfo.Size = New System.Drawing.Size(752, 23)
        Me.DSPlblVehicleInfo.TabIndex = 65
        Me.DSPlblVehicleInfo.Text = "-"
        Me.DSPlblVehicleInfo.UseMnemonic = False
        '
        'DSPlblCallNumberData
        '
        Me.DSPlblCallNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.CALL_NUMBER", True))
        Me.DSPlblCallNumberData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblCallNumberData.Name = "DSPlblCallNumberData"
        Me.DSPlblCallNumberData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblCallNumberData.TabIndex = 64
        Me.DSPlblCallNumberData.Text = "DSPlblCallNumberData"
        Me.DSPlblCallNumberData.UseMnemonic = False
        '
        'DSPlblContactInfo
        '
        Me.DSPlblContactInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblContactInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblContactInfo.Location = New System.Drawing.Point(16, 152)
        Me.DSPlblContactInfo.Name = "DSPlblContactInfo"
        Me.DSPlblContactInfo.Size = New System.Drawing.Size(440, 32)
        Me.DSPlblContactInfo.TabIndex = 62
        Me.DSPlblContactInfo.Text = "-"
        Me.DSPlblContactInfo.UseMnemonic = False
        '
        'DSPlblDropInfo
        '
        Me.DSPlblDropInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblDropInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblDropInfo.Location = New System.Drawing.Point(16, 112)
        Me.DSPlblDropInfo.Name = "DSPlblDropInfo"
        Me.DSPlblDropInfo.Size = New System.Drawing.Size(440, 40)
        Me.DSPlblDropInfo.TabIndex = 61
        Me.DSPlblDropInfo.Text = "-"
        Me.DSPlblDropInfo.UseMnemonic = False
        '
        'DSPlblPickupInfo
        '
        Me.DSPlblPickupInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblPickupInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DSPlblPickupInfo.Location = New System.Drawing.Point(16, 72)
        Me.DSPlblPickupInfo.Name = "DSPlblPickupInfo"
        Me.DSPlblPickupInfo.Size = New System.Drawing.Size(440, 40)
        Me.DSPlblPickupInfo.TabIndex = 60
        Me.DSPlblPickupInfo.Text = "-"
        Me.DSPlblPickupInfo.UseMnemonic = False
        '
        'DSPlblContactPhoneData
        '
        Me.DSPlblContactPhoneData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.CONTACT_PHONE", True))
        Me.DSPlblContactPhoneData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblContactPhoneData.Name = "DSPlblContactPhoneData"
        Me.DSPlblContactPhoneData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblContactPhoneData.TabIndex = 58
        Me.DSPlblContactPhoneData.Text = "DSPlblContactPhoneData"
        Me.DSPlblContactPhoneData.UseMnemonic = False
        '
        'DSPlblContactNameData
        '
        Me.DSPlblContactNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.CONTACT_NAME", True))
        Me.DSPlblContactNameData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblContactNameData.Name = "DSPlblContactNameData"
        Me.DSPlblContactNameData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblContactNameData.TabIndex = 57
        Me.DSPlblContactNameData.Text = "DSPlblContactNameData"
        Me.DSPlblContactNameData.UseMnemonic = False
        '
        'DSPlblDropZipData
        '
        Me.DSPlblDropZipData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.DROP_ZIP", True))
        Me.DSPlblDropZipData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblDropZipData.Name = "DSPlblDropZipData"
        Me.DSPlblDropZipData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblDropZipData.TabIndex = 56
        Me.DSPlblDropZipData.Text = "DSPlblDropZipData"
        Me.DSPlblDropZipData.UseMnemonic = False
        '
        'DSPlblDropStateData
        '
        Me.DSPlblDropStateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.DROP_STATE", True))
        Me.DSPlblDropStateData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblDropStateData.Name = "DSPlblDropStateData"
        Me.DSPlblDropStateData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblDropStateData.TabIndex = 55
        Me.DSPlblDropStateData.Text = "DSPlblDropStateData"
        Me.DSPlblDropStateData.UseMnemonic = False
        '
        'DSPlblDropCityData
        '
        Me.DSPlblDropCityData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.DROP_CITY", True))
        Me.DSPlblDropCityData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblDropCityData.Name = "DSPlblDropCityData"
        Me.DSPlblDropCityData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblDropCityData.TabIndex = 54
        Me.DSPlblDropCityData.Text = "DSPlblDropCityData"
        Me.DSPlblDropCityData.UseMnemonic = False
        '
        'DSPlblDropAddressData
        '
        Me.DSPlblDropAddressData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.DROP_ADDRESS", True))
        Me.DSPlblDropAddressData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblDropAddressData.Name = "DSPlblDropAddressData"
        Me.DSPlblDropAddressData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblDropAddressData.TabIndex = 53
        Me.DSPlblDropAddressData.Text = "DSPlblDropAddressData"
        Me.DSPlblDropAddressData.UseMnemonic = False
        '
        'DSPlblDropLocationData
        '
        Me.DSPlblDropLocationData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.DROP_LOCATION", True))
        Me.DSPlblDropLocationData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblDropLocationData.Name = "DSPlblDropLocationData"
        Me.DSPlblDropLocationData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblDropLocationData.TabIndex = 52
        Me.DSPlblDropLocationData.Text = "DSPlblDropLocationData"
        Me.DSPlblDropLocationData.UseMnemonic = False
        '
        'DSPlblPickupZipData
        '
        Me.DSPlblPickupZipData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.PICKUP_ZIP", True))
        Me.DSPlblPickupZipData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblPickupZipData.Name = "DSPlblPickupZipData"
        Me.DSPlblPickupZipData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblPickupZipData.TabIndex = 51
        Me.DSPlblPickupZipData.Text = "DSPlblPickupZipData"
        Me.DSPlblPickupZipData.UseMnemonic = False
        '
        'DSPlblPickupStateData
        '
        Me.DSPlblPickupStateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.PICKUP_STATE", True))
        Me.DSPlblPickupStateData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblPickupStateData.Name = "DSPlblPickupStateData"
        Me.DSPlblPickupStateData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblPickupStateData.TabIndex = 50
        Me.DSPlblPickupStateData.Text = "DSPlblPickupStateData"
        Me.DSPlblPickupStateData.UseMnemonic = False
        '
        'DSPlblPickupCityData
        '
        Me.DSPlblPickupCityData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.PICKUP_CITY", True))
        Me.DSPlblPickupCityData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblPickupCityData.Name = "DSPlblPickupCityData"
        Me.DSPlblPickupCityData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblPickupCityData.TabIndex = 49
        Me.DSPlblPickupCityData.Text = "DSPlblPickupCityData"
        Me.DSPlblPickupCityData.UseMnemonic = False
        '
        'DSPlblPickupAddressData
        '
        Me.DSPlblPickupAddressData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.PICKUP_ADDRESS", True))
        Me.DSPlblPickupAddressData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblPickupAddressData.Name = "DSPlblPickupAddressData"
        Me.DSPlblPickupAddressData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblPickupAddressData.TabIndex = 48
        Me.DSPlblPickupAddressData.Text = "DSPlblPickupAddressData"
        Me.DSPlblPickupAddressData.UseMnemonic = False
        '
        'DSPlblPickupLocationData
        '
        Me.DSPlblPickupLocationData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.PICKUP_LOCATION", True))
        Me.DSPlblPickupLocationData.Location = New System.Drawing.Point(700, 350)
        Me.DSPlblPickupLocationData.Name = "DSPlblPickupLocationData"
        Me.DSPlblPickupLocationData.Size = New System.Drawing.Size(0, 0)
        Me.DSPlblPickupLocationData.TabIndex = 47
        Me.DSPlblPickupLocationData.Text = "DSPlblPickupLocationData"
        Me.DSPlblPickupLocationData.UseMnemonic = False
        '
        'DSPTowingCharges
        '
        Me.DSPTowingCharges.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DSPTowingCharges.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPTowingCharges.LinkColor = System.Drawing.Color.Navy
        Me.DSPTowingCharges.Location = New System.Drawing.Point(8, 368)
        Me.DSPTowingCharges.Name = "DSPTowingCharges"
        Me.DSPTowingCharges.Size = New System.Drawing.Size(128, 23)
        Me.DSPTowingCharges.TabIndex = 46
        Me.DSPTowingCharges.TabStop = True
        Me.DSPTowingCharges.Text = "Towing Charges"
        Me.DSPTowingCharges.UseMnemonic = False
        '
        'DSPQueueAssignment
        '
        Me.DSPQueueAssignment.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DSPQueueAssignment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPQueueAssignment.LinkColor = System.Drawing.Color.Navy
        Me.DSPQueueAssignment.Location = New System.Drawing.Point(8, 248)
        Me.DSPQueueAssignment.Name = "DSPQueueAssignment"
        Me.DSPQueueAssignment.Size = New System.Drawing.Size(128, 23)
        Me.DSPQueueAssignment.TabIndex = 45
        Me.DSPQueueAssignment.TabStop = True
        Me.DSPQueueAssignment.Text = "Queue Assignment"
        Me.DSPQueueAssignment.UseMnemonic = False
        '
        'DSPVehicleInfo
        '
        Me.DSPVehicleInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DSPVehicleInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPVehicleInfo.LinkColor = System.Drawing.Color.Navy
        Me.DSPVehicleInfo.Location = New System.Drawing.Point(8, 192)
        Me.DSPVehicleInfo.Name = "DSPVehicleInfo"
        Me.DSPVehicleInfo.Size = New System.Drawing.Size(152, 23)
        Me.DSPVehicleInfo.TabIndex = 44
        Me.DSPVehicleInfo.TabStop = True
        Me.DSPVehicleInfo.Text = "Vehicle Information"
        Me.DSPVehicleInfo.UseMnemonic = False
        '
        'DSPTowInformation
        '
        Me.DSPTowInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DSPTowInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPTowInformation.LinkColor = System.Drawing.Color.Navy
        Me.DSPTowInformation.Location = New System.Drawing.Point(8, 48)
        Me.DSPTowInformation.Name = "DSPTowInformation"
        Me.DSPTowInformation.Size = New System.Drawing.Size(112, 23)
        Me.DSPTowInformation.TabIndex = 43
        Me.DSPTowInformation.TabStop = True
        Me.DSPTowInformation.Text = "Tow Information"
        Me.DSPTowInformation.UseMnemonic = False
        '
        'DSPlblCompanyName
        '
        Me.DSPlblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.DSPlblCompanyName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_DSP_Details1, "tbl_DISPATCH.COMPANY_NAME", True))
        Me.DSPlblCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblCompanyName.ForeColor = System.Drawing.Color.Maroon
        Me.DSPlblCompanyName.Location = New System.Drawing.Point(192, 16)
        Me.DSPlblCompanyName.Name = "DSPlblCompanyName"
        Me.DSPlblCompanyName.Size = New System.Drawing.Size(224, 40)
        Me.DSPlblCompanyName.TabIndex = 42
        Me.DSPlblCompanyName.Text = "-"
        Me.DSPlblCompanyName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DSPlblCompanyName.UseMnemonic = False
        '
        'DSPlblCallNumber
        '
        Me.DSPlblCallNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSPlblCallNumber.ForeColor = System.Drawing.Color.DarkGreen
        Me.DSPlblCallNumber.Location = New System.Drawing.Point(8, 24)
        Me.DSPlblCallNumber.Name = "DSPlblCallNumber"
        Me.DSPlblCallNumber.Size = New System.Drawing.Size(184, 23)
        Me.DSPlblCallNumber.TabIndex = 41
        Me.DSPlblCallNumber.Text = "-"
        '
        'TPImpound
        '
        Me.TPImpound.Controls.Add(Me.ImpoundTab)
        Me.TPImpound.Location = New System.Drawing.Point(4, 22)
        Me.TPImpound.Name = "TPImpound"
        Me.TPImpound.Size = New System.Drawing.Size(1000, 682)
        Me.TPImpound.TabIndex = 4
        Me.TPImpound.Text = "Impounds"
        '
        'ImpoundTab
        '
        Me.ImpoundTab.Controls.Add(Me.TPImpoundDetails)
        Me.ImpoundTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImpoundTab.HotTrack = True
        Me.ImpoundTab.Location = New System.Drawing.Point(0, 0)
        Me.ImpoundTab.Multiline = True
        Me.ImpoundTab.Name = "ImpoundTab"
        Me.ImpoundTab.SelectedIndex = 0
        Me.ImpoundTab.Size = New System.Drawing.Size(1000, 682)
        Me.ImpoundTab.TabIndex = 0
        '
        'TPImpoundDetails
        '
        Me.TPImpoundDetails.Controls.Add(Me.GroupBox4)
        Me.TPImpoundDetails.Location = New System.Drawing.Point(4, 22)
        Me.TPImpoundDetails.Name = "TPImpoundDetails"
        Me.TPImpoundDetails.Size = New System.Drawing.Size(992, 656)
        Me.TPImpoundDetails.TabIndex = 0
        Me.TPImpoundDetails.Text = "Impound Details"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.IMPlblAgencyFlat)
        Me.GroupBox4.Controls.Add(Me.IMPlnkManageNotes)
        Me.GroupBox4.Controls.Add(Me.IMPtxtOwnerInfo)
        Me.GroupBox4.Controls.Add(Me.IMPlblNotes)
        Me.GroupBox4.Controls.Add(Me.IMPlnkAddNote)
        Me.GroupBox4.Controls.Add(Me.IMPlblInventory)
        Me.GroupBox4.Controls.Add(Me.IMPlblCollectionDate)
        Me.GroupBox4.Controls.Add(Me.IMPAuction)
        Me.GroupBox4.Controls.Add(Me.IMPRelease)
        Me.GroupBox4.Controls.Add(Me.IMPlblRemoveInventory)
        Me.GroupBox4.Controls.Add(Me.IMPlblCommentsData)
        Me.GroupBox4.Controls.Add(Me.IMPcboPrint)
        Me.GroupBox4.Controls.Add(Me.IMPbtnPrint)
        Me.GroupBox4.Controls.Add(Me.IMPlblAuctionAdData)
        Me.GroupBox4.Controls.Add(Me.IMPlblJunkData)
        Me.GroupBox4.Controls.Add(Me.IMPtxtQuickFind)
        Me.GroupBox4.Controls.Add(Me.IMPbtnQuickFind)
        Me.GroupBox4.Controls.Add(Me.IMPlblReleaseAliasData)
        Me.GroupBox4.Controls.Add(Me.IMPlblVehicleInfoState)
        Me.GroupBox4.Controls.Add(Me.IMPlblEngineNumberData)
        Me.GroupBox4.Controls.Add(Me.IMPlblSalvageValueData)
        Me.GroupBox4.Controls.Add(Me.IMPlblCollectionsData)
        Me.GroupBox4.Controls.Add(Me.IMPlblCollections)
        Me.GroupBox4.Controls.Add(Me.IMPCollections)
        Me.GroupBox4.Controls.Add(Me.IMPlblDropRateData)
        Me.GroupBox4.Controls.Add(Me.IMPlblDropDistData)
        Me.GroupBox4.Controls.Add(Me.IMPlblPickupRateData)
        Me.GroupBox4.Controls.Add(Me.IMPlblPickupDistData)
        Me.GroupBox4.Controls.Add(Me.IMPMileageRate)
        Me.GroupBox4.Controls.Add(Me.IMPlblMileage)
        Me.GroupBox4.Controls.Add(Me.IMPCalculator)
        Me.GroupBox4.Controls.Add(Me.IMPlblInvoiceNumber)
        Me.GroupBox4.Controls.Add(Me.IMPlblDateAbandoned)
        Me.GroupBox4.Controls.Add(Me.IMPchkTimeLimitData)
        Me.GroupBox4.Controls.Add(Me.IMPlblTaxRateData)
        Me.GroupBox4.Controls.Add(Me.IMPlblStorageTimeData)
        Me.GroupBox4.Controls.Add(Me.IMPlblAuctionDateData)
        Me.GroupBox4.Controls.Add(Me.IMPlblReleaseDateData)
        Me.GroupBox4.Controls.Add(Me.IMPlblRemoveStorageData)
        Me.GroupBox4.Controls.Add(Me.IMPlblTimeWorkedData)
        Me.GroupBox4.Controls.Add(Me.IMPlblTimeWorked)
        Me.GroupBox4.Controls.Add(Me.IMPlblBalanceDueData)
        Me.GroupBox4.Controls.Add(Me.IMPlblSOData)
        Me.GroupBox4.Controls.Add(Me.IMPlblLOData)
        Me.GroupBox4.Controls.Add(Me.IMPlblROData)
        Me.GroupBox4.Controls.Add(Me.IMPlblAVRReturnData)
        Me.GroupBox4.Controls.Add(Me.IMPlblBillingPOData)
        Me.GroupBox4.Controls.Add(Me.IMPlblBillingNameData)
        Me.GroupBox4.Controls.Add(Me.IMPlblHoldTimeData)
        Me.GroupBox4.Controls.Add(Me.IMPlblStorageRateData)
        Me.GroupBox4.Controls.Add(Me.IMPlblBaseChargeData)
        Me.GroupBox4.Controls.Add(Me.IMPlblTaxChargedData)
        Me.GroupBox4.Controls.Add(Me.IMPlblTotalPaymentsData)
        Me.GroupBox4.Controls.Add(Me.IMPlblNetChargeData)
        Me.GroupBox4.Controls.Add(Me.IMPchkRemoveInventory)
        Me.GroupBox4.Controls.Add(Me.IMPlblStorageData)
        Me.GroupBox4.Controls.Add(Me.IMPlblVehicleInfoModel)
        Me.GroupBox4.Controls.Add(Me.IMPlblVehicleInfoMake)
        Me.GroupBox4.Controls.Add(Me.IMPlblVehicleInfoYear)
        Me.GroupBox4.Controls.Add(Me.IMPlblVehicleInfoLicense)
        Me.GroupBox4.Controls.Add(Me.IMPlblVehicleInfoVIN)
        Me.GroupBox4.Controls.Add(Me.IMPlblInvoiceNumberData)
        Me.GroupBox4.Controls.Add(Me.IMPlblAgentNameData)
        Me.GroupBox4.Controls.Add(Me.IMPlblAgencyNameData)
        Me.GroupBox4.Controls.Add(Me.IMPlblImpoundEndData)
        Me.GroupBox4.Controls.Add(Me.IMPlblImpoundStartData)
        Me.GroupBox4.Controls.Add(Me.IMPlblQueryType)
        Me.GroupBox4.Controls.Add(Me.IMPlblCurrentQuery)
        Me.GroupBox4.Controls.Add(Me.IMPlblNavLocation)
        Me.GroupBox4.Controls.Add(Me.IMPbtnNavFirst)
        Me.GroupBox4.Controls.Add(Me.IMPbtnNavPrev)
        Me.GroupBox4.Controls.Add(Me.IMPbtnNavNext)
        Me.GroupBox4.Controls.Add(Me.IMPbtnLast)
        Me.GroupBox4.Controls.Add(Me.IMPbtnDelete)
        Me.GroupBox4.Controls.Add(Me.IMPlblAVRReturned)
        Me.GroupBox4.Controls.Add(Me.IMPMiscInformation)
        Me.GroupBox4.Controls.Add(Me.IMPOwnerInformation)
        Me.GroupBox4.Controls.Add(Me.IMPlblAVRReturn)
        Me.GroupBox4.Controls.Add(Me.IMPlblDeposit)
        Me.GroupBox4.Controls.Add(Me.IMPPrintHistory)
        Me.GroupBox4.Controls.Add(Me.IMPlblBilling)
        Me.GroupBox4.Controls.Add(Me.IMPlblTaxCharged)
        Me.GroupBox4.Controls.Add(Me.IMPBilling)
        Me.GroupBox4.Controls.Add(Me.IMPlblTotalPayments)
        Me.GroupBox4.Controls.Add(Me.IMPTaxCharged)
        Me.GroupBox4.Controls.Add(Me.IMPlblNetCharge)
        Me.GroupBox4.Controls.Add(Me.IMPlblStorageRate)
        Me.GroupBox4.Controls.Add(Me.IMPStorageRate1)
        Me.GroupBox4.Controls.Add(Me.IMPlblBaseCharge)
        Me.GroupBox4.Controls.Add(Me.IMPBaseCharge1)
        Me.GroupBox4.Controls.Add(Me.IMPPayments)
        Me.GroupBox4.Controls.Add(Me.IMPlblStorage)
        Me.GroupBox4.Controls.Add(Me.IMPCharges)
        Me.GroupBox4.Controls.Add(Me.IMPchkDepositData)
        Me.GroupBox4.Controls.Add(Me.IMPStorageInformation)
        Me.GroupBox4.Controls.Add(Me.IMPlblVehicleInfo)
        Me.GroupBox4.Controls.Add(Me.IMPVehicleInformation)
        Me.GroupBox4.Controls.Add(Me.IMPchkPrivate)
        Me.GroupBox4.Controls.Add(Me.IMPlblAgencyName)
        Me.GroupBox4.Controls.Add(Me.IMPTowInformation)
        Me.GroupBox4.Controls.Add(Me.IMPlblStorageTime)
        Me.GroupBox4.Controls.Add(Me.IMPlblBalanceDue)
        Me.GroupBox4.Controls.Add(Me.IMPlblCompanyName)
        Me.GroupBox4.Controls.Add(Me.IMPlblAgentName)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(992, 656)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "TALVETIA Tow Administrator"
        '
        'IMPlblAgencyFlat
        '
        Me.IMPlblAgencyFlat.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.AGENCY_FLAT", True))
        Me.IMPlblAgencyFlat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblAgencyFlat.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblAgencyFlat.Name = "IMPlblAgencyFlat"
        Me.IMPlblAgencyFlat.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblAgencyFlat.TabIndex = 211
        Me.IMPlblAgencyFlat.Text = "Label1"
        '
        'DS_Impound_Info1
        '
        Me.DS_Impound_Info1.DataSetName = "DS_Impound_Info"
        Me.DS_Impound_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Impound_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IMPlnkManageNotes
        '
        Me.IMPlnkManageNotes.BackColor = System.Drawing.Color.Transparent
        Me.IMPlnkManageNotes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPlnkManageNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlnkManageNotes.LinkColor = System.Drawing.Color.Navy
        Me.IMPlnkManageNotes.Location = New System.Drawing.Point(555, 320)
        Me.IMPlnkManageNotes.Name = "IMPlnkManageNotes"
        Me.IMPlnkManageNotes.Size = New System.Drawing.Size(117, 23)
        Me.IMPlnkManageNotes.TabIndex = 210
        Me.IMPlnkManageNotes.TabStop = True
        Me.IMPlnkManageNotes.Text = "Manage Notes"
        '
        'IMPtxtOwnerInfo
        '
        Me.IMPtxtOwnerInfo.BackColor = System.Drawing.SystemColors.Control
        Me.IMPtxtOwnerInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IMPtxtOwnerInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPtxtOwnerInfo.Location = New System.Drawing.Point(11, 346)
        Me.IMPtxtOwnerInfo.Multiline = True
        Me.IMPtxtOwnerInfo.Name = "IMPtxtOwnerInfo"
        Me.IMPtxtOwnerInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.IMPtxtOwnerInfo.Size = New System.Drawing.Size(226, 96)
        Me.IMPtxtOwnerInfo.TabIndex = 209
        '
        'IMPlblNotes
        '
        Me.IMPlblNotes.BackColor = System.Drawing.SystemColors.Control
        Me.IMPlblNotes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IMPlblNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblNotes.Location = New System.Drawing.Point(480, 344)
        Me.IMPlblNotes.Multiline = True
        Me.IMPlblNotes.Name = "IMPlblNotes"
        Me.IMPlblNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.IMPlblNotes.Size = New System.Drawing.Size(288, 96)
        Me.IMPlblNotes.TabIndex = 208
        '
        'IMPlnkAddNote
        '
        Me.IMPlnkAddNote.BackColor = System.Drawing.Color.Transparent
        Me.IMPlnkAddNote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPlnkAddNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlnkAddNote.LinkColor = System.Drawing.Color.Navy
        Me.IMPlnkAddNote.Location = New System.Drawing.Point(477, 320)
        Me.IMPlnkAddNote.Name = "IMPlnkAddNote"
        Me.IMPlnkAddNote.Size = New System.Drawing.Size(72, 23)
        Me.IMPlnkAddNote.TabIndex = 207
        Me.IMPlnkAddNote.TabStop = True
        Me.IMPlnkAddNote.Text = "Add Note"
        '
        'IMPlblInventory
        '
        Me.IMPlblInventory.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblInventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblInventory.ForeColor = System.Drawing.Color.Maroon
        Me.IMPlblInventory.Location = New System.Drawing.Point(8, 184)
        Me.IMPlblInventory.Name = "IMPlblInventory"
        Me.IMPlblInventory.Size = New System.Drawing.Size(584, 32)
        Me.IMPlblInventory.TabIndex = 43
        Me.IMPlblInventory.Text = "-"
        Me.IMPlblInventory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.IMPlblInventory.UseMnemonic = False
        '
        'IMPlblCollectionDate
        '
        Me.IMPlblCollectionDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblCollectionDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblCollectionDate.Location = New System.Drawing.Point(680, 264)
        Me.IMPlblCollectionDate.Name = "IMPlblCollectionDate"
        Me.IMPlblCollectionDate.Size = New System.Drawing.Size(88, 23)
        Me.IMPlblCollectionDate.TabIndex = 206
        Me.IMPlblCollectionDate.Text = "(12/22/2009)"
        Me.IMPlblCollectionDate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.IMPlblCollectionDate.Visible = False
        '
        'IMPAuction
        '
        Me.IMPAuction.BackColor = System.Drawing.Color.Transparent
        Me.IMPAuction.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPAuction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPAuction.LinkColor = System.Drawing.Color.Navy
        Me.IMPAuction.Location = New System.Drawing.Point(343, 168)
        Me.IMPAuction.Name = "IMPAuction"
        Me.IMPAuction.Size = New System.Drawing.Size(107, 23)
        Me.IMPAuction.TabIndex = 41
        Me.IMPAuction.TabStop = True
        Me.IMPAuction.Text = "Sold at Auction"
        Me.IMPAuction.UseMnemonic = False
        '
        'IMPRelease
        '
        Me.IMPRelease.BackColor = System.Drawing.Color.Transparent
        Me.IMPRelease.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPRelease.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPRelease.LinkColor = System.Drawing.Color.Navy
        Me.IMPRelease.Location = New System.Drawing.Point(216, 168)
        Me.IMPRelease.Name = "IMPRelease"
        Me.IMPRelease.Size = New System.Drawing.Size(112, 23)
        Me.IMPRelease.TabIndex = 40
        Me.IMPRelease.TabStop = True
        Me.IMPRelease.Text = "Release to Owner"
        Me.IMPRelease.UseMnemonic = False
        '
        'IMPlblRemoveInventory
        '
        Me.IMPlblRemoveInventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblRemoveInventory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblRemoveInventory.Location = New System.Drawing.Point(8, 168)
        Me.IMPlblRemoveInventory.Name = "IMPlblRemoveInventory"
        Me.IMPlblRemoveInventory.Size = New System.Drawing.Size(424, 23)
        Me.IMPlblRemoveInventory.TabIndex = 205
        Me.IMPlblRemoveInventory.Text = "Remove Vehicle from Inventory  ->                                       |"
        '
        'IMPlblCommentsData
        '
        Me.IMPlblCommentsData.BackColor = System.Drawing.SystemColors.Control
    End Sub

End Class
