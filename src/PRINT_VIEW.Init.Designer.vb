Partial Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

    ' The last piece of InitializeComponent: the charges, print log and RC data adapters, the PDF
    ' viewer, and the form itself.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.OleDbSelectCommand22.CommandText = "SELECT INVOICE_NUMBER FROM tbl_IMPOUNDS"
        Me.OleDbSelectCommand22.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand9.Connection = Me.OleDbConnection1
        '
        'DA_tbl_CHARGES
        '
        Me.DA_tbl_CHARGES.SelectCommand = Me.OleDbSelectCommand23
        Me.DA_tbl_CHARGES.InsertCommand = Me.OleDbInsertCommand12
        Me.DA_tbl_CHARGES.UpdateCommand = Me.OleDbUpdateCommand12
        Me.DA_tbl_CHARGES.DeleteCommand = Me.OleDbDeleteCommand12
        Me.DA_tbl_CHARGES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_CHARGES")})
        Me.OleDbSelectCommand23.CommandText = "SELECT CHARGE_BASE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_TAX FROM tbl_CHARGES"
        Me.OleDbSelectCommand23.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand12.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand12.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand12.Connection = Me.OleDbConnection1
        '
        'DA_tbl_CHARGES_IMPOUND
        '
        Me.DA_tbl_CHARGES_IMPOUND.SelectCommand = Me.OleDbSelectCommand24
        Me.DA_tbl_CHARGES_IMPOUND.InsertCommand = Me.OleDbInsertCommand13
        Me.DA_tbl_CHARGES_IMPOUND.UpdateCommand = Me.OleDbUpdateCommand13
        Me.DA_tbl_CHARGES_IMPOUND.DeleteCommand = Me.OleDbDeleteCommand13
        Me.DA_tbl_CHARGES_IMPOUND.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_CHARGES_IMPOUND")})
        Me.OleDbSelectCommand24.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER FROM tbl_CHARGES_IMPOUND"
        Me.OleDbSelectCommand24.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand13.CommandText = "INSERT INTO tbl_CHARGES_IMPOUND(CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand13.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand13.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "CHARGE_COMMISSION"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER")})
        Me.OleDbUpdateCommand13.CommandText = "UPDATE tbl_CHARGES_IMPOUND SET CHARGE_BASE_RATE = ?, CHARGE_CODE = ?, CHARGE_COMMISSION = ?, CHARGE_DESCRIPTION = ?, CHARGE_QTY = ?, CHARGE_TAX_RATE = ?, INVOICE_NUMBER = ? WHERE (CHARGE_ID = ?)"
        Me.OleDbUpdateCommand13.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand13.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "CHARGE_COMMISSION"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand13.CommandText = "DELETE FROM tbl_CHARGES_IMPOUND WHERE (CHARGE_ID = ?)"
        Me.OleDbDeleteCommand13.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand13.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_PRINT_LOG
        '
        Me.DA_tbl_PRINT_LOG.SelectCommand = Me.OleDbSelectCommand25
        Me.DA_tbl_PRINT_LOG.InsertCommand = Me.OleDbInsertCommand14
        Me.DA_tbl_PRINT_LOG.UpdateCommand = Me.OleDbUpdateCommand14
        Me.DA_tbl_PRINT_LOG.DeleteCommand = Me.OleDbDeleteCommand14
        Me.DA_tbl_PRINT_LOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_LOG")})
        Me.OleDbSelectCommand25.CommandText = "SELECT PRINT_LOG_DATE, PRINT_LOG_ID, PRINT_LOG_INVOICE, PRINT_LOG_REPORT_ID FROM tbl_PRINT_LOG"
        Me.OleDbSelectCommand25.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand14.CommandText = "INSERT INTO tbl_PRINT_LOG(PRINT_LOG_DATE, PRINT_LOG_INVOICE, PRINT_LOG_REPORT_ID) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand14.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_LOG_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_LOG_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_LOG_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LOG_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_LOG_REPORT_ID", System.Data.OleDb.OleDbType.VarWChar, 255, "PRINT_LOG_REPORT_ID")})
        Me.OleDbUpdateCommand14.CommandText = "UPDATE tbl_PRINT_LOG SET PRINT_LOG_DATE = ?, PRINT_LOG_INVOICE = ?, PRINT_LOG_REPORT_ID = ? WHERE (PRINT_LOG_ID = ?)"
        Me.OleDbUpdateCommand14.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_LOG_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_LOG_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_LOG_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LOG_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_LOG_REPORT_ID", System.Data.OleDb.OleDbType.VarWChar, 255, "PRINT_LOG_REPORT_ID"), New System.Data.OleDb.OleDbParameter("Original_PRINT_LOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_LOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand14.CommandText = "DELETE FROM tbl_PRINT_LOG WHERE (PRINT_LOG_ID = ?)"
        Me.OleDbDeleteCommand14.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_LOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_LOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_RC_DATA
        '
        Me.DA_tbl_RC_DATA.SelectCommand = Me.OleDbSelectCommand26
        Me.DA_tbl_RC_DATA.InsertCommand = Me.OleDbInsertCommand15
        Me.DA_tbl_RC_DATA.UpdateCommand = Me.OleDbUpdateCommand15
        Me.DA_tbl_RC_DATA.DeleteCommand = Me.OleDbDeleteCommand15
        Me.DA_tbl_RC_DATA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_RC_DATA")})
        Me.OleDbSelectCommand26.CommandText = "SELECT RC_DATA_IMP_INVOICE FROM tbl_RC_DATA"
        Me.OleDbSelectCommand26.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand15.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand15.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand15.Connection = Me.OleDbConnection1
        Me.DS_tbl_IMPOUNDS1.DataSetName = "DS_tbl_IMPOUNDS"
        Me.DS_tbl_IMPOUNDS1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES1.DataSetName = "DS_tbl_CHARGES"
        Me.DS_tbl_CHARGES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES_IMPOUND1.DataSetName = "DS_tbl_CHARGES_IMPOUND"
        Me.DS_tbl_CHARGES_IMPOUND1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_LOG1.DataSetName = "DS_tbl_PRINT_LOG"
        Me.DS_tbl_PRINT_LOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_RC_DATA1.DataSetName = "DS_tbl_RC_DATA"
        Me.DS_tbl_RC_DATA1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_INTERESTED_PARTIES1.DataSetName = "DS_tbl_INTERESTED_PARTIES"
        Me.DS_tbl_INTERESTED_PARTIES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_VERSIONS1.DataSetName = "DS_tbl_VERSIONS"
        Me.DS_tbl_VERSIONS1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'RadPdfViewer1 and RadPdfViewerNavigator1: the state PDF forms, shown only when one is loaded
        '
        Me.RadPdfViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadPdfViewer1.Name = "RadPdfViewer1"
        Me.RadPdfViewer1.Visible = False
        Me.RadPdfViewerNavigator1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadPdfViewerNavigator1.Name = "RadPdfViewerNavigator1"
        '
        'PRINT_VIEW
        '
        Me.ClientSize = New System.Drawing.Size(792, 453)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Controls.Add(Me.RadPdfViewer1)
        Me.Controls.Add(Me.RadPdfViewerNavigator1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblNOIInvoice)
        Me.Controls.Add(Me.lblNOIDate)
        Me.Controls.Add(Me.lblNOCASInvoice)
        Me.Controls.Add(Me.lblNOCASDate)
        Me.Controls.Add(Me.lblAVRInvoice)
        Me.Controls.Add(Me.lblAVRDate)
        Me.Name = "PRINT_VIEW"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print View"
        CType(Me.DS_Print_NOI1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Print_NOCAS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Print_AVR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Print_Update_Impounds1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Print_Charges1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Print_Data1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_TRN_Print_Data1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Print_Renewal1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_DSP_Details1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Print_Data2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_TRN_Print_Data2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Company_Info1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_CONFIG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_IMPOUND_PRINT_DATA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_TRANSPORT_PRINT_DATA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_CHARGES_IMPOUND_TOTAL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_PAYMENTS_IMPOUND_TOTAL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_AVR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_CA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_IN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_LOG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_RC_DATA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_INTERESTED_PARTIES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_VERSIONS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadPdfViewer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadPdfViewerNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
