Partial Class DSPInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DSPInformation))
		Me.OleDbInsertCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("RC_DATA_ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("RC_DATA_CONDITION", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_CONDITION"), New System.Data.OleDb.OleDbParameter("RC_DATA_DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("RC_DATA_DSP_CALL", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_DSP_CALL"), New System.Data.OleDb.OleDbParameter("RC_DATA_HASKEYS", System.Data.OleDb.OleDbType.[Boolean], 0, "RC_DATA_HASKEYS"), New System.Data.OleDb.OleDbParameter("RC_DATA_IMP_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_IMP_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_PD_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_REASON_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_STD_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_STD_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RC_DATA_COLLECTION_DATE"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_READY", System.Data.OleDb.OleDbType.[Boolean], 0, "RC_DATA_COLLECTION_READY"), New System.Data.OleDb.OleDbParameter("RC_DATA_TOW_METHOD", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_TOW_METHOD"), New System.Data.OleDb.OleDbParameter("RC_DATA_RECEIPT_COMMENT", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_RECEIPT_COMMENT")})
		Me.OleDbSelectCommand10.CommandText = resources.GetString("OleDbSelectCommand10.CommandText")
		Me.OleDbSelectCommand10.Connection = Me.OleDbConnection1
		Me.OleDbUpdateCommand10.CommandText = resources.GetString("OleDbUpdateCommand10.CommandText")
		Me.OleDbUpdateCommand10.Connection = Me.OleDbConnection1
		Me.OleDbUpdateCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("RC_DATA_ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("RC_DATA_CONDITION", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_CONDITION"), New System.Data.OleDb.OleDbParameter("RC_DATA_DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("RC_DATA_DSP_CALL", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_DSP_CALL"), New System.Data.OleDb.OleDbParameter("RC_DATA_HASKEYS", System.Data.OleDb.OleDbType.[Boolean], 0, "RC_DATA_HASKEYS"), New System.Data.OleDb.OleDbParameter("RC_DATA_IMP_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_IMP_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_PD_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_REASON_CODE"), New System.Data.OleDb.OleDbParameter("RC_DATA_STD_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_STD_INVOICE"), New System.Data.OleDb.OleDbParameter("RC_DATA_ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RC_DATA_COLLECTION_DATE"), New System.Data.OleDb.OleDbParameter("RC_DATA_COLLECTION_READY", System.Data.OleDb.OleDbType.[Boolean], 0, "RC_DATA_COLLECTION_READY"), New System.Data.OleDb.OleDbParameter("RC_DATA_TOW_METHOD", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_TOW_METHOD"), New System.Data.OleDb.OleDbParameter("RC_DATA_RECEIPT_COMMENT", System.Data.OleDb.OleDbType.VarWChar, 0, "RC_DATA_RECEIPT_COMMENT"), New System.Data.OleDb.OleDbParameter("Original_RC_DATA_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RC_DATA_ID", System.Data.DataRowVersion.Original, Nothing)})
		Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbDeleteCommand11
		Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand11
		Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand11
		Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
		Me.DA_tbl_SECLOG.UpdateCommand = Me.OleDbUpdateCommand11
		Me.OleDbDeleteCommand11.CommandText = "DELETE FROM tbl_SECLOG" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (SECLOG_ID = ?)"
		Me.OleDbDeleteCommand11.Connection = Me.OleDbConnection1
		Me.OleDbDeleteCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
		Me.OleDbInsertCommand11.CommandText = "INSERT INTO tbl_SECLOG(SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, " & _
	"SECLOG_OLDVALUE, SECLOG_ROWID, SECLOG_TABLE, SECLOG_DID, SECLOG_TID, SECLOG_CLEA" & _
	"R) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
		Me.OleDbInsertCommand11.Connection = Me.OleDbConnection1
		Me.OleDbInsertCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
		Me.OleDbSelectCommand11.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECL" & _
	"OG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FR" & _
	"OM tbl_SECLOG"
		Me.OleDbSelectCommand11.Connection = Me.OleDbConnection1
		Me.OleDbUpdateCommand11.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLO" & _
	"G_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_ROWID = ?, SECLOG_TABLE = ?, SECLOG_" & _
	"DID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
		Me.OleDbUpdateCommand11.Connection = Me.OleDbConnection1
		Me.OleDbUpdateCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR"), New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
		'
		'DS_tbl_SECLOG1
		'
		Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
		Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
		Me.DS_tbl_SECLOG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'DSPInformation
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(742, 565)
		Me.Controls.Add(Me.DSPpnlBase2)
		Me.Controls.Add(Me.DSPpnlBase1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "DSPInformation"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Dispatch Information"
		Me.ControlBox = False
		Me.DSPpnlBase1.ResumeLayout(False)
		Me.tbcMain.ResumeLayout(False)
		Me.TPTowInfo.ResumeLayout(False)
		Me.TOWgbxReportingCodes.ResumeLayout(False)
		Me.TOWgbxReportingCodes.PerformLayout()
		CType(Me.DS_tbl_RC_DATA1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_REPORT_CODES3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_REPORT_CODES1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_REPORT_CODES2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TOWpnlComments.ResumeLayout(False)
		Me.TOWgbxOdometer.ResumeLayout(False)
		Me.TOWgbxOdometer.PerformLayout()
		CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TOWgbxReceiptComments.ResumeLayout(False)
		Me.TOWgbxReceiptComments.PerformLayout()
		Me.TOWgbxComments.ResumeLayout(False)
		Me.TOWgbxComments.PerformLayout()
		Me.TOWpnlInfo.ResumeLayout(False)
		CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_TRUCK1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_AGENCY1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TOWgbxDateLoc.ResumeLayout(False)
		Me.TOWgbxDateLoc.PerformLayout()
		CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TOWpnlPickupDrop.ResumeLayout(False)
		Me.TOWpnlDrop.ResumeLayout(False)
		Me.TOWgbxDrop.ResumeLayout(False)
		Me.TOWgbxDrop.PerformLayout()
		CType(Me.DS_tbl_BILLING2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TOWpnlPickup.ResumeLayout(False)
		Me.TOWgbxPickup.ResumeLayout(False)
		Me.TOWgbxPickup.PerformLayout()
		Me.TOWgbxVehicleContact.ResumeLayout(False)
		Me.TOWgbxVehicleContact.PerformLayout()
		Me.TPBillingInfo.ResumeLayout(False)
		Me.BILpnlBase2.ResumeLayout(False)
		Me.BILpnlCharges.ResumeLayout(False)
		Me.BILpnlCollections.ResumeLayout(False)
		Me.ADLgbxCollections.ResumeLayout(False)
		Me.ADLgbxCollections.PerformLayout()
		Me.BILpnlChargesBase.ResumeLayout(False)
		Me.ADLgbxBase.ResumeLayout(False)
		Me.ADLgbxBase.PerformLayout()
		Me.BILpnlChargesMileage.ResumeLayout(False)
		Me.ADLgbxMileage.ResumeLayout(False)
		Me.ADLgbxMileage.PerformLayout()
		Me.BILpnlBillingName.ResumeLayout(False)
		Me.ADLgbxBillingName.ResumeLayout(False)
		Me.ADLgbxBillingName.PerformLayout()
		CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BILpnlBase1.ResumeLayout(False)
		Me.TOWpnlFiles.ResumeLayout(False)
		CType(Me.DS_tbl_LINKED_FILES1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ADLgbxFiles.ResumeLayout(False)
		Me.VEHpnlLicense.ResumeLayout(False)
		Me.ADLgbxLicense.ResumeLayout(False)
		Me.ADLgbxLicense.PerformLayout()
		Me.BILpnlCallTime.ResumeLayout(False)
		Me.ADLgbxCallTimeInfo.ResumeLayout(False)
		Me.TPVehicleInfo.ResumeLayout(False)
		Me.VEHpnlVehicleInfo.ResumeLayout(False)
		Me.VEHpnlVehicleDetails.ResumeLayout(False)
		Me.VEHgbxVehicleData.ResumeLayout(False)
		Me.VEHgbxVehicleData.PerformLayout()
		Me.VEHpnlVINDecoder2.ResumeLayout(False)
		Me.VEHpnlVINLicense.ResumeLayout(False)
		Me.VEHpnlVINDecoder.ResumeLayout(False)
		Me.VEHgbxVINDecoder.ResumeLayout(False)
		Me.VEHgbxVINDecoder.PerformLayout()
		Me.VEHpnlVINDecoder1.ResumeLayout(False)
		Me.TPMiscInfo.ResumeLayout(False)
		Me.pnlPayment.ResumeLayout(False)
		Me.gbxPayments.ResumeLayout(False)
		Me.pnlPaymentList.ResumeLayout(False)
		Me.pnlMiscCharges.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.gbxCharges.ResumeLayout(False)
		Me.pnlCharges.ResumeLayout(False)
		Me.BILgbxMiscCharges.ResumeLayout(False)
		Me.pnlChargeList.ResumeLayout(False)
		Me.MSCpnlBase1.ResumeLayout(False)
		Me.MSCpnlComments.ResumeLayout(False)
		Me.DSPpnlBase2.ResumeLayout(False)
		CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_LINKED_FILES2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_BILLING3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_PROPERTY2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_PROPERTY3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_TRUCK2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_EMPLOYEE2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
