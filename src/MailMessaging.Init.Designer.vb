Partial Class MailMessaging
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuClose = New System.Windows.Forms.MenuItem()
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.splBase1Base2 = New System.Windows.Forms.Splitter()
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.btnTransportInfo = New System.Windows.Forms.Button()
        Me.btnImpoundInfo = New System.Windows.Forms.Button()
        Me.btnDispatchInfo = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.lblCharCount = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.lblRecipient = New System.Windows.Forms.Label()
        Me.rad3rdPartyPaging = New System.Windows.Forms.RadioButton()
        Me.radTALVETIAPaging = New System.Windows.Forms.RadioButton()
        Me.lblLoadData = New System.Windows.Forms.Label()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.cboRecipient = New System.Windows.Forms.ComboBox()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.txtRecipient = New System.Windows.Forms.TextBox()
        Me.OleDbDataAdapter7 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Employee_Info1 = New TowAdmin.DS_Employee_Info()
        Me.lblDataEmployeeTextNumber = New System.Windows.Forms.Label()
        Me.OleDbDataAdapter8 = New System.Data.OleDb.OleDbDataAdapter()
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
        CType(Me.DS_Employee_Info1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_TXTMSG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.pnlBase1.Location = New System.Drawing.Point(8, 8)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(4, 4)
        '
        'splBase1Base2
        '
        Me.splBase1Base2.Location = New System.Drawing.Point(8, 18)
        Me.splBase1Base2.Name = "splBase1Base2"
        Me.splBase1Base2.Size = New System.Drawing.Size(4, 4)
        '
        'pnlBase2
        '
        Me.pnlBase2.Location = New System.Drawing.Point(8, 28)
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(4, 4)
        '
        'btnTransportInfo
        '
        Me.btnTransportInfo.Location = New System.Drawing.Point(8, 38)
        Me.btnTransportInfo.Name = "btnTransportInfo"
        Me.btnTransportInfo.Size = New System.Drawing.Size(180, 24)
        Me.btnTransportInfo.Text = "btnTransportInfo"
        Me.btnTransportInfo.Text = "Standard Tow Info"
        '
        'btnImpoundInfo
        '
        Me.btnImpoundInfo.Location = New System.Drawing.Point(194, 38)
        Me.btnImpoundInfo.Name = "btnImpoundInfo"
        Me.btnImpoundInfo.Size = New System.Drawing.Size(180, 24)
        Me.btnImpoundInfo.Text = "btnImpoundInfo"
        Me.btnImpoundInfo.Text = "Impound Info"
        '
        'btnDispatchInfo
        '
        Me.btnDispatchInfo.Location = New System.Drawing.Point(380, 38)
        Me.btnDispatchInfo.Name = "btnDispatchInfo"
        Me.btnDispatchInfo.Size = New System.Drawing.Size(180, 24)
        Me.btnDispatchInfo.Text = "btnDispatchInfo"
        Me.btnDispatchInfo.Text = "Dispatch Info"
        '
        'lblCount
        '
        Me.lblCount.Location = New System.Drawing.Point(566, 38)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(180, 24)
        Me.lblCount.Text = "0"
        '
        'lblCharCount
        '
        Me.lblCharCount.Location = New System.Drawing.Point(8, 66)
        Me.lblCharCount.Name = "lblCharCount"
        Me.lblCharCount.Size = New System.Drawing.Size(180, 24)
        Me.lblCharCount.Text = "Characters:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(8, 94)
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
        Me.lblRecipient.Location = New System.Drawing.Point(8, 290)
        Me.lblRecipient.Name = "lblRecipient"
        Me.lblRecipient.Size = New System.Drawing.Size(180, 24)
        Me.lblRecipient.Text = "Recipient:"
        '
        'rad3rdPartyPaging
        '
        Me.rad3rdPartyPaging.Location = New System.Drawing.Point(194, 290)
        Me.rad3rdPartyPaging.Name = "rad3rdPartyPaging"
        Me.rad3rdPartyPaging.Size = New System.Drawing.Size(180, 24)
        Me.rad3rdPartyPaging.Text = "rad3rdPartyPaging"
        Me.rad3rdPartyPaging.Text = "3rd Party Paging"
        '
        'radTALVETIAPaging
        '
        Me.radTALVETIAPaging.Location = New System.Drawing.Point(380, 290)
        Me.radTALVETIAPaging.Name = "radTALVETIAPaging"
        Me.radTALVETIAPaging.Size = New System.Drawing.Size(180, 24)
        Me.radTALVETIAPaging.Text = "radTALVETIAPaging"
        Me.radTALVETIAPaging.Text = "Text Messaging"
        '
        'lblLoadData
        '
        Me.lblLoadData.Location = New System.Drawing.Point(566, 290)
        Me.lblLoadData.Name = "lblLoadData"
        Me.lblLoadData.Size = New System.Drawing.Size(180, 24)
        Me.lblLoadData.Text = "Load Data:"
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(8, 318)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(180, 24)
        Me.btnSend.Text = "btnSend"
        Me.btnSend.Text = "Send"
        '
        'cboRecipient
        '
        Me.cboRecipient.Location = New System.Drawing.Point(194, 318)
        Me.cboRecipient.Name = "cboRecipient"
        Me.cboRecipient.Size = New System.Drawing.Size(180, 24)
        Me.cboRecipient.DataSource = Me.DS_Employee_Info1
        Me.cboRecipient.DisplayMember = "tbl_EMPLOYEE.EMPLOYEE_CODE"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(380, 318)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(180, 24)
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(566, 318)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(180, 24)
        Me.lblSubject.Text = "Subject:"
        '
        'txtRecipient
        '
        Me.txtRecipient.Location = New System.Drawing.Point(8, 346)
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
        Me.lblDataEmployeeTextNumber.Location = New System.Drawing.Point(194, 346)
        Me.lblDataEmployeeTextNumber.Name = "lblDataEmployeeTextNumber"
        Me.lblDataEmployeeTextNumber.Size = New System.Drawing.Size(180, 24)
        Me.lblDataEmployeeTextNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Employee_Info1, "tbl_EMPLOYEE.EMPLOYEE_TEXT_NUMBER", True))
        Me.lblDataEmployeeTextNumber.Visible = False
        '
        'OleDbDataAdapter8
        '
        Me.OleDbDataAdapter8.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter8.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter8.SelectCommand = Me.OleDbSelectCommand8
        Me.OleDbDataAdapter8.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TXTMSGS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TXTMSG_BODY1", "TXTMSG_BODY1"), New System.Data.Common.DataColumnMapping("TXTMSG_BODY2", "TXTMSG_BODY2"), New System.Data.Common.DataColumnMapping("TXTMSG_DATE", "TXTMSG_DATE"), New System.Data.Common.DataColumnMapping("TXTMSG_ID", "TXTMSG_ID"), New System.Data.Common.DataColumnMapping("TXTMSG_RECIPIENT", "TXTMSG_RECIPIENT"), New System.Data.Common.DataColumnMapping("TXTMSG_STATUS", "TXTMSG_STATUS"), New System.Data.Common.DataColumnMapping("TXTMSG_SUBJECT", "TXTMSG_SUBJECT")})})
        Me.OleDbDataAdapter8.UpdateCommand = Me.OleDbUpdateCommand1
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
        'MailMessaging
        '
        Me.GroupBox1.Controls.Add(Me.txtComments)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(760, 600)
        Me.Controls.Add(Me.pnlBase1)
        Me.Controls.Add(Me.splBase1Base2)
        Me.Controls.Add(Me.pnlBase2)
        Me.Controls.Add(Me.btnTransportInfo)
        Me.Controls.Add(Me.btnImpoundInfo)
        Me.Controls.Add(Me.btnDispatchInfo)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.lblCharCount)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblRecipient)
        Me.Controls.Add(Me.rad3rdPartyPaging)
        Me.Controls.Add(Me.radTALVETIAPaging)
        Me.Controls.Add(Me.lblLoadData)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.cboRecipient)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.lblSubject)
        Me.Controls.Add(Me.txtRecipient)
        Me.Controls.Add(Me.lblDataEmployeeTextNumber)
        Me.Name = "MailMessaging"
        Me.Menu = Me.MainMenu1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paging"
        CType(Me.DS_Employee_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_TXTMSG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
