Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Security.Permissions



Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.IMPchkPrivate.Name = "IMPchkPrivate"
        Me.IMPchkPrivate.Size = New System.Drawing.Size(0, 0)
        Me.IMPchkPrivate.TabIndex = 36
        Me.IMPchkPrivate.UseVisualStyleBackColor = False
        '
        'IMPlblAgencyName
        '
        Me.IMPlblAgencyName.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblAgencyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblAgencyName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblAgencyName.Location = New System.Drawing.Point(8, 96)
        Me.IMPlblAgencyName.Name = "IMPlblAgencyName"
        Me.IMPlblAgencyName.Size = New System.Drawing.Size(760, 23)
        Me.IMPlblAgencyName.TabIndex = 34
        Me.IMPlblAgencyName.Text = "-"
        Me.IMPlblAgencyName.UseMnemonic = False
        '
        'IMPTowInformation
        '
        Me.IMPTowInformation.BackColor = System.Drawing.Color.Transparent
        Me.IMPTowInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPTowInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPTowInformation.LinkColor = System.Drawing.Color.Navy
        Me.IMPTowInformation.Location = New System.Drawing.Point(8, 48)
        Me.IMPTowInformation.Name = "IMPTowInformation"
        Me.IMPTowInformation.Size = New System.Drawing.Size(160, 23)
        Me.IMPTowInformation.TabIndex = 31
        Me.IMPTowInformation.TabStop = True
        Me.IMPTowInformation.Text = "Tow Information"
        Me.IMPTowInformation.UseMnemonic = False
        '
        'IMPlblStorageTime
        '
        Me.IMPlblStorageTime.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblStorageTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblStorageTime.ForeColor = System.Drawing.Color.DarkGreen
        Me.IMPlblStorageTime.Location = New System.Drawing.Point(416, 16)
        Me.IMPlblStorageTime.Name = "IMPlblStorageTime"
        Me.IMPlblStorageTime.Size = New System.Drawing.Size(176, 32)
        Me.IMPlblStorageTime.TabIndex = 29
        Me.IMPlblStorageTime.Text = "-"
        Me.IMPlblStorageTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.IMPlblStorageTime.UseMnemonic = False
        '
        'IMPlblBalanceDue
        '
        Me.IMPlblBalanceDue.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblBalanceDue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblBalanceDue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblBalanceDue.Location = New System.Drawing.Point(600, 16)
        Me.IMPlblBalanceDue.Name = "IMPlblBalanceDue"
        Me.IMPlblBalanceDue.Size = New System.Drawing.Size(168, 24)
        Me.IMPlblBalanceDue.TabIndex = 28
        Me.IMPlblBalanceDue.Text = "-"
        Me.IMPlblBalanceDue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.IMPlblBalanceDue.UseMnemonic = False
        '
        'IMPlblCompanyName
        '
        Me.IMPlblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblCompanyName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.COMPANY_NAME", True))
        Me.IMPlblCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblCompanyName.ForeColor = System.Drawing.Color.Maroon
        Me.IMPlblCompanyName.Location = New System.Drawing.Point(192, 16)
        Me.IMPlblCompanyName.Name = "IMPlblCompanyName"
        Me.IMPlblCompanyName.Size = New System.Drawing.Size(224, 40)
        Me.IMPlblCompanyName.TabIndex = 27
        Me.IMPlblCompanyName.Text = "-"
        Me.IMPlblCompanyName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.IMPlblCompanyName.UseMnemonic = False
        '
        'IMPlblAgentName
        '
        Me.IMPlblAgentName.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblAgentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblAgentName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblAgentName.Location = New System.Drawing.Point(488, 88)
        Me.IMPlblAgentName.Name = "IMPlblAgentName"
        Me.IMPlblAgentName.Size = New System.Drawing.Size(280, 32)
        Me.IMPlblAgentName.TabIndex = 35
        Me.IMPlblAgentName.Text = "IMPlblAgentName"
        Me.IMPlblAgentName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IMPlblAgentName.UseMnemonic = False
        Me.IMPlblAgentName.Visible = False
        '
        'TPTransport
        '
        Me.TPTransport.Controls.Add(Me.TransportTab)
        Me.TPTransport.Location = New System.Drawing.Point(4, 22)
        Me.TPTransport.Name = "TPTransport"
        Me.TPTransport.Size = New System.Drawing.Size(1000, 682)
        Me.TPTransport.TabIndex = 5
        Me.TPTransport.Text = "Standard Tows"
        '
        'TransportTab
        '
        Me.TransportTab.Controls.Add(Me.TPTransportDetails)
        Me.TransportTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TransportTab.Location = New System.Drawing.Point(0, 0)
        Me.TransportTab.Name = "TransportTab"
        Me.TransportTab.SelectedIndex = 0
        Me.TransportTab.Size = New System.Drawing.Size(1000, 682)
        Me.TransportTab.TabIndex = 0
        '
        'TPTransportDetails
        '
        Me.TPTransportDetails.Controls.Add(Me.GroupBox5)
        Me.TPTransportDetails.Location = New System.Drawing.Point(4, 22)
        Me.TPTransportDetails.Name = "TPTransportDetails"
        Me.TPTransportDetails.Size = New System.Drawing.Size(992, 656)
        Me.TPTransportDetails.TabIndex = 0
        Me.TPTransportDetails.Text = "Standard Tow Details"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TRNlnkManageNotes)
        Me.GroupBox5.Controls.Add(Me.TRNtxtDispatchInformation)
        Me.GroupBox5.Controls.Add(Me.TRNlblNotes)
        Me.GroupBox5.Controls.Add(Me.TRNlnkAddNote)
        Me.GroupBox5.Controls.Add(Me.TRNlblCommentsData)
        Me.GroupBox5.Controls.Add(Me.TRNbtnPrint)
        Me.GroupBox5.Controls.Add(Me.TRNcboPrint)
        Me.GroupBox5.Controls.Add(Me.TRNtxtQuickFind)
        Me.GroupBox5.Controls.Add(Me.TRNbtnQuickFind)
        Me.GroupBox5.Controls.Add(Me.TRNlblCollectionsData)
        Me.GroupBox5.Controls.Add(Me.TRNlblCollections)
        Me.GroupBox5.Controls.Add(Me.TRNCollections)
        Me.GroupBox5.Controls.Add(Me.TRNlblDropRateData)
        Me.GroupBox5.Controls.Add(Me.TRNlblDropDistData)
        Me.GroupBox5.Controls.Add(Me.TRNlblPickupRateData)
        Me.GroupBox5.Controls.Add(Me.TRNlblPickupDistData)
        Me.GroupBox5.Controls.Add(Me.TRNlblDropZipData)
        Me.GroupBox5.Controls.Add(Me.TRNlblDropStateData)
        Me.GroupBox5.Controls.Add(Me.TRNlblPickupZipData)
        Me.GroupBox5.Controls.Add(Me.TRNlblPickupStateData)
        Me.GroupBox5.Controls.Add(Me.TRNDrivingDirections)
        Me.GroupBox5.Controls.Add(Me.TRNlblDispatchDistance)
        Me.GroupBox5.Controls.Add(Me.TRNlblExtraMilesData)
        Me.GroupBox5.Controls.Add(Me.TRNlblTotalDistanceData)
        Me.GroupBox5.Controls.Add(Me.TRNlblDropCityData)
        Me.GroupBox5.Controls.Add(Me.TRNlblDropAddressData)
        Me.GroupBox5.Controls.Add(Me.TRNlblDropLocationData)
        Me.GroupBox5.Controls.Add(Me.TRNlblPickupCityData)
        Me.GroupBox5.Controls.Add(Me.TRNlblPickupAddressData)
        Me.GroupBox5.Controls.Add(Me.TRNlblPickupLocationData)
        Me.GroupBox5.Controls.Add(Me.TRNlblContactPhoneData)
        Me.GroupBox5.Controls.Add(Me.TRNlblContactNameData)
        Me.GroupBox5.Controls.Add(Me.TRNDispatchInformation)
        Me.GroupBox5.Controls.Add(Me.TRNlblBalanceDueData)
        Me.GroupBox5.Controls.Add(Me.TRNlblBillingPOData)
        Me.GroupBox5.Controls.Add(Me.TRNlblBillingNameData)
        Me.GroupBox5.Controls.Add(Me.TRNlblTotalPaymentsData)
        Me.GroupBox5.Controls.Add(Me.TRNlblNetChargeData)
        Me.GroupBox5.Controls.Add(Me.TRNlblTaxChargedData)
        Me.GroupBox5.Controls.Add(Me.TRNlblTaxRateData)
        Me.GroupBox5.Controls.Add(Me.TRNlblMileageData)
        Me.GroupBox5.Controls.Add(Me.TRNlblMileageRateData)
        Me.GroupBox5.Controls.Add(Me.TRNlblBaseChargeData)
        Me.GroupBox5.Controls.Add(Me.TRNlblVehicleInfoModel)
        Me.GroupBox5.Controls.Add(Me.TRNlblVehicleInfoMake)
        Me.GroupBox5.Controls.Add(Me.TRNlblVehicleInfoYear)
        Me.GroupBox5.Controls.Add(Me.TRNlblVehicleInfoLicense)
        Me.GroupBox5.Controls.Add(Me.TRNlblVehicleInfoVIN)
        Me.GroupBox5.Controls.Add(Me.TRNlblTruckData)
        Me.GroupBox5.Controls.Add(Me.TRNlblDriverData)
        Me.GroupBox5.Controls.Add(Me.TRNlblTimeWorkedData)
        Me.GroupBox5.Controls.Add(Me.TRNlblTowEndData)
        Me.GroupBox5.Controls.Add(Me.TRNlblTowStartData)
        Me.GroupBox5.Controls.Add(Me.TRNlblInvoiceNumberData)
        Me.GroupBox5.Controls.Add(Me.TRNlblBalanceDue)
        Me.GroupBox5.Controls.Add(Me.TRNlblQueryType)
        Me.GroupBox5.Controls.Add(Me.TRNlblCurrentQuery)
        Me.GroupBox5.Controls.Add(Me.TRNMiscInformation)
        Me.GroupBox5.Controls.Add(Me.TRNlblTaxText)
        Me.GroupBox5.Controls.Add(Me.TRNlblNavLocation)
        Me.GroupBox5.Controls.Add(Me.TRNbtnNavFirst)
        Me.GroupBox5.Controls.Add(Me.TRNbtnNavPrev)
        Me.GroupBox5.Controls.Add(Me.TRNbtnNavNext)
        Me.GroupBox5.Controls.Add(Me.TRNbtnLast)
        Me.GroupBox5.Controls.Add(Me.TRNbtnDelete)
        Me.GroupBox5.Controls.Add(Me.TRNlblBilling)
        Me.GroupBox5.Controls.Add(Me.TRNBilling)
        Me.GroupBox5.Controls.Add(Me.TRNlblTotalPayments)
        Me.GroupBox5.Controls.Add(Me.TRNPayments)
        Me.GroupBox5.Controls.Add(Me.TRNlblTax)
        Me.GroupBox5.Controls.Add(Me.TRNlblNetCharge)
        Me.GroupBox5.Controls.Add(Me.TRNCharges)
        Me.GroupBox5.Controls.Add(Me.TRNlblMileageRate)
        Me.GroupBox5.Controls.Add(Me.TRNMileageRate)
        Me.GroupBox5.Controls.Add(Me.TRNlblBase)
        Me.GroupBox5.Controls.Add(Me.TRNBaseRate)
        Me.GroupBox5.Controls.Add(Me.TRNlblVehicleInfo)
        Me.GroupBox5.Controls.Add(Me.TRNVehicleInformation)
        Me.GroupBox5.Controls.Add(Me.TRNlblDriverTruck)
        Me.GroupBox5.Controls.Add(Me.TRNlblTimeWorked)
        Me.GroupBox5.Controls.Add(Me.TRNTowInformation)
        Me.GroupBox5.Controls.Add(Me.TRNlblCompanyName)
        Me.GroupBox5.Controls.Add(Me.TRNlblInvoiceNumber)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(992, 656)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "TALVETIA Tow Administrator"
        '
        'TRNlnkManageNotes
        '
        Me.TRNlnkManageNotes.BackColor = System.Drawing.Color.Transparent
        Me.TRNlnkManageNotes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNlnkManageNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlnkManageNotes.LinkColor = System.Drawing.Color.Navy
        Me.TRNlnkManageNotes.Location = New System.Drawing.Point(555, 318)
        Me.TRNlnkManageNotes.Name = "TRNlnkManageNotes"
        Me.TRNlnkManageNotes.Size = New System.Drawing.Size(113, 23)
        Me.TRNlnkManageNotes.TabIndex = 211
        Me.TRNlnkManageNotes.TabStop = True
        Me.TRNlnkManageNotes.Text = "Manage Notes"
        '
        'TRNtxtDispatchInformation
        '
        Me.TRNtxtDispatchInformation.BackColor = System.Drawing.SystemColors.Control
        Me.TRNtxtDispatchInformation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TRNtxtDispatchInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNtxtDispatchInformation.Location = New System.Drawing.Point(11, 313)
        Me.TRNtxtDispatchInformation.Multiline = True
        Me.TRNtxtDispatchInformation.Name = "TRNtxtDispatchInformation"
        Me.TRNtxtDispatchInformation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TRNtxtDispatchInformation.Size = New System.Drawing.Size(226, 129)
        Me.TRNtxtDispatchInformation.TabIndex = 210
        '
        'TRNlblNotes
        '
        Me.TRNlblNotes.BackColor = System.Drawing.SystemColors.Control
        Me.TRNlblNotes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TRNlblNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblNotes.Location = New System.Drawing.Point(480, 344)
        Me.TRNlblNotes.Multiline = True
        Me.TRNlblNotes.Name = "TRNlblNotes"
        Me.TRNlblNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TRNlblNotes.Size = New System.Drawing.Size(288, 96)
        Me.TRNlblNotes.TabIndex = 209
        '
        'TRNlnkAddNote
        '
        Me.TRNlnkAddNote.BackColor = System.Drawing.Color.Transparent
        Me.TRNlnkAddNote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNlnkAddNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlnkAddNote.LinkColor = System.Drawing.Color.Navy
        Me.TRNlnkAddNote.Location = New System.Drawing.Point(477, 318)
        Me.TRNlnkAddNote.Name = "TRNlnkAddNote"
        Me.TRNlnkAddNote.Size = New System.Drawing.Size(72, 23)
        Me.TRNlnkAddNote.TabIndex = 208
        Me.TRNlnkAddNote.TabStop = True
        Me.TRNlnkAddNote.Text = "Add Note"
        '
        'TRNlblCommentsData
        '
        Me.TRNlblCommentsData.BackColor = System.Drawing.SystemColors.Control
        Me.TRNlblCommentsData.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TRNlblCommentsData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.COMMENTS", True))
        Me.TRNlblCommentsData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblCommentsData.Location = New System.Drawing.Point(243, 346)
        Me.TRNlblCommentsData.Multiline = True
        Me.TRNlblCommentsData.Name = "TRNlblCommentsData"
        Me.TRNlblCommentsData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TRNlblCommentsData.Size = New System.Drawing.Size(231, 96)
        Me.TRNlblCommentsData.TabIndex = 204
        '
        'DS_Transport_Info1
        '
        Me.DS_Transport_Info1.DataSetName = "DS_Transport_Info"
        Me.DS_Transport_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Transport_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TRNbtnPrint
        '
        Me.TRNbtnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNbtnPrint.ForeColor = System.Drawing.Color.Navy
        Me.TRNbtnPrint.Image = CType(resources.GetObject("TRNbtnPrint.Image"), System.Drawing.Image)
        Me.TRNbtnPrint.Location = New System.Drawing.Point(736, 44)
        Me.TRNbtnPrint.Name = "TRNbtnPrint"
        Me.TRNbtnPrint.Size = New System.Drawing.Size(32, 24)
        Me.TRNbtnPrint.TabIndex = 203
        '
        'TRNcboPrint
        '
        Me.TRNcboPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNcboPrint.Items.AddRange(New Object() {"See Billing menu for more options", "See Print menu for forms/envelopes", "-", "Print Invoice w/ SB (Customer)", "Print Invoice w/ SB (Owner)", "-", "Print Invoice (Customer)", "Print Invoice (Owner)", "-", "Print Invoice - Mail (Customer)", "Print Invoice - Mail (Owner)", "-", "Print Receipt (Customer)", "Print Receipt (Owner)"})
        Me.TRNcboPrint.Location = New System.Drawing.Point(544, 44)
        Me.TRNcboPrint.Name = "TRNcboPrint"
        Me.TRNcboPrint.Size = New System.Drawing.Size(188, 21)
        Me.TRNcboPrint.TabIndex = 202
        Me.TRNcboPrint.Text = "See Billing menu for more options"
        '
        'TRNtxtQuickFind
        '
        Me.TRNtxtQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNtxtQuickFind.Location = New System.Drawing.Point(192, 448)
        Me.TRNtxtQuickFind.Name = "TRNtxtQuickFind"
        Me.TRNtxtQuickFind.Size = New System.Drawing.Size(128, 22)
        Me.TRNtxtQuickFind.TabIndex = 200
        Me.TRNtxtQuickFind.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TRNbtnQuickFind
        '
        Me.TRNbtnQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNbtnQuickFind.ForeColor = System.Drawing.Color.Navy
        Me.TRNbtnQuickFind.Image = CType(resources.GetObject("TRNbtnQuickFind.Image"), System.Drawing.Image)
        Me.TRNbtnQuickFind.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TRNbtnQuickFind.Location = New System.Drawing.Point(320, 448)
        Me.TRNbtnQuickFind.Name = "TRNbtnQuickFind"
        Me.TRNbtnQuickFind.Size = New System.Drawing.Size(32, 24)
        Me.TRNbtnQuickFind.TabIndex = 201
        '
        'TRNlblCollectionsData
        '
        Me.TRNlblCollectionsData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.COLLECTIONS", True))
        Me.TRNlblCollectionsData.Location = New System.Drawing.Point(20, 20)
        Me.TRNlblCollectionsData.Name = "TRNlblCollectionsData"
        Me.TRNlblCollectionsData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblCollectionsData.TabIndex = 199
        Me.TRNlblCollectionsData.Text = "TRNlblCollectionsData"
        '
        'TRNlblCollections
        '
        Me.TRNlblCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblCollections.ForeColor = System.Drawing.Color.Maroon
        Me.TRNlblCollections.Location = New System.Drawing.Point(600, 216)
        Me.TRNlblCollections.Name = "TRNlblCollections"
        Me.TRNlblCollections.Size = New System.Drawing.Size(100, 23)
        Me.TRNlblCollections.TabIndex = 198
        Me.TRNlblCollections.Text = "-"
        Me.TRNlblCollections.UseMnemonic = False
        '
        'TRNCollections
        '
        Me.TRNCollections.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNCollections.LinkColor = System.Drawing.Color.Navy
        Me.TRNCollections.Location = New System.Drawing.Point(480, 216)
        Me.TRNCollections.Name = "TRNCollections"
        Me.TRNCollections.Size = New System.Drawing.Size(112, 23)
        Me.TRNCollections.TabIndex = 197
        Me.TRNCollections.TabStop = True
        Me.TRNCollections.Text = "Discounts Applied"
        Me.TRNCollections.UseMnemonic = False
        '
        'TRNlblDropRateData
        '
        Me.TRNlblDropRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.DROP_RATE", True))
        Me.TRNlblDropRateData.Location = New System.Drawing.Point(20, 20)
        Me.TRNlblDropRateData.Name = "TRNlblDropRateData"
        Me.TRNlblDropRateData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblDropRateData.TabIndex = 196
        Me.TRNlblDropRateData.Text = "TRNlblDropRateData"
        '
        'TRNlblDropDistData
        '
        Me.TRNlblDropDistData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.DROP_DISTANCE", True))
        Me.TRNlblDropDistData.Location = New System.Drawing.Point(20, 20)
        Me.TRNlblDropDistData.Name = "TRNlblDropDistData"
        Me.TRNlblDropDistData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblDropDistData.TabIndex = 195
        Me.TRNlblDropDistData.Text = "TRNlblDropDistData"
        '
        'TRNlblPickupRateData
        '
        Me.TRNlblPickupRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.PICKUP_RATE", True))
        Me.TRNlblPickupRateData.Location = New System.Drawing.Point(20, 20)
        Me.TRNlblPickupRateData.Name = "TRNlblPickupRateData"
        Me.TRNlblPickupRateData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblPickupRateData.TabIndex = 194
        Me.TRNlblPickupRateData.Text = "TRNlblPickupRateData"
        '
        'TRNlblPickupDistData
        '
        Me.TRNlblPickupDistData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.PICKUP_DISTANCE", True))
        Me.TRNlblPickupDistData.Location = New System.Drawing.Point(20, 20)
        Me.TRNlblPickupDistData.Name = "TRNlblPickupDistData"
        Me.TRNlblPickupDistData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblPickupDistData.TabIndex = 193
        Me.TRNlblPickupDistData.Text = "TRNlblPickupDistData"
        '
        'TRNlblDropZipData
        '
        Me.TRNlblDropZipData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.DROP_ZIP", True))
        Me.TRNlblDropZipData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblDropZipData.Name = "TRNlblDropZipData"
        Me.TRNlblDropZipData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblDropZipData.TabIndex = 192
        Me.TRNlblDropZipData.Text = "TRNlblDropZipData"
        Me.TRNlblDropZipData.UseMnemonic = False
        '
        'TRNlblDropStateData
        '
        Me.TRNlblDropStateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.DROP_STATE", True))
        Me.TRNlblDropStateData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblDropStateData.Name = "TRNlblDropStateData"
        Me.TRNlblDropStateData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblDropStateData.TabIndex = 191
        Me.TRNlblDropStateData.Text = "TRNlblDropStateData"
        Me.TRNlblDropStateData.UseMnemonic = False
        '
        'TRNlblPickupZipData
        '
        Me.TRNlblPickupZipData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.PICKUP_ZIP", True))
        Me.TRNlblPickupZipData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblPickupZipData.Name = "TRNlblPickupZipData"
        Me.TRNlblPickupZipData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblPickupZipData.TabIndex = 190
        Me.TRNlblPickupZipData.Text = "TRNlblPickupZipData"
        Me.TRNlblPickupZipData.UseMnemonic = False
        '
        'TRNlblPickupStateData
        '
        Me.TRNlblPickupStateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.PICKUP_STATE", True))
        Me.TRNlblPickupStateData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblPickupStateData.Name = "TRNlblPickupStateData"
        Me.TRNlblPickupStateData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblPickupStateData.TabIndex = 189
        Me.TRNlblPickupStateData.Text = "TRNlblPickupStateData"
        Me.TRNlblPickupStateData.UseMnemonic = False
        '
        'TRNDrivingDirections
        '
        Me.TRNDrivingDirections.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNDrivingDirections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNDrivingDirections.LinkColor = System.Drawing.Color.Navy
        Me.TRNDrivingDirections.Location = New System.Drawing.Point(240, 287)
        Me.TRNDrivingDirections.Name = "TRNDrivingDirections"
        Me.TRNDrivingDirections.Size = New System.Drawing.Size(120, 23)
        Me.TRNDrivingDirections.TabIndex = 188
        Me.TRNDrivingDirections.TabStop = True
        Me.TRNDrivingDirections.Text = "Driving Directions"
        Me.TRNDrivingDirections.UseMnemonic = False
        Me.TRNDrivingDirections.Visible = False
        '
        'TRNlblDispatchDistance
        '
        Me.TRNlblDispatchDistance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblDispatchDistance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRNlblDispatchDistance.Location = New System.Drawing.Point(480, 96)
        Me.TRNlblDispatchDistance.Name = "TRNlblDispatchDistance"
        Me.TRNlblDispatchDistance.Size = New System.Drawing.Size(224, 32)
        Me.TRNlblDispatchDistance.TabIndex = 187
        Me.TRNlblDispatchDistance.Text = "-"
        Me.TRNlblDispatchDistance.UseMnemonic = False
        '
        'TRNlblExtraMilesData
        '
        Me.TRNlblExtraMilesData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.EXTRA_MILES", True))
        Me.TRNlblExtraMilesData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblExtraMilesData.Name = "TRNlblExtraMilesData"
        Me.TRNlblExtraMilesData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblExtraMilesData.TabIndex = 183
        Me.TRNlblExtraMilesData.Text = "TRNlblExtraMilesData"
        Me.TRNlblExtraMilesData.UseMnemonic = False
        '
        'TRNlblTotalDistanceData
        '
        Me.TRNlblTotalDistanceData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.TOTAL_DISTANCE", True))
        Me.TRNlblTotalDistanceData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblTotalDistanceData.Name = "TRNlblTotalDistanceData"
        Me.TRNlblTotalDistanceData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblTotalDistanceData.TabIndex = 182
        Me.TRNlblTotalDistanceData.Text = "TRNlblTotalDistanceData"
        Me.TRNlblTotalDistanceData.UseMnemonic = False
        '
        'TRNlblDropCityData
        '
        Me.TRNlblDropCityData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.DROP_CITY", True))
        Me.TRNlblDropCityData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblDropCityData.Name = "TRNlblDropCityData"
        Me.TRNlblDropCityData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblDropCityData.TabIndex = 181
        Me.TRNlblDropCityData.Text = "TRNlblDropCityData"
        Me.TRNlblDropCityData.UseMnemonic = False
        '
        'TRNlblDropAddressData
        '
        Me.TRNlblDropAddressData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.DROP_ADDRESS", True))
        Me.TRNlblDropAddressData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblDropAddressData.Name = "TRNlblDropAddressData"
        Me.TRNlblDropAddressData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblDropAddressData.TabIndex = 180
        Me.TRNlblDropAddressData.Text = "TRNlblDropAddressData"
        Me.TRNlblDropAddressData.UseMnemonic = False
        '
        'TRNlblDropLocationData
        '
        Me.TRNlblDropLocationData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.DROP_LOCATION", True))
        Me.TRNlblDropLocationData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblDropLocationData.Name = "TRNlblDropLocationData"
        Me.TRNlblDropLocationData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblDropLocationData.TabIndex = 179
        Me.TRNlblDropLocationData.Text = "TRNlblDropLocationData"
        Me.TRNlblDropLocationData.UseMnemonic = False
        '
        'TRNlblPickupCityData
        '
        Me.TRNlblPickupCityData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.PICKUP_CITY", True))
        Me.TRNlblPickupCityData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblPickupCityData.Name = "TRNlblPickupCityData"
        Me.TRNlblPickupCityData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblPickupCityData.TabIndex = 178
        Me.TRNlblPickupCityData.Text = "TRNlblPickupCityData"
        Me.TRNlblPickupCityData.UseMnemonic = False
        '
        'TRNlblPickupAddressData
        '
        Me.TRNlblPickupAddressData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.PICKUP_ADDRESS", True))
        Me.TRNlblPickupAddressData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblPickupAddressData.Name = "TRNlblPickupAddressData"
        Me.TRNlblPickupAddressData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblPickupAddressData.TabIndex = 177
        Me.TRNlblPickupAddressData.Text = "TRNlblPickupAddressData"
        Me.TRNlblPickupAddressData.UseMnemonic = False
        '
        'TRNlblPickupLocationData
        '
        Me.TRNlblPickupLocationData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.PICKUP_LOCATION", True))
        Me.TRNlblPickupLocationData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblPickupLocationData.Name = "TRNlblPickupLocationData"
        Me.TRNlblPickupLocationData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblPickupLocationData.TabIndex = 176
        Me.TRNlblPickupLocationData.Text = "TRNlblPickupLocationData"
        Me.TRNlblPickupLocationData.UseMnemonic = False
        '
        'TRNlblContactPhoneData
        '
        Me.TRNlblContactPhoneData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.CONTACT_PHONE", True))
        Me.TRNlblContactPhoneData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblContactPhoneData.Name = "TRNlblContactPhoneData"
        Me.TRNlblContactPhoneData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblContactPhoneData.TabIndex = 175
        Me.TRNlblContactPhoneData.Text = "TRNlblContactPhoneData"
        Me.TRNlblContactPhoneData.UseMnemonic = False
        '
        'TRNlblContactNameData
        '
        Me.TRNlblContactNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.CONTACT_NAME", True))
        Me.TRNlblContactNameData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblContactNameData.Name = "TRNlblContactNameData"
        Me.TRNlblContactNameData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblContactNameData.TabIndex = 174
        Me.TRNlblContactNameData.Text = "TRNlblContactNameData"
        Me.TRNlblContactNameData.UseMnemonic = False
        '
        'TRNDispatchInformation
        '
        Me.TRNDispatchInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNDispatchInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNDispatchInformation.LinkColor = System.Drawing.Color.Navy
        Me.TRNDispatchInformation.Location = New System.Drawing.Point(8, 287)
        Me.TRNDispatchInformation.Name = "TRNDispatchInformation"
        Me.TRNDispatchInformation.Size = New System.Drawing.Size(208, 23)
        Me.TRNDispatchInformation.TabIndex = 173
        Me.TRNDispatchInformation.TabStop = True
        Me.TRNDispatchInformation.Text = "Location and Contact Information"
        Me.TRNDispatchInformation.UseMnemonic = False
        '
        'TRNlblBalanceDueData
        '
        Me.TRNlblBalanceDueData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblBalanceDueData.Name = "TRNlblBalanceDueData"
        Me.TRNlblBalanceDueData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblBalanceDueData.TabIndex = 172
        Me.TRNlblBalanceDueData.Text = "TRNlblBalanceDueData"
        Me.TRNlblBalanceDueData.UseMnemonic = False
        '
        'TRNlblBillingPOData
        '
        Me.TRNlblBillingPOData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.PO_NUMBER", True))
        Me.TRNlblBillingPOData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblBillingPOData.Name = "TRNlblBillingPOData"
        Me.TRNlblBillingPOData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblBillingPOData.TabIndex = 171
        Me.TRNlblBillingPOData.Text = "TRNlblBillingPOData"
        Me.TRNlblBillingPOData.UseMnemonic = False
        '
        'TRNlblBillingNameData
        '
        Me.TRNlblBillingNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.BILLING_NAME", True))
        Me.TRNlblBillingNameData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblBillingNameData.Name = "TRNlblBillingNameData"
        Me.TRNlblBillingNameData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblBillingNameData.TabIndex = 170
        Me.TRNlblBillingNameData.Text = "TRNlblBillingNameData"
        Me.TRNlblBillingNameData.UseMnemonic = False
        '
        'TRNlblTotalPaymentsData
        '
        Me.TRNlblTotalPaymentsData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.PAYMENTS_TOTAL", True))
        Me.TRNlblTotalPaymentsData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblTotalPaymentsData.Name = "TRNlblTotalPaymentsData"
        Me.TRNlblTotalPaymentsData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblTotalPaymentsData.TabIndex = 169
        Me.TRNlblTotalPaymentsData.Text = "TRNlblTotalPaymentsData"
        Me.TRNlblTotalPaymentsData.UseMnemonic = False
        '
        'TRNlblNetChargeData
        '
        Me.TRNlblNetChargeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.TOTAL_CHARGE", True))
        Me.TRNlblNetChargeData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblNetChargeData.Name = "TRNlblNetChargeData"
        Me.TRNlblNetChargeData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblNetChargeData.TabIndex = 168
        Me.TRNlblNetChargeData.Text = "TRNlblNetChargeData"
        Me.TRNlblNetChargeData.UseMnemonic = False
        '
        'TRNlblTaxChargedData
        '
        Me.TRNlblTaxChargedData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.TOTAL_TAX", True))
        Me.TRNlblTaxChargedData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblTaxChargedData.Name = "TRNlblTaxChargedData"
        Me.TRNlblTaxChargedData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblTaxChargedData.TabIndex = 167
        Me.TRNlblTaxChargedData.Text = "TRNlblTaxChargedData"
        Me.TRNlblTaxChargedData.UseMnemonic = False
        '
        'TRNlblTaxRateData
        '
        Me.TRNlblTaxRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.TAX_RATE", True))
        Me.TRNlblTaxRateData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblTaxRateData.Name = "TRNlblTaxRateData"
        Me.TRNlblTaxRateData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblTaxRateData.TabIndex = 166
        Me.TRNlblTaxRateData.Text = "TRNlblTaxRateData"
        Me.TRNlblTaxRateData.UseMnemonic = False
        '
        'TRNlblMileageData
        '
        Me.TRNlblMileageData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.EXTRA_MILES", True))
        Me.TRNlblMileageData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblMileageData.Name = "TRNlblMileageData"
        Me.TRNlblMileageData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblMileageData.TabIndex = 165
        Me.TRNlblMileageData.Text = "TRNlblMileageData"
        Me.TRNlblMileageData.UseMnemonic = False
        '
        'TRNlblMileageRateData
        '
        Me.TRNlblMileageRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.EXTRA_MILES_RATE", True))
        Me.TRNlblMileageRateData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblMileageRateData.Name = "TRNlblMileageRateData"
        Me.TRNlblMileageRateData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblMileageRateData.TabIndex = 164
        Me.TRNlblMileageRateData.Text = "TRNlblMileageRateData"
        Me.TRNlblMileageRateData.UseMnemonic = False
        '
        'TRNlblBaseChargeData
        '
        Me.TRNlblBaseChargeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.BASE_RATE", True))
        Me.TRNlblBaseChargeData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblBaseChargeData.Name = "TRNlblBaseChargeData"
        Me.TRNlblBaseChargeData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblBaseChargeData.TabIndex = 163
        Me.TRNlblBaseChargeData.Text = "TRNlblBaseChargeData"
        Me.TRNlblBaseChargeData.UseMnemonic = False
        '
        'TRNlblVehicleInfoModel
        '
        Me.TRNlblVehicleInfoModel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.VEHICLE_MODEL", True))
        Me.TRNlblVehicleInfoModel.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblVehicleInfoModel.Name = "TRNlblVehicleInfoModel"
        Me.TRNlblVehicleInfoModel.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblVehicleInfoModel.TabIndex = 162
        Me.TRNlblVehicleInfoModel.Text = "TRNlblVehicleInfoModel"
        Me.TRNlblVehicleInfoModel.UseMnemonic = False
        '
        'TRNlblVehicleInfoMake
        '
        Me.TRNlblVehicleInfoMake.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.VEHICLE_MAKE", True))
        Me.TRNlblVehicleInfoMake.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblVehicleInfoMake.Name = "TRNlblVehicleInfoMake"
        Me.TRNlblVehicleInfoMake.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblVehicleInfoMake.TabIndex = 161
        Me.TRNlblVehicleInfoMake.Text = "TRNlblVehicleInfoMake"
        Me.TRNlblVehicleInfoMake.UseMnemonic = False
        '
        'TRNlblVehicleInfoYear
        '
        Me.TRNlblVehicleInfoYear.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.VEHICLE_YEAR", True))
        Me.TRNlblVehicleInfoYear.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblVehicleInfoYear.Name = "TRNlblVehicleInfoYear"
        Me.TRNlblVehicleInfoYear.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblVehicleInfoYear.TabIndex = 160
        Me.TRNlblVehicleInfoYear.Text = "TRNlblVehicleInfoYear"
        Me.TRNlblVehicleInfoYear.UseMnemonic = False
        '
        'TRNlblVehicleInfoLicense
        '
        Me.TRNlblVehicleInfoLicense.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.VEHICLE_LICENSE_NUMBER", True))
        Me.TRNlblVehicleInfoLicense.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblVehicleInfoLicense.Name = "TRNlblVehicleInfoLicense"
        Me.TRNlblVehicleInfoLicense.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblVehicleInfoLicense.TabIndex = 159
        Me.TRNlblVehicleInfoLicense.Text = "TRNlblVehicleInfoLicense"
        Me.TRNlblVehicleInfoLicense.UseMnemonic = False
        '
        'TRNlblVehicleInfoVIN
        '
        Me.TRNlblVehicleInfoVIN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.VEHICLE_VIN", True))
        Me.TRNlblVehicleInfoVIN.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblVehicleInfoVIN.Name = "TRNlblVehicleInfoVIN"
        Me.TRNlblVehicleInfoVIN.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblVehicleInfoVIN.TabIndex = 158
        Me.TRNlblVehicleInfoVIN.Text = "TRNlblVehicleInfoVIN"
        Me.TRNlblVehicleInfoVIN.UseMnemonic = False
        '
        'TRNlblTruckData
        '
        Me.TRNlblTruckData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.TRUCK_NUMBER", True))
        Me.TRNlblTruckData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblTruckData.Name = "TRNlblTruckData"
        Me.TRNlblTruckData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblTruckData.TabIndex = 157
        Me.TRNlblTruckData.Text = "TRNlblTruckData"
        Me.TRNlblTruckData.UseMnemonic = False
        '
        'TRNlblDriverData
        '
        Me.TRNlblDriverData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.EMPLOYEE_CODE", True))
        Me.TRNlblDriverData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblDriverData.Name = "TRNlblDriverData"
        Me.TRNlblDriverData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblDriverData.TabIndex = 156
        Me.TRNlblDriverData.Text = "TRNlblDriverData"
        Me.TRNlblDriverData.UseMnemonic = False
        '
        'TRNlblTimeWorkedData
        '
        Me.TRNlblTimeWorkedData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblTimeWorkedData.Name = "TRNlblTimeWorkedData"
        Me.TRNlblTimeWorkedData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblTimeWorkedData.TabIndex = 155
        Me.TRNlblTimeWorkedData.Text = "TRNlblTimeWorkedData"
        Me.TRNlblTimeWorkedData.UseMnemonic = False
        '
        'TRNlblTowEndData
        '
        Me.TRNlblTowEndData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.TOW_END", True))
        Me.TRNlblTowEndData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblTowEndData.Name = "TRNlblTowEndData"
        Me.TRNlblTowEndData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblTowEndData.TabIndex = 154
        Me.TRNlblTowEndData.Text = "TRNlblTowEndData"
        Me.TRNlblTowEndData.UseMnemonic = False
        '
        'TRNlblTowStartData
        '
        Me.TRNlblTowStartData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.TOW_START", True))
        Me.TRNlblTowStartData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblTowStartData.Name = "TRNlblTowStartData"
        Me.TRNlblTowStartData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblTowStartData.TabIndex = 153
        Me.TRNlblTowStartData.Text = "TRNlblTowStartData"
        Me.TRNlblTowStartData.UseMnemonic = False
        '
        'TRNlblInvoiceNumberData
        '
        Me.TRNlblInvoiceNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Transport_Info1, "qry_TRANSPORT_INFO.INVOICE_NUMBER", True))
        Me.TRNlblInvoiceNumberData.Location = New System.Drawing.Point(700, 350)
        Me.TRNlblInvoiceNumberData.Name = "TRNlblInvoiceNumberData"
        Me.TRNlblInvoiceNumberData.Size = New System.Drawing.Size(0, 0)
        Me.TRNlblInvoiceNumberData.TabIndex = 152
        Me.TRNlblInvoiceNumberData.Text = "TRNlblInvoiceNumberData"
        Me.TRNlblInvoiceNumberData.UseMnemonic = False
        '
        'TRNlblBalanceDue
        '
        Me.TRNlblBalanceDue.BackColor = System.Drawing.Color.Transparent
        Me.TRNlblBalanceDue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblBalanceDue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRNlblBalanceDue.Location = New System.Drawing.Point(584, 16)
        Me.TRNlblBalanceDue.Name = "TRNlblBalanceDue"
        Me.TRNlblBalanceDue.Size = New System.Drawing.Size(184, 24)
        Me.TRNlblBalanceDue.TabIndex = 150
        Me.TRNlblBalanceDue.Text = "-"
        Me.TRNlblBalanceDue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.TRNlblBalanceDue.UseMnemonic = False
        '
        'TRNlblQueryType
        '
        Me.TRNlblQueryType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblQueryType.ForeColor = System.Drawing.Color.Navy
        Me.TRNlblQueryType.Location = New System.Drawing.Point(464, 440)
        Me.TRNlblQueryType.Name = "TRNlblQueryType"
        Me.TRNlblQueryType.Size = New System.Drawing.Size(224, 32)
        Me.TRNlblQueryType.TabIndex = 149
        Me.TRNlblQueryType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TRNlblQueryType.UseMnemonic = False
        '
        'TRNlblCurrentQuery
        '
        Me.TRNlblCurrentQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblCurrentQuery.ForeColor = System.Drawing.Color.Black
        Me.TRNlblCurrentQuery.Location = New System.Drawing.Point(352, 440)
        Me.TRNlblCurrentQuery.Name = "TRNlblCurrentQuery"
        Me.TRNlblCurrentQuery.Size = New System.Drawing.Size(112, 32)
        Me.TRNlblCurrentQuery.TabIndex = 148
        Me.TRNlblCurrentQuery.Text = "Current Query :"
        Me.TRNlblCurrentQuery.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TRNlblCurrentQuery.UseMnemonic = False
        '
        'TRNMiscInformation
        '
        Me.TRNMiscInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNMiscInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNMiscInformation.LinkColor = System.Drawing.Color.Navy
        Me.TRNMiscInformation.Location = New System.Drawing.Point(240, 318)
        Me.TRNMiscInformation.Name = "TRNMiscInformation"
        Me.TRNMiscInformation.Size = New System.Drawing.Size(112, 23)
        Me.TRNMiscInformation.TabIndex = 146
        Me.TRNMiscInformation.TabStop = True
        Me.TRNMiscInformation.Text = "Misc. Information"
        Me.TRNMiscInformation.UseMnemonic = False
        '
        'TRNlblTaxText
        '
        Me.TRNlblTaxText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblTaxText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRNlblTaxText.Location = New System.Drawing.Point(480, 240)
        Me.TRNlblTaxText.Name = "TRNlblTaxText"
        Me.TRNlblTaxText.Size = New System.Drawing.Size(120, 23)
        Me.TRNlblTaxText.TabIndex = 145
        Me.TRNlblTaxText.Text = "Total Tax Charged"
        Me.TRNlblTaxText.UseMnemonic = False
        '
        'TRNlblNavLocation
        '
        Me.TRNlblNavLocation.BackColor = System.Drawing.Color.White
        Me.TRNlblNavLocation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TRNlblNavLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblNavLocation.ForeColor = System.Drawing.Color.Navy
        Me.TRNlblNavLocation.Location = New System.Drawing.Point(64, 448)
        Me.TRNlblNavLocation.Name = "TRNlblNavLocation"
        Me.TRNlblNavLocation.Size = New System.Drawing.Size(72, 23)
        Me.TRNlblNavLocation.TabIndex = 144
        Me.TRNlblNavLocation.Text = "No Records"
        Me.TRNlblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TRNbtnNavFirst
        '
        Me.TRNbtnNavFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNbtnNavFirst.ForeColor = System.Drawing.Color.Navy
        Me.TRNbtnNavFirst.Location = New System.Drawing.Point(8, 448)
        Me.TRNbtnNavFirst.Name = "TRNbtnNavFirst"
        Me.TRNbtnNavFirst.Size = New System.Drawing.Size(32, 23)
        Me.TRNbtnNavFirst.TabIndex = 139
        Me.TRNbtnNavFirst.Text = "<<"
        '
        'TRNbtnNavPrev
        '
        Me.TRNbtnNavPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNbtnNavPrev.ForeColor = System.Drawing.Color.Navy
        Me.TRNbtnNavPrev.Location = New System.Drawing.Point(40, 448)
        Me.TRNbtnNavPrev.Name = "TRNbtnNavPrev"
        Me.TRNbtnNavPrev.Size = New System.Drawing.Size(24, 23)
        Me.TRNbtnNavPrev.TabIndex = 140
        Me.TRNbtnNavPrev.Text = "<"
        '
        'TRNbtnNavNext
        '
        Me.TRNbtnNavNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNbtnNavNext.ForeColor = System.Drawing.Color.Navy
        Me.TRNbtnNavNext.Location = New System.Drawing.Point(136, 448)
        Me.TRNbtnNavNext.Name = "TRNbtnNavNext"
        Me.TRNbtnNavNext.Size = New System.Drawing.Size(24, 23)
        Me.TRNbtnNavNext.TabIndex = 141
        Me.TRNbtnNavNext.Text = ">"
        '
        'TRNbtnLast
        '
        Me.TRNbtnLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNbtnLast.ForeColor = System.Drawing.Color.Navy
        Me.TRNbtnLast.Location = New System.Drawing.Point(160, 448)
        Me.TRNbtnLast.Name = "TRNbtnLast"
        Me.TRNbtnLast.Size = New System.Drawing.Size(32, 23)
        Me.TRNbtnLast.TabIndex = 142
        Me.TRNbtnLast.Text = ">>"
        '
        'TRNbtnDelete
        '
        Me.TRNbtnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNbtnDelete.ForeColor = System.Drawing.Color.Navy
        Me.TRNbtnDelete.Image = CType(resources.GetObject("TRNbtnDelete.Image"), System.Drawing.Image)
        Me.TRNbtnDelete.Location = New System.Drawing.Point(688, 448)
        Me.TRNbtnDelete.Name = "TRNbtnDelete"
        Me.TRNbtnDelete.Size = New System.Drawing.Size(72, 26)
        Me.TRNbtnDelete.TabIndex = 143
        Me.TRNbtnDelete.Text = "Delete"
        Me.TRNbtnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TRNbtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TRNlblBilling
        '
        Me.TRNlblBilling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblBilling.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRNlblBilling.Location = New System.Drawing.Point(56, 264)
        Me.TRNlblBilling.Name = "TRNlblBilling"
        Me.TRNlblBilling.Size = New System.Drawing.Size(712, 23)
        Me.TRNlblBilling.TabIndex = 20
        Me.TRNlblBilling.Text = "-"
        Me.TRNlblBilling.UseMnemonic = False
        '
        'TRNBilling
        '
        Me.TRNBilling.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNBilling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNBilling.LinkColor = System.Drawing.Color.Navy
        Me.TRNBilling.Location = New System.Drawing.Point(8, 264)
        Me.TRNBilling.Name = "TRNBilling"
        Me.TRNBilling.Size = New System.Drawing.Size(48, 23)
        Me.TRNBilling.TabIndex = 19
        Me.TRNBilling.TabStop = True
        Me.TRNBilling.Text = "Billing"
        Me.TRNBilling.UseMnemonic = False
        '
        'TRNlblTotalPayments
        '
        Me.TRNlblTotalPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblTotalPayments.ForeColor = System.Drawing.Color.DarkGreen
        Me.TRNlblTotalPayments.Location = New System.Drawing.Point(360, 240)
        Me.TRNlblTotalPayments.Name = "TRNlblTotalPayments"
        Me.TRNlblTotalPayments.Size = New System.Drawing.Size(104, 23)
        Me.TRNlblTotalPayments.TabIndex = 18
        Me.TRNlblTotalPayments.Text = "-"
        Me.TRNlblTotalPayments.UseMnemonic = False
        '
        'TRNPayments
        '
        Me.TRNPayments.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TRNPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNPayments.LinkColor = System.Drawing.Color.Navy
        Me.TRNPayments.Location = New System.Drawing.Point(248, 240)
        Me.TRNPayments.Name = "TRNPayments"
        Me.TRNPayments.Size = New System.Drawing.Size(104, 23)
        Me.TRNPayments.TabIndex = 17
        Me.TRNPayments.TabStop = True
        Me.TRNPayments.Text = "Total Payments"
        Me.TRNPayments.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TRNPayments.UseMnemonic = False
        '
        'TRNlblTax
        '
        Me.TRNlblTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRNlblTax.ForeColor = System.Drawing.Color.Maroon
        Me.TRNlblTax.Location = New System.Drawing.Point(600, 240)
        Me.TRNlblTax.Name = "TRNlblTax"
        Me.TRNlblTax.Size = New System.Drawing.Size(100, 23)
        Me.TRNlblTax.TabIndex = 16
        Me.TRNlblTax.Text = "-"
        Me.TRNlblTax.UseMnemonic = False
    End Sub

#End Region

End Class
