Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.TRNlblNetCharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblNetCharge.ForeColor = System.Drawing.Color.Maroon
        Me.TRNlblNetCharge.Location = New System.Drawing.Point(160, 240)
        Me.TRNlblNetCharge.Name = "TRNlblNetCharge"
        Me.TRNlblNetCharge.Size = New System.Drawing.Size(72, 23)
        Me.TRNlblNetCharge.TabIndex = 14
        Me.TRNlblNetCharge.Text = "-"
        Me.TRNlblNetCharge.UseMnemonic = False
        '
        'TRNCharges
        '
        Me.TRNCharges.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNCharges.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNCharges.LinkColor = System.Drawing.Color.Navy
        Me.TRNCharges.Location = New System.Drawing.Point(8, 240)
        Me.TRNCharges.Name = "TRNCharges"
        Me.TRNCharges.Size = New System.Drawing.Size(152, 23)
        Me.TRNCharges.TabIndex = 13
        Me.TRNCharges.TabStop = True
        Me.TRNCharges.Text = "Miscellaneous Charges"
        Me.TRNCharges.UseMnemonic = False
        '
        'TRNlblMileageRate
        '
        Me.TRNlblMileageRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblMileageRate.ForeColor = System.Drawing.Color.Maroon
        Me.TRNlblMileageRate.Location = New System.Drawing.Point(360, 216)
        Me.TRNlblMileageRate.Name = "TRNlblMileageRate"
        Me.TRNlblMileageRate.Size = New System.Drawing.Size(104, 23)
        Me.TRNlblMileageRate.TabIndex = 12
        Me.TRNlblMileageRate.Text = "-"
        Me.TRNlblMileageRate.UseMnemonic = False
        '
        'TRNMileageRate
        '
        Me.TRNMileageRate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNMileageRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNMileageRate.LinkColor = System.Drawing.Color.Navy
        Me.TRNMileageRate.Location = New System.Drawing.Point(240, 216)
        Me.TRNMileageRate.Name = "TRNMileageRate"
        Me.TRNMileageRate.Size = New System.Drawing.Size(112, 23)
        Me.TRNMileageRate.TabIndex = 11
        Me.TRNMileageRate.TabStop = True
        Me.TRNMileageRate.Text = "Mileage Charges"
        Me.TRNMileageRate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TRNMileageRate.UseMnemonic = False
        '
        'TRNlblBase
        '
        Me.TRNlblBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblBase.ForeColor = System.Drawing.Color.Maroon
        Me.TRNlblBase.Location = New System.Drawing.Point(160, 216)
        Me.TRNlblBase.Name = "TRNlblBase"
        Me.TRNlblBase.Size = New System.Drawing.Size(72, 23)
        Me.TRNlblBase.TabIndex = 10
        Me.TRNlblBase.Text = "-"
        Me.TRNlblBase.UseMnemonic = False
        '
        'TRNBaseRate
        '
        Me.TRNBaseRate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNBaseRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNBaseRate.LinkColor = System.Drawing.Color.Navy
        Me.TRNBaseRate.Location = New System.Drawing.Point(8, 216)
        Me.TRNBaseRate.Name = "TRNBaseRate"
        Me.TRNBaseRate.Size = New System.Drawing.Size(144, 23)
        Me.TRNBaseRate.TabIndex = 9
        Me.TRNBaseRate.TabStop = True
        Me.TRNBaseRate.Text = "Base Towing Charges"
        Me.TRNBaseRate.UseMnemonic = False
        '
        'TRNlblVehicleInfo
        '
        Me.TRNlblVehicleInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblVehicleInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRNlblVehicleInfo.Location = New System.Drawing.Point(8, 144)
        Me.TRNlblVehicleInfo.Name = "TRNlblVehicleInfo"
        Me.TRNlblVehicleInfo.Size = New System.Drawing.Size(760, 23)
        Me.TRNlblVehicleInfo.TabIndex = 8
        Me.TRNlblVehicleInfo.Text = "-"
        Me.TRNlblVehicleInfo.UseMnemonic = False
        '
        'TRNVehicleInformation
        '
        Me.TRNVehicleInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNVehicleInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNVehicleInformation.LinkColor = System.Drawing.Color.Navy
        Me.TRNVehicleInformation.Location = New System.Drawing.Point(8, 120)
        Me.TRNVehicleInformation.Name = "TRNVehicleInformation"
        Me.TRNVehicleInformation.Size = New System.Drawing.Size(136, 23)
        Me.TRNVehicleInformation.TabIndex = 7
        Me.TRNVehicleInformation.TabStop = True
        Me.TRNVehicleInformation.Text = "Vehicle Information"
        Me.TRNVehicleInformation.UseMnemonic = False
        '
        'TRNlblDriverTruck
        '
        Me.TRNlblDriverTruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblDriverTruck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRNlblDriverTruck.Location = New System.Drawing.Point(8, 96)
        Me.TRNlblDriverTruck.Name = "TRNlblDriverTruck"
        Me.TRNlblDriverTruck.Size = New System.Drawing.Size(456, 23)
        Me.TRNlblDriverTruck.TabIndex = 6
        Me.TRNlblDriverTruck.Text = "-"
        Me.TRNlblDriverTruck.UseMnemonic = False
        '
        'TRNlblTimeWorked
        '
        Me.TRNlblTimeWorked.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblTimeWorked.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRNlblTimeWorked.Location = New System.Drawing.Point(8, 72)
        Me.TRNlblTimeWorked.Name = "TRNlblTimeWorked"
        Me.TRNlblTimeWorked.Size = New System.Drawing.Size(760, 23)
        Me.TRNlblTimeWorked.TabIndex = 5
        Me.TRNlblTimeWorked.Text = "-"
        Me.TRNlblTimeWorked.UseMnemonic = False
        '
        'TRNTowInformation
        '
        Me.TRNTowInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNTowInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNTowInformation.LinkColor = System.Drawing.Color.Navy
        Me.TRNTowInformation.Location = New System.Drawing.Point(8, 48)
        Me.TRNTowInformation.Name = "TRNTowInformation"
        Me.TRNTowInformation.Size = New System.Drawing.Size(112, 23)
        Me.TRNTowInformation.TabIndex = 2
        Me.TRNTowInformation.TabStop = True
        Me.TRNTowInformation.Text = "Tow Information"
        Me.TRNTowInformation.UseMnemonic = False
        '
        'TRNlblCompanyName
        '
        Me.TRNlblCompanyName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.COMPANY_NAME", True))
        Me.TRNlblCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblCompanyName.ForeColor = System.Drawing.Color.Maroon
        Me.TRNlblCompanyName.Location = New System.Drawing.Point(192, 16)
        Me.TRNlblCompanyName.Name = "TRNlblCompanyName"
        Me.TRNlblCompanyName.Size = New System.Drawing.Size(224, 40)
        Me.TRNlblCompanyName.TabIndex = 1
        Me.TRNlblCompanyName.Text = "-"
        Me.TRNlblCompanyName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TRNlblCompanyName.UseMnemonic = False
        '
        'TRNlblInvoiceNumber
        '
        Me.TRNlblInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblInvoiceNumber.ForeColor = System.Drawing.Color.DarkGreen
        Me.TRNlblInvoiceNumber.Location = New System.Drawing.Point(8, 24)
        Me.TRNlblInvoiceNumber.Name = "TRNlblInvoiceNumber"
        Me.TRNlblInvoiceNumber.Size = New System.Drawing.Size(184, 23)
        Me.TRNlblInvoiceNumber.TabIndex = 0
        Me.TRNlblInvoiceNumber.Text = "-"
        Me.TRNlblInvoiceNumber.UseMnemonic = False
        '
        'TPResources
        '
        Me.TPResources.Controls.Add(Me.ResourcesTab)
        Me.TPResources.Location = New System.Drawing.Point(4, 22)
        Me.TPResources.Name = "TPResources"
        Me.TPResources.Size = New System.Drawing.Size(1016, 742)
        Me.TPResources.TabIndex = 6
        Me.TPResources.Text = "Resources"
        '
        'ResourcesTab
        '
        Me.ResourcesTab.Controls.Add(Me.TPResourcesCalendar)
        Me.ResourcesTab.Controls.Add(Me.TPResourcesTowWeb)
        Me.ResourcesTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResourcesTab.Location = New System.Drawing.Point(0, 0)
        Me.ResourcesTab.Name = "ResourcesTab"
        Me.ResourcesTab.SelectedIndex = 0
        Me.ResourcesTab.Size = New System.Drawing.Size(1016, 742)
        Me.ResourcesTab.TabIndex = 0
        '
        'TPResourcesCalendar
        '
        Me.TPResourcesCalendar.Controls.Add(Me.GroupBox15)
        Me.TPResourcesCalendar.Location = New System.Drawing.Point(4, 22)
        Me.TPResourcesCalendar.Name = "TPResourcesCalendar"
        Me.TPResourcesCalendar.Size = New System.Drawing.Size(1008, 716)
        Me.TPResourcesCalendar.TabIndex = 0
        Me.TPResourcesCalendar.Text = "Calendar"
        Me.TPResourcesCalendar.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.RESCALpnlBase2)
        Me.GroupBox15.Controls.Add(Me.RESCALpnlBase1)
        Me.GroupBox15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox15.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox15.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(1008, 716)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "TALVETIA Tow Administrator"
        '
        'RESCALpnlBase2
        '
        Me.RESCALpnlBase2.Controls.Add(Me.RESCALgbx3)
        Me.RESCALpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RESCALpnlBase2.Location = New System.Drawing.Point(3, 192)
        Me.RESCALpnlBase2.Name = "RESCALpnlBase2"
        Me.RESCALpnlBase2.Size = New System.Drawing.Size(1002, 521)
        Me.RESCALpnlBase2.TabIndex = 4
        '
        'RESCALgbx3
        '
        Me.RESCALgbx3.Controls.Add(Me.RESCALpnlBase4)
        Me.RESCALgbx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RESCALgbx3.Location = New System.Drawing.Point(0, 0)
        Me.RESCALgbx3.Name = "RESCALgbx3"
        Me.RESCALgbx3.Size = New System.Drawing.Size(1002, 521)
        Me.RESCALgbx3.TabIndex = 0
        Me.RESCALgbx3.TabStop = False
        Me.RESCALgbx3.Text = "Office Management"
        '
        'RESCALpnlBase4
        '
        Me.RESCALpnlBase4.Controls.Add(Me.TasksApptTab)
        Me.RESCALpnlBase4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RESCALpnlBase4.Location = New System.Drawing.Point(3, 18)
        Me.RESCALpnlBase4.Name = "RESCALpnlBase4"
        Me.RESCALpnlBase4.Size = New System.Drawing.Size(996, 500)
        Me.RESCALpnlBase4.TabIndex = 2
        '
        'TasksApptTab
        '
        Me.TasksApptTab.Controls.Add(Me.TPAppointments)
        Me.TasksApptTab.Controls.Add(Me.TPTasks)
        Me.TasksApptTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TasksApptTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TasksApptTab.Location = New System.Drawing.Point(0, 0)
        Me.TasksApptTab.Name = "TasksApptTab"
        Me.TasksApptTab.SelectedIndex = 0
        Me.TasksApptTab.Size = New System.Drawing.Size(996, 500)
        Me.TasksApptTab.TabIndex = 1
        '
        'TPAppointments
        '
        Me.TPAppointments.Controls.Add(Me.RESCALpnlAppt2)
        Me.TPAppointments.Controls.Add(Me.RESCALpnlAppt1)
        Me.TPAppointments.Location = New System.Drawing.Point(4, 22)
        Me.TPAppointments.Name = "TPAppointments"
        Me.TPAppointments.Size = New System.Drawing.Size(988, 474)
        Me.TPAppointments.TabIndex = 0
        Me.TPAppointments.Text = "Appointments"
        '
        'RESCALpnlAppt2
        '
        Me.RESCALpnlAppt2.Controls.Add(Me.RESCALlvwAppt)
        Me.RESCALpnlAppt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RESCALpnlAppt2.Location = New System.Drawing.Point(0, 38)
        Me.RESCALpnlAppt2.Name = "RESCALpnlAppt2"
        Me.RESCALpnlAppt2.Size = New System.Drawing.Size(988, 436)
        Me.RESCALpnlAppt2.TabIndex = 3
        '
        'RESCALlvwAppt
        '
        Me.RESCALlvwAppt.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.RESCALcolApptID, Me.RESCALcolApptStart, Me.RESCALcolApptEnd, Me.RESCALcolApptPriority, Me.RESCALcolApptAssignedTo, Me.RESCALcolApptSubject, Me.RESCALcolApptLocation, Me.RESCALcolApptDescription, Me.RESCALcolApptCreatedBy})
        Me.RESCALlvwAppt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RESCALlvwAppt.FullRowSelect = True
        Me.RESCALlvwAppt.GridLines = True
        Me.RESCALlvwAppt.HideSelection = False
        Me.RESCALlvwAppt.Location = New System.Drawing.Point(0, 0)
        Me.RESCALlvwAppt.MultiSelect = False
        Me.RESCALlvwAppt.Name = "RESCALlvwAppt"
        Me.RESCALlvwAppt.Size = New System.Drawing.Size(988, 436)
        Me.RESCALlvwAppt.TabIndex = 7
        Me.RESCALlvwAppt.UseCompatibleStateImageBehavior = False
        Me.RESCALlvwAppt.View = System.Windows.Forms.View.Details
        '
        'RESCALcolApptID
        '
        Me.RESCALcolApptID.Text = "APPT ID"
        Me.RESCALcolApptID.Width = 0
        '
        'RESCALcolApptStart
        '
        Me.RESCALcolApptStart.Text = "START TIME"
        Me.RESCALcolApptStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolApptStart.Width = 140
        '
        'RESCALcolApptEnd
        '
        Me.RESCALcolApptEnd.Text = "END TIME"
        Me.RESCALcolApptEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolApptEnd.Width = 140
        '
        'RESCALcolApptPriority
        '
        Me.RESCALcolApptPriority.Text = "PRIORITY"
        Me.RESCALcolApptPriority.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolApptPriority.Width = 75
        '
        'RESCALcolApptAssignedTo
        '
        Me.RESCALcolApptAssignedTo.Text = "ASSIGNED TO"
        Me.RESCALcolApptAssignedTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolApptAssignedTo.Width = 140
        '
        'RESCALcolApptSubject
        '
        Me.RESCALcolApptSubject.Text = "SUBJECT"
        Me.RESCALcolApptSubject.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolApptSubject.Width = 160
        '
        'RESCALcolApptLocation
        '
        Me.RESCALcolApptLocation.Text = "LOCATION"
        Me.RESCALcolApptLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolApptLocation.Width = 160
        '
        'RESCALcolApptDescription
        '
        Me.RESCALcolApptDescription.Text = "DESCRIPTION"
        Me.RESCALcolApptDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolApptDescription.Width = 240
        '
        'RESCALcolApptCreatedBy
        '
        Me.RESCALcolApptCreatedBy.Text = "CREATED BY"
        Me.RESCALcolApptCreatedBy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolApptCreatedBy.Width = 100
        '
        'RESCALpnlAppt1
        '
        Me.RESCALpnlAppt1.Controls.Add(Me.RESCALchkFilterAppt)
        Me.RESCALpnlAppt1.Controls.Add(Me.RESCALbtnFilterAppt)
        Me.RESCALpnlAppt1.Controls.Add(Me.RESCALtxtFilterAppt)
        Me.RESCALpnlAppt1.Controls.Add(Me.RESCALlblFilterApptBy)
        Me.RESCALpnlAppt1.Controls.Add(Me.RESCALcboFilterAppt)
        Me.RESCALpnlAppt1.Controls.Add(Me.RESCALlblFilterAppt)
        Me.RESCALpnlAppt1.Controls.Add(Me.RESCALbtnDeleteAppt)
        Me.RESCALpnlAppt1.Controls.Add(Me.RESCALbtnEditAppt)
        Me.RESCALpnlAppt1.Controls.Add(Me.RESCALbtnAddAppt)
        Me.RESCALpnlAppt1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RESCALpnlAppt1.Location = New System.Drawing.Point(0, 0)
        Me.RESCALpnlAppt1.Name = "RESCALpnlAppt1"
        Me.RESCALpnlAppt1.Size = New System.Drawing.Size(988, 38)
        Me.RESCALpnlAppt1.TabIndex = 1
        '
        'RESCALchkFilterAppt
        '
        Me.RESCALchkFilterAppt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RESCALchkFilterAppt.Location = New System.Drawing.Point(568, 7)
        Me.RESCALchkFilterAppt.Name = "RESCALchkFilterAppt"
        Me.RESCALchkFilterAppt.Size = New System.Drawing.Size(112, 24)
        Me.RESCALchkFilterAppt.TabIndex = 5
        Me.RESCALchkFilterAppt.Text = "Show Completed"
        '
        'RESCALbtnFilterAppt
        '
        Me.RESCALbtnFilterAppt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALbtnFilterAppt.Image = CType(resources.GetObject("RESCALbtnFilterAppt.Image"), System.Drawing.Image)
        Me.RESCALbtnFilterAppt.Location = New System.Drawing.Point(528, 6)
        Me.RESCALbtnFilterAppt.Name = "RESCALbtnFilterAppt"
        Me.RESCALbtnFilterAppt.Size = New System.Drawing.Size(32, 24)
        Me.RESCALbtnFilterAppt.TabIndex = 4
        '
        'RESCALtxtFilterAppt
        '
        Me.RESCALtxtFilterAppt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALtxtFilterAppt.Location = New System.Drawing.Point(360, 7)
        Me.RESCALtxtFilterAppt.Name = "RESCALtxtFilterAppt"
        Me.RESCALtxtFilterAppt.Size = New System.Drawing.Size(160, 20)
        Me.RESCALtxtFilterAppt.TabIndex = 3
        Me.RESCALtxtFilterAppt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RESCALlblFilterApptBy
        '
        Me.RESCALlblFilterApptBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlblFilterApptBy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RESCALlblFilterApptBy.Location = New System.Drawing.Point(336, 7)
        Me.RESCALlblFilterApptBy.Name = "RESCALlblFilterApptBy"
        Me.RESCALlblFilterApptBy.Size = New System.Drawing.Size(24, 23)
        Me.RESCALlblFilterApptBy.TabIndex = 11
        Me.RESCALlblFilterApptBy.Text = "By"
        Me.RESCALlblFilterApptBy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RESCALcboFilterAppt
        '
        Me.RESCALcboFilterAppt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALcboFilterAppt.Items.AddRange(New Object() {"DEFAULT FILTER", "-", "PRIORITY", "ASSIGNED TO", "SUBJECT", "DESCRIPTION", "CREATED BY"})
        Me.RESCALcboFilterAppt.Location = New System.Drawing.Point(224, 7)
        Me.RESCALcboFilterAppt.Name = "RESCALcboFilterAppt"
        Me.RESCALcboFilterAppt.Size = New System.Drawing.Size(112, 21)
        Me.RESCALcboFilterAppt.TabIndex = 2
        '
        'RESCALlblFilterAppt
        '
        Me.RESCALlblFilterAppt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlblFilterAppt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RESCALlblFilterAppt.Location = New System.Drawing.Point(184, 7)
        Me.RESCALlblFilterAppt.Name = "RESCALlblFilterAppt"
        Me.RESCALlblFilterAppt.Size = New System.Drawing.Size(40, 23)
        Me.RESCALlblFilterAppt.TabIndex = 9
        Me.RESCALlblFilterAppt.Text = "Filter"
        Me.RESCALlblFilterAppt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RESCALbtnDeleteAppt
        '
        Me.RESCALbtnDeleteAppt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALbtnDeleteAppt.Image = CType(resources.GetObject("RESCALbtnDeleteAppt.Image"), System.Drawing.Image)
        Me.RESCALbtnDeleteAppt.Location = New System.Drawing.Point(680, 6)
        Me.RESCALbtnDeleteAppt.Name = "RESCALbtnDeleteAppt"
        Me.RESCALbtnDeleteAppt.Size = New System.Drawing.Size(75, 26)
        Me.RESCALbtnDeleteAppt.TabIndex = 6
        Me.RESCALbtnDeleteAppt.Text = "Delete"
        Me.RESCALbtnDeleteAppt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RESCALbtnDeleteAppt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'RESCALbtnEditAppt
        '
        Me.RESCALbtnEditAppt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALbtnEditAppt.Location = New System.Drawing.Point(80, 7)
        Me.RESCALbtnEditAppt.Name = "RESCALbtnEditAppt"
        Me.RESCALbtnEditAppt.Size = New System.Drawing.Size(75, 26)
        Me.RESCALbtnEditAppt.TabIndex = 1
        Me.RESCALbtnEditAppt.Text = "Edit"
        '
        'RESCALbtnAddAppt
        '
        Me.RESCALbtnAddAppt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALbtnAddAppt.Location = New System.Drawing.Point(0, 7)
        Me.RESCALbtnAddAppt.Name = "RESCALbtnAddAppt"
        Me.RESCALbtnAddAppt.Size = New System.Drawing.Size(75, 26)
        Me.RESCALbtnAddAppt.TabIndex = 0
        Me.RESCALbtnAddAppt.Text = "Add New"
        '
        'TPTasks
        '
        Me.TPTasks.Controls.Add(Me.RESCALpnlTask2)
        Me.TPTasks.Controls.Add(Me.RESCALpnlTask1)
        Me.TPTasks.Location = New System.Drawing.Point(4, 22)
        Me.TPTasks.Name = "TPTasks"
        Me.TPTasks.Size = New System.Drawing.Size(756, 235)
        Me.TPTasks.TabIndex = 1
        Me.TPTasks.Text = "Tasks"
        Me.TPTasks.Visible = False
        '
        'RESCALpnlTask2
        '
        Me.RESCALpnlTask2.Controls.Add(Me.RESCALlvwTask)
        Me.RESCALpnlTask2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RESCALpnlTask2.Location = New System.Drawing.Point(0, 38)
        Me.RESCALpnlTask2.Name = "RESCALpnlTask2"
        Me.RESCALpnlTask2.Size = New System.Drawing.Size(756, 197)
        Me.RESCALpnlTask2.TabIndex = 3
        '
        'RESCALlvwTask
        '
        Me.RESCALlvwTask.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.RESCALcolTaskID, Me.RESCALcolTaskStart, Me.RESCALcolTaskEnd, Me.RESCALcolTaskPriority, Me.RESCALcolTaskAssignedTo, Me.RESCALcolTaskSubject, Me.RESCALcolTaskLocation, Me.RESCALcolTaskDescription, Me.RESCALcolTaskCreatedBy})
        Me.RESCALlvwTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RESCALlvwTask.FullRowSelect = True
        Me.RESCALlvwTask.GridLines = True
        Me.RESCALlvwTask.HideSelection = False
        Me.RESCALlvwTask.Location = New System.Drawing.Point(0, 0)
        Me.RESCALlvwTask.MultiSelect = False
        Me.RESCALlvwTask.Name = "RESCALlvwTask"
        Me.RESCALlvwTask.Size = New System.Drawing.Size(756, 197)
        Me.RESCALlvwTask.TabIndex = 7
        Me.RESCALlvwTask.UseCompatibleStateImageBehavior = False
        Me.RESCALlvwTask.View = System.Windows.Forms.View.Details
        '
        'RESCALcolTaskID
        '
        Me.RESCALcolTaskID.Text = "APPT ID"
        Me.RESCALcolTaskID.Width = 0
        '
        'RESCALcolTaskStart
        '
        Me.RESCALcolTaskStart.Text = "START TIME"
        Me.RESCALcolTaskStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolTaskStart.Width = 140
        '
        'RESCALcolTaskEnd
        '
        Me.RESCALcolTaskEnd.Text = "END TIME"
        Me.RESCALcolTaskEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolTaskEnd.Width = 140
        '
        'RESCALcolTaskPriority
        '
        Me.RESCALcolTaskPriority.Text = "PRIORITY"
        Me.RESCALcolTaskPriority.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolTaskPriority.Width = 75
        '
        'RESCALcolTaskAssignedTo
        '
        Me.RESCALcolTaskAssignedTo.Text = "ASSIGNED TO"
        Me.RESCALcolTaskAssignedTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolTaskAssignedTo.Width = 140
        '
        'RESCALcolTaskSubject
        '
        Me.RESCALcolTaskSubject.Text = "SUBJECT"
        Me.RESCALcolTaskSubject.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolTaskSubject.Width = 160
        '
        'RESCALcolTaskLocation
        '
        Me.RESCALcolTaskLocation.Text = "LOCATION"
        Me.RESCALcolTaskLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolTaskLocation.Width = 160
        '
        'RESCALcolTaskDescription
        '
        Me.RESCALcolTaskDescription.Text = "DESCRIPTION"
        Me.RESCALcolTaskDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolTaskDescription.Width = 240
        '
        'RESCALcolTaskCreatedBy
        '
        Me.RESCALcolTaskCreatedBy.Text = "CREATED BY"
        Me.RESCALcolTaskCreatedBy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESCALcolTaskCreatedBy.Width = 100
        '
        'RESCALpnlTask1
        '
        Me.RESCALpnlTask1.Controls.Add(Me.RESCALchkFilterTask)
        Me.RESCALpnlTask1.Controls.Add(Me.RESCALbtnFilterTask)
        Me.RESCALpnlTask1.Controls.Add(Me.RESCALtxtFilterTask)
        Me.RESCALpnlTask1.Controls.Add(Me.RESCALlblFilterTaskBy)
        Me.RESCALpnlTask1.Controls.Add(Me.RESCALcboFilterTask)
        Me.RESCALpnlTask1.Controls.Add(Me.RESCALlblFilterTask)
        Me.RESCALpnlTask1.Controls.Add(Me.RESCALbtnDeleteTask)
        Me.RESCALpnlTask1.Controls.Add(Me.RESCALbtnEditTask)
        Me.RESCALpnlTask1.Controls.Add(Me.RESCALbtnAddTask)
        Me.RESCALpnlTask1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RESCALpnlTask1.Location = New System.Drawing.Point(0, 0)
        Me.RESCALpnlTask1.Name = "RESCALpnlTask1"
        Me.RESCALpnlTask1.Size = New System.Drawing.Size(756, 38)
        Me.RESCALpnlTask1.TabIndex = 1
        '
        'RESCALchkFilterTask
        '
        Me.RESCALchkFilterTask.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RESCALchkFilterTask.Location = New System.Drawing.Point(568, 7)
        Me.RESCALchkFilterTask.Name = "RESCALchkFilterTask"
        Me.RESCALchkFilterTask.Size = New System.Drawing.Size(112, 24)
        Me.RESCALchkFilterTask.TabIndex = 5
        Me.RESCALchkFilterTask.Text = "Show Completed"
        '
        'RESCALbtnFilterTask
        '
        Me.RESCALbtnFilterTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALbtnFilterTask.Image = CType(resources.GetObject("RESCALbtnFilterTask.Image"), System.Drawing.Image)
        Me.RESCALbtnFilterTask.Location = New System.Drawing.Point(528, 7)
        Me.RESCALbtnFilterTask.Name = "RESCALbtnFilterTask"
        Me.RESCALbtnFilterTask.Size = New System.Drawing.Size(32, 24)
        Me.RESCALbtnFilterTask.TabIndex = 4
        '
        'RESCALtxtFilterTask
        '
        Me.RESCALtxtFilterTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALtxtFilterTask.Location = New System.Drawing.Point(360, 7)
        Me.RESCALtxtFilterTask.Name = "RESCALtxtFilterTask"
        Me.RESCALtxtFilterTask.Size = New System.Drawing.Size(160, 20)
        Me.RESCALtxtFilterTask.TabIndex = 3
        Me.RESCALtxtFilterTask.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RESCALlblFilterTaskBy
        '
        Me.RESCALlblFilterTaskBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlblFilterTaskBy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RESCALlblFilterTaskBy.Location = New System.Drawing.Point(336, 7)
        Me.RESCALlblFilterTaskBy.Name = "RESCALlblFilterTaskBy"
        Me.RESCALlblFilterTaskBy.Size = New System.Drawing.Size(24, 23)
        Me.RESCALlblFilterTaskBy.TabIndex = 5
        Me.RESCALlblFilterTaskBy.Text = "By"
        Me.RESCALlblFilterTaskBy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RESCALcboFilterTask
        '
        Me.RESCALcboFilterTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALcboFilterTask.Items.AddRange(New Object() {"DEFAULT FILTER", "-", "PRIORITY", "ASSIGNED TO", "SUBJECT", "DESCRIPTION", "CREATED BY"})
        Me.RESCALcboFilterTask.Location = New System.Drawing.Point(224, 7)
        Me.RESCALcboFilterTask.Name = "RESCALcboFilterTask"
        Me.RESCALcboFilterTask.Size = New System.Drawing.Size(112, 21)
        Me.RESCALcboFilterTask.TabIndex = 2
        '
        'RESCALlblFilterTask
        '
        Me.RESCALlblFilterTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlblFilterTask.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RESCALlblFilterTask.Location = New System.Drawing.Point(184, 7)
        Me.RESCALlblFilterTask.Name = "RESCALlblFilterTask"
        Me.RESCALlblFilterTask.Size = New System.Drawing.Size(40, 23)
        Me.RESCALlblFilterTask.TabIndex = 3
        Me.RESCALlblFilterTask.Text = "Filter"
        Me.RESCALlblFilterTask.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RESCALbtnDeleteTask
        '
        Me.RESCALbtnDeleteTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALbtnDeleteTask.Image = CType(resources.GetObject("RESCALbtnDeleteTask.Image"), System.Drawing.Image)
        Me.RESCALbtnDeleteTask.Location = New System.Drawing.Point(680, 7)
        Me.RESCALbtnDeleteTask.Name = "RESCALbtnDeleteTask"
        Me.RESCALbtnDeleteTask.Size = New System.Drawing.Size(75, 26)
        Me.RESCALbtnDeleteTask.TabIndex = 6
        Me.RESCALbtnDeleteTask.Text = "Delete"
        Me.RESCALbtnDeleteTask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RESCALbtnDeleteTask.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'RESCALbtnEditTask
        '
        Me.RESCALbtnEditTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALbtnEditTask.Location = New System.Drawing.Point(80, 7)
        Me.RESCALbtnEditTask.Name = "RESCALbtnEditTask"
        Me.RESCALbtnEditTask.Size = New System.Drawing.Size(75, 26)
        Me.RESCALbtnEditTask.TabIndex = 1
        Me.RESCALbtnEditTask.Text = "Edit"
        '
        'RESCALbtnAddTask
        '
        Me.RESCALbtnAddTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALbtnAddTask.Location = New System.Drawing.Point(0, 7)
        Me.RESCALbtnAddTask.Name = "RESCALbtnAddTask"
        Me.RESCALbtnAddTask.Size = New System.Drawing.Size(75, 26)
        Me.RESCALbtnAddTask.TabIndex = 0
        Me.RESCALbtnAddTask.Text = "Add New"
        '
        'RESCALpnlBase1
        '
        Me.RESCALpnlBase1.Controls.Add(Me.GroupBox16)
        Me.RESCALpnlBase1.Controls.Add(Me.GroupBox17)
        Me.RESCALpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RESCALpnlBase1.Location = New System.Drawing.Point(3, 18)
        Me.RESCALpnlBase1.Name = "RESCALpnlBase1"
        Me.RESCALpnlBase1.Size = New System.Drawing.Size(1002, 174)
        Me.RESCALpnlBase1.TabIndex = 2
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RESCALcalCalendar)
        Me.GroupBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox16.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox16.Location = New System.Drawing.Point(368, 0)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(634, 174)
        Me.GroupBox16.TabIndex = 3
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Calendar"
        '
        'RESCALcalCalendar
        '
        Me.RESCALcalCalendar.CalendarDimensions = New System.Drawing.Size(2, 1)
        Me.RESCALcalCalendar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALcalCalendar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RESCALcalCalendar.Location = New System.Drawing.Point(8, 16)
        Me.RESCALcalCalendar.MaxSelectionCount = 1
        Me.RESCALcalCalendar.Name = "RESCALcalCalendar"
        Me.RESCALcalCalendar.ScrollChange = 1
        Me.RESCALcalCalendar.TabIndex = 0
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.RESCALlblTasks)
        Me.GroupBox17.Controls.Add(Me.RESCALlblAppointments)
        Me.GroupBox17.Controls.Add(Me.RESCALlblAuction)
        Me.GroupBox17.Controls.Add(Me.RESCALlblReleased)
        Me.GroupBox17.Controls.Add(Me.RESCALlblEmployees)
        Me.GroupBox17.Controls.Add(Me.RESCALlblDispatch)
        Me.GroupBox17.Controls.Add(Me.RESCALlblTransports)
        Me.GroupBox17.Controls.Add(Me.RESCALlblImpounds)
        Me.GroupBox17.Controls.Add(Me.RESCALlnkTasks)
        Me.GroupBox17.Controls.Add(Me.RESCALlnkAppointments)
        Me.GroupBox17.Controls.Add(Me.RESCALlnkEmployees)
        Me.GroupBox17.Controls.Add(Me.RESCALlnkAuction)
        Me.GroupBox17.Controls.Add(Me.RESCALlnkReleased)
        Me.GroupBox17.Controls.Add(Me.RESCALlnkDispatch)
        Me.GroupBox17.Controls.Add(Me.RESCALlnkTransports)
        Me.GroupBox17.Controls.Add(Me.RESCALlnkImpounds)
        Me.GroupBox17.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox17.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(368, 174)
        Me.GroupBox17.TabIndex = 2
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "TALVETIA Tow Administrator"
        '
        'RESCALlblTasks
        '
        Me.RESCALlblTasks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlblTasks.ForeColor = System.Drawing.Color.Maroon
        Me.RESCALlblTasks.Location = New System.Drawing.Point(202, 104)
        Me.RESCALlblTasks.Name = "RESCALlblTasks"
        Me.RESCALlblTasks.Size = New System.Drawing.Size(38, 23)
        Me.RESCALlblTasks.TabIndex = 15
        Me.RESCALlblTasks.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RESCALlblAppointments
        '
        Me.RESCALlblAppointments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlblAppointments.ForeColor = System.Drawing.Color.Maroon
        Me.RESCALlblAppointments.Location = New System.Drawing.Point(202, 80)
        Me.RESCALlblAppointments.Name = "RESCALlblAppointments"
        Me.RESCALlblAppointments.Size = New System.Drawing.Size(38, 23)
        Me.RESCALlblAppointments.TabIndex = 14
        Me.RESCALlblAppointments.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RESCALlblAuction
        '
        Me.RESCALlblAuction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlblAuction.ForeColor = System.Drawing.Color.Maroon
        Me.RESCALlblAuction.Location = New System.Drawing.Point(202, 56)
        Me.RESCALlblAuction.Name = "RESCALlblAuction"
        Me.RESCALlblAuction.Size = New System.Drawing.Size(38, 23)
        Me.RESCALlblAuction.TabIndex = 13
        Me.RESCALlblAuction.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RESCALlblReleased
        '
        Me.RESCALlblReleased.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlblReleased.ForeColor = System.Drawing.Color.Maroon
        Me.RESCALlblReleased.Location = New System.Drawing.Point(202, 32)
        Me.RESCALlblReleased.Name = "RESCALlblReleased"
        Me.RESCALlblReleased.Size = New System.Drawing.Size(38, 23)
        Me.RESCALlblReleased.TabIndex = 12
        Me.RESCALlblReleased.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RESCALlblEmployees
        '
        Me.RESCALlblEmployees.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlblEmployees.ForeColor = System.Drawing.Color.Maroon
        Me.RESCALlblEmployees.Location = New System.Drawing.Point(6, 103)
        Me.RESCALlblEmployees.Name = "RESCALlblEmployees"
        Me.RESCALlblEmployees.Size = New System.Drawing.Size(38, 23)
        Me.RESCALlblEmployees.TabIndex = 11
        Me.RESCALlblEmployees.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RESCALlblEmployees.Visible = False
        '
        'RESCALlblDispatch
        '
        Me.RESCALlblDispatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlblDispatch.ForeColor = System.Drawing.Color.Maroon
        Me.RESCALlblDispatch.Location = New System.Drawing.Point(6, 79)
        Me.RESCALlblDispatch.Name = "RESCALlblDispatch"
        Me.RESCALlblDispatch.Size = New System.Drawing.Size(38, 23)
        Me.RESCALlblDispatch.TabIndex = 10
        Me.RESCALlblDispatch.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RESCALlblTransports
        '
        Me.RESCALlblTransports.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlblTransports.ForeColor = System.Drawing.Color.Maroon
        Me.RESCALlblTransports.Location = New System.Drawing.Point(6, 55)
        Me.RESCALlblTransports.Name = "RESCALlblTransports"
        Me.RESCALlblTransports.Size = New System.Drawing.Size(38, 23)
        Me.RESCALlblTransports.TabIndex = 9
        Me.RESCALlblTransports.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RESCALlblImpounds
        '
        Me.RESCALlblImpounds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlblImpounds.ForeColor = System.Drawing.Color.Maroon
        Me.RESCALlblImpounds.Location = New System.Drawing.Point(6, 31)
        Me.RESCALlblImpounds.Name = "RESCALlblImpounds"
        Me.RESCALlblImpounds.Size = New System.Drawing.Size(38, 23)
        Me.RESCALlblImpounds.TabIndex = 8
        Me.RESCALlblImpounds.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RESCALlnkTasks
        '
        Me.RESCALlnkTasks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlnkTasks.Location = New System.Drawing.Point(238, 104)
        Me.RESCALlnkTasks.Name = "RESCALlnkTasks"
        Me.RESCALlnkTasks.Size = New System.Drawing.Size(127, 23)
        Me.RESCALlnkTasks.TabIndex = 7
        Me.RESCALlnkTasks.TabStop = True
        Me.RESCALlnkTasks.Text = "Tasks Due"
        '
        'RESCALlnkAppointments
        '
        Me.RESCALlnkAppointments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlnkAppointments.Location = New System.Drawing.Point(238, 80)
        Me.RESCALlnkAppointments.Name = "RESCALlnkAppointments"
        Me.RESCALlnkAppointments.Size = New System.Drawing.Size(127, 23)
        Me.RESCALlnkAppointments.TabIndex = 6
        Me.RESCALlnkAppointments.TabStop = True
        Me.RESCALlnkAppointments.Text = "Appointments"
        '
        'RESCALlnkEmployees
        '
        Me.RESCALlnkEmployees.Enabled = False
        Me.RESCALlnkEmployees.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlnkEmployees.Location = New System.Drawing.Point(41, 104)
        Me.RESCALlnkEmployees.Name = "RESCALlnkEmployees"
        Me.RESCALlnkEmployees.Size = New System.Drawing.Size(155, 23)
        Me.RESCALlnkEmployees.TabIndex = 5
        Me.RESCALlnkEmployees.TabStop = True
        Me.RESCALlnkEmployees.Text = "Employees Scheduled"
        Me.RESCALlnkEmployees.Visible = False
        '
        'RESCALlnkAuction
        '
        Me.RESCALlnkAuction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlnkAuction.Location = New System.Drawing.Point(238, 56)
        Me.RESCALlnkAuction.Name = "RESCALlnkAuction"
        Me.RESCALlnkAuction.Size = New System.Drawing.Size(127, 23)
        Me.RESCALlnkAuction.TabIndex = 4
        Me.RESCALlnkAuction.TabStop = True
        Me.RESCALlnkAuction.Text = "Vehicles to Auction"
        '
        'RESCALlnkReleased
        '
        Me.RESCALlnkReleased.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlnkReleased.Location = New System.Drawing.Point(238, 32)
        Me.RESCALlnkReleased.Name = "RESCALlnkReleased"
        Me.RESCALlnkReleased.Size = New System.Drawing.Size(127, 23)
        Me.RESCALlnkReleased.TabIndex = 3
        Me.RESCALlnkReleased.TabStop = True
        Me.RESCALlnkReleased.Text = "Vehicles Released"
        '
        'RESCALlnkDispatch
        '
        Me.RESCALlnkDispatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlnkDispatch.Location = New System.Drawing.Point(41, 80)
        Me.RESCALlnkDispatch.Name = "RESCALlnkDispatch"
        Me.RESCALlnkDispatch.Size = New System.Drawing.Size(144, 23)
        Me.RESCALlnkDispatch.TabIndex = 2
        Me.RESCALlnkDispatch.TabStop = True
        Me.RESCALlnkDispatch.Text = "Dispatch Calls Taken"
        '
        'RESCALlnkTransports
        '
        Me.RESCALlnkTransports.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlnkTransports.Location = New System.Drawing.Point(41, 56)
        Me.RESCALlnkTransports.Name = "RESCALlnkTransports"
        Me.RESCALlnkTransports.Size = New System.Drawing.Size(168, 23)
        Me.RESCALlnkTransports.TabIndex = 1
        Me.RESCALlnkTransports.TabStop = True
        Me.RESCALlnkTransports.Text = "Standard Tows Performed"
        '
        'RESCALlnkImpounds
        '
        Me.RESCALlnkImpounds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESCALlnkImpounds.Location = New System.Drawing.Point(41, 32)
        Me.RESCALlnkImpounds.Name = "RESCALlnkImpounds"
        Me.RESCALlnkImpounds.Size = New System.Drawing.Size(144, 23)
        Me.RESCALlnkImpounds.TabIndex = 0
        Me.RESCALlnkImpounds.TabStop = True
        Me.RESCALlnkImpounds.Text = "Impounds Performed"
        '
        'TPResourcesTowWeb
        '
        Me.TPResourcesTowWeb.Controls.Add(Me.GroupBox14)
        Me.TPResourcesTowWeb.Location = New System.Drawing.Point(4, 22)
        Me.TPResourcesTowWeb.Name = "TPResourcesTowWeb"
        Me.TPResourcesTowWeb.Size = New System.Drawing.Size(776, 477)
        Me.TPResourcesTowWeb.TabIndex = 1
        Me.TPResourcesTowWeb.Text = "Cloud Auctions"
        Me.TPResourcesTowWeb.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.RESTWBpnlBase2)
        Me.GroupBox14.Controls.Add(Me.RESTWBpnlBase1)
        Me.GroupBox14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox14.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox14.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(776, 477)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "TALVETIA Tow Administrator"
        '
        'RESTWBpnlBase2
        '
        Me.RESTWBpnlBase2.Controls.Add(Me.RESTWBlvwAuctionList)
        Me.RESTWBpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RESTWBpnlBase2.Location = New System.Drawing.Point(3, 56)
        Me.RESTWBpnlBase2.Name = "RESTWBpnlBase2"
        Me.RESTWBpnlBase2.Size = New System.Drawing.Size(770, 418)
        Me.RESTWBpnlBase2.TabIndex = 2
        '
        'RESTWBlvwAuctionList
        '
        Me.RESTWBlvwAuctionList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.RESTWBcolHistID, Me.RESTWBcolAuctionID, Me.RESTWBcolInvoiceNumber, Me.RESTWBcolAuctionDate, Me.RESTWBcolVIN, Me.RESTWBcolMake, Me.RESTWBcolModel, Me.RESTWBcolYear})
        Me.RESTWBlvwAuctionList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RESTWBlvwAuctionList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESTWBlvwAuctionList.FullRowSelect = True
        Me.RESTWBlvwAuctionList.GridLines = True
        Me.RESTWBlvwAuctionList.HideSelection = False
        Me.RESTWBlvwAuctionList.Location = New System.Drawing.Point(0, 0)
        Me.RESTWBlvwAuctionList.MultiSelect = False
        Me.RESTWBlvwAuctionList.Name = "RESTWBlvwAuctionList"
        Me.RESTWBlvwAuctionList.Size = New System.Drawing.Size(770, 418)
        Me.RESTWBlvwAuctionList.TabIndex = 0
        Me.RESTWBlvwAuctionList.UseCompatibleStateImageBehavior = False
        Me.RESTWBlvwAuctionList.View = System.Windows.Forms.View.Details
        '
        'RESTWBcolHistID
        '
        Me.RESTWBcolHistID.Text = "HISTORY ID"
        Me.RESTWBcolHistID.Width = 0
        '
        'RESTWBcolAuctionID
        '
        Me.RESTWBcolAuctionID.Text = "AUCTION ID"
        Me.RESTWBcolAuctionID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESTWBcolAuctionID.Width = 100
        '
        'RESTWBcolInvoiceNumber
        '
        Me.RESTWBcolInvoiceNumber.Text = "INVOICE NUMBER"
        Me.RESTWBcolInvoiceNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESTWBcolInvoiceNumber.Width = 120
        '
        'RESTWBcolAuctionDate
        '
        Me.RESTWBcolAuctionDate.Text = "AUCTION DATE"
        Me.RESTWBcolAuctionDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESTWBcolAuctionDate.Width = 100
        '
        'RESTWBcolVIN
        '
        Me.RESTWBcolVIN.Text = "VIN"
        Me.RESTWBcolVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESTWBcolVIN.Width = 180
        '
        'RESTWBcolMake
        '
        Me.RESTWBcolMake.Text = "MAKE"
        Me.RESTWBcolMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESTWBcolMake.Width = 80
        '
        'RESTWBcolModel
        '
        Me.RESTWBcolModel.Text = "MODEL"
        Me.RESTWBcolModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESTWBcolModel.Width = 120
        '
        'RESTWBcolYear
        '
        Me.RESTWBcolYear.Text = "YEAR"
        Me.RESTWBcolYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESTWBcolYear.Width = 50
        '
        'RESTWBpnlBase1
        '
        Me.RESTWBpnlBase1.Controls.Add(Me.RESTWBlblAuctionID)
        Me.RESTWBpnlBase1.Controls.Add(Me.RESTWBcboAction)
        Me.RESTWBpnlBase1.Controls.Add(Me.RESTWBbtnAction)
        Me.RESTWBpnlBase1.Controls.Add(Me.RESTWBbtnRemove)
        Me.RESTWBpnlBase1.Controls.Add(Me.RESTWBlblAction)
        Me.RESTWBpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RESTWBpnlBase1.Location = New System.Drawing.Point(3, 18)
        Me.RESTWBpnlBase1.Name = "RESTWBpnlBase1"
        Me.RESTWBpnlBase1.Size = New System.Drawing.Size(770, 38)
        Me.RESTWBpnlBase1.TabIndex = 0
        '
        'RESTWBlblAuctionID
        '
        Me.RESTWBlblAuctionID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESTWBlblAuctionID.ForeColor = System.Drawing.Color.Maroon
        Me.RESTWBlblAuctionID.Location = New System.Drawing.Point(384, 8)
        Me.RESTWBlblAuctionID.Name = "RESTWBlblAuctionID"
        Me.RESTWBlblAuctionID.Size = New System.Drawing.Size(288, 23)
        Me.RESTWBlblAuctionID.TabIndex = 6
        Me.RESTWBlblAuctionID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RESTWBlblAuctionID.UseMnemonic = False
        '
        'RESTWBcboAction
        '
        Me.RESTWBcboAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESTWBcboAction.Items.AddRange(New Object() {"Upload New Auction", "Edit Existing Auction", "Synchronize with the cloud", "View List in Internet Browser"})
        Me.RESTWBcboAction.Location = New System.Drawing.Point(96, 7)
        Me.RESTWBcboAction.Name = "RESTWBcboAction"
        Me.RESTWBcboAction.Size = New System.Drawing.Size(224, 24)
        Me.RESTWBcboAction.TabIndex = 4
        '
        'RESTWBbtnAction
        '
        Me.RESTWBbtnAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESTWBbtnAction.Image = CType(resources.GetObject("RESTWBbtnAction.Image"), System.Drawing.Image)
        Me.RESTWBbtnAction.Location = New System.Drawing.Point(328, 7)
        Me.RESTWBbtnAction.Name = "RESTWBbtnAction"
        Me.RESTWBbtnAction.Size = New System.Drawing.Size(40, 24)
        Me.RESTWBbtnAction.TabIndex = 3
        '
        'RESTWBbtnRemove
        '
        Me.RESTWBbtnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESTWBbtnRemove.Image = CType(resources.GetObject("RESTWBbtnRemove.Image"), System.Drawing.Image)
        Me.RESTWBbtnRemove.Location = New System.Drawing.Point(680, 7)
        Me.RESTWBbtnRemove.Name = "RESTWBbtnRemove"
        Me.RESTWBbtnRemove.Size = New System.Drawing.Size(84, 26)
        Me.RESTWBbtnRemove.TabIndex = 2
        Me.RESTWBbtnRemove.Text = "Remove"
        Me.RESTWBbtnRemove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RESTWBbtnRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'RESTWBlblAction
        '
        Me.RESTWBlblAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESTWBlblAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RESTWBlblAction.Location = New System.Drawing.Point(6, 7)
        Me.RESTWBlblAction.Name = "RESTWBlblAction"
        Me.RESTWBlblAction.Size = New System.Drawing.Size(99, 23)
        Me.RESTWBlblAction.TabIndex = 5
        Me.RESTWBlblAction.Text = "Take Action:"
        Me.RESTWBlblAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DS_INT_Favorite1
        '
        Me.DS_INT_Favorite1.DataSetName = "DS_INT_Favorite"
        Me.DS_INT_Favorite1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_INT_Favorite1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_DB_Parameters1
        '
        Me.DS_DB_Parameters1.DataSetName = "DS_DB_Parameters"
        Me.DS_DB_Parameters1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_DB_Parameters1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_Impound_Info
        '
        Me.DA_Impound_Info.SelectCommand = Me.OleDbSelectCommand1
    End Sub

End Class
