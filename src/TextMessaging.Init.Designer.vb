Partial Class TextMessaging
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblLoadData = New System.Windows.Forms.Label()
        Me.btnSendTxt = New System.Windows.Forms.Button()
        Me.cboRecipient = New System.Windows.Forms.ComboBox()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.txtRecipient = New System.Windows.Forms.TextBox()
        Me.OleDbDataAdapter7 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Employee_Info1 = New TowAdmin.DS_Employee_Info()
        Me.lblDataEmployeeTextNumber = New System.Windows.Forms.Label()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_TXTMSG1 = New TowAdmin.DS_TXTMSG()
        Me.mnuViewHistory = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.DA_tbl_TRANSPORTS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TRANSPORTS1 = New TowAdmin.DS_tbl_TRANSPORTS()
        Me.DA_tbl_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.radSendLater = New System.Windows.Forms.RadioButton()
        Me.radSendNow = New System.Windows.Forms.RadioButton()
        Me.dtpSendDateTime = New System.Windows.Forms.DateTimePicker()
        Me.gbxGPS = New System.Windows.Forms.GroupBox()
        Me.btnSendGPS = New System.Windows.Forms.Button()
        Me.txtContactPhone = New System.Windows.Forms.TextBox()
        Me.txtContactName = New System.Windows.Forms.TextBox()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.txtDropZip = New System.Windows.Forms.TextBox()
        Me.txtDropState = New System.Windows.Forms.TextBox()
        Me.txtDropCity = New System.Windows.Forms.TextBox()
        Me.txtDropStreet = New System.Windows.Forms.TextBox()
        Me.lblDrop = New System.Windows.Forms.Label()
        Me.txtPickupZip = New System.Windows.Forms.TextBox()
        Me.txtPickupState = New System.Windows.Forms.TextBox()
        Me.txtPickupCity = New System.Windows.Forms.TextBox()
        Me.txtPickupStreet = New System.Windows.Forms.TextBox()
        Me.lblPickup = New System.Windows.Forms.Label()
        Me.lblSelectID = New System.Windows.Forms.Label()
        Me.cboSelectID = New System.Windows.Forms.ComboBox()
        Me.lblGPSOrderID = New System.Windows.Forms.Label()
        Me.lblGPSBoID = New System.Windows.Forms.Label()
        Me.DA_tbl_TXTMSGS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuClose = New System.Windows.Forms.MenuItem()
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.btnTransportInfo = New System.Windows.Forms.Button()
        Me.btnImpoundInfo = New System.Windows.Forms.Button()
        Me.btnDispatchInfo = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.lblCharCount = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.lblRecipient = New System.Windows.Forms.Label()
        CType(Me.DS_Employee_Info1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_TXTMSG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblLoadData
        '
        Me.lblLoadData.Location = New System.Drawing.Point(8, 8)
        Me.lblLoadData.Name = "lblLoadData"
        Me.lblLoadData.Size = New System.Drawing.Size(180, 24)
        Me.lblLoadData.Text = "Load Data:"
        '
        'btnSendTxt
        '
        Me.btnSendTxt.Location = New System.Drawing.Point(194, 8)
        Me.btnSendTxt.Name = "btnSendTxt"
        Me.btnSendTxt.Size = New System.Drawing.Size(180, 24)
        Me.btnSendTxt.Text = "btnSendTxt"
        Me.btnSendTxt.Text = "Send"
        '
        'cboRecipient
        '
        Me.cboRecipient.Location = New System.Drawing.Point(380, 8)
        Me.cboRecipient.Name = "cboRecipient"
        Me.cboRecipient.Size = New System.Drawing.Size(180, 24)
        Me.cboRecipient.DataSource = Me.DS_Employee_Info1
        Me.cboRecipient.DisplayMember = "tbl_EMPLOYEE.EMPLOYEE_CODE"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(566, 8)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(180, 24)
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(8, 36)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(180, 24)
        Me.lblSubject.Text = "Subject:"
        '
        'txtRecipient
        '
        Me.txtRecipient.Location = New System.Drawing.Point(194, 36)
        Me.txtRecipient.Name = "txtRecipient"
        Me.txtRecipient.Size = New System.Drawing.Size(180, 24)
        '
        'OleDbDataAdapter7
        '
        Me.OleDbDataAdapter7.SelectCommand = Me.OleDbSelectCommand7
        Me.OleDbDataAdapter7.TableMappings.Add("Table", "tbl_EMPLOYEE")
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        '
        'DS_Employee_Info1
        '
        Me.DS_Employee_Info1.DataSetName = "DS_Employee_Info"
        Me.DS_Employee_Info1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'lblDataEmployeeTextNumber
        '
        Me.lblDataEmployeeTextNumber.Location = New System.Drawing.Point(380, 36)
        Me.lblDataEmployeeTextNumber.Name = "lblDataEmployeeTextNumber"
        Me.lblDataEmployeeTextNumber.Size = New System.Drawing.Size(180, 24)
        Me.lblDataEmployeeTextNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Employee_Info1, "tbl_EMPLOYEE.EMPLOYEE_TEXT_NUMBER", True))
        Me.lblDataEmployeeTextNumber.Visible = False
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand8.CommandText = "SELECT TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_ID, TXTMSG_RECIPIENT, TXT"& _
        "MSG_STATUS, TXTMSG_SUBJECT FROM tbl_TXTMSGS ORDER BY TXTMSG_DATE DESC"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_TXTMSGS(TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_RECIPIEN"& _
        "T, TXTMSG_STATUS, TXTMSG_SUBJECT) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TXTMSG_BODY1", System.Data.OleDb.OleDbType.VarWChar, 255, "TXTMSG_BODY1"), New System.Data.OleDb.OleDbParameter("TXTMSG_BODY2", System.Data.OleDb.OleDbType.VarWChar, 255, "TXTMSG_BODY2"), New System.Data.OleDb.OleDbParameter("TXTMSG_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TXTMSG_DATE"), New System.Data.OleDb.OleDbParameter("TXTMSG_RECIPIENT", System.Data.OleDb.OleDbType.VarWChar, 50, "TXTMSG_RECIPIENT"), New System.Data.OleDb.OleDbParameter("TXTMSG_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "TXTMSG_STATUS"), New System.Data.OleDb.OleDbParameter("TXTMSG_SUBJECT", System.Data.OleDb.OleDbType.VarWChar, 50, "TXTMSG_SUBJECT")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_TXTMSGS SET TXTMSG_BODY1 = ?, TXTMSG_BODY2 = ?, TXTMSG_DATE = ?, TXTMS"& _
        "G_RECIPIENT = ?, TXTMSG_STATUS = ?, TXTMSG_SUBJECT = ? WHERE (TXTMSG_ID = ?)"
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TXTMSG_BODY1", System.Data.OleDb.OleDbType.VarWChar, 255, "TXTMSG_BODY1"), New System.Data.OleDb.OleDbParameter("TXTMSG_BODY2", System.Data.OleDb.OleDbType.VarWChar, 255, "TXTMSG_BODY2"), New System.Data.OleDb.OleDbParameter("TXTMSG_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "TXTMSG_DATE"), New System.Data.OleDb.OleDbParameter("TXTMSG_RECIPIENT", System.Data.OleDb.OleDbType.VarWChar, 50, "TXTMSG_RECIPIENT"), New System.Data.OleDb.OleDbParameter("TXTMSG_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "TXTMSG_STATUS"), New System.Data.OleDb.OleDbParameter("TXTMSG_SUBJECT", System.Data.OleDb.OleDbType.VarWChar, 50, "TXTMSG_SUBJECT"), New System.Data.OleDb.OleDbParameter("Original_TXTMSG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "TXTMSG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_TXTMSGS WHERE (TXTMSG_ID = ?)"
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_TXTMSG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "TXTMSG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_TXTMSG1
        '
        Me.DS_TXTMSG1.DataSetName = "DS_TXTMSG"
        Me.DS_TXTMSG1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'mnuViewHistory
        '
        Me.mnuViewHistory.Index = 0
        Me.mnuViewHistory.Text = "View History"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'DA_tbl_IMPOUNDS
        '
        Me.DA_tbl_IMPOUNDS.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_IMPOUNDS.TableMappings.Add("Table", "tbl_IMPOUNDS")
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        '
        'DS_tbl_IMPOUNDS1
        '
        Me.DS_tbl_IMPOUNDS1.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DA_tbl_TRANSPORTS
        '
        Me.DA_tbl_TRANSPORTS.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_TRANSPORTS.TableMappings.Add("Table", "tbl_TRANSPORTS")
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        '
        'DS_tbl_TRANSPORTS1
        '
        Me.DS_tbl_TRANSPORTS1.DataSetName = "DS_tbl_TRANSPORTS"
        Me.DS_tbl_TRANSPORTS1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DA_tbl_DISPATCH
        '
        Me.DA_tbl_DISPATCH.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_DISPATCH.TableMappings.Add("Table", "tbl_DISPATCH")
        '
        'DS_tbl_DISPATCH1
        '
        Me.DS_tbl_DISPATCH1.DataSetName = "DS_tbl_DISPATCH"
        Me.DS_tbl_DISPATCH1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        '
        'radSendLater
        '
        Me.radSendLater.Location = New System.Drawing.Point(566, 36)
        Me.radSendLater.Name = "radSendLater"
        Me.radSendLater.Size = New System.Drawing.Size(180, 24)
        Me.radSendLater.Text = "radSendLater"
        Me.radSendLater.Text = "Send Later"
        '
        'radSendNow
        '
        Me.radSendNow.Location = New System.Drawing.Point(8, 64)
        Me.radSendNow.Name = "radSendNow"
        Me.radSendNow.Size = New System.Drawing.Size(180, 24)
        Me.radSendNow.Text = "radSendNow"
        Me.radSendNow.Text = "Send Now"
        '
        'dtpSendDateTime
        '
        Me.dtpSendDateTime.Location = New System.Drawing.Point(194, 64)
        Me.dtpSendDateTime.Name = "dtpSendDateTime"
        Me.dtpSendDateTime.Size = New System.Drawing.Size(180, 24)
        Me.dtpSendDateTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSendDateTime.CustomFormat = "MM/dd/yyyy hh:mm tt"
        '
        'gbxGPS
        '
        Me.gbxGPS.Location = New System.Drawing.Point(8, 92)
        Me.gbxGPS.Name = "gbxGPS"
        Me.gbxGPS.Text = "gbxGPS"
        Me.gbxGPS.Text = "GPS"
        Me.gbxGPS.Size = New System.Drawing.Size(760, 170)
        '
        'btnSendGPS
        '
        Me.btnSendGPS.Location = New System.Drawing.Point(8, 20)
        Me.btnSendGPS.Name = "btnSendGPS"
        Me.btnSendGPS.Size = New System.Drawing.Size(180, 24)
        Me.btnSendGPS.Text = "btnSendGPS"
        Me.btnSendGPS.Text = "Send to GPS"
        '
        'txtContactPhone
        '
        Me.txtContactPhone.Location = New System.Drawing.Point(194, 20)
        Me.txtContactPhone.Name = "txtContactPhone"
        Me.txtContactPhone.Size = New System.Drawing.Size(180, 24)
        '
        'txtContactName
        '
        Me.txtContactName.Location = New System.Drawing.Point(380, 20)
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.Size = New System.Drawing.Size(180, 24)
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(566, 20)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(180, 24)
        Me.lblContact.Text = "Contact:"
        '
        'txtDropZip
        '
        Me.txtDropZip.Location = New System.Drawing.Point(8, 48)
        Me.txtDropZip.Name = "txtDropZip"
        Me.txtDropZip.Size = New System.Drawing.Size(180, 24)
        '
        'txtDropState
        '
        Me.txtDropState.Location = New System.Drawing.Point(194, 48)
        Me.txtDropState.Name = "txtDropState"
        Me.txtDropState.Size = New System.Drawing.Size(180, 24)
        '
        'txtDropCity
        '
        Me.txtDropCity.Location = New System.Drawing.Point(380, 48)
        Me.txtDropCity.Name = "txtDropCity"
        Me.txtDropCity.Size = New System.Drawing.Size(180, 24)
        '
        'txtDropStreet
        '
        Me.txtDropStreet.Location = New System.Drawing.Point(566, 48)
        Me.txtDropStreet.Name = "txtDropStreet"
        Me.txtDropStreet.Size = New System.Drawing.Size(180, 24)
        '
        'lblDrop
        '
        Me.lblDrop.Location = New System.Drawing.Point(8, 76)
        Me.lblDrop.Name = "lblDrop"
        Me.lblDrop.Size = New System.Drawing.Size(180, 24)
        Me.lblDrop.Text = "Drop:"
        '
        'txtPickupZip
        '
        Me.txtPickupZip.Location = New System.Drawing.Point(194, 76)
        Me.txtPickupZip.Name = "txtPickupZip"
        Me.txtPickupZip.Size = New System.Drawing.Size(180, 24)
        '
        'txtPickupState
        '
        Me.txtPickupState.Location = New System.Drawing.Point(380, 76)
        Me.txtPickupState.Name = "txtPickupState"
        Me.txtPickupState.Size = New System.Drawing.Size(180, 24)
        '
        'txtPickupCity
        '
        Me.txtPickupCity.Location = New System.Drawing.Point(566, 76)
        Me.txtPickupCity.Name = "txtPickupCity"
        Me.txtPickupCity.Size = New System.Drawing.Size(180, 24)
        '
        'txtPickupStreet
        '
        Me.txtPickupStreet.Location = New System.Drawing.Point(8, 104)
        Me.txtPickupStreet.Name = "txtPickupStreet"
        Me.txtPickupStreet.Size = New System.Drawing.Size(180, 24)
        '
        'lblPickup
        '
        Me.lblPickup.Location = New System.Drawing.Point(194, 104)
        Me.lblPickup.Name = "lblPickup"
        Me.lblPickup.Size = New System.Drawing.Size(180, 24)
        Me.lblPickup.Text = "Pickup:"
        '
        'lblSelectID
        '
        Me.lblSelectID.Location = New System.Drawing.Point(380, 104)
        Me.lblSelectID.Name = "lblSelectID"
        Me.lblSelectID.Size = New System.Drawing.Size(180, 24)
        Me.lblSelectID.Text = "Select ID:"
        '
        'cboSelectID
        '
        Me.cboSelectID.Location = New System.Drawing.Point(566, 104)
        Me.cboSelectID.Name = "cboSelectID"
        Me.cboSelectID.Size = New System.Drawing.Size(180, 24)
        '
        'lblGPSOrderID
        '
        Me.lblGPSOrderID.Location = New System.Drawing.Point(8, 132)
        Me.lblGPSOrderID.Name = "lblGPSOrderID"
        Me.lblGPSOrderID.Size = New System.Drawing.Size(180, 24)
        Me.lblGPSOrderID.Text = ""
        '
        'lblGPSBoID
        '
        Me.lblGPSBoID.Location = New System.Drawing.Point(194, 132)
        Me.lblGPSBoID.Name = "lblGPSBoID"
        Me.lblGPSBoID.Size = New System.Drawing.Size(180, 24)
        Me.lblGPSBoID.Text = ""
        '
        'DA_tbl_TXTMSGS
        '
        Me.DA_tbl_TXTMSGS.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_TXTMSGS.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_TXTMSGS.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_tbl_TXTMSGS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TXTMSGS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TXTMSG_BODY1", "TXTMSG_BODY1"), New System.Data.Common.DataColumnMapping("TXTMSG_BODY2", "TXTMSG_BODY2"), New System.Data.Common.DataColumnMapping("TXTMSG_DATE", "TXTMSG_DATE"), New System.Data.Common.DataColumnMapping("TXTMSG_ID", "TXTMSG_ID"), New System.Data.Common.DataColumnMapping("TXTMSG_RECIPIENT", "TXTMSG_RECIPIENT"), New System.Data.Common.DataColumnMapping("TXTMSG_STATUS", "TXTMSG_STATUS"), New System.Data.Common.DataColumnMapping("TXTMSG_SUBJECT", "TXTMSG_SUBJECT")})})
        Me.DA_tbl_TXTMSGS.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbConnection1
        '
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewHistory, Me.MenuItem1, Me.mnuClose})
        Me.mnuFile.Text = "File"
        '
        'mnuClose
        '
        Me.mnuClose.Index = 2
        Me.mnuClose.Text = "Close"
        '
        'pnlBase1
        '
        Me.pnlBase1.Location = New System.Drawing.Point(8, 268)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(4, 4)
        '
        'pnlBase2
        '
        Me.pnlBase2.Location = New System.Drawing.Point(8, 278)
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(4, 4)
        '
        'btnTransportInfo
        '
        Me.btnTransportInfo.Location = New System.Drawing.Point(8, 288)
        Me.btnTransportInfo.Name = "btnTransportInfo"
        Me.btnTransportInfo.Size = New System.Drawing.Size(180, 24)
        Me.btnTransportInfo.Text = "btnTransportInfo"
        Me.btnTransportInfo.Text = "Standard Tow Info"
        '
        'btnImpoundInfo
        '
        Me.btnImpoundInfo.Location = New System.Drawing.Point(194, 288)
        Me.btnImpoundInfo.Name = "btnImpoundInfo"
        Me.btnImpoundInfo.Size = New System.Drawing.Size(180, 24)
        Me.btnImpoundInfo.Text = "btnImpoundInfo"
        Me.btnImpoundInfo.Text = "Impound Info"
        '
        'btnDispatchInfo
        '
        Me.btnDispatchInfo.Location = New System.Drawing.Point(380, 288)
        Me.btnDispatchInfo.Name = "btnDispatchInfo"
        Me.btnDispatchInfo.Size = New System.Drawing.Size(180, 24)
        Me.btnDispatchInfo.Text = "btnDispatchInfo"
        Me.btnDispatchInfo.Text = "Dispatch Info"
        '
        'lblCount
        '
        Me.lblCount.Location = New System.Drawing.Point(566, 288)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(180, 24)
        Me.lblCount.Text = "0"
        '
        'lblCharCount
        '
        Me.lblCharCount.Location = New System.Drawing.Point(8, 316)
        Me.lblCharCount.Name = "lblCharCount"
        Me.lblCharCount.Size = New System.Drawing.Size(180, 24)
        Me.lblCharCount.Text = "Characters:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(8, 344)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Text = "Message"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 190)
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(8, 20)
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(180, 24)
        Me.txtComments.Multiline = True
        Me.txtComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComments.Size = New System.Drawing.Size(740, 160)
        '
        'lblRecipient
        '
        Me.lblRecipient.Location = New System.Drawing.Point(8, 540)
        Me.lblRecipient.Name = "lblRecipient"
        Me.lblRecipient.Size = New System.Drawing.Size(180, 24)
        Me.lblRecipient.Text = "Recipient:"
        '
        'TextMessaging
        '
        Me.gbxGPS.Controls.Add(Me.btnSendGPS)
        Me.gbxGPS.Controls.Add(Me.txtContactPhone)
        Me.gbxGPS.Controls.Add(Me.txtContactName)
        Me.gbxGPS.Controls.Add(Me.lblContact)
        Me.gbxGPS.Controls.Add(Me.txtDropZip)
        Me.gbxGPS.Controls.Add(Me.txtDropState)
        Me.gbxGPS.Controls.Add(Me.txtDropCity)
        Me.gbxGPS.Controls.Add(Me.txtDropStreet)
        Me.gbxGPS.Controls.Add(Me.lblDrop)
        Me.gbxGPS.Controls.Add(Me.txtPickupZip)
        Me.gbxGPS.Controls.Add(Me.txtPickupState)
        Me.gbxGPS.Controls.Add(Me.txtPickupCity)
        Me.gbxGPS.Controls.Add(Me.txtPickupStreet)
        Me.gbxGPS.Controls.Add(Me.lblPickup)
        Me.gbxGPS.Controls.Add(Me.lblSelectID)
        Me.gbxGPS.Controls.Add(Me.cboSelectID)
        Me.gbxGPS.Controls.Add(Me.lblGPSOrderID)
        Me.gbxGPS.Controls.Add(Me.lblGPSBoID)
        Me.GroupBox1.Controls.Add(Me.txtComments)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(760, 600)
        Me.Controls.Add(Me.lblLoadData)
        Me.Controls.Add(Me.btnSendTxt)
        Me.Controls.Add(Me.cboRecipient)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.lblSubject)
        Me.Controls.Add(Me.txtRecipient)
        Me.Controls.Add(Me.lblDataEmployeeTextNumber)
        Me.Controls.Add(Me.radSendLater)
        Me.Controls.Add(Me.radSendNow)
        Me.Controls.Add(Me.dtpSendDateTime)
        Me.Controls.Add(Me.gbxGPS)
        Me.Controls.Add(Me.pnlBase1)
        Me.Controls.Add(Me.pnlBase2)
        Me.Controls.Add(Me.btnTransportInfo)
        Me.Controls.Add(Me.btnImpoundInfo)
        Me.Controls.Add(Me.btnDispatchInfo)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.lblCharCount)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblRecipient)
        Me.Name = "TextMessaging"
        Me.Menu = Me.MainMenu1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Text Messaging"
        CType(Me.DS_Employee_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_TXTMSG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
