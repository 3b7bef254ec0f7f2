Partial Class CustomerAccountManager
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomerAccountManager))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.DA_tbl_BILLING = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DA_Linked_Files = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DA_IP = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DS_Linked_Files1 = New DS_Linked_Files
        Me.DS_IP1 = New DS_IP
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CAMpnlBase1 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TPSummary = New System.Windows.Forms.TabPage
        Me.CAMpnlListview = New System.Windows.Forms.Panel
        Me.CAMlvwSummary = New System.Windows.Forms.ListView
        Me.CAMcolAccount = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMcolName = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMcolPhone = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMcolFax = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMcolAddress = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMcolCity = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMcolState = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMcolZIP = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMcolNotes = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMsplFilterListview = New System.Windows.Forms.Splitter
        Me.CAMpnlFilter = New System.Windows.Forms.Panel
        Me.CAMchkShowInactive = New System.Windows.Forms.CheckBox
        Me.CAMbtnExecute = New System.Windows.Forms.Button
        Me.CAMcboFilterList = New System.Windows.Forms.ComboBox
        Me.CAMtxtFilterCriteria = New System.Windows.Forms.TextBox
        Me.CAMlblFilterCriteria = New System.Windows.Forms.Label
        Me.CAMlblFilterList = New System.Windows.Forms.Label
        Me.TPDetails = New System.Windows.Forms.TabPage
        Me.CAMpnlDetailsBase = New System.Windows.Forms.Panel
        Me.CAMpnlLinked = New System.Windows.Forms.Panel
        Me.CAMgbxFiles = New System.Windows.Forms.GroupBox
        Me.CAMpnlLinkedFiles = New System.Windows.Forms.Panel
        Me.CAMlblLinkedFileNameData = New System.Windows.Forms.Label
        Me.CAMlblLinkedFileTypeData = New System.Windows.Forms.Label
        Me.CAMlblLinkedFileInvoiceNumberData = New System.Windows.Forms.Label
        Me.CAMlblLinkedFileLocationData = New System.Windows.Forms.Label
        Me.CAMlvwFileNameLoc = New System.Windows.Forms.ListView
        Me.CAMlvwRowID = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMlvwFileName = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMlvwFileLocation = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMbtnLinkedRemove = New System.Windows.Forms.Button
        Me.CAMbtnLinkedOpen = New System.Windows.Forms.Button
        Me.CAMbtnLinkedAdd = New System.Windows.Forms.Button
        Me.CAMsplCommentsLinked = New System.Windows.Forms.Splitter
        Me.CAMpnlBilling = New System.Windows.Forms.Panel
        Me.CAMgbxBillingAddress = New System.Windows.Forms.GroupBox
        Me.CAMtxtBillingZip = New System.Windows.Forms.TextBox
        Me.DS_tbl_BILLING2 = New DS_tbl_BILLING
        Me.CAMtxtBillingState = New System.Windows.Forms.TextBox
        Me.CAMtxtBillingCity = New System.Windows.Forms.TextBox
        Me.CAMtxtBillingAddress = New System.Windows.Forms.TextBox
        Me.CAMlblBillingZip = New System.Windows.Forms.Label
        Me.CAMlblBillingState = New System.Windows.Forms.Label
        Me.CAMlblBillingCity = New System.Windows.Forms.Label
        Me.CAMlblBillingAddress = New System.Windows.Forms.Label
        Me.CAMsplIPCommentsLinked = New System.Windows.Forms.Splitter
        Me.CAMpnlMailingIP = New System.Windows.Forms.Panel
        Me.CAMpnlIP = New System.Windows.Forms.Panel
        Me.CAMgbxIP = New System.Windows.Forms.GroupBox
        Me.CAMbtnAgentDelete = New System.Windows.Forms.Button
        Me.CAMbtnAgentEdit = New System.Windows.Forms.Button
        Me.CAMbtnAgentAdd = New System.Windows.Forms.Button
        Me.CAMpnlIPList = New System.Windows.Forms.Panel
        Me.CAMlvwIP = New System.Windows.Forms.ListView
        Me.CAMlvwIP_ID = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMlvwIP_Name = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMlvwIP_Notes = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CAMsplDescriptionIP = New System.Windows.Forms.Splitter
        Me.CAMpnlMailing = New System.Windows.Forms.Panel
        Me.CAMgbxMailingAddress = New System.Windows.Forms.GroupBox
        Me.CAMtxtMailingZip = New System.Windows.Forms.TextBox
        Me.CAMtxtMailingState = New System.Windows.Forms.TextBox
        Me.CAMtxtMailingCity = New System.Windows.Forms.TextBox
        Me.CAMtxtMailingAddress = New System.Windows.Forms.TextBox
        Me.CAMlblMailingZip = New System.Windows.Forms.Label
        Me.CAMlblMailingState = New System.Windows.Forms.Label
        Me.CAMlblMailingCity = New System.Windows.Forms.Label
        Me.CAMlblMailingAddress = New System.Windows.Forms.Label
        Me.CAMsplPhysicalIP = New System.Windows.Forms.Splitter
        Me.CAMpnlEmpty = New System.Windows.Forms.Panel
        Me.CAMsplAddressCommentsEmpty = New System.Windows.Forms.Splitter
        Me.CAMpnlPhysicalComments = New System.Windows.Forms.Panel
        Me.CAMpnlComments = New System.Windows.Forms.Panel
        Me.CAMgbxComments = New System.Windows.Forms.GroupBox
        Me.CAMlblDataCompany = New System.Windows.Forms.Label
        Me.CAMlblAssignCompany = New System.Windows.Forms.Label
        Me.CAMcboAssignCompany = New System.Windows.Forms.ComboBox
        Me.DS_tbl_COMPANY_INFO1 = New DS_tbl_COMPANY_INFO
        Me.CAMtxtComments = New System.Windows.Forms.TextBox
        Me.CAMsplStreetMailing = New System.Windows.Forms.Splitter
        Me.CAMpnlPhysical = New System.Windows.Forms.Panel
        Me.CAMgbxOwnerPhysicalAddress = New System.Windows.Forms.GroupBox
        Me.CAMbtnCopyBilling = New System.Windows.Forms.Button
        Me.CAMbtnCopyMailing = New System.Windows.Forms.Button
        Me.CAMlblPhysicalZip = New System.Windows.Forms.Label
        Me.CAMlblPhysicalState = New System.Windows.Forms.Label
        Me.CAMlblPhysicalCity = New System.Windows.Forms.Label
        Me.CAMlblPhysicalAddress = New System.Windows.Forms.Label
        Me.CAMtxtPhysicalZip = New System.Windows.Forms.TextBox
        Me.CAMtxtPhysicalState = New System.Windows.Forms.TextBox
        Me.CAMtxtPhysicalCity = New System.Windows.Forms.TextBox
        Me.CAMtxtPhysicalAddress = New System.Windows.Forms.TextBox
        Me.CAMsplCommonAddress = New System.Windows.Forms.Splitter
        Me.CAMpnlCommon = New System.Windows.Forms.Panel
        Me.CAMgbxCommonInfo = New System.Windows.Forms.GroupBox
        Me.CAMtxtAccountRep = New System.Windows.Forms.TextBox
        Me.CAMtxtSPID = New System.Windows.Forms.TextBox
        Me.CAMtxtEmail = New System.Windows.Forms.TextBox
        Me.CAMtxtDiscount = New System.Windows.Forms.TextBox
        Me.CAMtxtDropRate = New System.Windows.Forms.TextBox
        Me.CAMtxtPickupRate = New System.Windows.Forms.TextBox
        Me.CAMlblAccountRep = New System.Windows.Forms.Label
        Me.CAMlblDiscount = New System.Windows.Forms.Label
        Me.CAMlblDropRate = New System.Windows.Forms.Label
        Me.CAMlblPickupRate = New System.Windows.Forms.Label
        Me.CAMlblSPID = New System.Windows.Forms.Label
        Me.CAMlblEmail = New System.Windows.Forms.Label
        Me.CAMtxtMileageRate = New System.Windows.Forms.TextBox
        Me.CAMlblMileageRate = New System.Windows.Forms.Label
        Me.CAMlblInactiveData = New System.Windows.Forms.Label
        Me.CAMchkInactive = New System.Windows.Forms.CheckBox
        Me.CAMtxtCustomerName = New System.Windows.Forms.TextBox
        Me.CAMtxtBillingMethod = New System.Windows.Forms.TextBox
        Me.CAMtxtBaseRate = New System.Windows.Forms.TextBox
        Me.CAMlblBillingMethod = New System.Windows.Forms.Label
        Me.CAMlblBillingName = New System.Windows.Forms.Label
        Me.CAMlblBaseRate = New System.Windows.Forms.Label
        Me.CAMtxtPhone = New System.Windows.Forms.TextBox
        Me.CAMlblPhone = New System.Windows.Forms.Label
        Me.CAMlblFax = New System.Windows.Forms.Label
        Me.CAMtxtFax = New System.Windows.Forms.TextBox
        Me.CAMpnlBase2 = New System.Windows.Forms.Panel
        Me.CAMbtnAddNew = New System.Windows.Forms.Button
        Me.CAMbtnDetails = New System.Windows.Forms.Button
        Me.CAMbtnCancel = New System.Windows.Forms.Button
        Me.CAMbtnApply = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuNew = New System.Windows.Forms.MenuItem
        Me.mnuOpen = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuValidate = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuDelete = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.mnuPrintCAB = New System.Windows.Forms.MenuItem
        Me.mnuPrintCAB_ByName = New System.Windows.Forms.MenuItem
        Me.mnuPrintCAB_ByNumber = New System.Windows.Forms.MenuItem
        Me.DS_tbl_BILLING1 = New DS_tbl_BILLING
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.DS_tbl_BILLING3 = New DS_tbl_BILLING
        Me.CAMtxtAccountNumber = New System.Windows.Forms.TextBox
        CType(Me.DS_Linked_Files1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CAMpnlBase1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TPSummary.SuspendLayout()
        Me.CAMpnlListview.SuspendLayout()
        Me.CAMpnlFilter.SuspendLayout()
        Me.TPDetails.SuspendLayout()
        Me.CAMpnlDetailsBase.SuspendLayout()
        Me.CAMpnlLinked.SuspendLayout()
        Me.CAMgbxFiles.SuspendLayout()
        Me.CAMpnlLinkedFiles.SuspendLayout()
        Me.CAMpnlBilling.SuspendLayout()
        Me.CAMgbxBillingAddress.SuspendLayout()
        CType(Me.DS_tbl_BILLING2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CAMpnlMailingIP.SuspendLayout()
        Me.CAMpnlIP.SuspendLayout()
        Me.CAMgbxIP.SuspendLayout()
        Me.CAMpnlIPList.SuspendLayout()
        Me.CAMpnlMailing.SuspendLayout()
        Me.CAMgbxMailingAddress.SuspendLayout()
        Me.CAMpnlPhysicalComments.SuspendLayout()
        Me.CAMpnlComments.SuspendLayout()
        Me.CAMgbxComments.SuspendLayout()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CAMpnlPhysical.SuspendLayout()
        Me.CAMgbxOwnerPhysicalAddress.SuspendLayout()
        Me.CAMpnlCommon.SuspendLayout()
        Me.CAMgbxCommonInfo.SuspendLayout()
        Me.CAMpnlBase2.SuspendLayout()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_BILLING3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_BILLING
        '
        Me.DA_tbl_BILLING.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_BILLING.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_BILLING.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_BILLING.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_BILLING", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BASE", "BILLING_BASE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ADDRESS", "BILLING_BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_CITY", "BILLING_BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_STATE", "BILLING_BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ZIP", "BILLING_BILLING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_FAX", "BILLING_FAX"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ADDRESS", "BILLING_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_CITY", "BILLING_MAILING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_STATE", "BILLING_MAILING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ZIP", "BILLING_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_METHOD", "BILLING_METHOD"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_RATE", "BILLING_RATE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("BILLING_COMMENTS", "BILLING_COMMENTS"), New System.Data.Common.DataColumnMapping("BILLING_COMPANY", "BILLING_COMPANY"), New System.Data.Common.DataColumnMapping("BILLING_DISCOUNT", "BILLING_DISCOUNT"), New System.Data.Common.DataColumnMapping("BILLING_DROP_RATE", "BILLING_DROP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_EMAIL", "BILLING_EMAIL"), New System.Data.Common.DataColumnMapping("BILLING_PICKUP_RATE", "BILLING_PICKUP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_SPID", "BILLING_SPID"), New System.Data.Common.DataColumnMapping("BILLING_ACCT_REP", "BILLING_ACCT_REP")})})
        Me.DA_tbl_BILLING.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_BILLING WHERE (BILLING_CODE = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("BILLING_ACCT_REP", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_ACCT_REP")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("BILLING_ACCT_REP", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_ACCT_REP"), New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_Linked_Files
        '
        Me.DA_Linked_Files.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_Linked_Files.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_Linked_Files.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_Linked_Files.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LINKED_FILES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("LINKED_FILE_ID", "LINKED_FILE_ID"), New System.Data.Common.DataColumnMapping("LINKED_FILE_INVOICE_NUMBER", "LINKED_FILE_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("LINKED_FILE_LOCATION", "LINKED_FILE_LOCATION"), New System.Data.Common.DataColumnMapping("LINKED_FILE_NAME", "LINKED_FILE_NAME"), New System.Data.Common.DataColumnMapping("LINKED_FILE_TYPE", "LINKED_FILE_TYPE")})})
        Me.DA_Linked_Files.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_LINKED_FILES WHERE (LINKED_FILE_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_LINKED_FILES(LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LI" & _
            "NKED_FILE_NAME, LINKED_FILE_TYPE) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_F" & _
            "ILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_LINKED_FILES SET LINKED_FILE_INVOICE_NUMBER = ?, LINKED_FILE_LOCATION " & _
            "= ?, LINKED_FILE_NAME = ?, LINKED_FILE_TYPE = ? WHERE (LINKED_FILE_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE"), New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_IP
        '
        Me.DA_IP.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_IP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_INTERESTED_PARTIES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IP_ADDRESS", "IP_ADDRESS"), New System.Data.Common.DataColumnMapping("IP_CITY", "IP_CITY"), New System.Data.Common.DataColumnMapping("IP_ID", "IP_ID"), New System.Data.Common.DataColumnMapping("IP_NAME", "IP_NAME"), New System.Data.Common.DataColumnMapping("IP_NOTES", "IP_NOTES"), New System.Data.Common.DataColumnMapping("IP_PHONE", "IP_PHONE"), New System.Data.Common.DataColumnMapping("IP_STATE", "IP_STATE"), New System.Data.Common.DataColumnMapping("IP_TYPE", "IP_TYPE"), New System.Data.Common.DataColumnMapping("IP_ZIP", "IP_ZIP"), New System.Data.Common.DataColumnMapping("IP_INVOICE_NUMBER", "IP_INVOICE_NUMBER")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE" & _
            ", IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'DS_Linked_Files1
        '
        Me.DS_Linked_Files1.DataSetName = "DS_Linked_Files"
        Me.DS_Linked_Files1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Linked_Files1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_IP1
        '
        Me.DS_IP1.DataSetName = "DS_IP"
        Me.DS_IP1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IP1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Timer2
        '
        '
        'Timer1
        '
        '
        'CAMpnlBase1
        '
        Me.CAMpnlBase1.Controls.Add(Me.TabControl1)
        Me.CAMpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.CAMpnlBase1.Name = "CAMpnlBase1"
        Me.CAMpnlBase1.Size = New System.Drawing.Size(742, 440)
        Me.CAMpnlBase1.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TPSummary)
        Me.TabControl1.Controls.Add(Me.TPDetails)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(742, 440)
        Me.TabControl1.TabIndex = 1
        '
        'TPSummary
        '
        Me.TPSummary.Controls.Add(Me.CAMpnlListview)
        Me.TPSummary.Controls.Add(Me.CAMsplFilterListview)
        Me.TPSummary.Controls.Add(Me.CAMpnlFilter)
        Me.TPSummary.Location = New System.Drawing.Point(4, 22)
        Me.TPSummary.Name = "TPSummary"
        Me.TPSummary.Size = New System.Drawing.Size(734, 414)
        Me.TPSummary.TabIndex = 0
        Me.TPSummary.Text = "Customer Summary"
        '
        'CAMpnlListview
        '
        Me.CAMpnlListview.Controls.Add(Me.CAMlvwSummary)
        Me.CAMpnlListview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMpnlListview.Location = New System.Drawing.Point(0, 43)
        Me.CAMpnlListview.Name = "CAMpnlListview"
        Me.CAMpnlListview.Size = New System.Drawing.Size(734, 371)
        Me.CAMpnlListview.TabIndex = 2
        '
        'CAMlvwSummary
        '
        Me.CAMlvwSummary.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CAMcolAccount, Me.CAMcolName, Me.CAMcolPhone, Me.CAMcolFax, Me.CAMcolAddress, Me.CAMcolCity, Me.CAMcolState, Me.CAMcolZIP, Me.CAMcolNotes})
        Me.CAMlvwSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMlvwSummary.FullRowSelect = True
        Me.CAMlvwSummary.GridLines = True
        Me.CAMlvwSummary.Location = New System.Drawing.Point(0, 0)
        Me.CAMlvwSummary.Name = "CAMlvwSummary"
        Me.CAMlvwSummary.Size = New System.Drawing.Size(734, 371)
        Me.CAMlvwSummary.TabIndex = 1
        Me.CAMlvwSummary.UseCompatibleStateImageBehavior = False
        Me.CAMlvwSummary.View = System.Windows.Forms.View.Details
        '
        'CAMcolAccount
        '
        Me.CAMcolAccount.Text = "ACCOUNT NUMBER"
        Me.CAMcolAccount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMcolAccount.Width = 120
        '
        'CAMcolName
        '
        Me.CAMcolName.Text = "BILLING NAME"
        Me.CAMcolName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMcolName.Width = 225
        '
        'CAMcolPhone
        '
        Me.CAMcolPhone.Text = "PHONE"
        Me.CAMcolPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMcolPhone.Width = 85
        '
        'CAMcolFax
        '
        Me.CAMcolFax.Text = "FAX"
        Me.CAMcolFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMcolFax.Width = 85
        '
        'CAMcolAddress
        '
        Me.CAMcolAddress.Text = "STREET ADDRESS"
        Me.CAMcolAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMcolAddress.Width = 200
        '
        'CAMcolCity
        '
        Me.CAMcolCity.Text = "CITY"
        Me.CAMcolCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMcolCity.Width = 180
        '
        'CAMcolState
        '
        Me.CAMcolState.Text = "STATE"
        Me.CAMcolState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMcolState.Width = 50
        '
        'CAMcolZIP
        '
        Me.CAMcolZIP.Text = "ZIP CODE"
        Me.CAMcolZIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMcolZIP.Width = 85
        '
        'CAMcolNotes
        '
        Me.CAMcolNotes.Text = "NOTES"
        Me.CAMcolNotes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMcolNotes.Width = 400
        '
        'CAMsplFilterListview
        '
        Me.CAMsplFilterListview.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMsplFilterListview.Location = New System.Drawing.Point(0, 40)
        Me.CAMsplFilterListview.Name = "CAMsplFilterListview"
        Me.CAMsplFilterListview.Size = New System.Drawing.Size(734, 3)
        Me.CAMsplFilterListview.TabIndex = 1
        Me.CAMsplFilterListview.TabStop = False
        '
        'CAMpnlFilter
        '
        Me.CAMpnlFilter.Controls.Add(Me.CAMchkShowInactive)
        Me.CAMpnlFilter.Controls.Add(Me.CAMbtnExecute)
        Me.CAMpnlFilter.Controls.Add(Me.CAMcboFilterList)
        Me.CAMpnlFilter.Controls.Add(Me.CAMtxtFilterCriteria)
        Me.CAMpnlFilter.Controls.Add(Me.CAMlblFilterCriteria)
        Me.CAMpnlFilter.Controls.Add(Me.CAMlblFilterList)
        Me.CAMpnlFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMpnlFilter.Location = New System.Drawing.Point(0, 0)
        Me.CAMpnlFilter.Name = "CAMpnlFilter"
        Me.CAMpnlFilter.Size = New System.Drawing.Size(734, 40)
        Me.CAMpnlFilter.TabIndex = 0
        '
        'CAMchkShowInactive
        '
        Me.CAMchkShowInactive.Location = New System.Drawing.Point(632, 8)
        Me.CAMchkShowInactive.Name = "CAMchkShowInactive"
        Me.CAMchkShowInactive.Size = New System.Drawing.Size(96, 24)
        Me.CAMchkShowInactive.TabIndex = 6
        Me.CAMchkShowInactive.Text = "Show Inactive"
        '
        'CAMbtnExecute
        '
        Me.CAMbtnExecute.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnExecute.Image = CType(resources.GetObject("CAMbtnExecute.Image"), System.Drawing.Image)
        Me.CAMbtnExecute.Location = New System.Drawing.Point(552, 8)
        Me.CAMbtnExecute.Name = "CAMbtnExecute"
        Me.CAMbtnExecute.Size = New System.Drawing.Size(75, 26)
        Me.CAMbtnExecute.TabIndex = 5
        Me.CAMbtnExecute.Text = "Execute"
        Me.CAMbtnExecute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CAMbtnExecute.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CAMcboFilterList
        '
        Me.CAMcboFilterList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMcboFilterList.Items.AddRange(New Object() {"NO FILTER", "-", "ACCOUNT NUMBER", "BILLING NAME", "COMMENTS", "PAYMENT METHOD", "PHYSICAL ADDRESS", "PHYSICAL CITY", "PHYSICAL STATE", "PHYSICAL ZIP"})
        Me.CAMcboFilterList.Location = New System.Drawing.Point(96, 8)
        Me.CAMcboFilterList.Name = "CAMcboFilterList"
        Me.CAMcboFilterList.Size = New System.Drawing.Size(152, 21)
        Me.CAMcboFilterList.TabIndex = 3
        '
        'CAMtxtFilterCriteria
        '
        Me.CAMtxtFilterCriteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtFilterCriteria.Location = New System.Drawing.Point(344, 8)
        Me.CAMtxtFilterCriteria.Name = "CAMtxtFilterCriteria"
        Me.CAMtxtFilterCriteria.Size = New System.Drawing.Size(200, 21)
        Me.CAMtxtFilterCriteria.TabIndex = 4
        '
        'CAMlblFilterCriteria
        '
        Me.CAMlblFilterCriteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblFilterCriteria.Location = New System.Drawing.Point(256, 8)
        Me.CAMlblFilterCriteria.Name = "CAMlblFilterCriteria"
        Me.CAMlblFilterCriteria.Size = New System.Drawing.Size(88, 23)
        Me.CAMlblFilterCriteria.TabIndex = 2
        Me.CAMlblFilterCriteria.Text = "Filter Criteria:"
        '
        'CAMlblFilterList
        '
        Me.CAMlblFilterList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblFilterList.Location = New System.Drawing.Point(8, 8)
        Me.CAMlblFilterList.Name = "CAMlblFilterList"
        Me.CAMlblFilterList.Size = New System.Drawing.Size(88, 23)
        Me.CAMlblFilterList.TabIndex = 0
        Me.CAMlblFilterList.Text = "Filter list on:"
        '
        'TPDetails
        '
        Me.TPDetails.Controls.Add(Me.CAMpnlDetailsBase)
        Me.TPDetails.Location = New System.Drawing.Point(4, 22)
        Me.TPDetails.Name = "TPDetails"
        Me.TPDetails.Size = New System.Drawing.Size(734, 414)
        Me.TPDetails.TabIndex = 1
        Me.TPDetails.Text = "Customer Details"
        Me.TPDetails.Visible = False
        '
        'CAMpnlDetailsBase
        '
        Me.CAMpnlDetailsBase.Controls.Add(Me.CAMpnlLinked)
        Me.CAMpnlDetailsBase.Controls.Add(Me.CAMsplCommentsLinked)
        Me.CAMpnlDetailsBase.Controls.Add(Me.CAMpnlBilling)
        Me.CAMpnlDetailsBase.Controls.Add(Me.CAMsplIPCommentsLinked)
        Me.CAMpnlDetailsBase.Controls.Add(Me.CAMpnlMailingIP)
        Me.CAMpnlDetailsBase.Controls.Add(Me.CAMsplPhysicalIP)
        Me.CAMpnlDetailsBase.Controls.Add(Me.CAMpnlEmpty)
        Me.CAMpnlDetailsBase.Controls.Add(Me.CAMsplAddressCommentsEmpty)
        Me.CAMpnlDetailsBase.Controls.Add(Me.CAMpnlPhysicalComments)
        Me.CAMpnlDetailsBase.Controls.Add(Me.CAMsplCommonAddress)
        Me.CAMpnlDetailsBase.Controls.Add(Me.CAMpnlCommon)
        Me.CAMpnlDetailsBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMpnlDetailsBase.Location = New System.Drawing.Point(0, 0)
        Me.CAMpnlDetailsBase.Name = "CAMpnlDetailsBase"
        Me.CAMpnlDetailsBase.Size = New System.Drawing.Size(734, 414)
        Me.CAMpnlDetailsBase.TabIndex = 0
        '
        'CAMpnlLinked
        '
        Me.CAMpnlLinked.Controls.Add(Me.CAMgbxFiles)
        Me.CAMpnlLinked.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMpnlLinked.Location = New System.Drawing.Point(369, 289)
        Me.CAMpnlLinked.Name = "CAMpnlLinked"
        Me.CAMpnlLinked.Size = New System.Drawing.Size(365, 125)
        Me.CAMpnlLinked.TabIndex = 10
        '
        'CAMgbxFiles
        '
        Me.CAMgbxFiles.Controls.Add(Me.CAMpnlLinkedFiles)
        Me.CAMgbxFiles.Controls.Add(Me.CAMbtnLinkedRemove)
        Me.CAMgbxFiles.Controls.Add(Me.CAMbtnLinkedOpen)
        Me.CAMgbxFiles.Controls.Add(Me.CAMbtnLinkedAdd)
        Me.CAMgbxFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMgbxFiles.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CAMgbxFiles.ForeColor = System.Drawing.Color.Navy
        Me.CAMgbxFiles.Location = New System.Drawing.Point(0, 0)
        Me.CAMgbxFiles.Name = "CAMgbxFiles"
        Me.CAMgbxFiles.Size = New System.Drawing.Size(365, 125)
        Me.CAMgbxFiles.TabIndex = 6
        Me.CAMgbxFiles.TabStop = False
        Me.CAMgbxFiles.Text = "Linked Files"
        '
        'CAMpnlLinkedFiles
        '
        Me.CAMpnlLinkedFiles.Controls.Add(Me.CAMlblLinkedFileNameData)
        Me.CAMpnlLinkedFiles.Controls.Add(Me.CAMlblLinkedFileTypeData)
        Me.CAMpnlLinkedFiles.Controls.Add(Me.CAMlblLinkedFileInvoiceNumberData)
        Me.CAMpnlLinkedFiles.Controls.Add(Me.CAMlblLinkedFileLocationData)
        Me.CAMpnlLinkedFiles.Controls.Add(Me.CAMlvwFileNameLoc)
        Me.CAMpnlLinkedFiles.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMpnlLinkedFiles.Location = New System.Drawing.Point(3, 18)
        Me.CAMpnlLinkedFiles.Name = "CAMpnlLinkedFiles"
        Me.CAMpnlLinkedFiles.Size = New System.Drawing.Size(359, 66)
        Me.CAMpnlLinkedFiles.TabIndex = 9
        '
        'CAMlblLinkedFileNameData
        '
        Me.CAMlblLinkedFileNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_NAME", True))
        Me.CAMlblLinkedFileNameData.Location = New System.Drawing.Point(20, 20)
        Me.CAMlblLinkedFileNameData.Name = "CAMlblLinkedFileNameData"
        Me.CAMlblLinkedFileNameData.Size = New System.Drawing.Size(0, 0)
        Me.CAMlblLinkedFileNameData.TabIndex = 8
        '
        'CAMlblLinkedFileTypeData
        '
        Me.CAMlblLinkedFileTypeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_TYPE", True))
        Me.CAMlblLinkedFileTypeData.Location = New System.Drawing.Point(20, 20)
        Me.CAMlblLinkedFileTypeData.Name = "CAMlblLinkedFileTypeData"
        Me.CAMlblLinkedFileTypeData.Size = New System.Drawing.Size(0, 0)
        Me.CAMlblLinkedFileTypeData.TabIndex = 7
        '
        'CAMlblLinkedFileInvoiceNumberData
        '
        Me.CAMlblLinkedFileInvoiceNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_INVOICE_NUMBER", True))
        Me.CAMlblLinkedFileInvoiceNumberData.Location = New System.Drawing.Point(20, 20)
        Me.CAMlblLinkedFileInvoiceNumberData.Name = "CAMlblLinkedFileInvoiceNumberData"
        Me.CAMlblLinkedFileInvoiceNumberData.Size = New System.Drawing.Size(0, 0)
        Me.CAMlblLinkedFileInvoiceNumberData.TabIndex = 6
        '
        'CAMlblLinkedFileLocationData
        '
        Me.CAMlblLinkedFileLocationData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Linked_Files1, "tbl_LINKED_FILES.LINKED_FILE_LOCATION", True))
        Me.CAMlblLinkedFileLocationData.Location = New System.Drawing.Point(20, 20)
        Me.CAMlblLinkedFileLocationData.Name = "CAMlblLinkedFileLocationData"
        Me.CAMlblLinkedFileLocationData.Size = New System.Drawing.Size(0, 0)
        Me.CAMlblLinkedFileLocationData.TabIndex = 5
        '
        'CAMlvwFileNameLoc
        '
        Me.CAMlvwFileNameLoc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CAMlvwRowID, Me.CAMlvwFileName, Me.CAMlvwFileLocation})
        Me.CAMlvwFileNameLoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMlvwFileNameLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlvwFileNameLoc.FullRowSelect = True
        Me.CAMlvwFileNameLoc.GridLines = True
        Me.CAMlvwFileNameLoc.Location = New System.Drawing.Point(0, 0)
        Me.CAMlvwFileNameLoc.MultiSelect = False
        Me.CAMlvwFileNameLoc.Name = "CAMlvwFileNameLoc"
        Me.CAMlvwFileNameLoc.Size = New System.Drawing.Size(359, 66)
        Me.CAMlvwFileNameLoc.TabIndex = 4
        Me.CAMlvwFileNameLoc.TabStop = False
        Me.CAMlvwFileNameLoc.UseCompatibleStateImageBehavior = False
        Me.CAMlvwFileNameLoc.View = System.Windows.Forms.View.Details
        '
        'CAMlvwRowID
        '
        Me.CAMlvwRowID.Text = "ROWID"
        Me.CAMlvwRowID.Width = 0
        '
        'CAMlvwFileName
        '
        Me.CAMlvwFileName.Text = "FILE NAME"
        Me.CAMlvwFileName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMlvwFileName.Width = 130
        '
        'CAMlvwFileLocation
        '
        Me.CAMlvwFileLocation.Text = "FILE LOCATION"
        Me.CAMlvwFileLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMlvwFileLocation.Width = 220
        '
        'CAMbtnLinkedRemove
        '
        Me.CAMbtnLinkedRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMbtnLinkedRemove.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnLinkedRemove.Location = New System.Drawing.Point(280, 88)
        Me.CAMbtnLinkedRemove.Name = "CAMbtnLinkedRemove"
        Me.CAMbtnLinkedRemove.Size = New System.Drawing.Size(75, 26)
        Me.CAMbtnLinkedRemove.TabIndex = 34
        Me.CAMbtnLinkedRemove.Text = "Remove"
        '
        'CAMbtnLinkedOpen
        '
        Me.CAMbtnLinkedOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMbtnLinkedOpen.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnLinkedOpen.Location = New System.Drawing.Point(88, 88)
        Me.CAMbtnLinkedOpen.Name = "CAMbtnLinkedOpen"
        Me.CAMbtnLinkedOpen.Size = New System.Drawing.Size(75, 26)
        Me.CAMbtnLinkedOpen.TabIndex = 33
        Me.CAMbtnLinkedOpen.Text = "Open"
        '
        'CAMbtnLinkedAdd
        '
        Me.CAMbtnLinkedAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMbtnLinkedAdd.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnLinkedAdd.Location = New System.Drawing.Point(8, 88)
        Me.CAMbtnLinkedAdd.Name = "CAMbtnLinkedAdd"
        Me.CAMbtnLinkedAdd.Size = New System.Drawing.Size(75, 26)
        Me.CAMbtnLinkedAdd.TabIndex = 32
        Me.CAMbtnLinkedAdd.Text = "Add"
        '
        'CAMsplCommentsLinked
        '
        Me.CAMsplCommentsLinked.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMsplCommentsLinked.Location = New System.Drawing.Point(369, 286)
        Me.CAMsplCommentsLinked.Name = "CAMsplCommentsLinked"
        Me.CAMsplCommentsLinked.Size = New System.Drawing.Size(365, 3)
        Me.CAMsplCommentsLinked.TabIndex = 9
        Me.CAMsplCommentsLinked.TabStop = False
        '
        'CAMpnlBilling
        '
        Me.CAMpnlBilling.Controls.Add(Me.CAMgbxBillingAddress)
        Me.CAMpnlBilling.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMpnlBilling.Location = New System.Drawing.Point(369, 220)
        Me.CAMpnlBilling.Name = "CAMpnlBilling"
        Me.CAMpnlBilling.Size = New System.Drawing.Size(365, 66)
        Me.CAMpnlBilling.TabIndex = 8
        '
        'CAMgbxBillingAddress
        '
        Me.CAMgbxBillingAddress.Controls.Add(Me.CAMtxtBillingZip)
        Me.CAMgbxBillingAddress.Controls.Add(Me.CAMtxtBillingState)
        Me.CAMgbxBillingAddress.Controls.Add(Me.CAMtxtBillingCity)
        Me.CAMgbxBillingAddress.Controls.Add(Me.CAMtxtBillingAddress)
        Me.CAMgbxBillingAddress.Controls.Add(Me.CAMlblBillingZip)
        Me.CAMgbxBillingAddress.Controls.Add(Me.CAMlblBillingState)
        Me.CAMgbxBillingAddress.Controls.Add(Me.CAMlblBillingCity)
        Me.CAMgbxBillingAddress.Controls.Add(Me.CAMlblBillingAddress)
        Me.CAMgbxBillingAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMgbxBillingAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CAMgbxBillingAddress.ForeColor = System.Drawing.Color.Navy
        Me.CAMgbxBillingAddress.Location = New System.Drawing.Point(0, 0)
        Me.CAMgbxBillingAddress.Name = "CAMgbxBillingAddress"
        Me.CAMgbxBillingAddress.Size = New System.Drawing.Size(365, 66)
        Me.CAMgbxBillingAddress.TabIndex = 4
        Me.CAMgbxBillingAddress.TabStop = False
        Me.CAMgbxBillingAddress.Text = "Billing Address"
        '
        'CAMtxtBillingZip
        '
        Me.CAMtxtBillingZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_BILLING_ZIP", True))
        Me.CAMtxtBillingZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtBillingZip.Location = New System.Drawing.Point(272, 40)
        Me.CAMtxtBillingZip.Name = "CAMtxtBillingZip"
        Me.CAMtxtBillingZip.Size = New System.Drawing.Size(88, 22)
        Me.CAMtxtBillingZip.TabIndex = 28
        Me.CAMtxtBillingZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_BILLING2
        '
        Me.DS_tbl_BILLING2.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CAMtxtBillingState
        '
        Me.CAMtxtBillingState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_BILLING_STATE", True))
        Me.CAMtxtBillingState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtBillingState.Location = New System.Drawing.Point(208, 40)
        Me.CAMtxtBillingState.Name = "CAMtxtBillingState"
        Me.CAMtxtBillingState.Size = New System.Drawing.Size(32, 22)
        Me.CAMtxtBillingState.TabIndex = 27
        Me.CAMtxtBillingState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtBillingCity
        '
        Me.CAMtxtBillingCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_BILLING_CITY", True))
        Me.CAMtxtBillingCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtBillingCity.Location = New System.Drawing.Point(40, 40)
        Me.CAMtxtBillingCity.Name = "CAMtxtBillingCity"
        Me.CAMtxtBillingCity.Size = New System.Drawing.Size(128, 22)
        Me.CAMtxtBillingCity.TabIndex = 26
        Me.CAMtxtBillingCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtBillingAddress
        '
        Me.CAMtxtBillingAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_BILLING_ADDRESS", True))
        Me.CAMtxtBillingAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtBillingAddress.Location = New System.Drawing.Point(72, 16)
        Me.CAMtxtBillingAddress.Name = "CAMtxtBillingAddress"
        Me.CAMtxtBillingAddress.Size = New System.Drawing.Size(288, 22)
        Me.CAMtxtBillingAddress.TabIndex = 25
        Me.CAMtxtBillingAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMlblBillingZip
        '
        Me.CAMlblBillingZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblBillingZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblBillingZip.Location = New System.Drawing.Point(240, 40)
        Me.CAMlblBillingZip.Name = "CAMlblBillingZip"
        Me.CAMlblBillingZip.Size = New System.Drawing.Size(32, 22)
        Me.CAMlblBillingZip.TabIndex = 14
        Me.CAMlblBillingZip.Text = "Zip"
        Me.CAMlblBillingZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAMlblBillingState
        '
        Me.CAMlblBillingState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblBillingState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblBillingState.Location = New System.Drawing.Point(168, 40)
        Me.CAMlblBillingState.Name = "CAMlblBillingState"
        Me.CAMlblBillingState.Size = New System.Drawing.Size(40, 22)
        Me.CAMlblBillingState.TabIndex = 13
        Me.CAMlblBillingState.Text = "State"
        Me.CAMlblBillingState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAMlblBillingCity
        '
        Me.CAMlblBillingCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblBillingCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblBillingCity.Location = New System.Drawing.Point(8, 40)
        Me.CAMlblBillingCity.Name = "CAMlblBillingCity"
        Me.CAMlblBillingCity.Size = New System.Drawing.Size(32, 22)
        Me.CAMlblBillingCity.TabIndex = 12
        Me.CAMlblBillingCity.Text = "City"
        Me.CAMlblBillingCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAMlblBillingAddress
        '
        Me.CAMlblBillingAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblBillingAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblBillingAddress.Location = New System.Drawing.Point(8, 16)
        Me.CAMlblBillingAddress.Name = "CAMlblBillingAddress"
        Me.CAMlblBillingAddress.Size = New System.Drawing.Size(64, 23)
        Me.CAMlblBillingAddress.TabIndex = 11
        Me.CAMlblBillingAddress.Text = "Address"
        Me.CAMlblBillingAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAMsplIPCommentsLinked
        '
        Me.CAMsplIPCommentsLinked.Location = New System.Drawing.Point(366, 220)
        Me.CAMsplIPCommentsLinked.Name = "CAMsplIPCommentsLinked"
        Me.CAMsplIPCommentsLinked.Size = New System.Drawing.Size(3, 194)
        Me.CAMsplIPCommentsLinked.TabIndex = 7
        Me.CAMsplIPCommentsLinked.TabStop = False
        '
        'CAMpnlMailingIP
        '
        Me.CAMpnlMailingIP.Controls.Add(Me.CAMpnlIP)
        Me.CAMpnlMailingIP.Controls.Add(Me.CAMsplDescriptionIP)
        Me.CAMpnlMailingIP.Controls.Add(Me.CAMpnlMailing)
        Me.CAMpnlMailingIP.Dock = System.Windows.Forms.DockStyle.Left
        Me.CAMpnlMailingIP.Location = New System.Drawing.Point(0, 220)
        Me.CAMpnlMailingIP.Name = "CAMpnlMailingIP"
        Me.CAMpnlMailingIP.Size = New System.Drawing.Size(366, 194)
        Me.CAMpnlMailingIP.TabIndex = 6
        '
        'CAMpnlIP
        '
        Me.CAMpnlIP.Controls.Add(Me.CAMgbxIP)
        Me.CAMpnlIP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMpnlIP.Location = New System.Drawing.Point(0, 69)
        Me.CAMpnlIP.Name = "CAMpnlIP"
        Me.CAMpnlIP.Size = New System.Drawing.Size(366, 125)
        Me.CAMpnlIP.TabIndex = 4
        '
        'CAMgbxIP
        '
        Me.CAMgbxIP.Controls.Add(Me.CAMbtnAgentDelete)
        Me.CAMgbxIP.Controls.Add(Me.CAMbtnAgentEdit)
        Me.CAMgbxIP.Controls.Add(Me.CAMbtnAgentAdd)
        Me.CAMgbxIP.Controls.Add(Me.CAMpnlIPList)
        Me.CAMgbxIP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMgbxIP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CAMgbxIP.ForeColor = System.Drawing.Color.Navy
        Me.CAMgbxIP.Location = New System.Drawing.Point(0, 0)
        Me.CAMgbxIP.Name = "CAMgbxIP"
        Me.CAMgbxIP.Size = New System.Drawing.Size(366, 125)
        Me.CAMgbxIP.TabIndex = 5
        Me.CAMgbxIP.TabStop = False
        Me.CAMgbxIP.Text = "Customer Contacts"
        '
        'CAMbtnAgentDelete
        '
        Me.CAMbtnAgentDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMbtnAgentDelete.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnAgentDelete.Location = New System.Drawing.Point(280, 88)
        Me.CAMbtnAgentDelete.Name = "CAMbtnAgentDelete"
        Me.CAMbtnAgentDelete.Size = New System.Drawing.Size(75, 26)
        Me.CAMbtnAgentDelete.TabIndex = 31
        Me.CAMbtnAgentDelete.Text = "Delete"
        '
        'CAMbtnAgentEdit
        '
        Me.CAMbtnAgentEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMbtnAgentEdit.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnAgentEdit.Location = New System.Drawing.Point(88, 88)
        Me.CAMbtnAgentEdit.Name = "CAMbtnAgentEdit"
        Me.CAMbtnAgentEdit.Size = New System.Drawing.Size(75, 26)
        Me.CAMbtnAgentEdit.TabIndex = 30
        Me.CAMbtnAgentEdit.Text = "View/Edit"
        '
        'CAMbtnAgentAdd
        '
        Me.CAMbtnAgentAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMbtnAgentAdd.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnAgentAdd.Location = New System.Drawing.Point(8, 88)
        Me.CAMbtnAgentAdd.Name = "CAMbtnAgentAdd"
        Me.CAMbtnAgentAdd.Size = New System.Drawing.Size(75, 26)
        Me.CAMbtnAgentAdd.TabIndex = 29
        Me.CAMbtnAgentAdd.Text = "Add"
        '
        'CAMpnlIPList
        '
        Me.CAMpnlIPList.Controls.Add(Me.CAMlvwIP)
        Me.CAMpnlIPList.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMpnlIPList.Location = New System.Drawing.Point(3, 18)
        Me.CAMpnlIPList.Name = "CAMpnlIPList"
        Me.CAMpnlIPList.Size = New System.Drawing.Size(360, 66)
        Me.CAMpnlIPList.TabIndex = 19
        '
        'CAMlvwIP
        '
        Me.CAMlvwIP.AllowColumnReorder = True
        Me.CAMlvwIP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CAMlvwIP_ID, Me.CAMlvwIP_Name, Me.CAMlvwIP_Notes})
        Me.CAMlvwIP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMlvwIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlvwIP.FullRowSelect = True
        Me.CAMlvwIP.GridLines = True
        Me.CAMlvwIP.Location = New System.Drawing.Point(0, 0)
        Me.CAMlvwIP.MultiSelect = False
        Me.CAMlvwIP.Name = "CAMlvwIP"
        Me.CAMlvwIP.Size = New System.Drawing.Size(360, 66)
        Me.CAMlvwIP.TabIndex = 21
        Me.CAMlvwIP.TabStop = False
        Me.CAMlvwIP.UseCompatibleStateImageBehavior = False
        Me.CAMlvwIP.View = System.Windows.Forms.View.Details
        '
        'CAMlvwIP_ID
        '
        Me.CAMlvwIP_ID.Text = "ID"
        Me.CAMlvwIP_ID.Width = 0
        '
        'CAMlvwIP_Name
        '
        Me.CAMlvwIP_Name.Text = "NAME"
        Me.CAMlvwIP_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMlvwIP_Name.Width = 165
        '
        'CAMlvwIP_Notes
        '
        Me.CAMlvwIP_Notes.Text = "NOTES"
        Me.CAMlvwIP_Notes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CAMlvwIP_Notes.Width = 190
        '
        'CAMsplDescriptionIP
        '
        Me.CAMsplDescriptionIP.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMsplDescriptionIP.Location = New System.Drawing.Point(0, 66)
        Me.CAMsplDescriptionIP.Name = "CAMsplDescriptionIP"
        Me.CAMsplDescriptionIP.Size = New System.Drawing.Size(366, 3)
        Me.CAMsplDescriptionIP.TabIndex = 3
        Me.CAMsplDescriptionIP.TabStop = False
        '
        'CAMpnlMailing
        '
        Me.CAMpnlMailing.Controls.Add(Me.CAMgbxMailingAddress)
        Me.CAMpnlMailing.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMpnlMailing.Location = New System.Drawing.Point(0, 0)
        Me.CAMpnlMailing.Name = "CAMpnlMailing"
        Me.CAMpnlMailing.Size = New System.Drawing.Size(366, 66)
        Me.CAMpnlMailing.TabIndex = 2
        '
        'CAMgbxMailingAddress
        '
        Me.CAMgbxMailingAddress.Controls.Add(Me.CAMtxtMailingZip)
        Me.CAMgbxMailingAddress.Controls.Add(Me.CAMtxtMailingState)
        Me.CAMgbxMailingAddress.Controls.Add(Me.CAMtxtMailingCity)
        Me.CAMgbxMailingAddress.Controls.Add(Me.CAMtxtMailingAddress)
        Me.CAMgbxMailingAddress.Controls.Add(Me.CAMlblMailingZip)
        Me.CAMgbxMailingAddress.Controls.Add(Me.CAMlblMailingState)
        Me.CAMgbxMailingAddress.Controls.Add(Me.CAMlblMailingCity)
        Me.CAMgbxMailingAddress.Controls.Add(Me.CAMlblMailingAddress)
        Me.CAMgbxMailingAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMgbxMailingAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CAMgbxMailingAddress.ForeColor = System.Drawing.Color.Navy
        Me.CAMgbxMailingAddress.Location = New System.Drawing.Point(0, 0)
        Me.CAMgbxMailingAddress.Name = "CAMgbxMailingAddress"
        Me.CAMgbxMailingAddress.Size = New System.Drawing.Size(366, 66)
        Me.CAMgbxMailingAddress.TabIndex = 3
        Me.CAMgbxMailingAddress.TabStop = False
        Me.CAMgbxMailingAddress.Text = "Mailing Address"
        '
        'CAMtxtMailingZip
        '
        Me.CAMtxtMailingZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_MAILING_ZIP", True))
        Me.CAMtxtMailingZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtMailingZip.Location = New System.Drawing.Point(272, 40)
        Me.CAMtxtMailingZip.Name = "CAMtxtMailingZip"
        Me.CAMtxtMailingZip.Size = New System.Drawing.Size(88, 22)
        Me.CAMtxtMailingZip.TabIndex = 24
        Me.CAMtxtMailingZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtMailingState
        '
        Me.CAMtxtMailingState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_MAILING_STATE", True))
        Me.CAMtxtMailingState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtMailingState.Location = New System.Drawing.Point(208, 40)
        Me.CAMtxtMailingState.Name = "CAMtxtMailingState"
        Me.CAMtxtMailingState.Size = New System.Drawing.Size(32, 22)
        Me.CAMtxtMailingState.TabIndex = 23
        Me.CAMtxtMailingState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtMailingCity
        '
        Me.CAMtxtMailingCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_MAILING_CITY", True))
        Me.CAMtxtMailingCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtMailingCity.Location = New System.Drawing.Point(40, 40)
        Me.CAMtxtMailingCity.Name = "CAMtxtMailingCity"
        Me.CAMtxtMailingCity.Size = New System.Drawing.Size(128, 22)
        Me.CAMtxtMailingCity.TabIndex = 22
        Me.CAMtxtMailingCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtMailingAddress
        '
        Me.CAMtxtMailingAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_MAILING_ADDRESS", True))
        Me.CAMtxtMailingAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtMailingAddress.Location = New System.Drawing.Point(72, 16)
        Me.CAMtxtMailingAddress.Name = "CAMtxtMailingAddress"
        Me.CAMtxtMailingAddress.Size = New System.Drawing.Size(288, 22)
        Me.CAMtxtMailingAddress.TabIndex = 21
        Me.CAMtxtMailingAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMlblMailingZip
        '
        Me.CAMlblMailingZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblMailingZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblMailingZip.Location = New System.Drawing.Point(240, 40)
        Me.CAMlblMailingZip.Name = "CAMlblMailingZip"
        Me.CAMlblMailingZip.Size = New System.Drawing.Size(32, 22)
        Me.CAMlblMailingZip.TabIndex = 14
        Me.CAMlblMailingZip.Text = "Zip"
        Me.CAMlblMailingZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAMlblMailingState
        '
        Me.CAMlblMailingState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblMailingState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblMailingState.Location = New System.Drawing.Point(168, 40)
        Me.CAMlblMailingState.Name = "CAMlblMailingState"
        Me.CAMlblMailingState.Size = New System.Drawing.Size(40, 22)
        Me.CAMlblMailingState.TabIndex = 13
        Me.CAMlblMailingState.Text = "State"
        Me.CAMlblMailingState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAMlblMailingCity
        '
        Me.CAMlblMailingCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblMailingCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblMailingCity.Location = New System.Drawing.Point(8, 40)
        Me.CAMlblMailingCity.Name = "CAMlblMailingCity"
        Me.CAMlblMailingCity.Size = New System.Drawing.Size(32, 22)
        Me.CAMlblMailingCity.TabIndex = 12
        Me.CAMlblMailingCity.Text = "City"
        Me.CAMlblMailingCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAMlblMailingAddress
        '
        Me.CAMlblMailingAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblMailingAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblMailingAddress.Location = New System.Drawing.Point(8, 16)
        Me.CAMlblMailingAddress.Name = "CAMlblMailingAddress"
        Me.CAMlblMailingAddress.Size = New System.Drawing.Size(64, 23)
        Me.CAMlblMailingAddress.TabIndex = 11
        Me.CAMlblMailingAddress.Text = "Address"
        Me.CAMlblMailingAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAMsplPhysicalIP
        '
        Me.CAMsplPhysicalIP.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMsplPhysicalIP.Location = New System.Drawing.Point(0, 217)
        Me.CAMsplPhysicalIP.Name = "CAMsplPhysicalIP"
        Me.CAMsplPhysicalIP.Size = New System.Drawing.Size(734, 3)
        Me.CAMsplPhysicalIP.TabIndex = 5
        Me.CAMsplPhysicalIP.TabStop = False
        '
        'CAMpnlEmpty
        '
        Me.CAMpnlEmpty.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMpnlEmpty.Location = New System.Drawing.Point(0, 217)
        Me.CAMpnlEmpty.Name = "CAMpnlEmpty"
        Me.CAMpnlEmpty.Size = New System.Drawing.Size(734, 0)
        Me.CAMpnlEmpty.TabIndex = 4
        '
        'CAMsplAddressCommentsEmpty
        '
        Me.CAMsplAddressCommentsEmpty.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMsplAddressCommentsEmpty.Location = New System.Drawing.Point(0, 214)
        Me.CAMsplAddressCommentsEmpty.Name = "CAMsplAddressCommentsEmpty"
        Me.CAMsplAddressCommentsEmpty.Size = New System.Drawing.Size(734, 3)
        Me.CAMsplAddressCommentsEmpty.TabIndex = 3
        Me.CAMsplAddressCommentsEmpty.TabStop = False
        '
        'CAMpnlPhysicalComments
        '
        Me.CAMpnlPhysicalComments.Controls.Add(Me.CAMpnlComments)
        Me.CAMpnlPhysicalComments.Controls.Add(Me.CAMsplStreetMailing)
        Me.CAMpnlPhysicalComments.Controls.Add(Me.CAMpnlPhysical)
        Me.CAMpnlPhysicalComments.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMpnlPhysicalComments.Location = New System.Drawing.Point(0, 115)
        Me.CAMpnlPhysicalComments.Name = "CAMpnlPhysicalComments"
        Me.CAMpnlPhysicalComments.Size = New System.Drawing.Size(734, 99)
        Me.CAMpnlPhysicalComments.TabIndex = 2
        '
        'CAMpnlComments
        '
        Me.CAMpnlComments.Controls.Add(Me.CAMgbxComments)
        Me.CAMpnlComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMpnlComments.Location = New System.Drawing.Point(369, 0)
        Me.CAMpnlComments.Name = "CAMpnlComments"
        Me.CAMpnlComments.Size = New System.Drawing.Size(365, 99)
        Me.CAMpnlComments.TabIndex = 2
        '
        'CAMgbxComments
        '
        Me.CAMgbxComments.Controls.Add(Me.CAMlblDataCompany)
        Me.CAMgbxComments.Controls.Add(Me.CAMlblAssignCompany)
        Me.CAMgbxComments.Controls.Add(Me.CAMcboAssignCompany)
        Me.CAMgbxComments.Controls.Add(Me.CAMtxtComments)
        Me.CAMgbxComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMgbxComments.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CAMgbxComments.ForeColor = System.Drawing.Color.Navy
        Me.CAMgbxComments.Location = New System.Drawing.Point(0, 0)
        Me.CAMgbxComments.Name = "CAMgbxComments"
        Me.CAMgbxComments.Size = New System.Drawing.Size(365, 99)
        Me.CAMgbxComments.TabIndex = 2
        Me.CAMgbxComments.TabStop = False
        Me.CAMgbxComments.Text = "Comments"
        '
        'CAMlblDataCompany
        '
        Me.CAMlblDataCompany.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_COMPANY", True))
        Me.CAMlblDataCompany.Location = New System.Drawing.Point(20, 20)
        Me.CAMlblDataCompany.Name = "CAMlblDataCompany"
        Me.CAMlblDataCompany.Size = New System.Drawing.Size(0, 0)
        Me.CAMlblDataCompany.TabIndex = 56
        '
        'CAMlblAssignCompany
        '
        Me.CAMlblAssignCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblAssignCompany.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblAssignCompany.Location = New System.Drawing.Point(8, 72)
        Me.CAMlblAssignCompany.Name = "CAMlblAssignCompany"
        Me.CAMlblAssignCompany.Size = New System.Drawing.Size(128, 23)
        Me.CAMlblAssignCompany.TabIndex = 55
        Me.CAMlblAssignCompany.Text = "Assigned Company"
        Me.CAMlblAssignCompany.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAMcboAssignCompany
        '
        Me.CAMcboAssignCompany.DataSource = Me.DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO
        Me.CAMcboAssignCompany.DisplayMember = "COMPANY_NAME"
        Me.CAMcboAssignCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMcboAssignCompany.Location = New System.Drawing.Point(136, 72)
        Me.CAMcboAssignCompany.Name = "CAMcboAssignCompany"
        Me.CAMcboAssignCompany.Size = New System.Drawing.Size(226, 24)
        Me.CAMcboAssignCompany.TabIndex = 21
        '
        'DS_tbl_COMPANY_INFO1
        '
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMPANY_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CAMtxtComments
        '
        Me.CAMtxtComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_COMMENTS", True))
        Me.CAMtxtComments.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMtxtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtComments.Location = New System.Drawing.Point(3, 18)
        Me.CAMtxtComments.Multiline = True
        Me.CAMtxtComments.Name = "CAMtxtComments"
        Me.CAMtxtComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CAMtxtComments.Size = New System.Drawing.Size(359, 54)
        Me.CAMtxtComments.TabIndex = 20
        '
        'CAMsplStreetMailing
        '
        Me.CAMsplStreetMailing.Location = New System.Drawing.Point(366, 0)
        Me.CAMsplStreetMailing.Name = "CAMsplStreetMailing"
        Me.CAMsplStreetMailing.Size = New System.Drawing.Size(3, 99)
        Me.CAMsplStreetMailing.TabIndex = 1
        Me.CAMsplStreetMailing.TabStop = False
        '
        'CAMpnlPhysical
        '
        Me.CAMpnlPhysical.Controls.Add(Me.CAMgbxOwnerPhysicalAddress)
        Me.CAMpnlPhysical.Dock = System.Windows.Forms.DockStyle.Left
        Me.CAMpnlPhysical.Location = New System.Drawing.Point(0, 0)
        Me.CAMpnlPhysical.Name = "CAMpnlPhysical"
        Me.CAMpnlPhysical.Size = New System.Drawing.Size(366, 99)
        Me.CAMpnlPhysical.TabIndex = 0
        '
        'CAMgbxOwnerPhysicalAddress
        '
        Me.CAMgbxOwnerPhysicalAddress.Controls.Add(Me.CAMbtnCopyBilling)
        Me.CAMgbxOwnerPhysicalAddress.Controls.Add(Me.CAMbtnCopyMailing)
        Me.CAMgbxOwnerPhysicalAddress.Controls.Add(Me.CAMlblPhysicalZip)
        Me.CAMgbxOwnerPhysicalAddress.Controls.Add(Me.CAMlblPhysicalState)
        Me.CAMgbxOwnerPhysicalAddress.Controls.Add(Me.CAMlblPhysicalCity)
        Me.CAMgbxOwnerPhysicalAddress.Controls.Add(Me.CAMlblPhysicalAddress)
        Me.CAMgbxOwnerPhysicalAddress.Controls.Add(Me.CAMtxtPhysicalZip)
        Me.CAMgbxOwnerPhysicalAddress.Controls.Add(Me.CAMtxtPhysicalState)
        Me.CAMgbxOwnerPhysicalAddress.Controls.Add(Me.CAMtxtPhysicalCity)
        Me.CAMgbxOwnerPhysicalAddress.Controls.Add(Me.CAMtxtPhysicalAddress)
        Me.CAMgbxOwnerPhysicalAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMgbxOwnerPhysicalAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CAMgbxOwnerPhysicalAddress.ForeColor = System.Drawing.Color.Navy
        Me.CAMgbxOwnerPhysicalAddress.Location = New System.Drawing.Point(0, 0)
        Me.CAMgbxOwnerPhysicalAddress.Name = "CAMgbxOwnerPhysicalAddress"
        Me.CAMgbxOwnerPhysicalAddress.Size = New System.Drawing.Size(366, 99)
        Me.CAMgbxOwnerPhysicalAddress.TabIndex = 1
        Me.CAMgbxOwnerPhysicalAddress.TabStop = False
        Me.CAMgbxOwnerPhysicalAddress.Text = "Physical Address"
        '
        'CAMbtnCopyBilling
        '
        Me.CAMbtnCopyBilling.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMbtnCopyBilling.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnCopyBilling.Location = New System.Drawing.Point(187, 68)
        Me.CAMbtnCopyBilling.Name = "CAMbtnCopyBilling"
        Me.CAMbtnCopyBilling.Size = New System.Drawing.Size(104, 26)
        Me.CAMbtnCopyBilling.TabIndex = 19
        Me.CAMbtnCopyBilling.Text = "Copy to Billing"
        '
        'CAMbtnCopyMailing
        '
        Me.CAMbtnCopyMailing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMbtnCopyMailing.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnCopyMailing.Location = New System.Drawing.Point(75, 68)
        Me.CAMbtnCopyMailing.Name = "CAMbtnCopyMailing"
        Me.CAMbtnCopyMailing.Size = New System.Drawing.Size(104, 26)
        Me.CAMbtnCopyMailing.TabIndex = 18
        Me.CAMbtnCopyMailing.Text = "Copy to Mailing"
        '
        'CAMlblPhysicalZip
        '
        Me.CAMlblPhysicalZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblPhysicalZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblPhysicalZip.Location = New System.Drawing.Point(240, 40)
        Me.CAMlblPhysicalZip.Name = "CAMlblPhysicalZip"
        Me.CAMlblPhysicalZip.Size = New System.Drawing.Size(32, 22)
        Me.CAMlblPhysicalZip.TabIndex = 10
        Me.CAMlblPhysicalZip.Text = "Zip"
        Me.CAMlblPhysicalZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAMlblPhysicalState
        '
        Me.CAMlblPhysicalState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblPhysicalState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblPhysicalState.Location = New System.Drawing.Point(168, 40)
        Me.CAMlblPhysicalState.Name = "CAMlblPhysicalState"
        Me.CAMlblPhysicalState.Size = New System.Drawing.Size(40, 22)
        Me.CAMlblPhysicalState.TabIndex = 9
        Me.CAMlblPhysicalState.Text = "State"
        Me.CAMlblPhysicalState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAMlblPhysicalCity
        '
        Me.CAMlblPhysicalCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblPhysicalCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblPhysicalCity.Location = New System.Drawing.Point(8, 40)
        Me.CAMlblPhysicalCity.Name = "CAMlblPhysicalCity"
        Me.CAMlblPhysicalCity.Size = New System.Drawing.Size(32, 22)
        Me.CAMlblPhysicalCity.TabIndex = 8
        Me.CAMlblPhysicalCity.Text = "City"
        Me.CAMlblPhysicalCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAMlblPhysicalAddress
        '
        Me.CAMlblPhysicalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblPhysicalAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblPhysicalAddress.Location = New System.Drawing.Point(8, 16)
        Me.CAMlblPhysicalAddress.Name = "CAMlblPhysicalAddress"
        Me.CAMlblPhysicalAddress.Size = New System.Drawing.Size(64, 23)
        Me.CAMlblPhysicalAddress.TabIndex = 7
        Me.CAMlblPhysicalAddress.Text = "Address"
        Me.CAMlblPhysicalAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAMtxtPhysicalZip
        '
        Me.CAMtxtPhysicalZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_ZIP", True))
        Me.CAMtxtPhysicalZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtPhysicalZip.Location = New System.Drawing.Point(272, 40)
        Me.CAMtxtPhysicalZip.Name = "CAMtxtPhysicalZip"
        Me.CAMtxtPhysicalZip.Size = New System.Drawing.Size(88, 22)
        Me.CAMtxtPhysicalZip.TabIndex = 17
        Me.CAMtxtPhysicalZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtPhysicalState
        '
        Me.CAMtxtPhysicalState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_STATE", True))
        Me.CAMtxtPhysicalState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtPhysicalState.Location = New System.Drawing.Point(208, 40)
        Me.CAMtxtPhysicalState.Name = "CAMtxtPhysicalState"
        Me.CAMtxtPhysicalState.Size = New System.Drawing.Size(32, 22)
        Me.CAMtxtPhysicalState.TabIndex = 16
        Me.CAMtxtPhysicalState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtPhysicalCity
        '
        Me.CAMtxtPhysicalCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_CITY", True))
        Me.CAMtxtPhysicalCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtPhysicalCity.Location = New System.Drawing.Point(40, 40)
        Me.CAMtxtPhysicalCity.Name = "CAMtxtPhysicalCity"
        Me.CAMtxtPhysicalCity.Size = New System.Drawing.Size(128, 22)
        Me.CAMtxtPhysicalCity.TabIndex = 15
        Me.CAMtxtPhysicalCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtPhysicalAddress
        '
        Me.CAMtxtPhysicalAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_ADDRESS", True))
        Me.CAMtxtPhysicalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtPhysicalAddress.Location = New System.Drawing.Point(72, 16)
        Me.CAMtxtPhysicalAddress.Name = "CAMtxtPhysicalAddress"
        Me.CAMtxtPhysicalAddress.Size = New System.Drawing.Size(288, 22)
        Me.CAMtxtPhysicalAddress.TabIndex = 14
        Me.CAMtxtPhysicalAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMsplCommonAddress
        '
        Me.CAMsplCommonAddress.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMsplCommonAddress.Location = New System.Drawing.Point(0, 112)
        Me.CAMsplCommonAddress.Name = "CAMsplCommonAddress"
        Me.CAMsplCommonAddress.Size = New System.Drawing.Size(734, 3)
        Me.CAMsplCommonAddress.TabIndex = 1
        Me.CAMsplCommonAddress.TabStop = False
        '
        'CAMpnlCommon
        '
        Me.CAMpnlCommon.Controls.Add(Me.CAMgbxCommonInfo)
        Me.CAMpnlCommon.Dock = System.Windows.Forms.DockStyle.Top
        Me.CAMpnlCommon.Location = New System.Drawing.Point(0, 0)
        Me.CAMpnlCommon.Name = "CAMpnlCommon"
        Me.CAMpnlCommon.Size = New System.Drawing.Size(734, 112)
        Me.CAMpnlCommon.TabIndex = 0
        '
        'CAMgbxCommonInfo
        '
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMtxtAccountRep)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMtxtSPID)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMtxtEmail)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMtxtDiscount)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMtxtDropRate)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMtxtPickupRate)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblAccountRep)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblDiscount)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblDropRate)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblPickupRate)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblSPID)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblEmail)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMtxtMileageRate)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblMileageRate)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblInactiveData)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMchkInactive)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMtxtCustomerName)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMtxtBillingMethod)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMtxtBaseRate)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblBillingMethod)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblBillingName)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblBaseRate)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMtxtPhone)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblPhone)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMlblFax)
        Me.CAMgbxCommonInfo.Controls.Add(Me.CAMtxtFax)
        Me.CAMgbxCommonInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMgbxCommonInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CAMgbxCommonInfo.ForeColor = System.Drawing.Color.Navy
        Me.CAMgbxCommonInfo.Location = New System.Drawing.Point(0, 0)
        Me.CAMgbxCommonInfo.Name = "CAMgbxCommonInfo"
        Me.CAMgbxCommonInfo.Size = New System.Drawing.Size(734, 112)
        Me.CAMgbxCommonInfo.TabIndex = 0
        Me.CAMgbxCommonInfo.TabStop = False
        Me.CAMgbxCommonInfo.Text = "Customer Information"
        '
        'CAMtxtAccountRep
        '
        Me.CAMtxtAccountRep.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_ACCT_REP", True))
        Me.CAMtxtAccountRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtAccountRep.Location = New System.Drawing.Point(464, 88)
        Me.CAMtxtAccountRep.Name = "CAMtxtAccountRep"
        Me.CAMtxtAccountRep.Size = New System.Drawing.Size(176, 22)
        Me.CAMtxtAccountRep.TabIndex = 18
        Me.CAMtxtAccountRep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtSPID
        '
        Me.CAMtxtSPID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_SPID", True))
        Me.CAMtxtSPID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtSPID.Location = New System.Drawing.Point(176, 40)
        Me.CAMtxtSPID.Name = "CAMtxtSPID"
        Me.CAMtxtSPID.Size = New System.Drawing.Size(184, 22)
        Me.CAMtxtSPID.TabIndex = 8
        Me.CAMtxtSPID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtEmail
        '
        Me.CAMtxtEmail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_EMAIL", True))
        Me.CAMtxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtEmail.Location = New System.Drawing.Point(56, 88)
        Me.CAMtxtEmail.Name = "CAMtxtEmail"
        Me.CAMtxtEmail.Size = New System.Drawing.Size(304, 22)
        Me.CAMtxtEmail.TabIndex = 11
        Me.CAMtxtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtDiscount
        '
        Me.CAMtxtDiscount.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_DISCOUNT", True))
        Me.CAMtxtDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtDiscount.Location = New System.Drawing.Point(648, 64)
        Me.CAMtxtDiscount.Name = "CAMtxtDiscount"
        Me.CAMtxtDiscount.Size = New System.Drawing.Size(80, 22)
        Me.CAMtxtDiscount.TabIndex = 17
        Me.CAMtxtDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtDropRate
        '
        Me.CAMtxtDropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_DROP_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.CAMtxtDropRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtDropRate.Location = New System.Drawing.Point(648, 40)
        Me.CAMtxtDropRate.Name = "CAMtxtDropRate"
        Me.CAMtxtDropRate.Size = New System.Drawing.Size(80, 22)
        Me.CAMtxtDropRate.TabIndex = 15
        Me.CAMtxtDropRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtPickupRate
        '
        Me.CAMtxtPickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_PICKUP_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.CAMtxtPickupRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtPickupRate.Location = New System.Drawing.Point(464, 40)
        Me.CAMtxtPickupRate.Name = "CAMtxtPickupRate"
        Me.CAMtxtPickupRate.Size = New System.Drawing.Size(80, 22)
        Me.CAMtxtPickupRate.TabIndex = 14
        Me.CAMtxtPickupRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMlblAccountRep
        '
        Me.CAMlblAccountRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblAccountRep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblAccountRep.Location = New System.Drawing.Point(371, 88)
        Me.CAMlblAccountRep.Name = "CAMlblAccountRep"
        Me.CAMlblAccountRep.Size = New System.Drawing.Size(88, 22)
        Me.CAMlblAccountRep.TabIndex = 86
        Me.CAMlblAccountRep.Text = "Account Rep"
        Me.CAMlblAccountRep.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CAMlblDiscount
        '
        Me.CAMlblDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblDiscount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblDiscount.Location = New System.Drawing.Point(556, 64)
        Me.CAMlblDiscount.Name = "CAMlblDiscount"
        Me.CAMlblDiscount.Size = New System.Drawing.Size(88, 22)
        Me.CAMlblDiscount.TabIndex = 85
        Me.CAMlblDiscount.Text = "Discount (%)"
        Me.CAMlblDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CAMlblDropRate
        '
        Me.CAMlblDropRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblDropRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblDropRate.Location = New System.Drawing.Point(556, 40)
        Me.CAMlblDropRate.Name = "CAMlblDropRate"
        Me.CAMlblDropRate.Size = New System.Drawing.Size(88, 22)
        Me.CAMlblDropRate.TabIndex = 84
        Me.CAMlblDropRate.Text = "Loaded Rate"
        Me.CAMlblDropRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CAMlblPickupRate
        '
        Me.CAMlblPickupRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblPickupRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblPickupRate.Location = New System.Drawing.Point(360, 40)
        Me.CAMlblPickupRate.Name = "CAMlblPickupRate"
        Me.CAMlblPickupRate.Size = New System.Drawing.Size(104, 22)
        Me.CAMlblPickupRate.TabIndex = 83
        Me.CAMlblPickupRate.Text = "Unloaded Rate"
        Me.CAMlblPickupRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAMlblSPID
        '
        Me.CAMlblSPID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblSPID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblSPID.Location = New System.Drawing.Point(8, 40)
        Me.CAMlblSPID.Name = "CAMlblSPID"
        Me.CAMlblSPID.Size = New System.Drawing.Size(168, 22)
        Me.CAMlblSPID.TabIndex = 82
        Me.CAMlblSPID.Text = "Service Provider ID (SPID)"
        Me.CAMlblSPID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAMlblEmail
        '
        Me.CAMlblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblEmail.Location = New System.Drawing.Point(8, 88)
        Me.CAMlblEmail.Name = "CAMlblEmail"
        Me.CAMlblEmail.Size = New System.Drawing.Size(48, 22)
        Me.CAMlblEmail.TabIndex = 81
        Me.CAMlblEmail.Text = "Email"
        Me.CAMlblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAMtxtMileageRate
        '
        Me.CAMtxtMileageRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.CAMtxtMileageRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtMileageRate.Location = New System.Drawing.Point(648, 16)
        Me.CAMtxtMileageRate.Name = "CAMtxtMileageRate"
        Me.CAMtxtMileageRate.Size = New System.Drawing.Size(80, 22)
        Me.CAMtxtMileageRate.TabIndex = 13
        Me.CAMtxtMileageRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMlblMileageRate
        '
        Me.CAMlblMileageRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblMileageRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblMileageRate.Location = New System.Drawing.Point(548, 16)
        Me.CAMlblMileageRate.Name = "CAMlblMileageRate"
        Me.CAMlblMileageRate.Size = New System.Drawing.Size(96, 22)
        Me.CAMlblMileageRate.TabIndex = 80
        Me.CAMlblMileageRate.Text = "Storage Rate"
        Me.CAMlblMileageRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CAMlblInactiveData
        '
        Me.CAMlblInactiveData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.INACTIVE", True))
        Me.CAMlblInactiveData.Location = New System.Drawing.Point(20, 20)
        Me.CAMlblInactiveData.Name = "CAMlblInactiveData"
        Me.CAMlblInactiveData.Size = New System.Drawing.Size(0, 0)
        Me.CAMlblInactiveData.TabIndex = 73
        '
        'CAMchkInactive
        '
        Me.CAMchkInactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMchkInactive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMchkInactive.Location = New System.Drawing.Point(648, 88)
        Me.CAMchkInactive.Name = "CAMchkInactive"
        Me.CAMchkInactive.Size = New System.Drawing.Size(80, 20)
        Me.CAMchkInactive.TabIndex = 19
        Me.CAMchkInactive.TabStop = False
        Me.CAMchkInactive.Text = "Inactive"
        '
        'CAMtxtCustomerName
        '
        Me.CAMtxtCustomerName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_NAME", True))
        Me.CAMtxtCustomerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtCustomerName.Location = New System.Drawing.Point(129, 16)
        Me.CAMtxtCustomerName.Name = "CAMtxtCustomerName"
        Me.CAMtxtCustomerName.Size = New System.Drawing.Size(231, 22)
        Me.CAMtxtCustomerName.TabIndex = 7
        Me.CAMtxtCustomerName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtBillingMethod
        '
        Me.CAMtxtBillingMethod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_METHOD", True))
        Me.CAMtxtBillingMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtBillingMethod.Location = New System.Drawing.Point(464, 64)
        Me.CAMtxtBillingMethod.Name = "CAMtxtBillingMethod"
        Me.CAMtxtBillingMethod.Size = New System.Drawing.Size(80, 22)
        Me.CAMtxtBillingMethod.TabIndex = 16
        Me.CAMtxtBillingMethod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMtxtBaseRate
        '
        Me.CAMtxtBaseRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_BASE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.CAMtxtBaseRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtBaseRate.Location = New System.Drawing.Point(464, 16)
        Me.CAMtxtBaseRate.Name = "CAMtxtBaseRate"
        Me.CAMtxtBaseRate.Size = New System.Drawing.Size(80, 22)
        Me.CAMtxtBaseRate.TabIndex = 12
        Me.CAMtxtBaseRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMlblBillingMethod
        '
        Me.CAMlblBillingMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblBillingMethod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblBillingMethod.Location = New System.Drawing.Point(363, 64)
        Me.CAMlblBillingMethod.Name = "CAMlblBillingMethod"
        Me.CAMlblBillingMethod.Size = New System.Drawing.Size(96, 22)
        Me.CAMlblBillingMethod.TabIndex = 62
        Me.CAMlblBillingMethod.Text = "Billing Method"
        Me.CAMlblBillingMethod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CAMlblBillingName
        '
        Me.CAMlblBillingName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblBillingName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblBillingName.Location = New System.Drawing.Point(8, 16)
        Me.CAMlblBillingName.Name = "CAMlblBillingName"
        Me.CAMlblBillingName.Size = New System.Drawing.Size(115, 24)
        Me.CAMlblBillingName.TabIndex = 59
        Me.CAMlblBillingName.Text = "Customer Name"
        Me.CAMlblBillingName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAMlblBaseRate
        '
        Me.CAMlblBaseRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblBaseRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblBaseRate.Location = New System.Drawing.Point(387, 16)
        Me.CAMlblBaseRate.Name = "CAMlblBaseRate"
        Me.CAMlblBaseRate.Size = New System.Drawing.Size(72, 22)
        Me.CAMlblBaseRate.TabIndex = 58
        Me.CAMlblBaseRate.Text = "Base Rate"
        Me.CAMlblBaseRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CAMtxtPhone
        '
        Me.CAMtxtPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_PHONE", True))
        Me.CAMtxtPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtPhone.Location = New System.Drawing.Point(56, 64)
        Me.CAMtxtPhone.Name = "CAMtxtPhone"
        Me.CAMtxtPhone.Size = New System.Drawing.Size(128, 22)
        Me.CAMtxtPhone.TabIndex = 9
        Me.CAMtxtPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMlblPhone
        '
        Me.CAMlblPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblPhone.Location = New System.Drawing.Point(8, 64)
        Me.CAMlblPhone.Name = "CAMlblPhone"
        Me.CAMlblPhone.Size = New System.Drawing.Size(48, 23)
        Me.CAMlblPhone.TabIndex = 54
        Me.CAMlblPhone.Text = "Phone"
        Me.CAMlblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAMlblFax
        '
        Me.CAMlblFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMlblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAMlblFax.Location = New System.Drawing.Point(192, 64)
        Me.CAMlblFax.Name = "CAMlblFax"
        Me.CAMlblFax.Size = New System.Drawing.Size(32, 22)
        Me.CAMlblFax.TabIndex = 55
        Me.CAMlblFax.Text = "Fax"
        Me.CAMlblFax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CAMtxtFax
        '
        Me.CAMtxtFax.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_FAX", True))
        Me.CAMtxtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtFax.Location = New System.Drawing.Point(232, 64)
        Me.CAMtxtFax.Name = "CAMtxtFax"
        Me.CAMtxtFax.Size = New System.Drawing.Size(128, 22)
        Me.CAMtxtFax.TabIndex = 10
        Me.CAMtxtFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CAMpnlBase2
        '
        Me.CAMpnlBase2.Controls.Add(Me.CAMtxtAccountNumber)
        Me.CAMpnlBase2.Controls.Add(Me.CAMbtnAddNew)
        Me.CAMpnlBase2.Controls.Add(Me.CAMbtnDetails)
        Me.CAMpnlBase2.Controls.Add(Me.CAMbtnCancel)
        Me.CAMpnlBase2.Controls.Add(Me.CAMbtnApply)
        Me.CAMpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAMpnlBase2.Location = New System.Drawing.Point(0, 440)
        Me.CAMpnlBase2.Name = "CAMpnlBase2"
        Me.CAMpnlBase2.Size = New System.Drawing.Size(742, 33)
        Me.CAMpnlBase2.TabIndex = 4
        '
        'CAMbtnAddNew
        '
        Me.CAMbtnAddNew.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnAddNew.Location = New System.Drawing.Point(88, 2)
        Me.CAMbtnAddNew.Name = "CAMbtnAddNew"
        Me.CAMbtnAddNew.Size = New System.Drawing.Size(75, 26)
        Me.CAMbtnAddNew.TabIndex = 36
        Me.CAMbtnAddNew.Text = "Add New"
        '
        'CAMbtnDetails
        '
        Me.CAMbtnDetails.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnDetails.Location = New System.Drawing.Point(8, 2)
        Me.CAMbtnDetails.Name = "CAMbtnDetails"
        Me.CAMbtnDetails.Size = New System.Drawing.Size(75, 26)
        Me.CAMbtnDetails.TabIndex = 35
        Me.CAMbtnDetails.Text = "View Details"
        '
        'CAMbtnCancel
        '
        Me.CAMbtnCancel.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnCancel.Image = CType(resources.GetObject("CAMbtnCancel.Image"), System.Drawing.Image)
        Me.CAMbtnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CAMbtnCancel.Location = New System.Drawing.Point(576, 2)
        Me.CAMbtnCancel.Name = "CAMbtnCancel"
        Me.CAMbtnCancel.Size = New System.Drawing.Size(75, 26)
        Me.CAMbtnCancel.TabIndex = 38
        Me.CAMbtnCancel.Text = " Close"
        Me.CAMbtnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CAMbtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CAMbtnApply
        '
        Me.CAMbtnApply.Enabled = False
        Me.CAMbtnApply.ForeColor = System.Drawing.Color.Navy
        Me.CAMbtnApply.Image = CType(resources.GetObject("CAMbtnApply.Image"), System.Drawing.Image)
        Me.CAMbtnApply.Location = New System.Drawing.Point(656, 2)
        Me.CAMbtnApply.Name = "CAMbtnApply"
        Me.CAMbtnApply.Size = New System.Drawing.Size(75, 26)
        Me.CAMbtnApply.TabIndex = 37
        Me.CAMbtnApply.Text = "Apply"
        Me.CAMbtnApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CAMbtnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuPrint})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNew, Me.mnuOpen, Me.MenuItem1, Me.mnuValidate, Me.mnuSave, Me.mnuDelete, Me.MenuItem2, Me.mnuClose})
        Me.mnuFile.Text = "File"
        '
        'mnuNew
        '
        Me.mnuNew.Index = 0
        Me.mnuNew.Text = "New"
        '
        'mnuOpen
        '
        Me.mnuOpen.Index = 1
        Me.mnuOpen.Text = "Open"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'mnuValidate
        '
        Me.mnuValidate.Index = 3
        Me.mnuValidate.Text = "Validate CAM"
        '
        'mnuSave
        '
        Me.mnuSave.Enabled = False
        Me.mnuSave.Index = 4
        Me.mnuSave.Text = "Save"
        '
        'mnuDelete
        '
        Me.mnuDelete.Index = 5
        Me.mnuDelete.Text = "Delete"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 6
        Me.MenuItem2.Text = "-"
        '
        'mnuClose
        '
        Me.mnuClose.Index = 7
        Me.mnuClose.Text = "Close"
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 1
        Me.mnuPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintCAB})
        Me.mnuPrint.Text = "Print"
        '
        'mnuPrintCAB
        '
        Me.mnuPrintCAB.Index = 0
        Me.mnuPrintCAB.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintCAB_ByName, Me.mnuPrintCAB_ByNumber})
        Me.mnuPrintCAB.Text = "Customer Address Book"
        '
        'mnuPrintCAB_ByName
        '
        Me.mnuPrintCAB_ByName.Index = 0
        Me.mnuPrintCAB_ByName.Text = "Order by Account Name"
        '
        'mnuPrintCAB_ByNumber
        '
        Me.mnuPrintCAB_ByNumber.Index = 1
        Me.mnuPrintCAB_ByNumber.Text = "Order by Account Number"
        '
        'DS_tbl_BILLING1
        '
        Me.DS_tbl_BILLING1.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_COMPANY_INFO.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("COMPANY_COUNTY", "COMPANY_COUNTY"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("COMPANY_STATE", "COMPANY_STATE"), New System.Data.Common.DataColumnMapping("FINANCE_CHARGE", "FINANCE_CHARGE"), New System.Data.Common.DataColumnMapping("LATE_FEE", "LATE_FEE"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_RESET", "SECURITY_PWD_RESET"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_TIME", "SECURITY_PWD_LIMIT_TIME"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_QTY", "SECURITY_PWD_LIMIT_QTY"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_MINIMUM", "SECURITY_PWD_MINIMUM"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_STRONG", "SECURITY_PWD_STRONG")})})
        Me.DA_tbl_COMPANY_INFO.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_COMPANY_INFO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (COMPANY_NAME = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = resources.GetString("OleDbSelectCommand4.CommandText")
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG"), New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_BILLING3
        '
        Me.DS_tbl_BILLING3.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CAMtxtAccountNumber
        '
        Me.CAMtxtAccountNumber.BackColor = System.Drawing.SystemColors.Control
        Me.CAMtxtAccountNumber.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CAMtxtAccountNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING2, "tbl_BILLING.BILLING_CODE", True))
        Me.CAMtxtAccountNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAMtxtAccountNumber.ForeColor = System.Drawing.Color.DarkGreen
        Me.CAMtxtAccountNumber.Location = New System.Drawing.Point(176, 8)
        Me.CAMtxtAccountNumber.Name = "CAMtxtAccountNumber"
        Me.CAMtxtAccountNumber.Size = New System.Drawing.Size(192, 15)
        Me.CAMtxtAccountNumber.TabIndex = 39
        Me.CAMtxtAccountNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CustomerAccountManager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(742, 473)
        Me.Controls.Add(Me.CAMpnlBase2)
        Me.Controls.Add(Me.CAMpnlBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "CustomerAccountManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Account Manager"
        CType(Me.DS_Linked_Files1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CAMpnlBase1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TPSummary.ResumeLayout(False)
        Me.CAMpnlListview.ResumeLayout(False)
        Me.CAMpnlFilter.ResumeLayout(False)
        Me.CAMpnlFilter.PerformLayout()
        Me.TPDetails.ResumeLayout(False)
        Me.CAMpnlDetailsBase.ResumeLayout(False)
        Me.CAMpnlLinked.ResumeLayout(False)
        Me.CAMgbxFiles.ResumeLayout(False)
        Me.CAMpnlLinkedFiles.ResumeLayout(False)
        Me.CAMpnlBilling.ResumeLayout(False)
        Me.CAMgbxBillingAddress.ResumeLayout(False)
        Me.CAMgbxBillingAddress.PerformLayout()
        CType(Me.DS_tbl_BILLING2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CAMpnlMailingIP.ResumeLayout(False)
        Me.CAMpnlIP.ResumeLayout(False)
        Me.CAMgbxIP.ResumeLayout(False)
        Me.CAMpnlIPList.ResumeLayout(False)
        Me.CAMpnlMailing.ResumeLayout(False)
        Me.CAMgbxMailingAddress.ResumeLayout(False)
        Me.CAMgbxMailingAddress.PerformLayout()
        Me.CAMpnlPhysicalComments.ResumeLayout(False)
        Me.CAMpnlComments.ResumeLayout(False)
        Me.CAMgbxComments.ResumeLayout(False)
        Me.CAMgbxComments.PerformLayout()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CAMpnlPhysical.ResumeLayout(False)
        Me.CAMgbxOwnerPhysicalAddress.ResumeLayout(False)
        Me.CAMgbxOwnerPhysicalAddress.PerformLayout()
        Me.CAMpnlCommon.ResumeLayout(False)
        Me.CAMgbxCommonInfo.ResumeLayout(False)
        Me.CAMgbxCommonInfo.PerformLayout()
        Me.CAMpnlBase2.ResumeLayout(False)
        Me.CAMpnlBase2.PerformLayout()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_BILLING3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
