Partial Class BulkUpdates
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BulkUpdates))
        Me.DA_tbl_TEMPLATE_DISPATCH.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TEMPLATE_DISPATCH", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("CALL_TIME", "CALL_TIME"), New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_NAME", "CONTACT_NAME"), New System.Data.Common.DataColumnMapping("CONTACT_PHONE", "CONTACT_PHONE"), New System.Data.Common.DataColumnMapping("CURRENT_STATUS", "CURRENT_STATUS"), New System.Data.Common.DataColumnMapping("DISPATCH_COMPLETE", "DISPATCH_COMPLETE"), New System.Data.Common.DataColumnMapping("DROP_ADDRESS", "DROP_ADDRESS"), New System.Data.Common.DataColumnMapping("DROP_CITY", "DROP_CITY"), New System.Data.Common.DataColumnMapping("DROP_DISTANCE", "DROP_DISTANCE"), New System.Data.Common.DataColumnMapping("DROP_LOCATION", "DROP_LOCATION"), New System.Data.Common.DataColumnMapping("DROP_RATE", "DROP_RATE"), New System.Data.Common.DataColumnMapping("DROP_STATE", "DROP_STATE"), New System.Data.Common.DataColumnMapping("DROP_TIME_ACTUAL", "DROP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("DROP_TIME_ESTIMATED", "DROP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("DROP_ZIP", "DROP_ZIP"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("ESTIMATED_TRANSIT_TIME", "ESTIMATED_TRANSIT_TIME"), New System.Data.Common.DataColumnMapping("EXTRA_MILES", "EXTRA_MILES"), New System.Data.Common.DataColumnMapping("EXTRA_MILES_RATE", "EXTRA_MILES_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("PICKUP_ADDRESS", "PICKUP_ADDRESS"), New System.Data.Common.DataColumnMapping("PICKUP_CITY", "PICKUP_CITY"), New System.Data.Common.DataColumnMapping("PICKUP_DISTANCE", "PICKUP_DISTANCE"), New System.Data.Common.DataColumnMapping("PICKUP_LOCATION", "PICKUP_LOCATION"), New System.Data.Common.DataColumnMapping("PICKUP_RATE", "PICKUP_RATE"), New System.Data.Common.DataColumnMapping("PICKUP_STATE", "PICKUP_STATE"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ACTUAL", "PICKUP_TIME_ACTUAL"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_ESTIMATED", "PICKUP_TIME_ESTIMATED"), New System.Data.Common.DataColumnMapping("PICKUP_TIME_REQUESTED", "PICKUP_TIME_REQUESTED"), New System.Data.Common.DataColumnMapping("PICKUP_ZIP", "PICKUP_ZIP"), New System.Data.Common.DataColumnMapping("PO_NUMBER", "PO_NUMBER"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_CURRENT", "QUEUE_ORDER_CURRENT"), New System.Data.Common.DataColumnMapping("QUEUE_ORDER_NEW", "QUEUE_ORDER_NEW"), New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"), New System.Data.Common.DataColumnMapping("TEMPLATE_NAME", "TEMPLATE_NAME"), New System.Data.Common.DataColumnMapping("TOTAL_DISTANCE", "TOTAL_DISTANCE"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_BODY", "VEHICLE_BODY"), New System.Data.Common.DataColumnMapping("VEHICLE_COLOR", "VEHICLE_COLOR"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_NUMBER", "VEHICLE_DRIVER_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_DRIVER_STATE", "VEHICLE_DRIVER_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_NUMBER", "VEHICLE_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_STATE", "VEHICLE_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_TYPE", "VEHICLE_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("VEHICLE_LICENSE_YEAR", "VEHICLE_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("VEHICLE_MAKE", "VEHICLE_MAKE"), New System.Data.Common.DataColumnMapping("VEHICLE_MODEL", "VEHICLE_MODEL"), New System.Data.Common.DataColumnMapping("VEHICLE_VIN", "VEHICLE_VIN"), New System.Data.Common.DataColumnMapping("VEHICLE_YEAR", "VEHICLE_YEAR"), New System.Data.Common.DataColumnMapping("ACCT_REFERENCE", "ACCT_REFERENCE"), New System.Data.Common.DataColumnMapping("DEPT_RECORD", "DEPT_RECORD"), New System.Data.Common.DataColumnMapping("PD_CODE", "PD_CODE"), New System.Data.Common.DataColumnMapping("REASON_CODE", "REASON_CODE"), New System.Data.Common.DataColumnMapping("ZONE_NUMBER", "ZONE_NUMBER"), New System.Data.Common.DataColumnMapping("ODOMETER_END", "ODOMETER_END"), New System.Data.Common.DataColumnMapping("ODOMETER_START", "ODOMETER_START")})})
        Me.DA_tbl_TEMPLATE_DISPATCH.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tbl_TEMPLATE_DISPATCH WHERE (TEMPLATE_NAME = ?)"
        Me.OleDbDeleteCommand6.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TEMPLATE_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = resources.GetString("OleDbInsertCommand6.CommandText")
        Me.OleDbInsertCommand6.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, "ESTIMATED_TRANSIT_TIME"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, "EXTRA_MILES"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "EXTRA_MILES_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_CURRENT"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_NEW"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "TEMPLATE_NAME"), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "TOTAL_DISTANCE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_START")})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = resources.GetString("OleDbSelectCommand6.CommandText")
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = resources.GetString("OleDbUpdateCommand6.CommandText")
        Me.OleDbUpdateCommand6.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_NAME"), New System.Data.OleDb.OleDbParameter("CONTACT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "CONTACT_PHONE"), New System.Data.OleDb.OleDbParameter("CURRENT_STATUS", System.Data.OleDb.OleDbType.VarWChar, 20, "CURRENT_STATUS"), New System.Data.OleDb.OleDbParameter("DISPATCH_COMPLETE", System.Data.OleDb.OleDbType.[Boolean], 2, "DISPATCH_COMPLETE"), New System.Data.OleDb.OleDbParameter("DROP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_ADDRESS"), New System.Data.OleDb.OleDbParameter("DROP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_CITY"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 50, "DROP_LOCATION"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("DROP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "DROP_STATE"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("DROP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "DROP_ZIP"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("ESTIMATED_TRANSIT_TIME", System.Data.OleDb.OleDbType.[Single], 0, "ESTIMATED_TRANSIT_TIME"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES", System.Data.OleDb.OleDbType.[Single], 0, "EXTRA_MILES"), New System.Data.OleDb.OleDbParameter("EXTRA_MILES_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "EXTRA_MILES_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("PICKUP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_ADDRESS"), New System.Data.OleDb.OleDbParameter("PICKUP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "PICKUP_CITY"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 110, "PICKUP_LOCATION"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PICKUP_STATE", System.Data.OleDb.OleDbType.VarWChar, 2, "PICKUP_STATE"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("PICKUP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 10, "PICKUP_ZIP"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_CURRENT", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_CURRENT"), New System.Data.OleDb.OleDbParameter("QUEUE_ORDER_NEW", System.Data.OleDb.OleDbType.[Single], 0, "QUEUE_ORDER_NEW"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "TEMPLATE_NAME"), New System.Data.OleDb.OleDbParameter("TOTAL_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "TOTAL_DISTANCE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("ACCT_REFERENCE", System.Data.OleDb.OleDbType.VarWChar, 50, "ACCT_REFERENCE"), New System.Data.OleDb.OleDbParameter("DEPT_RECORD", System.Data.OleDb.OleDbType.VarWChar, 50, "DEPT_RECORD"), New System.Data.OleDb.OleDbParameter("PD_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "PD_CODE"), New System.Data.OleDb.OleDbParameter("REASON_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "REASON_CODE"), New System.Data.OleDb.OleDbParameter("ZONE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "ZONE_NUMBER"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Double], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("Original_TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TEMPLATE_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_TEMPLATE_DISPATCH1
        '
        Me.DS_tbl_TEMPLATE_DISPATCH1.DataSetName = "DS_tbl_TEMPLATE_DISPATCH"
        Me.DS_tbl_TEMPLATE_DISPATCH1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TEMPLATE_DISPATCH1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_TEMPLATE_CHARGES_IMPOUND
        '
        Me.DA_tbl_TEMPLATE_CHARGES_IMPOUND.DeleteCommand = Me.OleDbDeleteCommand7
        Me.DA_tbl_TEMPLATE_CHARGES_IMPOUND.InsertCommand = Me.OleDbInsertCommand7
        Me.DA_tbl_TEMPLATE_CHARGES_IMPOUND.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_tbl_TEMPLATE_CHARGES_IMPOUND.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TEMPLATE_CHARGES_IMPOUND", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CHARGE_BASE_RATE", "CHARGE_BASE_RATE"), New System.Data.Common.DataColumnMapping("CHARGE_CODE", "CHARGE_CODE"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_ID", "CHARGE_ID"), New System.Data.Common.DataColumnMapping("CHARGE_QTY", "CHARGE_QTY"), New System.Data.Common.DataColumnMapping("CHARGE_TAX_RATE", "CHARGE_TAX_RATE"), New System.Data.Common.DataColumnMapping("TEMPLATE_NAME", "TEMPLATE_NAME")})})
        Me.DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM tbl_TEMPLATE_CHARGES_IMPOUND WHERE (CHARGE_ID = ?)"
        Me.OleDbDeleteCommand7.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO tbl_TEMPLATE_CHARGES_IMPOUND(CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_DES" &
    "CRIPTION, CHARGE_QTY, CHARGE_TAX_RATE, TEMPLATE_NAME) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "TEMPLATE_NAME")})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY," &
    " CHARGE_TAX_RATE, TEMPLATE_NAME FROM tbl_TEMPLATE_CHARGES_IMPOUND"
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET CHARGE_BASE_RATE = ?, CHARGE_CODE = ?, C" &
    "HARGE_DESCRIPTION = ?, CHARGE_QTY = ?, CHARGE_TAX_RATE = ?, TEMPLATE_NAME = ? WH" &
    "ERE (CHARGE_ID = ?)"
        Me.OleDbUpdateCommand7.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "TEMPLATE_NAME"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_TEMPLATE_CHARGES_IMPOUND1
        '
        Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1.DataSetName = "DS_tbl_TEMPLATE_CHARGES_IMPOUND"
        Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_TEMPLATE_CHARGES_TRANSPORT
        '
        Me.DA_tbl_TEMPLATE_CHARGES_TRANSPORT.DeleteCommand = Me.OleDbDeleteCommand8
        Me.DA_tbl_TEMPLATE_CHARGES_TRANSPORT.InsertCommand = Me.OleDbInsertCommand8
        Me.DA_tbl_TEMPLATE_CHARGES_TRANSPORT.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_tbl_TEMPLATE_CHARGES_TRANSPORT.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TEMPLATE_CHARGES_TRANSPORT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CHARGE_BASE_RATE", "CHARGE_BASE_RATE"), New System.Data.Common.DataColumnMapping("CHARGE_CODE", "CHARGE_CODE"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_ID", "CHARGE_ID"), New System.Data.Common.DataColumnMapping("CHARGE_QTY", "CHARGE_QTY"), New System.Data.Common.DataColumnMapping("CHARGE_TAX_RATE", "CHARGE_TAX_RATE"), New System.Data.Common.DataColumnMapping("TEMPLATE_NAME", "TEMPLATE_NAME")})})
        Me.DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM tbl_TEMPLATE_CHARGES_TRANSPORT WHERE (CHARGE_ID = ?)"
        Me.OleDbDeleteCommand8.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO tbl_TEMPLATE_CHARGES_TRANSPORT(CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_" &
    "DESCRIPTION, CHARGE_QTY, CHARGE_TAX_RATE, TEMPLATE_NAME) VALUES (?, ?, ?, ?, ?, " &
    "?)"
        Me.OleDbInsertCommand8.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "TEMPLATE_NAME")})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY," &
    " CHARGE_TAX_RATE, TEMPLATE_NAME FROM tbl_TEMPLATE_CHARGES_TRANSPORT"
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORT SET CHARGE_BASE_RATE = ?, CHARGE_CODE = ?," &
    " CHARGE_DESCRIPTION = ?, CHARGE_QTY = ?, CHARGE_TAX_RATE = ?, TEMPLATE_NAME = ? " &
    "WHERE (CHARGE_ID = ?)"
        Me.OleDbUpdateCommand8.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "TEMPLATE_NAME"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_TEMPLATE_CHARGES_TRANSPORT1
        '
        Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.DataSetName = "DS_tbl_TEMPLATE_CHARGES_TRANSPORT"
        Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_CHARGES_IMPOUND
        '
        Me.DA_tbl_CHARGES_IMPOUND.DeleteCommand = Me.OleDbDeleteCommand9
        Me.DA_tbl_CHARGES_IMPOUND.InsertCommand = Me.OleDbInsertCommand9
        Me.DA_tbl_CHARGES_IMPOUND.SelectCommand = Me.OleDbSelectCommand9
        Me.DA_tbl_CHARGES_IMPOUND.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_CHARGES_IMPOUND", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CHARGE_BASE_RATE", "CHARGE_BASE_RATE"), New System.Data.Common.DataColumnMapping("CHARGE_CODE", "CHARGE_CODE"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_ID", "CHARGE_ID"), New System.Data.Common.DataColumnMapping("CHARGE_QTY", "CHARGE_QTY"), New System.Data.Common.DataColumnMapping("CHARGE_TAX_RATE", "CHARGE_TAX_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER")})})
        Me.DA_tbl_CHARGES_IMPOUND.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM tbl_CHARGES_IMPOUND WHERE (CHARGE_ID = ?)"
        Me.OleDbDeleteCommand9.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = "INSERT INTO tbl_CHARGES_IMPOUND(CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_DESCRIPTION" &
    ", CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand9.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER")})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY," &
    " CHARGE_TAX_RATE, INVOICE_NUMBER FROM tbl_CHARGES_IMPOUND"
        Me.OleDbSelectCommand9.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = "UPDATE tbl_CHARGES_IMPOUND SET CHARGE_BASE_RATE = ?, CHARGE_CODE = ?, CHARGE_DESC" &
    "RIPTION = ?, CHARGE_QTY = ?, CHARGE_TAX_RATE = ?, INVOICE_NUMBER = ? WHERE (CHARG" &
    "E_ID = ?)"
        Me.OleDbUpdateCommand9.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_CHARGES_TRANSPORT
        '
        Me.DA_tbl_CHARGES_TRANSPORT.DeleteCommand = Me.OleDbDeleteCommand10
        Me.DA_tbl_CHARGES_TRANSPORT.InsertCommand = Me.OleDbInsertCommand10
        Me.DA_tbl_CHARGES_TRANSPORT.SelectCommand = Me.OleDbSelectCommand10
        Me.DA_tbl_CHARGES_TRANSPORT.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_CHARGES_TRANSPORT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CHARGE_BASE_RATE", "CHARGE_BASE_RATE"), New System.Data.Common.DataColumnMapping("CHARGE_CODE", "CHARGE_CODE"), New System.Data.Common.DataColumnMapping("CHARGE_DESCRIPTION", "CHARGE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("CHARGE_ID", "CHARGE_ID"), New System.Data.Common.DataColumnMapping("CHARGE_QTY", "CHARGE_QTY"), New System.Data.Common.DataColumnMapping("CHARGE_TAX_RATE", "CHARGE_TAX_RATE"), New System.Data.Common.DataColumnMapping("INVOICE_NUMBER", "INVOICE_NUMBER")})})
        Me.DA_tbl_CHARGES_TRANSPORT.UpdateCommand = Me.OleDbUpdateCommand10
        '
        'OleDbDeleteCommand10
        '
        Me.OleDbDeleteCommand10.CommandText = "DELETE FROM tbl_CHARGES_TRANSPORT WHERE (CHARGE_ID = ?)"
        Me.OleDbDeleteCommand10.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = "INSERT INTO tbl_CHARGES_TRANSPORT(CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_DESCRIPTI" &
    "ON, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand10.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER")})
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY," &
    " CHARGE_TAX_RATE, INVOICE_NUMBER FROM tbl_CHARGES_TRANSPORT"
        Me.OleDbSelectCommand10.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand10
        '
        Me.OleDbUpdateCommand10.CommandText = "UPDATE tbl_CHARGES_TRANSPORT SET CHARGE_BASE_RATE = ?, CHARGE_CODE = ?, CHARGE_DE" &
    "SCRIPTION = ?, CHARGE_QTY = ?, CHARGE_TAX_RATE = ?, INVOICE_NUMBER = ? WHERE (CHA" &
    "RGE_ID = ?)"
        Me.OleDbUpdateCommand10.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.[Currency], 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_CHARGES_IMPOUND1
        '
        Me.DS_tbl_CHARGES_IMPOUND1.DataSetName = "DS_tbl_CHARGES_IMPOUND"
        Me.DS_tbl_CHARGES_IMPOUND1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES_IMPOUND1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_CHARGES_TRANSPORT1
        '
        Me.DS_tbl_CHARGES_TRANSPORT1.DataSetName = "DS_tbl_CHARGES_TRANSPORT"
        Me.DS_tbl_CHARGES_TRANSPORT1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_CHARGES_TRANSPORT1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BulkUpdates
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(434, 262)
        Me.Controls.Add(Me.pnlBase2)
        Me.Controls.Add(Me.pnlBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "BulkUpdates"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bulk Update Tool"
        Me.ControlBox = False
        Me.pnlBase1.ResumeLayout(False)
        Me.TabControl_Main.ResumeLayout(False)
        Me.TPImpound.ResumeLayout(False)
        Me.IMPpnlBase1.ResumeLayout(False)
        Me.IMPpnlBase102.ResumeLayout(False)
        Me.IMPgbxInvoiceList.ResumeLayout(False)
        Me.IMPgbxInvoiceList.PerformLayout()
        Me.IMPpnlBase101.ResumeLayout(False)
        Me.IMPgbxChangeInvoice.ResumeLayout(False)
        Me.IMPgbxChangeInvoice.PerformLayout()
        Me.TPTransport.ResumeLayout(False)
        Me.TRNpnlBase1.ResumeLayout(False)
        Me.TRNpnlBase101.ResumeLayout(False)
        Me.TRNgbxInvoiceList.ResumeLayout(False)
        Me.TRNgbxInvoiceList.PerformLayout()
        Me.TRNpnlBase102.ResumeLayout(False)
        Me.TRNgbxChangeInvoice.ResumeLayout(False)
        Me.TRNgbxChangeInvoice.PerformLayout()
        Me.TPDispatch.ResumeLayout(False)
        Me.DSPpnlBase1.ResumeLayout(False)
        Me.DSPpnlBase101.ResumeLayout(False)
        Me.DSPgbxInvoiceList.ResumeLayout(False)
        Me.DSPgbxInvoiceList.PerformLayout()
        Me.DSPpnlBase102.ResumeLayout(False)
        Me.DSPgbxChangeInvoice.ResumeLayout(False)
        Me.DSPgbxChangeInvoice.PerformLayout()
        Me.pnlBase2.ResumeLayout(False)
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TEMPLATE_IMPOUNDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TEMPLATE_TRANSPORTS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TEMPLATE_DISPATCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_CHARGES_TRANSPORT1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
