Partial Public Class ReceivePayments
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReceivePayments))
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"), New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"), New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"), New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"), New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"), New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"), New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("COMPANY_COUNTY", "COMPANY_COUNTY"), New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"), New System.Data.Common.DataColumnMapping("COMPANY_STATE", "COMPANY_STATE"), New System.Data.Common.DataColumnMapping("FINANCE_CHARGE", "FINANCE_CHARGE"), New System.Data.Common.DataColumnMapping("LATE_FEE", "LATE_FEE"), New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"), New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"), New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"), New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"), New System.Data.Common.DataColumnMapping("RTTO", "RTTO"), New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"), New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"), New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"), New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"), New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_RESET", "SECURITY_PWD_RESET"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_TIME", "SECURITY_PWD_LIMIT_TIME"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_QTY", "SECURITY_PWD_LIMIT_QTY"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_MINIMUM", "SECURITY_PWD_MINIMUM"), New System.Data.Common.DataColumnMapping("SECURITY_PWD_STRONG", "SECURITY_PWD_STRONG")})})
        Me.DA_tbl_COMPANY_INFO.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM tbl_COMPANY_INFO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (COMPANY_NA" &
    "ME = ?)"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = resources.GetString("OleDbCommand2.CommandText")
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = resources.GetString("OleDbCommand3.CommandText")
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = resources.GetString("OleDbCommand4.CommandText")
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG"), New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'ReceivePayments
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(547, 472)
        Me.Controls.Add(Me.TC_Main)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReceivePayments"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receive Payments"
        Me.TC_Main.ResumeLayout(False)
        Me.TPStdTow.ResumeLayout(False)
        Me.STDpnlBase2.ResumeLayout(False)
        Me.STDpnlBase1.ResumeLayout(False)
        Me.STDgbxDataInput.ResumeLayout(False)
        Me.STDgbxDataInput.PerformLayout()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.STDgbxListview.ResumeLayout(False)
        Me.STDgbxSearch.ResumeLayout(False)
        Me.STDgbxSearch.PerformLayout()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPImpound.ResumeLayout(False)
        Me.IMPpnlBase2.ResumeLayout(False)
        Me.IMPpnlBase1.ResumeLayout(False)
        Me.IMPgbxDataInput.ResumeLayout(False)
        Me.IMPgbxDataInput.PerformLayout()
        Me.IMPgbxListview.ResumeLayout(False)
        Me.IMPgbxSearch.ResumeLayout(False)
        Me.IMPgbxSearch.PerformLayout()
        CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_AGENCY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PAYMENTS_RECEIVED1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PAYMENTS_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PAYMENTS_TRANSPORT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_IMPOUND_PRINT_DATA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_IMPOUND_PRINT_DATA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_IMPOUND_PRINT_DATA3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_TRANSPORT_PRINT_DATA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_TRANSPORT_PRINT_DATA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_TRANSPORT_PRINT_DATA3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_CA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_IN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_PAYMENTS_RECEIVED_TOTAL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_qry_PAYMENTS_RECEIVED_TOTAL2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
