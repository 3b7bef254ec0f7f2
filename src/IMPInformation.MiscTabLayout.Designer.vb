Partial Class IMPInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IMPInformation))
        Me.MSCgbxCallInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MSCgbxCallInfo.ForeColor = System.Drawing.Color.Navy
        Me.MSCgbxCallInfo.Location = New System.Drawing.Point(0, 224)
        Me.MSCgbxCallInfo.Name = "MSCgbxCallInfo"
        Me.MSCgbxCallInfo.Size = New System.Drawing.Size(320, 214)
        Me.MSCgbxCallInfo.TabIndex = 2
        Me.MSCgbxCallInfo.TabStop = False
        Me.MSCgbxCallInfo.Text = "Dispatch Call Information"
        '
        'MSClblTimeNote2
        '
        Me.MSClblTimeNote2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblTimeNote2.ForeColor = System.Drawing.Color.Maroon
        Me.MSClblTimeNote2.Location = New System.Drawing.Point(8, 168)
        Me.MSClblTimeNote2.Name = "MSClblTimeNote2"
        Me.MSClblTimeNote2.Size = New System.Drawing.Size(304, 16)
        Me.MSClblTimeNote2.TabIndex = 54
        Me.MSClblTimeNote2.Text = "'Impound Delete' security permissions required."
        '
        'MSClblDepartureTime
        '
        Me.MSClblDepartureTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblDepartureTime.Location = New System.Drawing.Point(176, 96)
        Me.MSClblDepartureTime.Name = "MSClblDepartureTime"
        Me.MSClblDepartureTime.Size = New System.Drawing.Size(136, 23)
        Me.MSClblDepartureTime.TabIndex = 53
        '
        'MSCdtpDepartureTime
        '
        Me.MSCdtpDepartureTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.MSCdtpDepartureTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.DROP_TIME_ESTIMATED", True))
        Me.MSCdtpDepartureTime.Enabled = False
        Me.MSCdtpDepartureTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCdtpDepartureTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.MSCdtpDepartureTime.Location = New System.Drawing.Point(176, 96)
        Me.MSCdtpDepartureTime.Name = "MSCdtpDepartureTime"
        Me.MSCdtpDepartureTime.ShowUpDown = True
        Me.MSCdtpDepartureTime.Size = New System.Drawing.Size(136, 21)
        Me.MSCdtpDepartureTime.TabIndex = 42
        '
        'MSClblDeparture
        '
        Me.MSClblDeparture.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblDeparture.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblDeparture.Location = New System.Drawing.Point(8, 96)
        Me.MSClblDeparture.Name = "MSClblDeparture"
        Me.MSClblDeparture.Size = New System.Drawing.Size(168, 23)
        Me.MSClblDeparture.TabIndex = 51
        Me.MSClblDeparture.Text = "Scene Departure Time"
        '
        'MSCbtnReset
        '
        Me.MSCbtnReset.Enabled = False
        Me.MSCbtnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnReset.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnReset.Location = New System.Drawing.Point(264, 144)
        Me.MSCbtnReset.Name = "MSCbtnReset"
        Me.MSCbtnReset.Size = New System.Drawing.Size(45, 23)
        Me.MSCbtnReset.TabIndex = 10
        Me.MSCbtnReset.Text = "Reset"
        '
        'MSCchkModifyTimes
        '
        Me.MSCchkModifyTimes.Enabled = False
        Me.MSCchkModifyTimes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCchkModifyTimes.Location = New System.Drawing.Point(8, 144)
        Me.MSCchkModifyTimes.Name = "MSCchkModifyTimes"
        Me.MSCchkModifyTimes.Size = New System.Drawing.Size(304, 24)
        Me.MSCchkModifyTimes.TabIndex = 9
        Me.MSCchkModifyTimes.Text = "Let me modify these dates directly"
        '
        'MSClblTimeDropAct
        '
        Me.MSClblTimeDropAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimeDropAct.Location = New System.Drawing.Point(176, 120)
        Me.MSClblTimeDropAct.Name = "MSClblTimeDropAct"
        Me.MSClblTimeDropAct.Size = New System.Drawing.Size(136, 23)
        Me.MSClblTimeDropAct.TabIndex = 46
        '
        'MSClblTimePickupAct
        '
        Me.MSClblTimePickupAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimePickupAct.Location = New System.Drawing.Point(176, 72)
        Me.MSClblTimePickupAct.Name = "MSClblTimePickupAct"
        Me.MSClblTimePickupAct.Size = New System.Drawing.Size(136, 23)
        Me.MSClblTimePickupAct.TabIndex = 45
        '
        'MSClblEstPickupTime
        '
        Me.MSClblEstPickupTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblEstPickupTime.Location = New System.Drawing.Point(176, 48)
        Me.MSClblEstPickupTime.Name = "MSClblEstPickupTime"
        Me.MSClblEstPickupTime.Size = New System.Drawing.Size(136, 23)
        Me.MSClblEstPickupTime.TabIndex = 44
        '
        'MSClblTimeCallTaken
        '
        Me.MSClblTimeCallTaken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimeCallTaken.Location = New System.Drawing.Point(176, 24)
        Me.MSClblTimeCallTaken.Name = "MSClblTimeCallTaken"
        Me.MSClblTimeCallTaken.Size = New System.Drawing.Size(136, 23)
        Me.MSClblTimeCallTaken.TabIndex = 43
        '
        'MSCdtpActDropTime
        '
        Me.MSCdtpActDropTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.MSCdtpActDropTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.DROP_TIME_ACTUAL", True))
        Me.MSCdtpActDropTime.Enabled = False
        Me.MSCdtpActDropTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCdtpActDropTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.MSCdtpActDropTime.Location = New System.Drawing.Point(176, 120)
        Me.MSCdtpActDropTime.Name = "MSCdtpActDropTime"
        Me.MSCdtpActDropTime.ShowUpDown = True
        Me.MSCdtpActDropTime.Size = New System.Drawing.Size(136, 21)
        Me.MSCdtpActDropTime.TabIndex = 43
        '
        'MSCdtpActPickUpTime
        '
        Me.MSCdtpActPickUpTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.MSCdtpActPickUpTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.PICKUP_TIME_ACTUAL", True))
        Me.MSCdtpActPickUpTime.Enabled = False
        Me.MSCdtpActPickUpTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCdtpActPickUpTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.MSCdtpActPickUpTime.Location = New System.Drawing.Point(176, 72)
        Me.MSCdtpActPickUpTime.Name = "MSCdtpActPickUpTime"
        Me.MSCdtpActPickUpTime.ShowUpDown = True
        Me.MSCdtpActPickUpTime.Size = New System.Drawing.Size(136, 21)
        Me.MSCdtpActPickUpTime.TabIndex = 41
        '
        'MSClblTimeDrop
        '
        Me.MSClblTimeDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblTimeDrop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimeDrop.Location = New System.Drawing.Point(8, 120)
        Me.MSClblTimeDrop.Name = "MSClblTimeDrop"
        Me.MSClblTimeDrop.Size = New System.Drawing.Size(168, 23)
        Me.MSClblTimeDrop.TabIndex = 38
        Me.MSClblTimeDrop.Text = "Drop/Yard Arrival Time"
        '
        'MSClblTimePickup
        '
        Me.MSClblTimePickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblTimePickup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimePickup.Location = New System.Drawing.Point(8, 72)
        Me.MSClblTimePickup.Name = "MSClblTimePickup"
        Me.MSClblTimePickup.Size = New System.Drawing.Size(168, 23)
        Me.MSClblTimePickup.TabIndex = 37
        Me.MSClblTimePickup.Text = "Arrival / Pickup Time"
        '
        'MSCdtpEstPickupTime
        '
        Me.MSCdtpEstPickupTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.MSCdtpEstPickupTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.PICKUP_TIME_ESTIMATED", True))
        Me.MSCdtpEstPickupTime.Enabled = False
        Me.MSCdtpEstPickupTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCdtpEstPickupTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.MSCdtpEstPickupTime.Location = New System.Drawing.Point(176, 48)
        Me.MSCdtpEstPickupTime.Name = "MSCdtpEstPickupTime"
        Me.MSCdtpEstPickupTime.ShowUpDown = True
        Me.MSCdtpEstPickupTime.Size = New System.Drawing.Size(136, 21)
        Me.MSCdtpEstPickupTime.TabIndex = 40
        '
        'MSCdtpCallTime
        '
        Me.MSCdtpCallTime.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.MSCdtpCallTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.CALL_TIME", True))
        Me.MSCdtpCallTime.Enabled = False
        Me.MSCdtpCallTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCdtpCallTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.MSCdtpCallTime.Location = New System.Drawing.Point(176, 24)
        Me.MSCdtpCallTime.Name = "MSCdtpCallTime"
        Me.MSCdtpCallTime.ShowUpDown = True
        Me.MSCdtpCallTime.Size = New System.Drawing.Size(136, 21)
        Me.MSCdtpCallTime.TabIndex = 39
        '
        'MSClblTimeDispatched
        '
        Me.MSClblTimeDispatched.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblTimeDispatched.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimeDispatched.Location = New System.Drawing.Point(8, 48)
        Me.MSClblTimeDispatched.Name = "MSClblTimeDispatched"
        Me.MSClblTimeDispatched.Size = New System.Drawing.Size(168, 23)
        Me.MSClblTimeDispatched.TabIndex = 36
        Me.MSClblTimeDispatched.Text = "Time Dispatched to Driver"
        '
        'MSClblTimeTaken
        '
        Me.MSClblTimeTaken.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblTimeTaken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblTimeTaken.Location = New System.Drawing.Point(8, 24)
        Me.MSClblTimeTaken.Name = "MSClblTimeTaken"
        Me.MSClblTimeTaken.Size = New System.Drawing.Size(168, 23)
        Me.MSClblTimeTaken.TabIndex = 35
        Me.MSClblTimeTaken.Text = "Time Call Taken"
        '
        'IMPbtnSaveTemplate
        '
        Me.IMPbtnSaveTemplate.ForeColor = System.Drawing.Color.Navy
        Me.IMPbtnSaveTemplate.Image = CType(resources.GetObject("IMPbtnSaveTemplate.Image"), System.Drawing.Image)
        Me.IMPbtnSaveTemplate.Location = New System.Drawing.Point(600, 384)
        Me.IMPbtnSaveTemplate.Name = "IMPbtnSaveTemplate"
        Me.IMPbtnSaveTemplate.Size = New System.Drawing.Size(128, 26)
        Me.IMPbtnSaveTemplate.TabIndex = 4
        Me.IMPbtnSaveTemplate.Text = "Save as Template"
        Me.IMPbtnSaveTemplate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.IMPbtnSaveTemplate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'MSCpnlBase1
        '
        Me.MSCpnlBase1.Controls.Add(Me.MSCpnlFiles)
        Me.MSCpnlBase1.Controls.Add(Me.MSCpnlComments)
        Me.MSCpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MSCpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.MSCpnlBase1.Name = "MSCpnlBase1"
        Me.MSCpnlBase1.Size = New System.Drawing.Size(734, 224)
        Me.MSCpnlBase1.TabIndex = 0
        '
        'MSCpnlFiles
        '
        Me.MSCpnlFiles.Controls.Add(Me.MSClblLinkedFileTypeData)
        Me.MSCpnlFiles.Controls.Add(Me.MSClblLinkedFileInvoiceNumberData)
        Me.MSCpnlFiles.Controls.Add(Me.MSClblLinkedFileNameData)
        Me.MSCpnlFiles.Controls.Add(Me.MSClblLinkedFileLocationData)
        Me.MSCpnlFiles.Controls.Add(Me.MSCgbxFiles)
        Me.MSCpnlFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSCpnlFiles.Location = New System.Drawing.Point(467, 0)
        Me.MSCpnlFiles.Name = "MSCpnlFiles"
        Me.MSCpnlFiles.Size = New System.Drawing.Size(267, 224)
        Me.MSCpnlFiles.TabIndex = 2
        '
        'MSClblLinkedFileTypeData
        '
        Me.MSClblLinkedFileTypeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_TYPE", True))
        Me.MSClblLinkedFileTypeData.Location = New System.Drawing.Point(20, 20)
        Me.MSClblLinkedFileTypeData.Name = "MSClblLinkedFileTypeData"
        Me.MSClblLinkedFileTypeData.Size = New System.Drawing.Size(0, 0)
        Me.MSClblLinkedFileTypeData.TabIndex = 9
        '
        'DS_Linked_Files1
        '
        Me.DS_Linked_Files1.DataSetName = "DS_Linked_Files"
        Me.DS_Linked_Files1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Linked_Files1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MSClblLinkedFileInvoiceNumberData
        '
        Me.MSClblLinkedFileInvoiceNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_INVOICE_NUMBER", True))
        Me.MSClblLinkedFileInvoiceNumberData.Location = New System.Drawing.Point(20, 20)
        Me.MSClblLinkedFileInvoiceNumberData.Name = "MSClblLinkedFileInvoiceNumberData"
        Me.MSClblLinkedFileInvoiceNumberData.Size = New System.Drawing.Size(0, 0)
        Me.MSClblLinkedFileInvoiceNumberData.TabIndex = 8
        '
        'MSClblLinkedFileNameData
        '
        Me.MSClblLinkedFileNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_NAME", True))
        Me.MSClblLinkedFileNameData.Location = New System.Drawing.Point(20, 20)
        Me.MSClblLinkedFileNameData.Name = "MSClblLinkedFileNameData"
        Me.MSClblLinkedFileNameData.Size = New System.Drawing.Size(0, 0)
        Me.MSClblLinkedFileNameData.TabIndex = 7
        '
        'MSClblLinkedFileLocationData
        '
        Me.MSClblLinkedFileLocationData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_LOCATION", True))
        Me.MSClblLinkedFileLocationData.Location = New System.Drawing.Point(20, 20)
        Me.MSClblLinkedFileLocationData.Name = "MSClblLinkedFileLocationData"
        Me.MSClblLinkedFileLocationData.Size = New System.Drawing.Size(0, 0)
        Me.MSClblLinkedFileLocationData.TabIndex = 6
        '
        'MSCgbxFiles
        '
        Me.MSCgbxFiles.Controls.Add(Me.MSCbtnView)
        Me.MSCgbxFiles.Controls.Add(Me.MSCbtnRemove)
        Me.MSCgbxFiles.Controls.Add(Me.MSCbtnOpen)
        Me.MSCgbxFiles.Controls.Add(Me.MSCbtnAdd)
        Me.MSCgbxFiles.Controls.Add(Me.MSClvwFileNameLoc)
        Me.MSCgbxFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSCgbxFiles.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MSCgbxFiles.ForeColor = System.Drawing.Color.Navy
        Me.MSCgbxFiles.Location = New System.Drawing.Point(0, 0)
        Me.MSCgbxFiles.Name = "MSCgbxFiles"
        Me.MSCgbxFiles.Size = New System.Drawing.Size(267, 224)
        Me.MSCgbxFiles.TabIndex = 1
        Me.MSCgbxFiles.TabStop = False
        Me.MSCgbxFiles.Text = "Linked Files"
        '
        'MSCbtnView
        '
        Me.MSCbtnView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnView.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnView.Location = New System.Drawing.Point(118, 191)
        Me.MSCbtnView.Name = "MSCbtnView"
        Me.MSCbtnView.Size = New System.Drawing.Size(49, 26)
        Me.MSCbtnView.TabIndex = 9
        Me.MSCbtnView.Text = "View"
        '
        'MSCbtnRemove
        '
        Me.MSCbtnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnRemove.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnRemove.Image = CType(resources.GetObject("MSCbtnRemove.Image"), System.Drawing.Image)
        Me.MSCbtnRemove.Location = New System.Drawing.Point(179, 191)
        Me.MSCbtnRemove.Name = "MSCbtnRemove"
        Me.MSCbtnRemove.Size = New System.Drawing.Size(80, 26)
        Me.MSCbtnRemove.TabIndex = 8
        Me.MSCbtnRemove.Text = "Remove"
        Me.MSCbtnRemove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MSCbtnRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'MSCbtnOpen
        '
        Me.MSCbtnOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnOpen.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnOpen.Location = New System.Drawing.Point(63, 191)
        Me.MSCbtnOpen.Name = "MSCbtnOpen"
        Me.MSCbtnOpen.Size = New System.Drawing.Size(49, 26)
        Me.MSCbtnOpen.TabIndex = 7
        Me.MSCbtnOpen.Text = "Open"
        '
        'MSCbtnAdd
        '
        Me.MSCbtnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnAdd.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnAdd.Location = New System.Drawing.Point(8, 191)
        Me.MSCbtnAdd.Name = "MSCbtnAdd"
        Me.MSCbtnAdd.Size = New System.Drawing.Size(49, 26)
        Me.MSCbtnAdd.TabIndex = 6
        Me.MSCbtnAdd.Text = "Add"
        '
        'MSClvwFileNameLoc
        '
        Me.MSClvwFileNameLoc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvwRowID, Me.lvwFileName, Me.lvwFileLocation})
        Me.MSClvwFileNameLoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.MSClvwFileNameLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClvwFileNameLoc.FullRowSelect = True
        Me.MSClvwFileNameLoc.GridLines = True
        Me.MSClvwFileNameLoc.HideSelection = False
        Me.MSClvwFileNameLoc.Location = New System.Drawing.Point(3, 18)
        Me.MSClvwFileNameLoc.MultiSelect = False
        Me.MSClvwFileNameLoc.Name = "MSClvwFileNameLoc"
        Me.MSClvwFileNameLoc.Size = New System.Drawing.Size(261, 166)
        Me.MSClvwFileNameLoc.TabIndex = 3
        Me.MSClvwFileNameLoc.UseCompatibleStateImageBehavior = False
        Me.MSClvwFileNameLoc.View = System.Windows.Forms.View.Details
        '
        'lvwRowID
        '
        Me.lvwRowID.Text = "ROWID"
        Me.lvwRowID.Width = 0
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
        Me.lvwFileLocation.Width = 220
        '
        'MSCpnlComments
        '
        Me.MSCpnlComments.Controls.Add(Me.MSCgbxNotes)
        Me.MSCpnlComments.Controls.Add(Me.MSCgbxComments)
        Me.MSCpnlComments.Dock = System.Windows.Forms.DockStyle.Left
        Me.MSCpnlComments.Location = New System.Drawing.Point(0, 0)
        Me.MSCpnlComments.Name = "MSCpnlComments"
        Me.MSCpnlComments.Size = New System.Drawing.Size(467, 224)
        Me.MSCpnlComments.TabIndex = 0
        '
        'MSCgbxNotes
        '
        Me.MSCgbxNotes.Controls.Add(Me.MSCtxtNotes)
        Me.MSCgbxNotes.Controls.Add(Me.MSCbtnEditNotes)
        Me.MSCgbxNotes.Controls.Add(Me.MSCbtnAddNote)
        Me.MSCgbxNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSCgbxNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MSCgbxNotes.ForeColor = System.Drawing.Color.Navy
        Me.MSCgbxNotes.Location = New System.Drawing.Point(220, 0)
        Me.MSCgbxNotes.Name = "MSCgbxNotes"
        Me.MSCgbxNotes.Size = New System.Drawing.Size(247, 224)
        Me.MSCgbxNotes.TabIndex = 1
        Me.MSCgbxNotes.TabStop = False
        Me.MSCgbxNotes.Text = "Notes"
        '
        'MSCtxtNotes
        '
        Me.MSCtxtNotes.BackColor = System.Drawing.SystemColors.Control
        Me.MSCtxtNotes.Dock = System.Windows.Forms.DockStyle.Top
        Me.MSCtxtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.MSCtxtNotes.Location = New System.Drawing.Point(3, 18)
        Me.MSCtxtNotes.Multiline = True
        Me.MSCtxtNotes.Name = "MSCtxtNotes"
        Me.MSCtxtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MSCtxtNotes.Size = New System.Drawing.Size(241, 166)
        Me.MSCtxtNotes.TabIndex = 11
        '
        'MSCbtnEditNotes
        '
        Me.MSCbtnEditNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnEditNotes.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnEditNotes.Location = New System.Drawing.Point(87, 190)
        Me.MSCbtnEditNotes.Name = "MSCbtnEditNotes"
        Me.MSCbtnEditNotes.Size = New System.Drawing.Size(75, 26)
        Me.MSCbtnEditNotes.TabIndex = 10
        Me.MSCbtnEditNotes.Text = "Edit Notes"
        '
        'MSCbtnAddNote
        '
        Me.MSCbtnAddNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnAddNote.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnAddNote.Location = New System.Drawing.Point(6, 190)
        Me.MSCbtnAddNote.Name = "MSCbtnAddNote"
        Me.MSCbtnAddNote.Size = New System.Drawing.Size(75, 26)
        Me.MSCbtnAddNote.TabIndex = 8
        Me.MSCbtnAddNote.Text = "Add Note"
        '
        'MSCgbxComments
        '
        Me.MSCgbxComments.Controls.Add(Me.MSCbtnEditComments)
        Me.MSCgbxComments.Controls.Add(Me.MSClblCount)
        Me.MSCgbxComments.Controls.Add(Me.MSClblCharCount)
        Me.MSCgbxComments.Controls.Add(Me.MSCtxtComments)
        Me.MSCgbxComments.Dock = System.Windows.Forms.DockStyle.Left
        Me.MSCgbxComments.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MSCgbxComments.ForeColor = System.Drawing.Color.Navy
        Me.MSCgbxComments.Location = New System.Drawing.Point(0, 0)
        Me.MSCgbxComments.Name = "MSCgbxComments"
        Me.MSCgbxComments.Size = New System.Drawing.Size(220, 224)
        Me.MSCgbxComments.TabIndex = 0
        Me.MSCgbxComments.TabStop = False
        Me.MSCgbxComments.Text = "Comments"
        '
        'MSCbtnEditComments
        '
        Me.MSCbtnEditComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCbtnEditComments.ForeColor = System.Drawing.Color.Navy
        Me.MSCbtnEditComments.Location = New System.Drawing.Point(8, 190)
        Me.MSCbtnEditComments.Name = "MSCbtnEditComments"
        Me.MSCbtnEditComments.Size = New System.Drawing.Size(104, 26)
        Me.MSCbtnEditComments.TabIndex = 7
        Me.MSCbtnEditComments.Text = "Edit Comments"
        '
        'MSClblCount
        '
        Me.MSClblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblCount.Location = New System.Drawing.Point(166, 190)
        Me.MSClblCount.Name = "MSClblCount"
        Me.MSClblCount.Size = New System.Drawing.Size(48, 24)
        Me.MSClblCount.TabIndex = 6
        Me.MSClblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSClblCharCount
        '
        Me.MSClblCharCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSClblCharCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSClblCharCount.Location = New System.Drawing.Point(108, 192)
        Me.MSClblCharCount.Name = "MSClblCharCount"
        Me.MSClblCharCount.Size = New System.Drawing.Size(56, 24)
        Me.MSClblCharCount.TabIndex = 5
        Me.MSClblCharCount.Text = "Count:  "
        Me.MSClblCharCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MSCtxtComments
        '
        Me.MSCtxtComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.COMMENTS", True))
        Me.MSCtxtComments.Dock = System.Windows.Forms.DockStyle.Top
        Me.MSCtxtComments.Enabled = False
        Me.MSCtxtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSCtxtComments.Location = New System.Drawing.Point(3, 18)
        Me.MSCtxtComments.Multiline = True
        Me.MSCtxtComments.Name = "MSCtxtComments"
        Me.MSCtxtComments.Size = New System.Drawing.Size(214, 166)
        Me.MSCtxtComments.TabIndex = 5
        '
        'TOWlblAgentNameData
        '
        Me.TOWlblAgentNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_PROPERTY1, "tbl_PROPERTY.PROPERTY_NAME", True))
        Me.TOWlblAgentNameData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblAgentNameData.Name = "TOWlblAgentNameData"
        Me.TOWlblAgentNameData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblAgentNameData.TabIndex = 15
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
        'TOWlblDriverNameData
        '
        Me.TOWlblDriverNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Employee_Info1, "tbl_EMPLOYEE.EMPLOYEE_CODE", True))
        Me.TOWlblDriverNameData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDriverNameData.Name = "TOWlblDriverNameData"
        Me.TOWlblDriverNameData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDriverNameData.TabIndex = 10
        '
        'TOWlblAgencyNameData
        '
        Me.TOWlblAgencyNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_AGENCY1, "tbl_AGENCY.AGENCY_NAME", True))
        Me.TOWlblAgencyNameData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblAgencyNameData.Name = "TOWlblAgencyNameData"
        Me.TOWlblAgencyNameData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblAgencyNameData.TabIndex = 6
        '
        'TOWlblDailyRateData
        '
        Me.TOWlblDailyRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_AGENCY1, "tbl_AGENCY.AGENCY_DAILY_RATE", True))
        Me.TOWlblDailyRateData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDailyRateData.Name = "TOWlblDailyRateData"
        Me.TOWlblDailyRateData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDailyRateData.TabIndex = 8
        '
        'TOWlblHourlyRateData
        '
        Me.TOWlblHourlyRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_AGENCY1, "tbl_AGENCY.AGENCY_HOURLY_RATE", True))
        Me.TOWlblHourlyRateData.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblHourlyRateData.Name = "TOWlblHourlyRateData"
        Me.TOWlblHourlyRateData.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblHourlyRateData.TabIndex = 7
        '
        'BILlblData_DropRate
        '
        Me.BILlblData_DropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data1, "tbl_BILLING.BILLING_DROP_RATE", True))
        Me.BILlblData_DropRate.Location = New System.Drawing.Point(20, 20)
        Me.BILlblData_DropRate.Name = "BILlblData_DropRate"
        Me.BILlblData_DropRate.Size = New System.Drawing.Size(0, 0)
        Me.BILlblData_DropRate.TabIndex = 18
        '
        'BILlblData_DailyRate
        '
        Me.BILlblData_DailyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data1, "tbl_BILLING.BILLING_RATE", True))
        Me.BILlblData_DailyRate.Location = New System.Drawing.Point(20, 20)
        Me.BILlblData_DailyRate.Name = "BILlblData_DailyRate"
        Me.BILlblData_DailyRate.Size = New System.Drawing.Size(0, 0)
        Me.BILlblData_DailyRate.TabIndex = 14
        '
        'BILlblData_HourlyRate
        '
        Me.BILlblData_HourlyRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data1, "tbl_BILLING.BILLING_BASE", True))
        Me.BILlblData_HourlyRate.Location = New System.Drawing.Point(20, 20)
        Me.BILlblData_HourlyRate.Name = "BILlblData_HourlyRate"
        Me.BILlblData_HourlyRate.Size = New System.Drawing.Size(0, 0)
        Me.BILlblData_HourlyRate.TabIndex = 13
        '
        'BILlblData_PickupRate
        '
        Me.BILlblData_PickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data1, "tbl_BILLING.BILLING_PICKUP_RATE", True))
        Me.BILlblData_PickupRate.Location = New System.Drawing.Point(20, 20)
        Me.BILlblData_PickupRate.Name = "BILlblData_PickupRate"
        Me.BILlblData_PickupRate.Size = New System.Drawing.Size(0, 0)
        Me.BILlblData_PickupRate.TabIndex = 17
        '
        'STOlblDataAuctionWriteOff
        '
        Me.STOlblDataAuctionWriteOff.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES4, "tbl_REPORT_CODES.REPORT_CODES_DESCRIPTION", True))
        Me.STOlblDataAuctionWriteOff.Location = New System.Drawing.Point(20, 20)
        Me.STOlblDataAuctionWriteOff.Name = "STOlblDataAuctionWriteOff"
        Me.STOlblDataAuctionWriteOff.Size = New System.Drawing.Size(0, 0)
        Me.STOlblDataAuctionWriteOff.TabIndex = 225
        '
        'STOlblDataCustPhone
        '
        Me.STOlblDataCustPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data2, "tbl_BILLING.BILLING_PHONE", True))
        Me.STOlblDataCustPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblDataCustPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblDataCustPhone.Location = New System.Drawing.Point(20, 20)
        Me.STOlblDataCustPhone.Name = "STOlblDataCustPhone"
        Me.STOlblDataCustPhone.Size = New System.Drawing.Size(0, 0)
        Me.STOlblDataCustPhone.TabIndex = 216
        Me.STOlblDataCustPhone.Text = "Phone"
        Me.STOlblDataCustPhone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'STOlblDataCustZip
        '
        Me.STOlblDataCustZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data2, "tbl_BILLING.BILLING_BILLING_ZIP", True))
        Me.STOlblDataCustZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblDataCustZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblDataCustZip.Location = New System.Drawing.Point(20, 20)
        Me.STOlblDataCustZip.Name = "STOlblDataCustZip"
        Me.STOlblDataCustZip.Size = New System.Drawing.Size(0, 0)
        Me.STOlblDataCustZip.TabIndex = 215
        Me.STOlblDataCustZip.Text = "Zip"
        Me.STOlblDataCustZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STOlblDataCustState
        '
        Me.STOlblDataCustState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data2, "tbl_BILLING.BILLING_BILLING_STATE", True))
        Me.STOlblDataCustState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblDataCustState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblDataCustState.Location = New System.Drawing.Point(20, 20)
        Me.STOlblDataCustState.Name = "STOlblDataCustState"
        Me.STOlblDataCustState.Size = New System.Drawing.Size(0, 0)
        Me.STOlblDataCustState.TabIndex = 214
        Me.STOlblDataCustState.Text = "State"
        Me.STOlblDataCustState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblDataCustCity
        '
        Me.STOlblDataCustCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data2, "tbl_BILLING.BILLING_BILLING_CITY", True))
        Me.STOlblDataCustCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblDataCustCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblDataCustCity.Location = New System.Drawing.Point(20, 20)
        Me.STOlblDataCustCity.Name = "STOlblDataCustCity"
        Me.STOlblDataCustCity.Size = New System.Drawing.Size(0, 0)
        Me.STOlblDataCustCity.TabIndex = 213
        Me.STOlblDataCustCity.Text = "City"
        Me.STOlblDataCustCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblDataCustAddress
        '
        Me.STOlblDataCustAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data2, "tbl_BILLING.BILLING_BILLING_ADDRESS", True))
        Me.STOlblDataCustAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblDataCustAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblDataCustAddress.Location = New System.Drawing.Point(20, 20)
        Me.STOlblDataCustAddress.Name = "STOlblDataCustAddress"
        Me.STOlblDataCustAddress.Size = New System.Drawing.Size(0, 0)
        Me.STOlblDataCustAddress.TabIndex = 212
        Me.STOlblDataCustAddress.Text = "Address"
        Me.STOlblDataCustAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblDataCustName
        '
        Me.STOlblDataCustName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data2, "tbl_BILLING.BILLING_NAME", True))
        Me.STOlblDataCustName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblDataCustName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblDataCustName.Location = New System.Drawing.Point(20, 20)
        Me.STOlblDataCustName.Name = "STOlblDataCustName"
        Me.STOlblDataCustName.Size = New System.Drawing.Size(0, 0)
        Me.STOlblDataCustName.TabIndex = 211
        Me.STOlblDataCustName.Text = "Name"
        Me.STOlblDataCustName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblDataReleaseWriteOff
        '
        Me.STOlblDataReleaseWriteOff.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES4, "tbl_REPORT_CODES.REPORT_CODES_DESCRIPTION", True))
        Me.STOlblDataReleaseWriteOff.Location = New System.Drawing.Point(20, 20)
        Me.STOlblDataReleaseWriteOff.Name = "STOlblDataReleaseWriteOff"
        Me.STOlblDataReleaseWriteOff.Size = New System.Drawing.Size(0, 0)
        Me.STOlblDataReleaseWriteOff.TabIndex = 224
        '
        'BILlblBillingNameData
        '
        Me.BILlblBillingNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Billing_Data1, "tbl_BILLING.BILLING_NAME", True))
        Me.BILlblBillingNameData.Location = New System.Drawing.Point(20, 20)
        Me.BILlblBillingNameData.Name = "BILlblBillingNameData"
        Me.BILlblBillingNameData.Size = New System.Drawing.Size(0, 0)
        Me.BILlblBillingNameData.TabIndex = 12
        '
        'DS_Property1
        '
        Me.DS_Property1.DataSetName = "DS_Property"
        Me.DS_Property1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Property1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IMPlblCompanyName
        '
        Me.IMPlblCompanyName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.COMPANY_NAME", True))
        Me.IMPlblCompanyName.Location = New System.Drawing.Point(50, 5)
        Me.IMPlblCompanyName.Name = "IMPlblCompanyName"
        Me.IMPlblCompanyName.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblCompanyName.TabIndex = 9
        '
        'IMPpnlBase2
        '
        Me.IMPpnlBase2.Controls.Add(Me.IMPlblCompanyName)
        Me.IMPpnlBase2.Controls.Add(Me.TOWlblDailyRateData)
        Me.IMPpnlBase2.Controls.Add(Me.TOWlblHourlyRateData)
        Me.IMPpnlBase2.Controls.Add(Me.TOWlblAgencyNameData)
        Me.IMPpnlBase2.Controls.Add(Me.TOWlblAgentNameData)
        Me.IMPpnlBase2.Controls.Add(Me.STOlblDataCustCity)
        Me.IMPpnlBase2.Controls.Add(Me.TOWlblCourtNameData)
        Me.IMPpnlBase2.Controls.Add(Me.BILlblData_DropRate)
        Me.IMPpnlBase2.Controls.Add(Me.TOWlblTruckNumberData)
        Me.IMPpnlBase2.Controls.Add(Me.STOlblDataCustName)
        Me.IMPpnlBase2.Controls.Add(Me.BILlblBillingNameData)
        Me.IMPpnlBase2.Controls.Add(Me.TOWlblDriverNameData)
        Me.IMPpnlBase2.Controls.Add(Me.BILlblData_HourlyRate)
        Me.IMPpnlBase2.Controls.Add(Me.STOlblDataAuctionWriteOff)
        Me.IMPpnlBase2.Controls.Add(Me.STOlblDataReleaseWriteOff)
        Me.IMPpnlBase2.Controls.Add(Me.BILlblData_DailyRate)
        Me.IMPpnlBase2.Controls.Add(Me.BILlblData_PickupRate)
        Me.IMPpnlBase2.Controls.Add(Me.TOWtxtTaxRate2)
        Me.IMPpnlBase2.Controls.Add(Me.STOlblDataCustPhone)
        Me.IMPpnlBase2.Controls.Add(Me.IMPlblLienAmount)
        Me.IMPpnlBase2.Controls.Add(Me.STOlblDataCustZip)
        Me.IMPpnlBase2.Controls.Add(Me.IMPlblBalanceDue)
        Me.IMPpnlBase2.Controls.Add(Me.STOlblDataCustState)
        Me.IMPpnlBase2.Controls.Add(Me.IMPlblInvoiceNumber)
        Me.IMPpnlBase2.Controls.Add(Me.IMPlblCompanyState)
        Me.IMPpnlBase2.Controls.Add(Me.STOlblDataCustAddress)
        Me.IMPpnlBase2.Controls.Add(Me.IMPlblTaxRateData)
        Me.IMPpnlBase2.Controls.Add(Me.IMPlblCompanyNameData)
        Me.IMPpnlBase2.Controls.Add(Me.IMPcboCompany)
        Me.IMPpnlBase2.Controls.Add(Me.IMPbtnCancel)
        Me.IMPpnlBase2.Controls.Add(Me.IMPbtnApply)
        Me.IMPpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IMPpnlBase2.Location = New System.Drawing.Point(0, 464)
        Me.IMPpnlBase2.Name = "IMPpnlBase2"
        Me.IMPpnlBase2.Size = New System.Drawing.Size(742, 29)
        Me.IMPpnlBase2.TabIndex = 2
        '
        'TOWtxtTaxRate2
        '
        Me.TOWtxtTaxRate2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.TAX_RATE", True))
        Me.TOWtxtTaxRate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOWtxtTaxRate2.Location = New System.Drawing.Point(5, 5)
        Me.TOWtxtTaxRate2.Name = "TOWtxtTaxRate2"
        Me.TOWtxtTaxRate2.Size = New System.Drawing.Size(0, 22)
        Me.TOWtxtTaxRate2.TabIndex = 19
        Me.TOWtxtTaxRate2.Text = "0"
        Me.TOWtxtTaxRate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IMPlblLienAmount
        '
        Me.IMPlblLienAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblLienAmount.ForeColor = System.Drawing.Color.Maroon
        Me.IMPlblLienAmount.Location = New System.Drawing.Point(20, 20)
        Me.IMPlblLienAmount.Name = "IMPlblLienAmount"
        Me.IMPlblLienAmount.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblLienAmount.TabIndex = 18
        Me.IMPlblLienAmount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'IMPlblBalanceDue
        '
        Me.IMPlblBalanceDue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblBalanceDue.ForeColor = System.Drawing.Color.Maroon
        Me.IMPlblBalanceDue.Location = New System.Drawing.Point(224, 7)
        Me.IMPlblBalanceDue.Name = "IMPlblBalanceDue"
        Me.IMPlblBalanceDue.Size = New System.Drawing.Size(88, 16)
        Me.IMPlblBalanceDue.TabIndex = 17
        Me.IMPlblBalanceDue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'IMPlblInvoiceNumber
        '
        Me.IMPlblInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblInvoiceNumber.ForeColor = System.Drawing.Color.DarkGreen
        Me.IMPlblInvoiceNumber.Location = New System.Drawing.Point(16, 7)
        Me.IMPlblInvoiceNumber.Name = "IMPlblInvoiceNumber"
        Me.IMPlblInvoiceNumber.Size = New System.Drawing.Size(208, 16)
        Me.IMPlblInvoiceNumber.TabIndex = 13
        '
        'IMPlblCompanyState
        '
        Me.IMPlblCompanyState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Company_Info1, "tbl_COMPANY_INFO.COMPANY_STATE", True))
        Me.IMPlblCompanyState.Location = New System.Drawing.Point(20, 20)
        Me.IMPlblCompanyState.Name = "IMPlblCompanyState"
        Me.IMPlblCompanyState.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblCompanyState.TabIndex = 12
        '
        'DS_IMP_Company_Info1
        '
        Me.DS_IMP_Company_Info1.DataSetName = "DS_IMP_Company_Info"
        Me.DS_IMP_Company_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Company_Info1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IMPlblTaxRateData
        '
        Me.IMPlblTaxRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Company_Info1, "tbl_COMPANY_INFO.TAX_RATE", True))
        Me.IMPlblTaxRateData.Location = New System.Drawing.Point(50, 5)
        Me.IMPlblTaxRateData.Name = "IMPlblTaxRateData"
        Me.IMPlblTaxRateData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblTaxRateData.TabIndex = 11
        '
        'IMPlblCompanyNameData
        '
        Me.IMPlblCompanyNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Company_Info1, "tbl_COMPANY_INFO.COMPANY_NAME", True))
        Me.IMPlblCompanyNameData.Location = New System.Drawing.Point(20, 20)
        Me.IMPlblCompanyNameData.Name = "IMPlblCompanyNameData"
        Me.IMPlblCompanyNameData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblCompanyNameData.TabIndex = 10
        '
        'IMPcboCompany
        '
        Me.IMPcboCompany.DataSource = Me.DS_IMP_Company_Info1
        Me.IMPcboCompany.DisplayMember = "tbl_COMPANY_INFO.COMPANY_NAME"
        Me.IMPcboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPcboCompany.Location = New System.Drawing.Point(312, 3)
        Me.IMPcboCompany.Name = "IMPcboCompany"
        Me.IMPcboCompany.Size = New System.Drawing.Size(256, 24)
        Me.IMPcboCompany.TabIndex = 3
        '
        'IMPbtnCancel
        '
        Me.IMPbtnCancel.ForeColor = System.Drawing.Color.Navy
        Me.IMPbtnCancel.Image = CType(resources.GetObject("IMPbtnCancel.Image"), System.Drawing.Image)
        Me.IMPbtnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.IMPbtnCancel.Location = New System.Drawing.Point(576, 1)
        Me.IMPbtnCancel.Name = "IMPbtnCancel"
        Me.IMPbtnCancel.Size = New System.Drawing.Size(75, 26)
        Me.IMPbtnCancel.TabIndex = 2
        Me.IMPbtnCancel.Text = " Close"
        Me.IMPbtnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.IMPbtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'IMPbtnApply
        '
        Me.IMPbtnApply.ForeColor = System.Drawing.Color.Navy
        Me.IMPbtnApply.Image = CType(resources.GetObject("IMPbtnApply.Image"), System.Drawing.Image)
        Me.IMPbtnApply.Location = New System.Drawing.Point(656, 1)
        Me.IMPbtnApply.Name = "IMPbtnApply"
        Me.IMPbtnApply.Size = New System.Drawing.Size(75, 26)
        Me.IMPbtnApply.TabIndex = 1
        Me.IMPbtnApply.Text = "Apply"
        Me.IMPbtnApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.IMPbtnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_IMPOUNDS
        '
        Me.DA_tbl_IMPOUNDS.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_IMPOUNDS.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_IMPOUNDS.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_IMPOUNDS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"), New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("AGENT_NAME", "AGENT_NAME"), New System.Data.Common.DataColumnMapping("AUCTION_ADVERTISED", "AUCTION_ADVERTISED"), New System.Data.Common.DataColumnMapping("AUCTION_DATE", "AUCTION_DATE"), New System.Data.Common.DataColumnMapping("AUCTION_DRIVER_LICENSE", "AUCTION_DRIVER_LICENSE"), New System.Data.Common.DataColumnMapping("AUCTION_NAME", "AUCTION_NAME"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_CITY", "AUCTION_NAME_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_PHONE", "AUCTION_NAME_PHONE"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_STATE", "AUCTION_NAME_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_STREET", "AUCTION_NAME_STREET"), New System.Data.Common.DataColumnMapping("AUCTION_NAME_ZIP", "AUCTION_NAME_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("CALL_NUMBER", "CALL_NUMBER"), New System.Data.Common.DataColumnMapping("CERTIFIED_MAIL", "CERTIFIED_MAIL"), New System.Data.Common.DataColumnMapping("COLLECTIONS", "COLLECTIONS"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMMISSION", "COMMISSION"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), New System.Data.Common.DataColumnMapping("HOLD_TIME", "HOLD_TIME"), New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC", "IMPOUND_LOC"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_CITY", "IMPOUND_LOC_CITY"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ST_ADD", "IMPOUND_LOC_ST_ADD"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_STATE", "IMPOUND_LOC_STATE"), New System.Data.Common.DataColumnMapping("IMPOUND_LOC_ZIP", "IMPOUND_LOC_ZIP"), New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"), New System.Data.Common.DataColumnMapping("INCIDENT_NUMBER", "INCIDENT_NUMBER"), New System.Data.Common.DataColumnMapping("INFRACTION_NUMBER", "INFRACTION_NUMBER"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("JUNK", "JUNK"), New System.Data.Common.DataColumnMapping("LO_ADDRESS", "LO_ADDRESS"), New System.Data.Common.DataColumnMapping("LO_CITY", "LO_CITY"), New System.Data.Common.DataColumnMapping("LO_NAME", "LO_NAME"), New System.Data.Common.DataColumnMapping("LO_PHONE", "LO_PHONE"), New System.Data.Common.DataColumnMapping("LO_STATE", "LO_STATE"), New System.Data.Common.DataColumnMapping("LO_ZIP", "LO_ZIP"), New System.Data.Common.DataColumnMapping("NO_STORAGE_LIMIT", "NO_STORAGE_LIMIT"), New System.Data.Common.DataColumnMapping("OFFICER_BADGE", "OFFICER_BADGE"), New System.Data.Common.DataColumnMapping("OFFICER_NAME", "OFFICER_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_DEPOSIT", "PAYMENT_DEPOSIT"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"), New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"), New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI"), New System.Data.Common.DataColumnMapping("PRIVATE_TOW", "PRIVATE_TOW"), New System.Data.Common.DataColumnMapping("RELEASE_ALIAS", "RELEASE_ALIAS"), New System.Data.Common.DataColumnMapping("RELEASE_DATE", "RELEASE_DATE"), New System.Data.Common.DataColumnMapping("RELEASE_DRIVER_LICENSE", "RELEASE_DRIVER_LICENSE"), New System.Data.Common.DataColumnMapping("RELEASE_NAME", "RELEASE_NAME"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_CITY", "RELEASE_NAME_CITY"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_PHONE", "RELEASE_NAME_PHONE"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_STATE", "RELEASE_NAME_STATE"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_STREET", "RELEASE_NAME_STREET"), New System.Data.Common.DataColumnMapping("RELEASE_NAME_ZIP", "RELEASE_NAME_ZIP"), New System.Data.Common.DataColumnMapping("REMOVE_INVENTORY", "REMOVE_INVENTORY"), New System.Data.Common.DataColumnMapping("REMOVE_STORAGE", "REMOVE_STORAGE"), New System.Data.Common.DataColumnMapping("RFI", "RFI"), New System.Data.Common.DataColumnMapping("RO_ADDRESS", "RO_ADDRESS"), New System.Data.Common.DataColumnMapping("RO_CITY", "RO_CITY"), New System.Data.Common.DataColumnMapping("RO_NAME", "RO_NAME"), New System.Data.Common.DataColumnMapping("RO_PHONE", "RO_PHONE"), New System.Data.Common.DataColumnMapping("RO_STATE", "RO_STATE"), New System.Data.Common.DataColumnMapping("RO_ZIP", "RO_ZIP"), New System.Data.Common.DataColumnMapping("SALVAGE_VALUE", "SALVAGE_VALUE"), New System.Data.Common.DataColumnMapping("SO_ADDRESS", "SO_ADDRESS"), New System.Data.Common.DataColumnMapping("SO_CITY", "SO_CITY"), New System.Data.Common.DataColumnMapping("SO_NAME", "SO_NAME"), New System.Data.Common.DataColumnMapping("SO_PHONE", "SO_PHONE"), New System.Data.Common.DataColumnMapping("SO_STATE", "SO_STATE"), New System.Data.Common.DataColumnMapping("SO_ZIP", "SO_ZIP"), New System.Data.Common.DataColumnMapping("STORAGE_LOT", "STORAGE_LOT"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_ENGINE_NUMBER", "VEHICLE_ENGINE_NUMBER")})})
        Me.DA_tbl_IMPOUNDS.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        '
    End Sub

End Class
