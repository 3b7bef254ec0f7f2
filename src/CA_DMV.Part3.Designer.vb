Partial Class CA_DMV
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.DETtxtDataROLine4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataROLine4.Location = New System.Drawing.Point(8, 128)
        Me.DETtxtDataROLine4.Name = "DETtxtDataROLine4"
        Me.DETtxtDataROLine4.Size = New System.Drawing.Size(184, 20)
        Me.DETtxtDataROLine4.TabIndex = 15
        'DETtxtDataROLine3
        Me.DETtxtDataROLine3.Enabled = False
        Me.DETtxtDataROLine3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataROLine3.Location = New System.Drawing.Point(8, 104)
        Me.DETtxtDataROLine3.Name = "DETtxtDataROLine3"
        Me.DETtxtDataROLine3.Size = New System.Drawing.Size(184, 20)
        Me.DETtxtDataROLine3.TabIndex = 16
        'DETtxtDataROLine2
        Me.DETtxtDataROLine2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataROLine2.Location = New System.Drawing.Point(8, 56)
        Me.DETtxtDataROLine2.Name = "DETtxtDataROLine2"
        Me.DETtxtDataROLine2.Size = New System.Drawing.Size(184, 20)
        Me.DETtxtDataROLine2.TabIndex = 17
        'DETtxtDataROName
        Me.DETtxtDataROName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataROName.Location = New System.Drawing.Point(8, 32)
        Me.DETtxtDataROName.Name = "DETtxtDataROName"
        Me.DETtxtDataROName.Size = New System.Drawing.Size(184, 20)
        Me.DETtxtDataROName.TabIndex = 18
        'DETtxtDataROCity
        Me.DETtxtDataROCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataROCity.Location = New System.Drawing.Point(8, 80)
        Me.DETtxtDataROCity.Name = "DETtxtDataROCity"
        Me.DETtxtDataROCity.Size = New System.Drawing.Size(120, 20)
        Me.DETtxtDataROCity.TabIndex = 19
        'DETtxtDataROZip
        Me.DETtxtDataROZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataROZip.Location = New System.Drawing.Point(128, 80)
        Me.DETtxtDataROZip.Name = "DETtxtDataROZip"
        Me.DETtxtDataROZip.Size = New System.Drawing.Size(64, 20)
        Me.DETtxtDataROZip.TabIndex = 20
        'DETtxtDataLOName
        Me.DETtxtDataLOName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataLOName.Location = New System.Drawing.Point(192, 32)
        Me.DETtxtDataLOName.Name = "DETtxtDataLOName"
        Me.DETtxtDataLOName.Size = New System.Drawing.Size(184, 20)
        Me.DETtxtDataLOName.TabIndex = 21
        'DETtxtDataLOCity
        Me.DETtxtDataLOCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataLOCity.Location = New System.Drawing.Point(192, 80)
        Me.DETtxtDataLOCity.Name = "DETtxtDataLOCity"
        Me.DETtxtDataLOCity.Size = New System.Drawing.Size(120, 20)
        Me.DETtxtDataLOCity.TabIndex = 22
        'DETtxtDataLOZip
        Me.DETtxtDataLOZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtDataLOZip.Location = New System.Drawing.Point(312, 80)
        Me.DETtxtDataLOZip.Name = "DETtxtDataLOZip"
        Me.DETtxtDataLOZip.Size = New System.Drawing.Size(64, 20)
        Me.DETtxtDataLOZip.TabIndex = 23
        'DETchkDMVStop
        Me.DETchkDMVStop.Location = New System.Drawing.Point(288, 152)
        Me.DETchkDMVStop.Name = "DETchkDMVStop"
        Me.DETchkDMVStop.Size = New System.Drawing.Size(16, 24)
        Me.DETchkDMVStop.TabIndex = 24
        'NEWsplBase4Base5
        Me.NEWsplBase4Base5.Dock = System.Windows.Forms.DockStyle.Top
        Me.NEWsplBase4Base5.Name = "NEWsplBase4Base5"
        Me.NEWsplBase4Base5.Size = New System.Drawing.Size(686, 3)
        Me.NEWsplBase4Base5.TabStop = False
        Me.TPNew.Controls.Add(Me.NEWsplBase4Base5)
        Me.TPNew.Controls.SetChildIndex(Me.NEWsplBase4Base5, 1)
        'TPSearch
        Me.TPSearch.Controls.AddRange(New System.Windows.Forms.Control() {Me.FNDpnlBase})
        Me.TPSearch.Location = New System.Drawing.Point(4, 22)
        Me.TPSearch.Name = "TPSearch"
        Me.TPSearch.Size = New System.Drawing.Size(686, 525)
        Me.TPSearch.TabIndex = 3
        Me.TPSearch.Text = "DMV Search History"
        'FNDcolSearchInvoice
        Me.FNDcolSearchInvoice.Text = "Invoice #"
        Me.FNDcolSearchInvoice.Width = 90
        'FNDcolSearchPriority
        Me.FNDcolSearchPriority.Text = "Priority"
        Me.FNDcolSearchPriority.Width = 90
        'FNDcolSearchVIN
        Me.FNDcolSearchVIN.Text = "VIN"
        Me.FNDcolSearchVIN.Width = 90
        'FNDcolSearchLicense
        Me.FNDcolSearchLicense.Text = "License"
        Me.FNDcolSearchLicense.Width = 90
        'FNDcolSearchMake
        Me.FNDcolSearchMake.Text = "Make"
        Me.FNDcolSearchMake.Width = 90
        'FNDcolSearchModel
        Me.FNDcolSearchModel.Text = "Model"
        Me.FNDcolSearchModel.Width = 90
        'FNDcolSearchYear
        Me.FNDcolSearchYear.Text = "Year"
        Me.FNDcolSearchYear.Width = 90
        'FNDcolSearchType
        Me.FNDcolSearchType.Text = "Plate Type"
        Me.FNDcolSearchType.Width = 90
        'FNDcolSearchDateUpload
        Me.FNDcolSearchDateUpload.Text = "Uploaded"
        Me.FNDcolSearchDateUpload.Width = 90
        'FNDcolSearchDateDownload
        Me.FNDcolSearchDateDownload.Text = "Downloaded"
        Me.FNDcolSearchDateDownload.Width = 90
        'FNDcolSearchDateProcessed
        Me.FNDcolSearchDateProcessed.Text = "Processed"
        Me.FNDcolSearchDateProcessed.Width = 90
        'FNDpnlBase1
        Me.FNDpnlBase1.Controls.AddRange(New System.Windows.Forms.Control() {Me.FNDcboSearchList, Me.FNDtxtSearchCriteria, Me.FNDlblSearchCriteria, Me.FNDlblSearchList, Me.FNDbtnExecuteSearch, Me.FNDbtnUnClear})
        Me.FNDpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FNDpnlBase1.Size = New System.Drawing.Size(680, 65)
        Me.FNDpnlBase1.Name = "FNDpnlBase1"
        Me.FNDpnlBase1.TabIndex = 0
        'FNDbtnViewDetails
        Me.FNDbtnViewDetails.Location = New System.Drawing.Point(8, 6)
        Me.FNDbtnViewDetails.Size = New System.Drawing.Size(75, 23)
        Me.FNDbtnViewDetails.Name = "FNDbtnViewDetails"
        Me.FNDbtnViewDetails.Text = "View Details"
        Me.FNDbtnViewDetails.TabIndex = 1
        'FNDcboSearchList
        Me.FNDcboSearchList.Location = New System.Drawing.Point(204, 6)
        Me.FNDcboSearchList.Size = New System.Drawing.Size(170, 24)
        Me.FNDcboSearchList.Name = "FNDcboSearchList"
        Me.FNDcboSearchList.TabIndex = 2
        'FNDtxtSearchCriteria
        Me.FNDtxtSearchCriteria.Location = New System.Drawing.Point(576, 6)
        Me.FNDtxtSearchCriteria.Size = New System.Drawing.Size(150, 22)
        Me.FNDtxtSearchCriteria.Name = "FNDtxtSearchCriteria"
        Me.FNDtxtSearchCriteria.TabIndex = 3
        'FNDlblSearchCriteria
        Me.FNDlblSearchCriteria.Location = New System.Drawing.Point(380, 6)
        Me.FNDlblSearchCriteria.Size = New System.Drawing.Size(190, 20)
        Me.FNDlblSearchCriteria.Name = "FNDlblSearchCriteria"
        Me.FNDlblSearchCriteria.Text = "Criteria:"
        Me.FNDlblSearchCriteria.TabIndex = 4
        'FNDlblSearchList
        Me.FNDlblSearchList.Location = New System.Drawing.Point(8, 6)
        Me.FNDlblSearchList.Size = New System.Drawing.Size(190, 20)
        Me.FNDlblSearchList.Name = "FNDlblSearchList"
        Me.FNDlblSearchList.Text = "Search By:"
        Me.FNDlblSearchList.TabIndex = 5
        'FNDbtnExecuteSearch
        Me.FNDbtnExecuteSearch.Location = New System.Drawing.Point(732, 6)
        Me.FNDbtnExecuteSearch.Size = New System.Drawing.Size(75, 23)
        Me.FNDbtnExecuteSearch.Name = "FNDbtnExecuteSearch"
        Me.FNDbtnExecuteSearch.Text = "Search"
        Me.FNDbtnExecuteSearch.TabIndex = 6
        'FNDbtnUnClear
        Me.FNDbtnUnClear.Location = New System.Drawing.Point(8, 36)
        Me.FNDbtnUnClear.Size = New System.Drawing.Size(75, 23)
        Me.FNDbtnUnClear.Name = "FNDbtnUnClear"
        Me.FNDbtnUnClear.Text = "Un-Clear"
        Me.FNDbtnUnClear.TabIndex = 7
        'FNDpnlBase
        Me.FNDpnlBase.Controls.AddRange(New System.Windows.Forms.Control() {Me.FNDgbx3})
        Me.FNDpnlBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FNDpnlBase.Name = "FNDpnlBase"
        Me.FNDpnlBase.TabIndex = 8
        'FNDgbx3
        Me.FNDgbx3.Controls.AddRange(New System.Windows.Forms.Control() {Me.FNDpnlBase2, Me.FNDpnlBase1})
        Me.FNDgbx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FNDgbx3.Name = "FNDgbx3"
        Me.FNDgbx3.Text = "Search"
        Me.FNDgbx3.TabIndex = 9
        'FNDpnlBase2
        Me.FNDpnlBase2.Controls.AddRange(New System.Windows.Forms.Control() {Me.FNDlvwSearchResults})
        Me.FNDpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FNDpnlBase2.Name = "FNDpnlBase2"
        Me.FNDpnlBase2.TabIndex = 10
        'FNDlvwSearchResults
        Me.FNDlvwSearchResults.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FNDcolSearchRID, Me.FNDcolSearchSID, Me.FNDcolSearchInvoice, Me.FNDcolSearchPriority, Me.FNDcolSearchVIN, Me.FNDcolSearchLicense, Me.FNDcolSearchMake, Me.FNDcolSearchModel, Me.FNDcolSearchYear, Me.FNDcolSearchType, Me.FNDcolSearchDateUpload, Me.FNDcolSearchDateDownload, Me.FNDcolSearchDateProcessed})
        Me.FNDlvwSearchResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FNDlvwSearchResults.View = System.Windows.Forms.View.Details
        Me.FNDlvwSearchResults.FullRowSelect = True
        Me.FNDlvwSearchResults.Name = "FNDlvwSearchResults"
        Me.FNDlvwSearchResults.TabIndex = 11
        'FNDcolSearchRID
        Me.FNDcolSearchRID.Text = "Row ID"
        Me.FNDcolSearchRID.Width = 90
        'FNDcolSearchSID
        Me.FNDcolSearchSID.Text = "Search ID"
        Me.FNDcolSearchSID.Width = 90
        Me.FNDcboSearchList.Items.AddRange(New Object() {"ALL IN PROGRESS", "ALL COMPLETE", "ALL CLEARED", "SEARCH ID", "INVOICE NUMBER", "VIN", "PLATE", "MAKE", "MODEL", "SEARCH DATE (yyyymmdd)"})
        'DA_Impounds
        Me.DA_Impounds.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_Impounds.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_Impounds.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_Impounds.UpdateCommand = Me.OleDbUpdateCommand1
        Me.DA_Impounds.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS")})
        'OleDbDeleteCommand1
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand1
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_IMPOUNDS(ABANDONED, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENT_NAME, " &
            "AUCTION_ADVERTISED, AUCTION_DATE, AUCTION_DRIVER_LICENSE, AUCTION_NAME, AUCTION_NAME_CITY, AUCTION_N" &
            "AME_PHONE, AUCTION_NAME_STATE, AUCTION_NAME_STREET, AUCTION_NAME_ZIP, AUTHORIZED_AGENT, AVR_RETURNED" &
            ", BILLING_NAME, CALL_NUMBER, CALL_TIME, CERTIFIED_MAIL, COLLECTIONS, COMMENTS, COMMISSION, COMPANY_N" &
            "AME, COURT_NAME, DROP_DISTANCE, DROP_RATE, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, EMPLOYEE_NAME, HOL" &
            "D_TIME, IMPOUND_END, IMPOUND_LOC, IMPOUND_LOC_CITY, IMPOUND_LOC_STATE, IMPOUND_LOC_ST_ADD, IMPOUND_L" &
            "OC_ZIP, IMPOUND_START, INCIDENT_NUMBER, INFRACTION_NUMBER, INVOICE_NUMBER, JUNK, LO_ADDRESS, LO_CITY" &
            ", LO_NAME, LO_PHONE, LO_STATE, LO_ZIP, NO_STORAGE_LIMIT, ODOMETER_END, ODOMETER_START, OFFICER_BADGE" &
            ", OFFICER_NAME, PAYMENT_DEPOSIT, PICKUP_DISTANCE, PICKUP_RATE, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIM" &
            "ATED, PICKUP_TIME_REQUESTED, PO_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, PRIVATE_TOW, RELEASE_ALIA" &
            "S, RELEASE_DATE, RELEASE_DRIVER_LICENSE, RELEASE_NAME, RELEASE_NAME_CITY, RELEASE_NAME_PHONE, RELEAS" &
            "E_NAME_STATE, RELEASE_NAME_STREET, RELEASE_NAME_ZIP, REMOVE_INVENTORY, REMOVE_STORAGE, RFI, RO_ADDRE" &
            "SS, RO_CITY, RO_NAME, RO_PHONE, RO_STATE, RO_ZIP, SALVAGE_VALUE, SO_ADDRESS, SO_CITY, SO_NAME, SO_PH" &
            "ONE, SO_STATE, SO_ZIP, STORAGE_LOT, TAX_RATE, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRI" &
            "VER_NUMBER, VEHICLE_DRIVER_STATE, VEHICLE_ENGINE_NUMBER, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STA" &
            "TE, VEHICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YE" &
            "AR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" &
            ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," &
            " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " &
            "?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 0, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 0, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 0, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 0, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 0, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 0, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 0, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR")})
        'OleDbSelectCommand2
        Me.OleDbSelectCommand2.CommandText = "SELECT ABANDONED, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENT_NAME, AUCTION_ADVERTISED" &
            ", AUCTION_DATE, AUCTION_DRIVER_LICENSE, AUCTION_NAME, AUCTION_NAME_CITY, AUCTION_NAME_PHONE, AUCTION" &
            "_NAME_STATE, AUCTION_NAME_STREET, AUCTION_NAME_ZIP, AUTHORIZED_AGENT, AVR_RETURNED, BILLING_NAME, CA" &
            "LL_NUMBER, CALL_TIME, CERTIFIED_MAIL, COLLECTIONS, COMMENTS, COMMISSION, COMPANY_NAME, COURT_NAME, D" &
            "ROP_DISTANCE, DROP_RATE, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, EMPLOYEE_NAME, HOLD_TIME, IMPOUND_EN" &
            "D, IMPOUND_LOC, IMPOUND_LOC_CITY, IMPOUND_LOC_STATE, IMPOUND_LOC_ST_ADD, IMPOUND_LOC_ZIP, IMPOUND_ST" &
            "ART, INCIDENT_NUMBER, INFRACTION_NUMBER, INVOICE_NUMBER, JUNK, LO_ADDRESS, LO_CITY, LO_NAME, LO_PHON" &
            "E, LO_STATE, LO_ZIP, NO_STORAGE_LIMIT, ODOMETER_END, ODOMETER_START, OFFICER_BADGE, OFFICER_NAME, PA" &
            "YMENT_DEPOSIT, PICKUP_DISTANCE, PICKUP_RATE, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_" &
            "REQUESTED, PO_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, PRIVATE_TOW, RELEASE_ALIAS, RELEASE_DATE, R" &
            "ELEASE_DRIVER_LICENSE, RELEASE_NAME, RELEASE_NAME_CITY, RELEASE_NAME_PHONE, RELEASE_NAME_STATE, RELE" &
            "ASE_NAME_STREET, RELEASE_NAME_ZIP, REMOVE_INVENTORY, REMOVE_STORAGE, RFI, RO_ADDRESS, RO_CITY, RO_NA" &
            "ME, RO_PHONE, RO_STATE, RO_ZIP, SALVAGE_VALUE, SO_ADDRESS, SO_CITY, SO_NAME, SO_PHONE, SO_STATE, SO_" &
            "ZIP, STORAGE_LOT, TAX_RATE, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICL" &
            "E_DRIVER_STATE, VEHICLE_ENGINE_NUMBER, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VEHICLE_LICENS" &
            "E_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YEAR FROM tbl_IMPOUN" &
            "DS"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand1
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_IMPOUNDS SET ABANDONED = ?, AGENCY_DAILY_RATE = ?, AGENCY_HOURLY_RATE = ?, AGENCY_NAME = " &
            "?, AGENT_NAME = ?, AUCTION_ADVERTISED = ?, AUCTION_DATE = ?, AUCTION_DRIVER_LICENSE = ?, AUCTION_NAM" &
            "E = ?, AUCTION_NAME_CITY = ?, AUCTION_NAME_PHONE = ?, AUCTION_NAME_STATE = ?, AUCTION_NAME_STREET = " &
            "?, AUCTION_NAME_ZIP = ?, AUTHORIZED_AGENT = ?, AVR_RETURNED = ?, BILLING_NAME = ?, CALL_NUMBER = ?, " &
            "CALL_TIME = ?, CERTIFIED_MAIL = ?, COLLECTIONS = ?, COMMENTS = ?, COMMISSION = ?, COMPANY_NAME = ?, " &
            "COURT_NAME = ?, DROP_DISTANCE = ?, DROP_RATE = ?, DROP_TIME_ACTUAL = ?, DROP_TIME_ESTIMATED = ?, EMP" &
            "LOYEE_NAME = ?, HOLD_TIME = ?, IMPOUND_END = ?, IMPOUND_LOC = ?, IMPOUND_LOC_CITY = ?, IMPOUND_LOC_S" &
            "TATE = ?, IMPOUND_LOC_ST_ADD = ?, IMPOUND_LOC_ZIP = ?, IMPOUND_START = ?, INCIDENT_NUMBER = ?, INFRA" &
            "CTION_NUMBER = ?, INVOICE_NUMBER = ?, JUNK = ?, LO_ADDRESS = ?, LO_CITY = ?, LO_NAME = ?, LO_PHONE =" &
            " ?, LO_STATE = ?, LO_ZIP = ?, NO_STORAGE_LIMIT = ?, ODOMETER_END = ?, ODOMETER_START = ?, OFFICER_BA" &
            "DGE = ?, OFFICER_NAME = ?, PAYMENT_DEPOSIT = ?, PICKUP_DISTANCE = ?, PICKUP_RATE = ?, PICKUP_TIME_AC" &
            "TUAL = ?, PICKUP_TIME_ESTIMATED = ?, PICKUP_TIME_REQUESTED = ?, PO_NUMBER = ?, PRINT_AVR = ?, PRINT_" &
            "NOCAS = ?, PRINT_NOI = ?, PRIVATE_TOW = ?, RELEASE_ALIAS = ?, RELEASE_DATE = ?, RELEASE_DRIVER_LICEN" &
            "SE = ?, RELEASE_NAME = ?, RELEASE_NAME_CITY = ?, RELEASE_NAME_PHONE = ?, RELEASE_NAME_STATE = ?, REL" &
            "EASE_NAME_STREET = ?, RELEASE_NAME_ZIP = ?, REMOVE_INVENTORY = ?, REMOVE_STORAGE = ?, RFI = ?, RO_AD" &
            "DRESS = ?, RO_CITY = ?, RO_NAME = ?, RO_PHONE = ?, RO_STATE = ?, RO_ZIP = ?, SALVAGE_VALUE = ?, SO_A" &
            "DDRESS = ?, SO_CITY = ?, SO_NAME = ?, SO_PHONE = ?, SO_STATE = ?, SO_ZIP = ?, STORAGE_LOT = ?, TAX_R" &
            "ATE = ?, TRUCK_NUMBER = ?, VEHICLE_BODY = ?, VEHICLE_COLOR = ?, VEHICLE_DRIVER_NUMBER = ?, VEHICLE_D" &
            "RIVER_STATE = ?, VEHICLE_ENGINE_NUMBER = ?, VEHICLE_LICENSE_NUMBER = ?, VEHICLE_LICENSE_STATE = ?, V" &
            "EHICLE_LICENSE_TYPE = ?, VEHICLE_LICENSE_YEAR = ?, VEHICLE_MAKE = ?, VEHICLE_MODEL = ?, VEHICLE_VIN " &
            "= ?, VEHICLE_YEAR = ? WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 0, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 50, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 0, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 0, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 0, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 0, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 0, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 0, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 0, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        'DA_DLSData
        Me.DA_DLSData.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_DLSData.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_DLSData.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_DLSData.UpdateCommand = Me.OleDbUpdateCommand2
        Me.DA_DLSData.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_DLSDATA")})
        'OleDbDeleteCommand2
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_DLSDATA WHERE (DLSDATA_ROWID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_DLSDATA_ROWID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DLSDATA_ROWID", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand2
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_DLSDATA(DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, DLSDATA_DATE_UPLOAD, DLSDATA_" &
            "FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, DLSDATA_MODEL, DLSDATA_PLATETYPE, DLSDA" &
            "TA_PRIORITYTYPE, DLSDATA_SEARCHID, DLSDATA_STATUS, DLSDATA_VIN, DLSDATA_YEAR) VALUES (?, ?, ?, ?, ?," &
            " ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DLSDATA_DATE_DOWNLOAD", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DLSDATA_DATE_DOWNLOAD"), New System.Data.OleDb.OleDbParameter("DLSDATA_DATE_PROCESSED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DLSDATA_DATE_PROCESSED"), New System.Data.OleDb.OleDbParameter("DLSDATA_DATE_UPLOAD", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DLSDATA_DATE_UPLOAD"), New System.Data.OleDb.OleDbParameter("DLSDATA_FILENAMELOC", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSDATA_FILENAMELOC"), New System.Data.OleDb.OleDbParameter("DLSDATA_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_INVOICE"), New System.Data.OleDb.OleDbParameter("DLSDATA_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_LICENSE"), New System.Data.OleDb.OleDbParameter("DLSDATA_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_MAKE"), New System.Data.OleDb.OleDbParameter("DLSDATA_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_MODEL"), New System.Data.OleDb.OleDbParameter("DLSDATA_PLATETYPE", System.Data.OleDb.OleDbType.VarWChar, 10, "DLSDATA_PLATETYPE"), New System.Data.OleDb.OleDbParameter("DLSDATA_PRIORITYTYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_PRIORITYTYPE"), New System.Data.OleDb.OleDbParameter("DLSDATA_SEARCHID", System.Data.OleDb.OleDbType.[Integer], 0, "DLSDATA_SEARCHID"), New System.Data.OleDb.OleDbParameter("DLSDATA_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "DLSDATA_STATUS"), New System.Data.OleDb.OleDbParameter("DLSDATA_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_VIN"), New System.Data.OleDb.OleDbParameter("DLSDATA_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_YEAR")})
        'OleDbSelectCommand3
        Me.OleDbSelectCommand3.CommandText = "SELECT DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, DLSDATA_DATE_UPLOAD, DLSDATA_FILENAMELOC, DLSD" &
            "ATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, DLSDATA_MODEL, DLSDATA_PLATETYPE, DLSDATA_PRIORITYTYPE, " &
            "DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, DLSDATA_VIN, DLSDATA_YEAR FROM tbl_DLSDATA"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand2
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_DLSDATA SET DLSDATA_DATE_DOWNLOAD = ?, DLSDATA_DATE_PROCESSED = ?, DLSDATA_DATE_UPLOAD = " &
            "?, DLSDATA_FILENAMELOC = ?, DLSDATA_INVOICE = ?, DLSDATA_LICENSE = ?, DLSDATA_MAKE = ?, DLSDATA_MODE" &
            "L = ?, DLSDATA_PLATETYPE = ?, DLSDATA_PRIORITYTYPE = ?, DLSDATA_SEARCHID = ?, DLSDATA_STATUS = ?, DL" &
            "SDATA_VIN = ?, DLSDATA_YEAR = ? WHERE (DLSDATA_ROWID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DLSDATA_DATE_DOWNLOAD", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DLSDATA_DATE_DOWNLOAD"), New System.Data.OleDb.OleDbParameter("DLSDATA_DATE_PROCESSED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DLSDATA_DATE_PROCESSED"), New System.Data.OleDb.OleDbParameter("DLSDATA_DATE_UPLOAD", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DLSDATA_DATE_UPLOAD"), New System.Data.OleDb.OleDbParameter("DLSDATA_FILENAMELOC", System.Data.OleDb.OleDbType.VarWChar, 255, "DLSDATA_FILENAMELOC"), New System.Data.OleDb.OleDbParameter("DLSDATA_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_INVOICE"), New System.Data.OleDb.OleDbParameter("DLSDATA_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_LICENSE"), New System.Data.OleDb.OleDbParameter("DLSDATA_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_MAKE"), New System.Data.OleDb.OleDbParameter("DLSDATA_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_MODEL"), New System.Data.OleDb.OleDbParameter("DLSDATA_PLATETYPE", System.Data.OleDb.OleDbType.VarWChar, 10, "DLSDATA_PLATETYPE"), New System.Data.OleDb.OleDbParameter("DLSDATA_PRIORITYTYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_PRIORITYTYPE"), New System.Data.OleDb.OleDbParameter("DLSDATA_SEARCHID", System.Data.OleDb.OleDbType.[Integer], 0, "DLSDATA_SEARCHID"), New System.Data.OleDb.OleDbParameter("DLSDATA_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "DLSDATA_STATUS"), New System.Data.OleDb.OleDbParameter("DLSDATA_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_VIN"), New System.Data.OleDb.OleDbParameter("DLSDATA_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "DLSDATA_YEAR"), New System.Data.OleDb.OleDbParameter("Original_DLSDATA_ROWID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DLSDATA_ROWID", System.Data.DataRowVersion.Original, Nothing)})
        'DA_IP
        Me.DA_IP.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_IP.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_IP.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_IP.UpdateCommand = Me.OleDbUpdateCommand3
        Me.DA_IP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_INTERESTED_PARTIES")})
        'OleDbDeleteCommand3
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_INTERESTED_PARTIES WHERE (IP_ID = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_IP_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IP_ID", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbInsertCommand3
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tbl_INTERESTED_PARTIES(IP_ADDRESS, IP_CITY, IP_INVOICE_NUMBER, IP_NAME, IP_NOTES, IP_PHO" &
            "NE, IP_STATE, IP_TYPE, IP_ZIP) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1

    End Sub

End Class
