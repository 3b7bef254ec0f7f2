Partial Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PRINT_VIEW))
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Print_NOI1 = New TowAdmin.DS_Print_NOI()
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Print_NOCAS1 = New TowAdmin.DS_Print_NOCAS()
        Me.DA_tbl_PRINT_AVR = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Print_AVR1 = New TowAdmin.DS_Print_AVR()
        Me.DA_Print_Update_Impounds = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Print_Update_Impounds1 = New TowAdmin.DS_Print_Update_Impounds()
        Me.lblNOIInvoice = New System.Windows.Forms.Label()
        Me.lblNOIDate = New System.Windows.Forms.Label()
        Me.lblNOCASInvoice = New System.Windows.Forms.Label()
        Me.lblNOCASDate = New System.Windows.Forms.Label()
        Me.lblAVRInvoice = New System.Windows.Forms.Label()
        Me.lblAVRDate = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.DA_Print_Data = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DA_qry_CHARGES_IMPOUND_TOTAL = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.DS_IMP_Print_Charges1 = New TowAdmin.DS_IMP_Print_Charges()
        Me.DS_IMP_Print_Data1 = New TowAdmin.DS_IMP_Print_Data()
        Me.DA_qry_PAYMENTS_IMPOUND_TOTAL = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DA_TRN_Print_Data = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.DA_qry_CHARGES_TRANSPORT_TOTAL = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.DA_qry_PAYMENTS_TRANSPORT_TOTAL = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.DS_TRN_Print_Data1 = New TowAdmin.DS_TRN_Print_Data()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_VERSIONS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Print_Renewal1 = New TowAdmin.DS_Print_Renewal()
        Me.DA_tbl_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.DS_DSP_Details1 = New TowAdmin.DS_DSP_Details()
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.DS_IMP_Print_Data2 = New TowAdmin.DS_IMP_Print_Data()
        Me.DS_TRN_Print_Data2 = New TowAdmin.DS_TRN_Print_Data()
        Me.DA_tbl_PRINT_CONFIG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand18 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PROPERTY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_BILLING = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand15 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_LIEN_CA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand17 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DS_Company_Info1 = New TowAdmin.DS_Company_Info()
        Me.DA_tbl_INTERESTED_PARTIES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand16 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_LIEN_CA1 = New TowAdmin.DS_tbl_LIEN_CA()
        Me.DS_tbl_PRINT_CONFIG1 = New TowAdmin.DS_tbl_PRINT_CONFIG()
        Me.DS_tbl_BILLING1 = New TowAdmin.DS_tbl_BILLING()
        Me.DS_tbl_PROPERTY1 = New TowAdmin.DS_tbl_PROPERTY()
        Me.DA_qry_IMPOUND_PRINT_DATA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand19 = New System.Data.OleDb.OleDbCommand()
        Me.DS_qry_IMPOUND_PRINT_DATA1 = New TowAdmin.DS_qry_IMPOUND_PRINT_DATA()
        Me.DA_qry_TRANSPORT_PRINT_DATA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand20 = New System.Data.OleDb.OleDbCommand()
        Me.DS_qry_TRANSPORT_PRINT_DATA1 = New TowAdmin.DS_qry_TRANSPORT_PRINT_DATA()
        Me.DS_qry_CHARGES_IMPOUND_TOTAL1 = New TowAdmin.DS_qry_CHARGES_IMPOUND_TOTAL()
        Me.DS_qry_PAYMENTS_IMPOUND_TOTAL1 = New TowAdmin.DS_qry_PAYMENTS_IMPOUND_TOTAL()
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH()
        Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1 = New TowAdmin.DS_tbl_PRINT_NOTICE_OF_IMPOUND()
        Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1 = New TowAdmin.DS_tbl_PRINT_NOTICE_OF_CUSTODY()
        Me.DS_tbl_PRINT_AVR1 = New TowAdmin.DS_tbl_PRINT_AVR()
        Me.DS_tbl_LIEN_CA2 = New TowAdmin.DS_tbl_LIEN_CA()
        Me.DA_tbl_LIEN_IN = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand21 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_LIEN_IN1 = New TowAdmin.DS_tbl_LIEN_IN()
        Me.DS_tbl_LIEN_IN2 = New TowAdmin.DS_tbl_LIEN_IN()
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand22 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.DA_tbl_CHARGES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand23 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_CHARGES1 = New TowAdmin.DS_tbl_CHARGES()
        Me.DA_tbl_CHARGES_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand24 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_CHARGES_IMPOUND1 = New TowAdmin.DS_tbl_CHARGES_IMPOUND()
        Me.DA_tbl_PRINT_LOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand25 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PRINT_LOG1 = New TowAdmin.DS_tbl_PRINT_LOG()
        Me.DA_tbl_RC_DATA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand15 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand15 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand26 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand15 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_RC_DATA1 = New TowAdmin.DS_tbl_RC_DATA()
        Me.DS_tbl_INTERESTED_PARTIES1 = New TowAdmin.DS_tbl_INTERESTED_PARTIES()
        Me.DS_tbl_VERSIONS1 = New TowAdmin.DS_tbl_VERSIONS()
        Me.RadPdfViewer1 = New Telerik.WinControls.UI.RadPdfViewer()
        Me.RadPdfViewerNavigator1 = New Telerik.WinControls.UI.RadPdfViewerNavigator()
        CType(Me.DS_Print_NOI1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Print_NOCAS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Print_AVR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Print_Update_Impounds1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IMP_Print_Charges1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IMP_Print_Data1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_TRN_Print_Data1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DS_Print_Renewal1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_DSP_Details1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_IMP_Print_Data2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_TRN_Print_Data2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Company_Info1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_CONFIG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_IMPOUND_PRINT_DATA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_TRANSPORT_PRINT_DATA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_CHARGES_IMPOUND_TOTAL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_qry_PAYMENTS_IMPOUND_TOTAL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_AVR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_CA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_LIEN_IN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PRINT_LOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_RC_DATA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_INTERESTED_PARTIES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_VERSIONS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadPdfViewer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadPdfViewerNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Navy
        Me.btnPrint.Location = New System.Drawing.Point(12, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 26)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "Print"
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_PRINT_NOTICE_OF_IMPOUND
        '
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_NOTICE_OF_IMPOUND", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID")})})
        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_PRINT_NOTICE_OF_IMPOUND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (PRINT_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_PRINT_NOTICE_OF_IMPOUND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _
                               " (INVOICE_NUMBER, PRINT_DATE)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES        (?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.[Date], 0, "PRINT_DATE")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT INVOICE_NUMBER, PRINT_DATE, PRINT_ID FROM tbl_PRINT_NOTICE_OF_IMPOUND WHERE" & _
                             " (INVOICE_NUMBER = 'X')"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE       tbl_PRINT_NOTICE_OF_IMPOUND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SET                INVOICE_NUMBER = ?" & _
                             ", PRINT_DATE = ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (PRINT_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.[Date], 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_Print_NOI1
        '
        Me.DS_Print_NOI1.DataSetName = "DS_Print_NOI"
        Me.DS_Print_NOI1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_NOI1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_PRINT_NOTICE_OF_CUSTODY
        '
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_NOTICE_OF_CUSTODY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID")})})
        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_PRINT_NOTICE_OF_CUSTODY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (PRINT_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_PRINT_NOTICE_OF_CUSTODY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _
                               " (INVOICE_NUMBER, PRINT_DATE)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES        (?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.[Date], 0, "PRINT_DATE")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT INVOICE_NUMBER, PRINT_DATE, PRINT_ID FROM tbl_PRINT_NOTICE_OF_CUSTODY WHER" & _
                             "E (INVOICE_NUMBER = 'X')"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE       tbl_PRINT_NOTICE_OF_CUSTODY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SET                INVOICE_NUMBER = ?" & _
                             ", PRINT_DATE = ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (PRINT_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.[Date], 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_Print_NOCAS1
        '
        Me.DS_Print_NOCAS1.DataSetName = "DS_Print_NOCAS"
        Me.DS_Print_NOCAS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_NOCAS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_PRINT_AVR
        '
        Me.DA_tbl_PRINT_AVR.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_PRINT_AVR.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_PRINT_AVR.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_tbl_PRINT_AVR.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_AVR", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_DATE", "PRINT_DATE"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID")})})
        Me.DA_tbl_PRINT_AVR.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tbl_PRINT_AVR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (PRINT_ID = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tbl_PRINT_AVR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _
                               " (INVOICE_NUMBER, PRINT_DATE)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES        (?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.[Date], 0, "PRINT_DATE")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT INVOICE_NUMBER, PRINT_DATE, PRINT_ID FROM tbl_PRINT_AVR WHERE (INVOICE_NUM" & _
                             "BER = 'X')"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE       tbl_PRINT_AVR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SET                INVOICE_NUMBER = ?" & _
                             ", PRINT_DATE = ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (PRINT_ID = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.[Date], 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_Print_AVR1
        '
        Me.DS_Print_AVR1.DataSetName = "DS_Print_AVR"
        Me.DS_Print_AVR1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_AVR1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_Print_Update_Impounds
        '
        Me.DA_Print_Update_Impounds.DeleteCommand = Me.OleDbDeleteCommand4
        Me.DA_Print_Update_Impounds.InsertCommand = Me.OleDbInsertCommand4
        Me.DA_Print_Update_Impounds.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_Print_Update_Impounds.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI"), New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"), New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"), New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"), New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED")})})
        Me.DA_Print_Update_Impounds.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tbl_IMPOUNDS(INVOICE_NUMBER, PRINT_NOI, PRINT_NOCAS, PRINT_AVR, ABANDO" & _
                             "NED, AVR_RETURNED) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 2, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT INVOICE_NUMBER, PRINT_NOI, PRINT_NOCAS, PRINT_AVR, ABANDONED, AVR_RETURNED" & _
                             " FROM tbl_IMPOUNDS"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tbl_IMPOUNDS SET INVOICE_NUMBER = ?, PRINT_NOI = ?, PRINT_NOCAS = ?, PRINT_" & _
                             "AVR = ?, ABANDONED = ?, AVR_RETURNED = ? WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 2, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_Print_Update_Impounds1
        '
        Me.DS_Print_Update_Impounds1.DataSetName = "DS_Print_Update_Impounds"
        Me.DS_Print_Update_Impounds1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_Update_Impounds1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblNOIInvoice
        '
        Me.lblNOIInvoice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_NOI1, "tbl_PRINT_NOTICE_OF_IMPOUND.INVOICE_NUMBER", True))
        Me.lblNOIInvoice.Location = New System.Drawing.Point(200, 20)
        Me.lblNOIInvoice.Name = "lblNOIInvoice"
        Me.lblNOIInvoice.Size = New System.Drawing.Size(0, 0)
        Me.lblNOIInvoice.TabIndex = 3
        '
        'lblNOIDate
        '
        Me.lblNOIDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_NOI1, "tbl_PRINT_NOTICE_OF_IMPOUND.PRINT_DATE", True))
        Me.lblNOIDate.Location = New System.Drawing.Point(200, 20)
        Me.lblNOIDate.Name = "lblNOIDate"
        Me.lblNOIDate.Size = New System.Drawing.Size(0, 0)
        Me.lblNOIDate.TabIndex = 4
        '
        'lblNOCASInvoice
        '
        Me.lblNOCASInvoice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_NOCAS1, "tbl_PRINT_NOTICE_OF_CUSTODY.INVOICE_NUMBER", True))
        Me.lblNOCASInvoice.Location = New System.Drawing.Point(200, 20)
        Me.lblNOCASInvoice.Name = "lblNOCASInvoice"
        Me.lblNOCASInvoice.Size = New System.Drawing.Size(0, 0)
        Me.lblNOCASInvoice.TabIndex = 5
        '
        'lblNOCASDate
        '
        Me.lblNOCASDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_NOCAS1, "tbl_PRINT_NOTICE_OF_CUSTODY.PRINT_DATE", True))
        Me.lblNOCASDate.Location = New System.Drawing.Point(200, 20)
        Me.lblNOCASDate.Name = "lblNOCASDate"
        Me.lblNOCASDate.Size = New System.Drawing.Size(0, 0)
        Me.lblNOCASDate.TabIndex = 6
        '
        'lblAVRInvoice
        '
        Me.lblAVRInvoice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_AVR1, "tbl_PRINT_AVR.INVOICE_NUMBER", True))
        Me.lblAVRInvoice.Location = New System.Drawing.Point(200, 20)
        Me.lblAVRInvoice.Name = "lblAVRInvoice"
        Me.lblAVRInvoice.Size = New System.Drawing.Size(0, 0)
        Me.lblAVRInvoice.TabIndex = 7
        '
        'lblAVRDate
        '
        Me.lblAVRDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_AVR1, "tbl_PRINT_AVR.PRINT_DATE", True))
        Me.lblAVRDate.Location = New System.Drawing.Point(200, 20)
        Me.lblAVRDate.Name = "lblAVRDate"
        Me.lblAVRDate.Size = New System.Drawing.Size(0, 0)
        Me.lblAVRDate.TabIndex = 8
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(705, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DA_Print_Data
        '
        Me.DA_Print_Data.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_Print_Data.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_IMPOUND_PRINT_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ABANDONED", "ABANDONED"), New System.Data.Common.DataColumnMapping("AGENCY_ADDRESS", "AGENCY_ADDRESS"), New System.Data.Common.DataColumnMapping("AGENCY_CITY", "AGENCY_CITY"), New System.Data.Common.DataColumnMapping("AGENCY_DAILY_RATE", "AGENCY_DAILY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_HOURLY_RATE", "AGENCY_HOURLY_RATE"), New System.Data.Common.DataColumnMapping("AGENCY_NAME", "AGENCY_NAME"), New System.Data.Common.DataColumnMapping("AGENCY_STATE", "AGENCY_STATE"), New System.Data.Common.DataColumnMapping("AGENCY_ZIP", "AGENCY_ZIP"), New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_DATE", "AUCTION_DATE"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("AVR_RETURNED", "AVR_RETURNED"), New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("COURT_ADDRESS", "COURT_ADDRESS"), New System.Data.Common.DataColumnMapping("COURT_CITY", "COURT_CITY"), New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), New System.Data.Common.DataColumnMapping("COURT_STATE", "COURT_STATE"), New System.Data.Common.DataColumnMapping("COURT_ZIP", "COURT_ZIP"), New System.Data.Common.DataColumnMapping("HOLD_TIME", "HOLD_TIME"), New System.Data.Common.DataColumnMapping("IMPOUND_END", "IMPOUND_END"), New System.Data.Common.DataColumnMapping("IMPOUND_START", "IMPOUND_START"), New System.Data.Common.DataColumnMapping("INCIDENT_NUMBER", "INCIDENT_NUMBER"), New System.Data.Common.DataColumnMapping("INFRACTION_NUMBER", "INFRACTION_NUMBER"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("LO_ADDRESS", "LO_ADDRESS"), New System.Data.Common.DataColumnMapping("LO_CITY", "LO_CITY"), New System.Data.Common.DataColumnMapping("LO_NAME", "LO_NAME"), New System.Data.Common.DataColumnMapping("LO_STATE", "LO_STATE"), New System.Data.Common.DataColumnMapping("LO_ZIP", "LO_ZIP"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("NO_STORAGE_LIMIT", "NO_STORAGE_LIMIT"), New System.Data.Common.DataColumnMapping("OFFICER_BADGE", "OFFICER_BADGE"), New System.Data.Common.DataColumnMapping("OFFICER_NAME", "OFFICER_NAME"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PRINT_AVR", "PRINT_AVR"), New System.Data.Common.DataColumnMapping("PRINT_NOCAS", "PRINT_NOCAS"), New System.Data.Common.DataColumnMapping("PRINT_NOI", "PRINT_NOI"), New System.Data.Common.DataColumnMapping("RELEASE_DATE", "RELEASE_DATE"), New System.Data.Common.DataColumnMapping("REMOVE_STORAGE", "REMOVE_STORAGE"), New System.Data.Common.DataColumnMapping("RFI", "RFI"), New System.Data.Common.DataColumnMapping("RO_ADDRESS", "RO_ADDRESS"), New System.Data.Common.DataColumnMapping("RO_CITY", "RO_CITY"), New System.Data.Common.DataColumnMapping("RO_NAME", "RO_NAME"), New System.Data.Common.DataColumnMapping("RO_STATE", "RO_STATE"), New System.Data.Common.DataColumnMapping("RO_ZIP", "RO_ZIP"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("SO_ADDRESS", "SO_ADDRESS"), New System.Data.Common.DataColumnMapping("SO_CITY", "SO_CITY"), New System.Data.Common.DataColumnMapping("SO_NAME", "SO_NAME"), New System.Data.Common.DataColumnMapping("SO_STATE", "SO_STATE"), New System.Data.Common.DataColumnMapping("SO_ZIP", "SO_ZIP"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("REMOVE_INVENTORY", "REMOVE_INVENTORY"), New System.Data.Common.DataColumnMapping("AGENCY_FLAT", "AGENCY_FLAT")})})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = resources.GetString("OleDbSelectCommand5.CommandText")
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'DA_qry_CHARGES_IMPOUND_TOTAL
        '
        Me.DA_qry_CHARGES_IMPOUND_TOTAL.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_qry_CHARGES_IMPOUND_TOTAL.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_CHARGES_IMPOUND_TOTAL", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_BASE_RATE", "CHARGE_BASE_RATE"), New System.Data.Common.DataColumnMapping("CHARGE_QTY", "CHARGE_QTY"), New System.Data.Common.DataColumnMapping("CHARGE_TAX_RATE", "CHARGE_TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("CHARGE_ID", "CHARGE_ID")})})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT INVOICE_NUMBER, CHARGE_DESCRIPTION, CHARGE_BASE_RATE, CHARGE_QTY, CHARGE_T" & _
                             "AX_RATE, TOTAL_CHARGE, TOTAL_TAX, TOTAL_ALL, CHARGE_ID FROM qry_CHARGES_IMPOUND" & _
                             "_TOTAL"
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'DS_IMP_Print_Charges1
        '
        Me.DS_IMP_Print_Charges1.DataSetName = "DS_IMP_Print_Charges"
        Me.DS_IMP_Print_Charges1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Print_Charges1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_IMP_Print_Data1
        '
        Me.DS_IMP_Print_Data1.DataSetName = "DS_IMP_Print_Data"
        Me.DS_IMP_Print_Data1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Print_Data1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_qry_PAYMENTS_IMPOUND_TOTAL
        '
        Me.DA_qry_PAYMENTS_IMPOUND_TOTAL.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_qry_PAYMENTS_IMPOUND_TOTAL.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_PAYMENTS_IMPOUND_TOTAL", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_DATE", "PAYMENT_DATE"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PAYMENT_CASH", "PAYMENT_CASH"), New System.Data.Common.DataColumnMapping("PAYMENT_CHECK", "PAYMENT_CHECK"), New System.Data.Common.DataColumnMapping("PAYMENT_CREDIT_CARD", "PAYMENT_CREDIT_CARD")})})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = resources.GetString("OleDbSelectCommand7.CommandText")
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        '
        'DA_TRN_Print_Data
        '
        Me.DA_TRN_Print_Data.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_TRN_Print_Data.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_TRANSPORT_PRINT_DATA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("COMBINED_CHARGES", "COMBINED_CHARGES"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("COMPANY_BASE_RATE", "COMPANY_BASE_RATE"), New System.Data.Common.DataColumnMapping("COMPANY_TAX_RATE", "COMPANY_TAX_RATE"), New System.Data.Common.DataColumnMapping("TRANSPORT_BASE_RATE", "TRANSPORT_BASE_RATE"), New System.Data.Common.DataColumnMapping("TRANSPORT_TAX_RATE", "TRANSPORT_TAX_RATE"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX"), New System.Data.Common.DataColumnMapping("TOW_END", "TOW_END"), New System.Data.Common.DataColumnMapping("TOW_START", "TOW_START"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR")})})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = resources.GetString("OleDbSelectCommand8.CommandText")
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        '
        'DA_qry_CHARGES_TRANSPORT_TOTAL
        '
        Me.DA_qry_CHARGES_TRANSPORT_TOTAL.SelectCommand = Me.OleDbSelectCommand9
        Me.DA_qry_CHARGES_TRANSPORT_TOTAL.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_CHARGES_TRANSPORT_TOTAL", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CHARGE_BASE_RATE", "CHARGE_BASE_RATE"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_ID", "CHARGE_ID"), New System.Data.Common.DataColumnMapping("CHARGE_QTY", "CHARGE_QTY"), New System.Data.Common.DataColumnMapping("CHARGE_TAX_RATE", "CHARGE_TAX_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("TOTAL_ALL", "TOTAL_ALL"), New System.Data.Common.DataColumnMapping("TOTAL_CHARGE", "TOTAL_CHARGE"), New System.Data.Common.DataColumnMapping("TOTAL_TAX", "TOTAL_TAX")})})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, CHARGE_TAX_RA" & _
                             "TE, INVOICE_NUMBER, TOTAL_ALL, TOTAL_CHARGE, TOTAL_TAX FROM qry_CHARGES_TRANSPO" & _
                             "RT_TOTAL"
        Me.OleDbSelectCommand9.Connection = Me.OleDbConnection1
        '
        'DA_qry_PAYMENTS_TRANSPORT_TOTAL
        '
        Me.DA_qry_PAYMENTS_TRANSPORT_TOTAL.SelectCommand = Me.OleDbSelectCommand10
        Me.DA_qry_PAYMENTS_TRANSPORT_TOTAL.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_PAYMENTS_TRANSPORT_TOTAL", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PAYMENT_BASE_AMOUNT", "PAYMENT_BASE_AMOUNT"), New System.Data.Common.DataColumnMapping("PAYMENT_DATE", "PAYMENT_DATE"), New System.Data.Common.DataColumnMapping("PAYMENT_TAX_PAID", "PAYMENT_TAX_PAID"), New System.Data.Common.DataColumnMapping("PAYMENTS_TOTAL", "PAYMENTS_TOTAL")})})
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = resources.GetString("OleDbSelectCommand10.CommandText")
        Me.OleDbSelectCommand10.Connection = Me.OleDbConnection1
        '
        'DS_TRN_Print_Data1
        '
        Me.DS_TRN_Print_Data1.DataSetName = "DS_TRN_Print_Data"
        Me.DS_TRN_Print_Data1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_TRN_Print_Data1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnExport)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(792, 40)
        Me.Panel1.TabIndex = 10
        '
        'btnExport
        '
        Me.btnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.ForeColor = System.Drawing.Color.Navy
        Me.btnExport.Location = New System.Drawing.Point(93, 8)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 26)
        Me.btnExport.TabIndex = 10
        Me.btnExport.Text = "Export"
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbSelectCommand11
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()

    End Sub

End Class
