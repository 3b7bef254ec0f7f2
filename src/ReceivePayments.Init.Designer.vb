Partial Public Class ReceivePayments
    Inherits System.Windows.Forms.Form

    ' The read adapters of the payment screens (property, agency, print data, lien and payment
    ' totals); the code sets each select's text before it fills.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.OleDbDeleteCommand5.Connection = Me.OleDbConnection1
        '
        'DA_tbl_PROPERTY
        '
        Me.DA_tbl_PROPERTY.DeleteCommand = Me.OleDbDeleteCommand5
        Me.DA_tbl_PROPERTY.InsertCommand = Me.OleDbInsertCommand5
        Me.DA_tbl_PROPERTY.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_tbl_PROPERTY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PROPERTY")})
        Me.DA_tbl_PROPERTY.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'DA_tbl_AGENCY
        '
        Me.DA_tbl_AGENCY.DeleteCommand = Me.OleDbDeleteCommand6
        Me.DA_tbl_AGENCY.InsertCommand = Me.OleDbInsertCommand6
        Me.DA_tbl_AGENCY.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_tbl_AGENCY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_AGENCY")})
        Me.DA_tbl_AGENCY.UpdateCommand = Me.OleDbUpdateCommand6
        Me.OleDbSelectCommand6.CommandText = "SELECT AGENCY_NAME FROM tbl_AGENCY"
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'DA_qry_IMPOUND_PRINT_DATA
        '
        Me.DA_qry_IMPOUND_PRINT_DATA.SelectCommand = Me.OleDbSelectCommand_IPD
        Me.DA_qry_IMPOUND_PRINT_DATA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_IMPOUND_PRINT_DATA")})
        Me.OleDbSelectCommand_IPD.CommandText = "SELECT INVOICE_NUMBER FROM qry_IMPOUND_PRINT_DATA"
        Me.OleDbSelectCommand_IPD.Connection = Me.OleDbConnection1
        '
        'DA_qry_TRANSPORT_PRINT_DATA
        '
        Me.DA_qry_TRANSPORT_PRINT_DATA.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_qry_TRANSPORT_PRINT_DATA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_TRANSPORT_PRINT_DATA")})
        Me.OleDbSelectCommand7.CommandText = "SELECT INVOICE_NUMBER FROM qry_TRANSPORT_PRINT_DATA"
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
    End Sub

    ' The lien and payment-total adapters, the datasets, and the company adapter's other commands.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'DA_tbl_LIEN_CA
        '
        Me.DA_tbl_LIEN_CA.DeleteCommand = Me.OleDbDeleteCommand7
        Me.DA_tbl_LIEN_CA.InsertCommand = Me.OleDbInsertCommand7
        Me.DA_tbl_LIEN_CA.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_tbl_LIEN_CA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_CA")})
        Me.DA_tbl_LIEN_CA.UpdateCommand = Me.OleDbUpdateCommand7
        Me.OleDbSelectCommand8.CommandText = "SELECT CA_INVOICE_NUMBER FROM tbl_LIEN_CA"
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        '
        'DA_tbl_LIEN_IN
        '
        Me.DA_tbl_LIEN_IN.DeleteCommand = Me.OleDbDeleteCommand8
        Me.DA_tbl_LIEN_IN.InsertCommand = Me.OleDbInsertCommand8
        Me.DA_tbl_LIEN_IN.SelectCommand = Me.OleDbSelectCommand9
        Me.DA_tbl_LIEN_IN.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LIEN_IN")})
        Me.DA_tbl_LIEN_IN.UpdateCommand = Me.OleDbUpdateCommand8
        Me.OleDbSelectCommand9.CommandText = "SELECT IN_INVOICE_NUMBER FROM tbl_LIEN_IN"
        Me.OleDbSelectCommand9.Connection = Me.OleDbConnection1
        '
        'DA_qry_PAYMENTS_RECEIVED_TOTAL
        '
        Me.DA_qry_PAYMENTS_RECEIVED_TOTAL.SelectCommand = Me.OleDbSelectCommand10
        Me.DA_qry_PAYMENTS_RECEIVED_TOTAL.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_PAYMENTS_RECEIVED_TOTAL")})
        Me.OleDbSelectCommand10.CommandText = "SELECT PAYMENT_ID FROM qry_PAYMENTS_RECEIVED_TOTAL"
        Me.OleDbSelectCommand10.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand6.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand6.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand6.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand7.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand7.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand7.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand8.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand8.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand8.Connection = Me.OleDbConnection1
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.DeleteCommand = Me.OleDbCommand1
        Me.DA_tbl_COMPANY_INFO.InsertCommand = Me.OleDbCommand2
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbCommand3
        Me.DS_qry_IMPOUND_PRINT_DATA1.DataSetName = "DS_qry_IMPOUND_PRINT_DATA"
        Me.DS_qry_IMPOUND_PRINT_DATA1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_qry_IMPOUND_PRINT_DATA2.DataSetName = "DS_qry_IMPOUND_PRINT_DATA"
        Me.DS_qry_IMPOUND_PRINT_DATA2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_qry_IMPOUND_PRINT_DATA3.DataSetName = "DS_qry_IMPOUND_PRINT_DATA"
        Me.DS_qry_IMPOUND_PRINT_DATA3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_qry_TRANSPORT_PRINT_DATA1.DataSetName = "DS_qry_TRANSPORT_PRINT_DATA"
        Me.DS_qry_TRANSPORT_PRINT_DATA1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_qry_TRANSPORT_PRINT_DATA2.DataSetName = "DS_qry_TRANSPORT_PRINT_DATA"
        Me.DS_qry_TRANSPORT_PRINT_DATA2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_qry_TRANSPORT_PRINT_DATA3.DataSetName = "DS_qry_TRANSPORT_PRINT_DATA"
        Me.DS_qry_TRANSPORT_PRINT_DATA3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_CA1.DataSetName = "DS_tbl_LIEN_CA"
        Me.DS_tbl_LIEN_CA1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_CA2.DataSetName = "DS_tbl_LIEN_CA"
        Me.DS_tbl_LIEN_CA2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_IN1.DataSetName = "DS_tbl_LIEN_IN"
        Me.DS_tbl_LIEN_IN1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_IN2.DataSetName = "DS_tbl_LIEN_IN"
        Me.DS_tbl_LIEN_IN2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_qry_PAYMENTS_RECEIVED_TOTAL1.DataSetName = "DS_qry_PAYMENTS_RECEIVED_TOTAL"
        Me.DS_qry_PAYMENTS_RECEIVED_TOTAL1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_qry_PAYMENTS_RECEIVED_TOTAL2.DataSetName = "DS_qry_PAYMENTS_RECEIVED_TOTAL"
        Me.DS_qry_PAYMENTS_RECEIVED_TOTAL2.Locale = New System.Globalization.CultureInfo("en-US")
    End Sub

End Class
