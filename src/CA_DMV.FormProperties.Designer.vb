Partial Class CA_DMV
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CA_DMV))
        '
        'DS_tbl_BILLING1
        '
        DS_tbl_BILLING1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_IMP_Information2
        '
        DS_IMP_Information2.DataSetName = "DS_IMP_Information"
        DS_IMP_Information2.Locale = New System.Globalization.CultureInfo("en-US")
        DS_IMP_Information2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_PAYMENTS_IMPOUND1
        '
        DS_tbl_PAYMENTS_IMPOUND1.DataSetName = "DS_tbl_PAYMENTS_IMPOUND"
        DS_tbl_PAYMENTS_IMPOUND1.Locale = New System.Globalization.CultureInfo("en-US")
        DS_tbl_PAYMENTS_IMPOUND1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbInsertCommand
        '
        OleDbInsertCommand.CommandText = resources.GetString("OleDbInsertCommand.CommandText")
        OleDbInsertCommand.Connection = OleDbConnection1
        OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG")})
        '
        'OleDbUpdateCommand
        '
        OleDbUpdateCommand.CommandText = resources.GetString("OleDbUpdateCommand.CommandText")
        OleDbUpdateCommand.Connection = OleDbConnection1
        OleDbUpdateCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"), New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG"), New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand
        '
        OleDbDeleteCommand.CommandText = "DELETE FROM tbl_COMPANY_INFO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (COMPANY_NAME = ?)"
        OleDbDeleteCommand.Connection = OleDbConnection1
        OleDbDeleteCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'CA_DMV
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(694, 551)
        Me.Controls.Add(Me.pnlBase1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "CA_DMV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "California DMV Online Vehicle Search System"
        Me.pnlBase1.ResumeLayout(False)
        Me.TPMain.ResumeLayout(False)
        Me.TPNew.ResumeLayout(False)
        Me.NEWgbxImpoundList.ResumeLayout(False)
        Me.NEWpnlBaseImp2.ResumeLayout(False)
        Me.NEWpnlBaseImp1.ResumeLayout(False)
        Me.NEWpnlBase1.ResumeLayout(False)
        Me.NEWgbx2.ResumeLayout(False)
        Me.NEWpnlBase3.ResumeLayout(False)
        Me.NEWgbx1.ResumeLayout(False)
        Me.NEWgbx1.PerformLayout()
        Me.TPPending.ResumeLayout(False)
        Me.PENpnlBase2.ResumeLayout(False)
        Me.PENgbx2.ResumeLayout(False)
        Me.PENpnlBase1.ResumeLayout(False)
        Me.PENgbx1.ResumeLayout(False)
        Me.TPDetails.ResumeLayout(False)
        Me.DETpnlBase3.ResumeLayout(False)
        Me.DETpnlBase2.ResumeLayout(False)
        Me.DETpnlBase203.ResumeLayout(False)
        Me.DETgbxSubReports.ResumeLayout(False)
        Me.DETgbxSubReports.PerformLayout()
        Me.DETpnlBase202.ResumeLayout(False)
        Me.DETgbxAdditionalInfo.ResumeLayout(False)
        Me.DETgbxAdditionalInfo.PerformLayout()
        Me.DETpnlBase201.ResumeLayout(False)
        Me.DETgbxVehicleInfo.ResumeLayout(False)
        Me.DETgbxVehicleInfo.PerformLayout()
        Me.DETpnlBase1.ResumeLayout(False)
        Me.DETpnlBase102.ResumeLayout(False)
        Me.DETgbxIP.ResumeLayout(False)
        Me.DETpnlBase101.ResumeLayout(False)
        Me.DETgbxDetails.ResumeLayout(False)
        Me.DETgbxDetails.PerformLayout()
        Me.TPSearch.ResumeLayout(False)
        Me.FNDpnlBase.ResumeLayout(False)
        Me.FNDgbx3.ResumeLayout(False)
        Me.FNDpnlBase2.ResumeLayout(False)
        Me.FNDpnlBase1.ResumeLayout(False)
        Me.FNDpnlBase1.PerformLayout()
        CType(Me.DS_DLSConfig1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Information1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_DLSData1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Linked_Files1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_DLSData2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_IMP_Information2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PAYMENTS_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
