Option Strict Off
Option Explicit On

Partial Public Class DS_306090_Over
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_TRANSPORT_PRINT_DATADataTable
        Inherits Global.System.Data.TypedTableBase(Of qry_TRANSPORT_PRINT_DATARow)
        
        Private columnAUCTION_ADDRESS As Global.System.Data.DataColumn
        
        Private columnAUCTION_CITY As Global.System.Data.DataColumn
        
        Private columnAUCTION_STATE As Global.System.Data.DataColumn
        
        Private columnAUCTION_TIME As Global.System.Data.DataColumn
        
        Private columnAUCTION_ZIP As Global.System.Data.DataColumn
        
        Private columnAUTHORIZED_AGENT As Global.System.Data.DataColumn
        
        Private columnBILLING_ADDRESS As Global.System.Data.DataColumn
        
        Private columnBILLING_CITY As Global.System.Data.DataColumn
        
        Private columnBILLING_CODE As Global.System.Data.DataColumn
        
        Private columnBILLING_NAME As Global.System.Data.DataColumn
        
        Private columnBILLING_PHONE As Global.System.Data.DataColumn
        
        Private columnBILLING_STATE As Global.System.Data.DataColumn
        
        Private columnBILLING_ZIP As Global.System.Data.DataColumn
        
        Private columnCALL_NUMBER As Global.System.Data.DataColumn
        
        Private columnCOMBINED_CHARGES As Global.System.Data.DataColumn
        
        Private columnCOMMENTS As Global.System.Data.DataColumn
        
        Private columnCOMMISSION As Global.System.Data.DataColumn
        
        Private columnCOMPANY_FAX As Global.System.Data.DataColumn
        
        Private columnCOMPANY_NAME As Global.System.Data.DataColumn
        
        Private columnCOMPANY_PHONE As Global.System.Data.DataColumn
        
        Private columnCONTACT_NAME As Global.System.Data.DataColumn
        
        Private columnCONTACT_PHONE As Global.System.Data.DataColumn
        
        Private columnDROP_ADDRESS As Global.System.Data.DataColumn
        
        Private columnDROP_CITY As Global.System.Data.DataColumn
        
        Private columnDROP_LOCATION As Global.System.Data.DataColumn
        
        Private columnEMPLOYEE_CODE As Global.System.Data.DataColumn
        
        Private columnEXTRA_MILES As Global.System.Data.DataColumn
        
        Private columnEXTRA_MILES_RATE As Global.System.Data.DataColumn
        
        Private columnINACTIVE As Global.System.Data.DataColumn
        
        Private columnINVOICE_NUMBER As Global.System.Data.DataColumn
        
        Private columnMAILING_ADDRESS As Global.System.Data.DataColumn
        
        Private columnMAILING_CITY As Global.System.Data.DataColumn
        
        Private columnMAILING_STATE As Global.System.Data.DataColumn
        
        Private columnMAILING_ZIP As Global.System.Data.DataColumn
        
        Private columnMILEAGE_RATE As Global.System.Data.DataColumn
        
        Private columnPAYMENT_BASE_AMOUNT As Global.System.Data.DataColumn
        
        Private columnPAYMENT_TAX_PAID As Global.System.Data.DataColumn
        
        Private columnPAYMENTS_TOTAL As Global.System.Data.DataColumn
        
        Private columnPICKUP_ADDRESS As Global.System.Data.DataColumn
        
        Private columnPICKUP_CITY As Global.System.Data.DataColumn
        
        Private columnPICKUP_LOCATION As Global.System.Data.DataColumn
        
        Private columnPO_NUMBER As Global.System.Data.DataColumn
        
        Private columnRTTO As Global.System.Data.DataColumn
        
        Private columnSTREET_ADDRESS As Global.System.Data.DataColumn
        
        Private columnSTREET_CITY As Global.System.Data.DataColumn
        
        Private columnSTREET_STATE As Global.System.Data.DataColumn
        
        Private columnSTREET_ZIP As Global.System.Data.DataColumn
        
        Private columnTAX_ID As Global.System.Data.DataColumn
        
        Private column_tbl_COMPANY_INFO_BASE_RATE As Global.System.Data.DataColumn
        
        Private column_tbl_COMPANY_INFO_TAX_RATE As Global.System.Data.DataColumn
        
        Private column_tbl_TRANSPORTS_BASE_RATE As Global.System.Data.DataColumn
        
        Private column_tbl_TRANSPORTS_TAX_RATE As Global.System.Data.DataColumn
        
        Private columnTOTAL_ALL As Global.System.Data.DataColumn
        
        Private columnTOTAL_CHARGE As Global.System.Data.DataColumn
        
        Private columnTOTAL_DISTANCE As Global.System.Data.DataColumn
        
        Private columnTOTAL_TAX As Global.System.Data.DataColumn
        
        Private columnTOW_END As Global.System.Data.DataColumn
        
        Private columnTOW_START As Global.System.Data.DataColumn
        
        Private columnTRUCK_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_BODY As Global.System.Data.DataColumn
        
        Private columnVEHICLE_COLOR As Global.System.Data.DataColumn
        
        Private columnVEHICLE_DRIVER_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_DRIVER_STATE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_STATE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_TYPE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_YEAR As Global.System.Data.DataColumn
        
        Private columnVEHICLE_MAKE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_MODEL As Global.System.Data.DataColumn
        
        Private columnVEHICLE_VIN As Global.System.Data.DataColumn
        
        Private columnVEHICLE_YEAR As Global.System.Data.DataColumn
        
        Private columnCOLLECTIONS As Global.System.Data.DataColumn
        
        Private columnPICKUP_DISTANCE As Global.System.Data.DataColumn
        
        Private columnDROP_DISTANCE As Global.System.Data.DataColumn
        
        Private columnPICKUP_RATE As Global.System.Data.DataColumn
        
        Private columnDROP_RATE As Global.System.Data.DataColumn
        
        Private columnPICKUP_STATE As Global.System.Data.DataColumn
        
        Private columnPICKUP_ZIP As Global.System.Data.DataColumn
        
        Private columnDROP_STATE As Global.System.Data.DataColumn
        
        Private columnDROP_ZIP As Global.System.Data.DataColumn
        
        Private columnOWNER_NAME As Global.System.Data.DataColumn
        
        Private columnOWNER_ADDRESS As Global.System.Data.DataColumn
        
        Private columnOWNER_CITY As Global.System.Data.DataColumn
        
        Private columnOWNER_STATE As Global.System.Data.DataColumn
        
        Private columnOWNER_ZIP As Global.System.Data.DataColumn
        
        Private columnOWNER_PHONE As Global.System.Data.DataColumn
        
        Private columnCALL_TIME As Global.System.Data.DataColumn
        
        Private columnDROP_TIME_ACTUAL As Global.System.Data.DataColumn
        
        Private columnDROP_TIME_ESTIMATED As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_ACTUAL As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_ESTIMATED As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_REQUESTED As Global.System.Data.DataColumn
        
        Private columnODOMETER_END As Global.System.Data.DataColumn
        
        Private columnODOMETER_START As Global.System.Data.DataColumn
        
        Private columnSUM_PAYMENT_BASE As Global.System.Data.DataColumn
        
        Private columnSUM_PAYMENT_TAX As Global.System.Data.DataColumn
        
        Private columnSUM_PAYMENT_TOTAL As Global.System.Data.DataColumn
        
        Private columnSUM_CHARGES_TOTAL As Global.System.Data.DataColumn
        
        Private columnSUM_CHARGES_BASE As Global.System.Data.DataColumn
        
        Private columnSUM_CHARGES_TAX As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_TRANSPORT_PRINT_DATARowDeleted As qry_TRANSPORT_PRINT_DATARowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addqry_TRANSPORT_PRINT_DATARow(ByVal row As qry_TRANSPORT_PRINT_DATARow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addqry_TRANSPORT_PRINT_DATARow( _
                    ByVal AUCTION_ADDRESS As String,  _
                    ByVal AUCTION_CITY As String,  _
                    ByVal AUCTION_STATE As String,  _
                    ByVal AUCTION_TIME As String,  _
                    ByVal AUCTION_ZIP As String,  _
                    ByVal AUTHORIZED_AGENT As String,  _
                    ByVal BILLING_ADDRESS As String,  _
                    ByVal BILLING_CITY As String,  _
                    ByVal BILLING_CODE As String,  _
                    ByVal BILLING_NAME As String,  _
                    ByVal BILLING_PHONE As String,  _
                    ByVal BILLING_STATE As String,  _
                    ByVal BILLING_ZIP As String,  _
                    ByVal CALL_NUMBER As String,  _
                    ByVal COMBINED_CHARGES As Decimal,  _
                    ByVal COMMENTS As String,  _
                    ByVal COMMISSION As Boolean,  _
                    ByVal COMPANY_FAX As String,  _
                    ByVal COMPANY_NAME As String,  _
                    ByVal COMPANY_PHONE As String,  _
                    ByVal CONTACT_NAME As String,  _
                    ByVal CONTACT_PHONE As String,  _
                    ByVal DROP_ADDRESS As String,  _
                    ByVal DROP_CITY As String,  _
                    ByVal DROP_LOCATION As String,  _
                    ByVal EMPLOYEE_CODE As String,  _
                    ByVal EXTRA_MILES As Single,  _
                    ByVal EXTRA_MILES_RATE As Decimal,  _
                    ByVal INACTIVE As Boolean,  _
                    ByVal INVOICE_NUMBER As String,  _
                    ByVal MAILING_ADDRESS As String,  _
                    ByVal MAILING_CITY As String,  _
                    ByVal MAILING_STATE As String,  _
                    ByVal MAILING_ZIP As String,  _
                    ByVal MILEAGE_RATE As Single,  _
                    ByVal PAYMENT_BASE_AMOUNT As Decimal,  _
                    ByVal PAYMENT_TAX_PAID As Decimal,  _
                    ByVal PAYMENTS_TOTAL As Decimal,  _
                    ByVal PICKUP_ADDRESS As String,  _
                    ByVal PICKUP_CITY As String,  _
                    ByVal PICKUP_LOCATION As String,  _
                    ByVal PO_NUMBER As String,  _
                    ByVal RTTO As String,  _
                    ByVal STREET_ADDRESS As String,  _
                    ByVal STREET_CITY As String,  _
                    ByVal STREET_STATE As String,  _
                    ByVal STREET_ZIP As String,  _
                    ByVal TAX_ID As String,  _
                    ByVal _tbl_COMPANY_INFO_BASE_RATE As Single,  _
                    ByVal _tbl_COMPANY_INFO_TAX_RATE As Single,  _
                    ByVal _tbl_TRANSPORTS_BASE_RATE As Decimal,  _
                    ByVal _tbl_TRANSPORTS_TAX_RATE As Single,  _
                    ByVal TOTAL_ALL As Double,  _
                    ByVal TOTAL_CHARGE As Double,  _
                    ByVal TOTAL_DISTANCE As Single,  _
                    ByVal TOTAL_TAX As Double,  _
                    ByVal TOW_END As Date,  _
                    ByVal TOW_START As Date,  _
                    ByVal TRUCK_NUMBER As String,  _
                    ByVal VEHICLE_BODY As String,  _
                    ByVal VEHICLE_COLOR As String,  _
                    ByVal VEHICLE_DRIVER_NUMBER As String,  _
                    ByVal VEHICLE_DRIVER_STATE As String,  _
                    ByVal VEHICLE_LICENSE_NUMBER As String,  _
                    ByVal VEHICLE_LICENSE_STATE As String,  _
                    ByVal VEHICLE_LICENSE_TYPE As String,  _
                    ByVal VEHICLE_LICENSE_YEAR As String,  _
                    ByVal VEHICLE_MAKE As String,  _
                    ByVal VEHICLE_MODEL As String,  _
                    ByVal VEHICLE_VIN As String,  _
                    ByVal VEHICLE_YEAR As String,  _
                    ByVal COLLECTIONS As Double,  _
                    ByVal PICKUP_DISTANCE As Single,  _
                    ByVal DROP_DISTANCE As Single,  _
                    ByVal PICKUP_RATE As Single,  _
                    ByVal DROP_RATE As Single,  _
                    ByVal PICKUP_STATE As String,  _
                    ByVal PICKUP_ZIP As String,  _
                    ByVal DROP_STATE As String,  _
                    ByVal DROP_ZIP As String,  _
                    ByVal OWNER_NAME As String,  _
                    ByVal OWNER_ADDRESS As String,  _
                    ByVal OWNER_CITY As String,  _
                    ByVal OWNER_STATE As String,  _
                    ByVal OWNER_ZIP As String,  _
                    ByVal OWNER_PHONE As String,  _
                    ByVal CALL_TIME As Date,  _
                    ByVal DROP_TIME_ACTUAL As Date,  _
                    ByVal DROP_TIME_ESTIMATED As Date,  _
                    ByVal PICKUP_TIME_ACTUAL As Date,  _
                    ByVal PICKUP_TIME_ESTIMATED As Date,  _
                    ByVal PICKUP_TIME_REQUESTED As Date,  _
                    ByVal ODOMETER_END As Single,  _
                    ByVal ODOMETER_START As Single,  _
                    ByVal SUM_PAYMENT_BASE As Decimal,  _
                    ByVal SUM_PAYMENT_TAX As Decimal,  _
                    ByVal SUM_PAYMENT_TOTAL As Decimal,  _
                    ByVal SUM_CHARGES_TOTAL As Double,  _
                    ByVal SUM_CHARGES_BASE As Double,  _
                    ByVal SUM_CHARGES_TAX As Double) As qry_TRANSPORT_PRINT_DATARow
            Dim rowqry_TRANSPORT_PRINT_DATARow As qry_TRANSPORT_PRINT_DATARow = CType(Me.NewRow,qry_TRANSPORT_PRINT_DATARow)
            Dim columnValuesArray() As Object = New Object() {AUCTION_ADDRESS, AUCTION_CITY, AUCTION_STATE, AUCTION_TIME, AUCTION_ZIP, AUTHORIZED_AGENT, BILLING_ADDRESS, BILLING_CITY, BILLING_CODE, BILLING_NAME, BILLING_PHONE, BILLING_STATE, BILLING_ZIP, CALL_NUMBER, COMBINED_CHARGES, COMMENTS, COMMISSION, COMPANY_FAX, COMPANY_NAME, COMPANY_PHONE, CONTACT_NAME, CONTACT_PHONE, DROP_ADDRESS, DROP_CITY, DROP_LOCATION, EMPLOYEE_CODE, EXTRA_MILES, EXTRA_MILES_RATE, INACTIVE, INVOICE_NUMBER, MAILING_ADDRESS, MAILING_CITY, MAILING_STATE, MAILING_ZIP, MILEAGE_RATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENTS_TOTAL, PICKUP_ADDRESS, PICKUP_CITY, PICKUP_LOCATION, PO_NUMBER, RTTO, STREET_ADDRESS, STREET_CITY, STREET_STATE, STREET_ZIP, TAX_ID, _tbl_COMPANY_INFO_BASE_RATE, _tbl_COMPANY_INFO_TAX_RATE, _tbl_TRANSPORTS_BASE_RATE, _tbl_TRANSPORTS_TAX_RATE, TOTAL_ALL, TOTAL_CHARGE, TOTAL_DISTANCE, TOTAL_TAX, TOW_END, TOW_START, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICLE_DRIVER_STATE, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VEHICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YEAR, COLLECTIONS, PICKUP_DISTANCE, DROP_DISTANCE, PICKUP_RATE, DROP_RATE, PICKUP_STATE, PICKUP_ZIP, DROP_STATE, DROP_ZIP, OWNER_NAME, OWNER_ADDRESS, OWNER_CITY, OWNER_STATE, OWNER_ZIP, OWNER_PHONE, CALL_TIME, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_REQUESTED, ODOMETER_END, ODOMETER_START, SUM_PAYMENT_BASE, SUM_PAYMENT_TAX, SUM_PAYMENT_TOTAL, SUM_CHARGES_TOTAL, SUM_CHARGES_BASE, SUM_CHARGES_TAX}
            rowqry_TRANSPORT_PRINT_DATARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowqry_TRANSPORT_PRINT_DATARow)
            Return rowqry_TRANSPORT_PRINT_DATARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qry_TRANSPORT_PRINT_DATADataTable = CType(MyBase.Clone,qry_TRANSPORT_PRINT_DATADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qry_TRANSPORT_PRINT_DATADataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAUCTION_ADDRESS = MyBase.Columns("AUCTION_ADDRESS")
            Me.columnAUCTION_CITY = MyBase.Columns("AUCTION_CITY")
            Me.columnAUCTION_STATE = MyBase.Columns("AUCTION_STATE")
            Me.columnAUCTION_TIME = MyBase.Columns("AUCTION_TIME")
            Me.columnAUCTION_ZIP = MyBase.Columns("AUCTION_ZIP")
            Me.columnAUTHORIZED_AGENT = MyBase.Columns("AUTHORIZED_AGENT")
            Me.columnBILLING_ADDRESS = MyBase.Columns("BILLING_ADDRESS")
            Me.columnBILLING_CITY = MyBase.Columns("BILLING_CITY")
            Me.columnBILLING_CODE = MyBase.Columns("BILLING_CODE")
            Me.columnBILLING_NAME = MyBase.Columns("BILLING_NAME")
            Me.columnBILLING_PHONE = MyBase.Columns("BILLING_PHONE")
            Me.columnBILLING_STATE = MyBase.Columns("BILLING_STATE")
            Me.columnBILLING_ZIP = MyBase.Columns("BILLING_ZIP")
            Me.columnCALL_NUMBER = MyBase.Columns("CALL_NUMBER")
            Me.columnCOMBINED_CHARGES = MyBase.Columns("COMBINED_CHARGES")
            Me.columnCOMMENTS = MyBase.Columns("COMMENTS")
            Me.columnCOMMISSION = MyBase.Columns("COMMISSION")
            Me.columnCOMPANY_FAX = MyBase.Columns("COMPANY_FAX")
            Me.columnCOMPANY_NAME = MyBase.Columns("COMPANY_NAME")
            Me.columnCOMPANY_PHONE = MyBase.Columns("COMPANY_PHONE")
            Me.columnCONTACT_NAME = MyBase.Columns("CONTACT_NAME")
            Me.columnCONTACT_PHONE = MyBase.Columns("CONTACT_PHONE")
            Me.columnDROP_ADDRESS = MyBase.Columns("DROP_ADDRESS")
            Me.columnDROP_CITY = MyBase.Columns("DROP_CITY")
            Me.columnDROP_LOCATION = MyBase.Columns("DROP_LOCATION")
            Me.columnEMPLOYEE_CODE = MyBase.Columns("EMPLOYEE_CODE")
            Me.columnEXTRA_MILES = MyBase.Columns("EXTRA_MILES")
            Me.columnEXTRA_MILES_RATE = MyBase.Columns("EXTRA_MILES_RATE")
            Me.columnINACTIVE = MyBase.Columns("INACTIVE")
            Me.columnINVOICE_NUMBER = MyBase.Columns("INVOICE_NUMBER")
            Me.columnMAILING_ADDRESS = MyBase.Columns("MAILING_ADDRESS")
            Me.columnMAILING_CITY = MyBase.Columns("MAILING_CITY")
            Me.columnMAILING_STATE = MyBase.Columns("MAILING_STATE")
            Me.columnMAILING_ZIP = MyBase.Columns("MAILING_ZIP")
            Me.columnMILEAGE_RATE = MyBase.Columns("MILEAGE_RATE")
            Me.columnPAYMENT_BASE_AMOUNT = MyBase.Columns("PAYMENT_BASE_AMOUNT")
            Me.columnPAYMENT_TAX_PAID = MyBase.Columns("PAYMENT_TAX_PAID")
            Me.columnPAYMENTS_TOTAL = MyBase.Columns("PAYMENTS_TOTAL")
            Me.columnPICKUP_ADDRESS = MyBase.Columns("PICKUP_ADDRESS")
            Me.columnPICKUP_CITY = MyBase.Columns("PICKUP_CITY")
            Me.columnPICKUP_LOCATION = MyBase.Columns("PICKUP_LOCATION")
            Me.columnPO_NUMBER = MyBase.Columns("PO_NUMBER")
            Me.columnRTTO = MyBase.Columns("RTTO")
            Me.columnSTREET_ADDRESS = MyBase.Columns("STREET_ADDRESS")
            Me.columnSTREET_CITY = MyBase.Columns("STREET_CITY")
            Me.columnSTREET_STATE = MyBase.Columns("STREET_STATE")
            Me.columnSTREET_ZIP = MyBase.Columns("STREET_ZIP")
            Me.columnTAX_ID = MyBase.Columns("TAX_ID")
            Me.column_tbl_COMPANY_INFO_BASE_RATE = MyBase.Columns("tbl_COMPANY_INFO.BASE_RATE")
            Me.column_tbl_COMPANY_INFO_TAX_RATE = MyBase.Columns("tbl_COMPANY_INFO.TAX_RATE")
            Me.column_tbl_TRANSPORTS_BASE_RATE = MyBase.Columns("tbl_TRANSPORTS.BASE_RATE")
            Me.column_tbl_TRANSPORTS_TAX_RATE = MyBase.Columns("tbl_TRANSPORTS.TAX_RATE")
            Me.columnTOTAL_ALL = MyBase.Columns("TOTAL_ALL")
            Me.columnTOTAL_CHARGE = MyBase.Columns("TOTAL_CHARGE")
            Me.columnTOTAL_DISTANCE = MyBase.Columns("TOTAL_DISTANCE")
            Me.columnTOTAL_TAX = MyBase.Columns("TOTAL_TAX")
            Me.columnTOW_END = MyBase.Columns("TOW_END")
            Me.columnTOW_START = MyBase.Columns("TOW_START")
            Me.columnTRUCK_NUMBER = MyBase.Columns("TRUCK_NUMBER")
            Me.columnVEHICLE_BODY = MyBase.Columns("VEHICLE_BODY")
            Me.columnVEHICLE_COLOR = MyBase.Columns("VEHICLE_COLOR")
            Me.columnVEHICLE_DRIVER_NUMBER = MyBase.Columns("VEHICLE_DRIVER_NUMBER")
            Me.columnVEHICLE_DRIVER_STATE = MyBase.Columns("VEHICLE_DRIVER_STATE")
            Me.columnVEHICLE_LICENSE_NUMBER = MyBase.Columns("VEHICLE_LICENSE_NUMBER")
            Me.columnVEHICLE_LICENSE_STATE = MyBase.Columns("VEHICLE_LICENSE_STATE")
            Me.columnVEHICLE_LICENSE_TYPE = MyBase.Columns("VEHICLE_LICENSE_TYPE")
            Me.columnVEHICLE_LICENSE_YEAR = MyBase.Columns("VEHICLE_LICENSE_YEAR")
            Me.columnVEHICLE_MAKE = MyBase.Columns("VEHICLE_MAKE")
            Me.columnVEHICLE_MODEL = MyBase.Columns("VEHICLE_MODEL")
            Me.columnVEHICLE_VIN = MyBase.Columns("VEHICLE_VIN")
            Me.columnVEHICLE_YEAR = MyBase.Columns("VEHICLE_YEAR")
            Me.columnCOLLECTIONS = MyBase.Columns("COLLECTIONS")
            Me.columnPICKUP_DISTANCE = MyBase.Columns("PICKUP_DISTANCE")
            Me.columnDROP_DISTANCE = MyBase.Columns("DROP_DISTANCE")
            Me.columnPICKUP_RATE = MyBase.Columns("PICKUP_RATE")
            Me.columnDROP_RATE = MyBase.Columns("DROP_RATE")
            Me.columnPICKUP_STATE = MyBase.Columns("PICKUP_STATE")
            Me.columnPICKUP_ZIP = MyBase.Columns("PICKUP_ZIP")
            Me.columnDROP_STATE = MyBase.Columns("DROP_STATE")
            Me.columnDROP_ZIP = MyBase.Columns("DROP_ZIP")
            Me.columnOWNER_NAME = MyBase.Columns("OWNER_NAME")
            Me.columnOWNER_ADDRESS = MyBase.Columns("OWNER_ADDRESS")
            Me.columnOWNER_CITY = MyBase.Columns("OWNER_CITY")
            Me.columnOWNER_STATE = MyBase.Columns("OWNER_STATE")
            Me.columnOWNER_ZIP = MyBase.Columns("OWNER_ZIP")
            Me.columnOWNER_PHONE = MyBase.Columns("OWNER_PHONE")
            Me.columnCALL_TIME = MyBase.Columns("CALL_TIME")
            Me.columnDROP_TIME_ACTUAL = MyBase.Columns("DROP_TIME_ACTUAL")
            Me.columnDROP_TIME_ESTIMATED = MyBase.Columns("DROP_TIME_ESTIMATED")
            Me.columnPICKUP_TIME_ACTUAL = MyBase.Columns("PICKUP_TIME_ACTUAL")
            Me.columnPICKUP_TIME_ESTIMATED = MyBase.Columns("PICKUP_TIME_ESTIMATED")
            Me.columnPICKUP_TIME_REQUESTED = MyBase.Columns("PICKUP_TIME_REQUESTED")
            Me.columnODOMETER_END = MyBase.Columns("ODOMETER_END")
            Me.columnODOMETER_START = MyBase.Columns("ODOMETER_START")
            Me.columnSUM_PAYMENT_BASE = MyBase.Columns("SUM_PAYMENT_BASE")
            Me.columnSUM_PAYMENT_TAX = MyBase.Columns("SUM_PAYMENT_TAX")
            Me.columnSUM_PAYMENT_TOTAL = MyBase.Columns("SUM_PAYMENT_TOTAL")
            Me.columnSUM_CHARGES_TOTAL = MyBase.Columns("SUM_CHARGES_TOTAL")
            Me.columnSUM_CHARGES_BASE = MyBase.Columns("SUM_CHARGES_BASE")
            Me.columnSUM_CHARGES_TAX = MyBase.Columns("SUM_CHARGES_TAX")
        End Sub
        
    End Class
    
End Class
