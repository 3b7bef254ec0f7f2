Partial Class Archive
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'OleDbCommand60
        '
        Me.OleDbCommand60.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_DATE"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_PRINT_NOTICE_OF_CUSTODY1
        '
        Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1.DataSetName = "DS_tbl_PRINT_NOTICE_OF_CUSTODY"
        Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_PRINT_AVR1
        '
        Me.DS_tbl_PRINT_AVR1.DataSetName = "DS_tbl_PRINT_AVR"
        Me.DS_tbl_PRINT_AVR1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_AVR1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_PRINT_NOTICE_OF_IMPOUND1
        '
        Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1.DataSetName = "DS_tbl_PRINT_NOTICE_OF_IMPOUND"
        Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_PRINT_NOTICE_OF_IMPOUND2
        '
        Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND2.DataSetName = "DS_tbl_PRINT_NOTICE_OF_IMPOUND"
        Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_PRINT_AVR2
        '
        Me.DS_tbl_PRINT_AVR2.DataSetName = "DS_tbl_PRINT_AVR"
        Me.DS_tbl_PRINT_AVR2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_AVR2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_PRINT_NOTICE_OF_CUSTODY2
        '
        Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY2.DataSetName = "DS_tbl_PRINT_NOTICE_OF_CUSTODY"
        Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_COMMISSION_RATE
        '
        Me.DA_tbl_COMMISSION_RATE.DeleteCommand = Me.OleDbCommand61
        Me.DA_tbl_COMMISSION_RATE.InsertCommand = Me.OleDbCommand62
        Me.DA_tbl_COMMISSION_RATE.SelectCommand = Me.OleDbCommand63
        Me.DA_tbl_COMMISSION_RATE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMMISSION_RATE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMISSION_RATE_DESCRIPTION", "COMMISSION_RATE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_ID", "COMMISSION_RATE_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_RATE", "COMMISSION_RATE_RATE")})})
        Me.DA_tbl_COMMISSION_RATE.UpdateCommand = Me.OleDbCommand64
        '
        'OleDbCommand61
        '
        Me.OleDbCommand61.CommandText = "DELETE FROM tbl_COMMISSION_RATE WHERE (COMMISSION_RATE_ID = ?)"
        Me.OleDbCommand61.Connection = Me.OleDbConnection1
        Me.OleDbCommand61.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_RATE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand62
        '
        Me.OleDbCommand62.CommandText = "INSERT INTO tbl_COMMISSION_RATE(COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_RATE" &
    ") VALUES (?, ?)"
        Me.OleDbCommand62.Connection = Me.OleDbConnection1
        Me.OleDbCommand62.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_RATE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE_RATE")})
        '
        'OleDbCommand63
        '
        Me.OleDbCommand63.CommandText = "SELECT COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_ID, COMMISSION_RATE_RATE FRO" &
    "M tbl_COMMISSION_RATE"
        Me.OleDbCommand63.Connection = Me.OleDbConnection1
        '
        'OleDbCommand64
        '
        Me.OleDbCommand64.CommandText = "UPDATE tbl_COMMISSION_RATE SET COMMISSION_RATE_DESCRIPTION = ?, COMMISSION_RATE_R" &
    "ATE = ? WHERE (COMMISSION_RATE_ID = ?)"
        Me.OleDbCommand64.Connection = Me.OleDbConnection1
        Me.OleDbCommand64.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_RATE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE_RATE"), New System.Data.OleDb.OleDbParameter("Original_COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_RATE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_COMMISSION_RATE1
        '
        Me.DS_tbl_COMMISSION_RATE1.DataSetName = "DS_tbl_COMMISSION_RATE"
        Me.DS_tbl_COMMISSION_RATE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMMISSION_RATE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblFound
        '
        Me.lblFound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFound.ForeColor = System.Drawing.Color.Maroon
        Me.lblFound.Location = New System.Drawing.Point(115, 529)
        Me.lblFound.Name = "lblFound"
        Me.lblFound.Size = New System.Drawing.Size(89, 23)
        Me.lblFound.TabIndex = 18
        '
        'lblSelected
        '
        Me.lblSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelected.ForeColor = System.Drawing.Color.Maroon
        Me.lblSelected.Location = New System.Drawing.Point(115, 560)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.Size = New System.Drawing.Size(111, 23)
        Me.lblSelected.TabIndex = 19
        '
        'Archive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 593)
        Me.Controls.Add(Me.lblSelected)
        Me.Controls.Add(Me.lblFound)
        Me.Controls.Add(Me.chkTerms)
        Me.Controls.Add(Me.lnkTerms)
        Me.Controls.Add(Me.btnSync)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.btnCheckAll)
        Me.Controls.Add(Me.gbxInvoiceList)
        Me.Controls.Add(Me.gbxCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Archive"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Archive Data"
        Me.gbxCriteria.ResumeLayout(False)
        Me.gbxCriteria2.ResumeLayout(False)
        Me.gbxCriteria2.PerformLayout()
        Me.gbxCriteria01.ResumeLayout(False)
        Me.gbxCriteria01.PerformLayout()
        Me.gbxInvoiceList.ResumeLayout(False)
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_INTERESTED_PARTIES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES_TRANSPORT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_RC_DATA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_SALE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_CA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_IN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_NOTES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMMISSION1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LINKED_FILES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRUCK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PROPERTY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_AGENCY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PAYMENTS_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PAYMENTS_TRANSPORT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COURT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DB_PARAMETERS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_REPORT_CODES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRANSPORTS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_REPORT_CODES2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_INTERESTED_PARTIES2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PROPERTY2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_IMPOUNDS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PAYMENTS_TRANSPORT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRUCK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PAYMENTS_IMPOUND2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_EMPLOYEE2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COURT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_AGENCY2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DB_PARAMETERS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_BILLING2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMPANY_INFO2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES_TRANSPORT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMMISSION2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_CA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_IN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_RC_DATA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LIEN_SALE2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_NOTES2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_LINKED_FILES2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_RC_DATA3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_AVR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_AVR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
