Partial Public Class DS_Transport_Info
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_TRANSPORT_INFODataTable
        Inherits Global.System.Data.TypedTableBase(Of qry_TRANSPORT_INFORow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qry_TRANSPORT_INFODataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBASE_RATE = MyBase.Columns("BASE_RATE")
            Me.columnBILLING_ADDRESS = MyBase.Columns("BILLING_ADDRESS")
            Me.columnBILLING_BILLING_ADDRESS = MyBase.Columns("BILLING_BILLING_ADDRESS")
            Me.columnBILLING_BILLING_CITY = MyBase.Columns("BILLING_BILLING_CITY")
            Me.columnBILLING_BILLING_STATE = MyBase.Columns("BILLING_BILLING_STATE")
            Me.columnBILLING_BILLING_ZIP = MyBase.Columns("BILLING_BILLING_ZIP")
            Me.columnBILLING_CITY = MyBase.Columns("BILLING_CITY")
            Me.columnBILLING_FAX = MyBase.Columns("BILLING_FAX")
            Me.columnBILLING_MAILING_ADDRESS = MyBase.Columns("BILLING_MAILING_ADDRESS")
            Me.columnBILLING_MAILING_CITY = MyBase.Columns("BILLING_MAILING_CITY")
            Me.columnBILLING_MAILING_STATE = MyBase.Columns("BILLING_MAILING_STATE")
            Me.columnBILLING_MAILING_ZIP = MyBase.Columns("BILLING_MAILING_ZIP")
            Me.columnBILLING_NAME = MyBase.Columns("BILLING_NAME")
            Me.columnBILLING_PHONE = MyBase.Columns("BILLING_PHONE")
            Me.columnBILLING_STATE = MyBase.Columns("BILLING_STATE")
            Me.columnBILLING_ZIP = MyBase.Columns("BILLING_ZIP")
            Me.columnCOMMENTS = MyBase.Columns("COMMENTS")
            Me.columnCOMMISSION = MyBase.Columns("COMMISSION")
            Me.columnCOMPANY_NAME = MyBase.Columns("COMPANY_NAME")
            Me.columnCONTACT_NAME = MyBase.Columns("CONTACT_NAME")
            Me.columnCONTACT_PHONE = MyBase.Columns("CONTACT_PHONE")
            Me.columnDROP_ADDRESS = MyBase.Columns("DROP_ADDRESS")
            Me.columnDROP_CITY = MyBase.Columns("DROP_CITY")
            Me.columnDROP_STATE = MyBase.Columns("DROP_STATE")
            Me.columnDROP_ZIP = MyBase.Columns("DROP_ZIP")
            Me.columnDROP_LOCATION = MyBase.Columns("DROP_LOCATION")
            Me.columnEMPLOYEE_CODE = MyBase.Columns("EMPLOYEE_CODE")
            Me.columnEXTRA_MILES = MyBase.Columns("EXTRA_MILES")
            Me.columnEXTRA_MILES_RATE = MyBase.Columns("EXTRA_MILES_RATE")
            Me.columnINVOICE_NUMBER = MyBase.Columns("INVOICE_NUMBER")
            Me.columnMILES_CHARGED = MyBase.Columns("MILES_CHARGED")
            Me.columnPAYMENT_BASE_AMOUNT = MyBase.Columns("PAYMENT_BASE_AMOUNT")
            Me.columnPAYMENT_TAX_PAID = MyBase.Columns("PAYMENT_TAX_PAID")
            Me.columnPAYMENTS_TOTAL = MyBase.Columns("PAYMENTS_TOTAL")
            Me.columnPICKUP_ADDRESS = MyBase.Columns("PICKUP_ADDRESS")
            Me.columnPICKUP_CITY = MyBase.Columns("PICKUP_CITY")
            Me.columnPICKUP_STATE = MyBase.Columns("PICKUP_STATE")
            Me.columnPICKUP_ZIP = MyBase.Columns("PICKUP_ZIP")
            Me.columnPICKUP_LOCATION = MyBase.Columns("PICKUP_LOCATION")
            Me.columnPO_NUMBER = MyBase.Columns("PO_NUMBER")
            Me.columnTAX_RATE = MyBase.Columns("TAX_RATE")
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
            Me.columnCALL_NUMBER = MyBase.Columns("CALL_NUMBER")
            Me.columnOWNER_NAME = MyBase.Columns("OWNER_NAME")
            Me.columnOWNER_ADDRESS = MyBase.Columns("OWNER_ADDRESS")
            Me.columnOWNER_CITY = MyBase.Columns("OWNER_CITY")
            Me.columnOWNER_STATE = MyBase.Columns("OWNER_STATE")
            Me.columnOWNER_ZIP = MyBase.Columns("OWNER_ZIP")
            Me.columnOWNER_PHONE = MyBase.Columns("OWNER_PHONE")
            Me.columnCALL_TIME = MyBase.Columns("CALL_TIME")
            Me.columnPICKUP_TIME_REQUESTED = MyBase.Columns("PICKUP_TIME_REQUESTED")
            Me.columnPICKUP_TIME_ESTIMATED = MyBase.Columns("PICKUP_TIME_ESTIMATED")
            Me.columnPICKUP_TIME_ACTUAL = MyBase.Columns("PICKUP_TIME_ACTUAL")
            Me.columnDROP_TIME_ESTIMATED = MyBase.Columns("DROP_TIME_ESTIMATED")
            Me.columnDROP_TIME_ACTUAL = MyBase.Columns("DROP_TIME_ACTUAL")
            Me.columnODOMETER_END = MyBase.Columns("ODOMETER_END")
            Me.columnODOMETER_START = MyBase.Columns("ODOMETER_START")
            Me.columnTRANS_LAST_UPDATED = MyBase.Columns("TRANS_LAST_UPDATED")
            Me.columnIS_PAID = MyBase.Columns("IS_PAID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBASE_RATE = New Global.System.Data.DataColumn("BASE_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBASE_RATE)
            Me.columnBILLING_ADDRESS = New Global.System.Data.DataColumn("BILLING_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_ADDRESS)
            Me.columnBILLING_BILLING_ADDRESS = New Global.System.Data.DataColumn("BILLING_BILLING_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_BILLING_ADDRESS)
            Me.columnBILLING_BILLING_CITY = New Global.System.Data.DataColumn("BILLING_BILLING_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_BILLING_CITY)
            Me.columnBILLING_BILLING_STATE = New Global.System.Data.DataColumn("BILLING_BILLING_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_BILLING_STATE)
            Me.columnBILLING_BILLING_ZIP = New Global.System.Data.DataColumn("BILLING_BILLING_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_BILLING_ZIP)
            Me.columnBILLING_CITY = New Global.System.Data.DataColumn("BILLING_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_CITY)
            Me.columnBILLING_FAX = New Global.System.Data.DataColumn("BILLING_FAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_FAX)
            Me.columnBILLING_MAILING_ADDRESS = New Global.System.Data.DataColumn("BILLING_MAILING_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_MAILING_ADDRESS)
            Me.columnBILLING_MAILING_CITY = New Global.System.Data.DataColumn("BILLING_MAILING_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_MAILING_CITY)
            Me.columnBILLING_MAILING_STATE = New Global.System.Data.DataColumn("BILLING_MAILING_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_MAILING_STATE)
            Me.columnBILLING_MAILING_ZIP = New Global.System.Data.DataColumn("BILLING_MAILING_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_MAILING_ZIP)
            Me.columnBILLING_NAME = New Global.System.Data.DataColumn("BILLING_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_NAME)
            Me.columnBILLING_PHONE = New Global.System.Data.DataColumn("BILLING_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_PHONE)
            Me.columnBILLING_STATE = New Global.System.Data.DataColumn("BILLING_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_STATE)
            Me.columnBILLING_ZIP = New Global.System.Data.DataColumn("BILLING_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_ZIP)
            Me.columnCOMMENTS = New Global.System.Data.DataColumn("COMMENTS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMENTS)
            Me.columnCOMMISSION = New Global.System.Data.DataColumn("COMMISSION", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMISSION)
            Me.columnCOMPANY_NAME = New Global.System.Data.DataColumn("COMPANY_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANY_NAME)
            Me.columnCONTACT_NAME = New Global.System.Data.DataColumn("CONTACT_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTACT_NAME)
            Me.columnCONTACT_PHONE = New Global.System.Data.DataColumn("CONTACT_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTACT_PHONE)
            Me.columnDROP_ADDRESS = New Global.System.Data.DataColumn("DROP_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_ADDRESS)
            Me.columnDROP_CITY = New Global.System.Data.DataColumn("DROP_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_CITY)
            Me.columnDROP_STATE = New Global.System.Data.DataColumn("DROP_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_STATE)
            Me.columnDROP_ZIP = New Global.System.Data.DataColumn("DROP_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_ZIP)
            Me.columnDROP_LOCATION = New Global.System.Data.DataColumn("DROP_LOCATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_LOCATION)
            Me.columnEMPLOYEE_CODE = New Global.System.Data.DataColumn("EMPLOYEE_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMPLOYEE_CODE)
            Me.columnEXTRA_MILES = New Global.System.Data.DataColumn("EXTRA_MILES", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXTRA_MILES)
            Me.columnEXTRA_MILES_RATE = New Global.System.Data.DataColumn("EXTRA_MILES_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXTRA_MILES_RATE)
            Me.columnINVOICE_NUMBER = New Global.System.Data.DataColumn("INVOICE_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINVOICE_NUMBER)
            Me.columnMILES_CHARGED = New Global.System.Data.DataColumn("MILES_CHARGED", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMILES_CHARGED)
            Me.columnPAYMENT_BASE_AMOUNT = New Global.System.Data.DataColumn("PAYMENT_BASE_AMOUNT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYMENT_BASE_AMOUNT)
            Me.columnPAYMENT_TAX_PAID = New Global.System.Data.DataColumn("PAYMENT_TAX_PAID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYMENT_TAX_PAID)
            Me.columnPAYMENTS_TOTAL = New Global.System.Data.DataColumn("PAYMENTS_TOTAL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYMENTS_TOTAL)
            Me.columnPICKUP_ADDRESS = New Global.System.Data.DataColumn("PICKUP_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_ADDRESS)
            Me.columnPICKUP_CITY = New Global.System.Data.DataColumn("PICKUP_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_CITY)
            Me.columnPICKUP_STATE = New Global.System.Data.DataColumn("PICKUP_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_STATE)
            Me.columnPICKUP_ZIP = New Global.System.Data.DataColumn("PICKUP_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_ZIP)
            Me.columnPICKUP_LOCATION = New Global.System.Data.DataColumn("PICKUP_LOCATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_LOCATION)
            Me.columnPO_NUMBER = New Global.System.Data.DataColumn("PO_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPO_NUMBER)
            Me.columnTAX_RATE = New Global.System.Data.DataColumn("TAX_RATE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTAX_RATE)
            Me.columnTOTAL_ALL = New Global.System.Data.DataColumn("TOTAL_ALL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL_ALL)
            Me.columnTOTAL_CHARGE = New Global.System.Data.DataColumn("TOTAL_CHARGE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL_CHARGE)
            Me.columnTOTAL_DISTANCE = New Global.System.Data.DataColumn("TOTAL_DISTANCE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL_DISTANCE)
            Me.columnTOTAL_TAX = New Global.System.Data.DataColumn("TOTAL_TAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL_TAX)
            Me.columnTOW_END = New Global.System.Data.DataColumn("TOW_END", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOW_END)
            Me.columnTOW_START = New Global.System.Data.DataColumn("TOW_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOW_START)
            Me.columnTRUCK_NUMBER = New Global.System.Data.DataColumn("TRUCK_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRUCK_NUMBER)
            Me.columnVEHICLE_BODY = New Global.System.Data.DataColumn("VEHICLE_BODY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_BODY)
            Me.columnVEHICLE_COLOR = New Global.System.Data.DataColumn("VEHICLE_COLOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_COLOR)
            Me.columnVEHICLE_DRIVER_NUMBER = New Global.System.Data.DataColumn("VEHICLE_DRIVER_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_DRIVER_NUMBER)
            Me.columnVEHICLE_DRIVER_STATE = New Global.System.Data.DataColumn("VEHICLE_DRIVER_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_DRIVER_STATE)
            Me.columnVEHICLE_LICENSE_NUMBER = New Global.System.Data.DataColumn("VEHICLE_LICENSE_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_LICENSE_NUMBER)
            Me.columnVEHICLE_LICENSE_STATE = New Global.System.Data.DataColumn("VEHICLE_LICENSE_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_LICENSE_STATE)
            Me.columnVEHICLE_LICENSE_TYPE = New Global.System.Data.DataColumn("VEHICLE_LICENSE_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_LICENSE_TYPE)
            Me.columnVEHICLE_LICENSE_YEAR = New Global.System.Data.DataColumn("VEHICLE_LICENSE_YEAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_LICENSE_YEAR)
            Me.columnVEHICLE_MAKE = New Global.System.Data.DataColumn("VEHICLE_MAKE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_MAKE)
            Me.columnVEHICLE_MODEL = New Global.System.Data.DataColumn("VEHICLE_MODEL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_MODEL)
            Me.columnVEHICLE_VIN = New Global.System.Data.DataColumn("VEHICLE_VIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_VIN)
            Me.columnVEHICLE_YEAR = New Global.System.Data.DataColumn("VEHICLE_YEAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_YEAR)
            Me.columnCOLLECTIONS = New Global.System.Data.DataColumn("COLLECTIONS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOLLECTIONS)
            Me.columnPICKUP_DISTANCE = New Global.System.Data.DataColumn("PICKUP_DISTANCE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_DISTANCE)
            Me.columnDROP_DISTANCE = New Global.System.Data.DataColumn("DROP_DISTANCE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_DISTANCE)
            Me.columnPICKUP_RATE = New Global.System.Data.DataColumn("PICKUP_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_RATE)
            Me.columnDROP_RATE = New Global.System.Data.DataColumn("DROP_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_RATE)
            Me.columnCALL_NUMBER = New Global.System.Data.DataColumn("CALL_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCALL_NUMBER)
            Me.columnOWNER_NAME = New Global.System.Data.DataColumn("OWNER_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWNER_NAME)
            Me.columnOWNER_ADDRESS = New Global.System.Data.DataColumn("OWNER_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWNER_ADDRESS)
            Me.columnOWNER_CITY = New Global.System.Data.DataColumn("OWNER_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWNER_CITY)
            Me.columnOWNER_STATE = New Global.System.Data.DataColumn("OWNER_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWNER_STATE)
            Me.columnOWNER_ZIP = New Global.System.Data.DataColumn("OWNER_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWNER_ZIP)
            Me.columnOWNER_PHONE = New Global.System.Data.DataColumn("OWNER_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWNER_PHONE)
            Me.columnCALL_TIME = New Global.System.Data.DataColumn("CALL_TIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCALL_TIME)
            Me.columnPICKUP_TIME_REQUESTED = New Global.System.Data.DataColumn("PICKUP_TIME_REQUESTED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_TIME_REQUESTED)
            Me.columnPICKUP_TIME_ESTIMATED = New Global.System.Data.DataColumn("PICKUP_TIME_ESTIMATED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_TIME_ESTIMATED)
            Me.columnPICKUP_TIME_ACTUAL = New Global.System.Data.DataColumn("PICKUP_TIME_ACTUAL", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_TIME_ACTUAL)
            Me.columnDROP_TIME_ESTIMATED = New Global.System.Data.DataColumn("DROP_TIME_ESTIMATED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_TIME_ESTIMATED)
            Me.columnDROP_TIME_ACTUAL = New Global.System.Data.DataColumn("DROP_TIME_ACTUAL", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_TIME_ACTUAL)
            Me.columnODOMETER_END = New Global.System.Data.DataColumn("ODOMETER_END", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnODOMETER_END)
            Me.columnODOMETER_START = New Global.System.Data.DataColumn("ODOMETER_START", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnODOMETER_START)
            Me.columnTRANS_LAST_UPDATED = New Global.System.Data.DataColumn("TRANS_LAST_UPDATED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRANS_LAST_UPDATED)
            Me.columnIS_PAID = New Global.System.Data.DataColumn("IS_PAID", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIS_PAID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnINVOICE_NUMBER}, True))
            Me.columnBILLING_ADDRESS.ReadOnly = True
            Me.columnBILLING_BILLING_ADDRESS.ReadOnly = True
            Me.columnBILLING_BILLING_CITY.ReadOnly = True
            Me.columnBILLING_BILLING_STATE.ReadOnly = True
            Me.columnBILLING_BILLING_ZIP.ReadOnly = True
            Me.columnBILLING_CITY.ReadOnly = True
            Me.columnBILLING_FAX.ReadOnly = True
            Me.columnBILLING_MAILING_ADDRESS.ReadOnly = True
            Me.columnBILLING_MAILING_CITY.ReadOnly = True
            Me.columnBILLING_MAILING_STATE.ReadOnly = True
            Me.columnBILLING_MAILING_ZIP.ReadOnly = True
            Me.columnBILLING_PHONE.ReadOnly = True
            Me.columnBILLING_STATE.ReadOnly = True
            Me.columnBILLING_ZIP.ReadOnly = True
            Me.columnINVOICE_NUMBER.AllowDBNull = False
            Me.columnINVOICE_NUMBER.Unique = True
            Me.columnMILES_CHARGED.ReadOnly = True
            Me.columnPAYMENT_BASE_AMOUNT.ReadOnly = True
            Me.columnPAYMENT_TAX_PAID.ReadOnly = True
            Me.columnPAYMENTS_TOTAL.ReadOnly = True
            Me.columnTOTAL_ALL.ReadOnly = True
            Me.columnTOTAL_CHARGE.ReadOnly = True
            Me.columnTOTAL_TAX.ReadOnly = True
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newqry_TRANSPORT_INFORow() As qry_TRANSPORT_INFORow
            Return CType(Me.NewRow,qry_TRANSPORT_INFORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qry_TRANSPORT_INFORow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qry_TRANSPORT_INFORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent qry_TRANSPORT_INFORowChanged(Me, New qry_TRANSPORT_INFORowChangeEvent(CType(e.Row,qry_TRANSPORT_INFORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent qry_TRANSPORT_INFORowChanging(Me, New qry_TRANSPORT_INFORowChangeEvent(CType(e.Row,qry_TRANSPORT_INFORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent qry_TRANSPORT_INFORowDeleted(Me, New qry_TRANSPORT_INFORowChangeEvent(CType(e.Row,qry_TRANSPORT_INFORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent qry_TRANSPORT_INFORowDeleting(Me, New qry_TRANSPORT_INFORowChangeEvent(CType(e.Row,qry_TRANSPORT_INFORow), e.Action))
        End Sub
        
    End Class
    
End Class
