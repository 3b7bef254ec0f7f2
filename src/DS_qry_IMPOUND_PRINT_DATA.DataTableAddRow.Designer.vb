Partial Public Class DS_qry_IMPOUND_PRINT_DATA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_IMPOUND_PRINT_DATADataTable
        Inherits Global.System.Data.TypedTableBase(Of qry_IMPOUND_PRINT_DATARow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addqry_IMPOUND_PRINT_DATARow( _
                    ByVal ABANDONED As Boolean,  _
                    ByVal AGENCY_ADDRESS As String,  _
                    ByVal AGENCY_CITY As String,  _
                    ByVal AGENCY_DAILY_RATE As Decimal,  _
                    ByVal AGENCY_HOURLY_RATE As Decimal,  _
                    ByVal AGENCY_NAME As String,  _
                    ByVal AGENCY_PHONE As String,  _
                    ByVal AGENCY_STATE As String,  _
                    ByVal AGENCY_ZIP As String,  _
                    ByVal AGENT_ADDRESS As String,  _
                    ByVal AGENT_CITY As String,  _
                    ByVal AGENT_NAME As String,  _
                    ByVal AGENT_PHONE As String,  _
                    ByVal AGENT_STATE As String,  _
                    ByVal AGENT_ZIP As String,  _
                    ByVal AUCTION_ADDRESS As String,  _
                    ByVal AUCTION_ADVERTISED As Date,  _
                    ByVal AUCTION_CITY As String,  _
                    ByVal AUCTION_DATE As Date,  _
                    ByVal AUCTION_DRIVER_LICENSE As String,  _
                    ByVal AUCTION_NAME As String,  _
                    ByVal AUCTION_NAME_CITY As String,  _
                    ByVal AUCTION_NAME_PHONE As String,  _
                    ByVal AUCTION_NAME_STATE As String,  _
                    ByVal AUCTION_NAME_STREET As String,  _
                    ByVal AUCTION_NAME_ZIP As String,  _
                    ByVal AUCTION_STATE As String,  _
                    ByVal AUCTION_TIME As String,  _
                    ByVal AUCTION_ZIP As String,  _
                    ByVal AUTHORIZED_AGENT As String,  _
                    ByVal AVR_PRINT_DATE As Date,  _
                    ByVal AVR_RETURNED As Date,  _
                    ByVal BASE_RATE As Single,  _
                    ByVal BILLING_ADDRESS As String,  _
                    ByVal BILLING_CITY As String,  _
                    ByVal BILLING_NAME As String,  _
                    ByVal BILLING_PHONE As String,  _
                    ByVal BILLING_STATE As String,  _
                    ByVal BILLING_ZIP As String,  _
                    ByVal CALL_NUMBER As String,  _
                    ByVal CERTIFIED_MAIL As String,  _
                    ByVal COLLECTIONS As Decimal,  _
                    ByVal COMMENTS As String,  _
                    ByVal COMPANY_COUNTY As String,  _
                    ByVal COMPANY_FAX As String,  _
                    ByVal COMPANY_NAME As String,  _
                    ByVal COMPANY_PHONE As String,  _
                    ByVal COMPANY_STATE As String,  _
                    ByVal COURT_ADDRESS As String,  _
                    ByVal COURT_CITY As String,  _
                    ByVal COURT_NAME As String,  _
                    ByVal COURT_PHONE As String,  _
                    ByVal COURT_STATE As String,  _
                    ByVal COURT_ZIP As String,  _
                    ByVal DROP_DISTANCE As Single,  _
                    ByVal DROP_RATE As Decimal,  _
                    ByVal EMPLOYEE_NAME As String,  _
                    ByVal HOLD_TIME As Single,  _
                    ByVal IMPOUND_END As Date,  _
                    ByVal IMPOUND_LOC As String,  _
                    ByVal IMPOUND_LOC_CITY As String,  _
                    ByVal IMPOUND_LOC_ST_ADD As String,  _
                    ByVal IMPOUND_LOC_STATE As String,  _
                    ByVal IMPOUND_LOC_ZIP As String,  _
                    ByVal IMPOUND_START As Date,  _
                    ByVal INCIDENT_NUMBER As String,  _
                    ByVal INFRACTION_NUMBER As String,  _
                    ByVal INVOICE_NUMBER As String,  _
                    ByVal LO_ADDRESS As String,  _
                    ByVal LO_CITY As String,  _
                    ByVal LO_NAME As String,  _
                    ByVal LO_PHONE As String,  _
                    ByVal LO_STATE As String,  _
                    ByVal LO_ZIP As String,  _
                    ByVal MAILING_ADDRESS As String,  _
                    ByVal MAILING_CITY As String,  _
                    ByVal MAILING_STATE As String,  _
                    ByVal MAILING_ZIP As String,  _
                    ByVal MILEAGE_RATE As Single,  _
                    ByVal NO_STORAGE_LIMIT As Boolean,  _
                    ByVal NOCAS_PRINT_DATE As Date,  _
                    ByVal NOI_PRINT_DATE As Date,  _
                    ByVal OFFICER_BADGE As String,  _
                    ByVal OFFICER_NAME As String,  _
                    ByVal PAYMENT_BASE_AMOUNT As Decimal,  _
                    ByVal PAYMENT_DEPOSIT As Boolean,  _
                    ByVal PAYMENT_TAX_PAID As Decimal,  _
                    ByVal PAYMENTS_TOTAL As Decimal,  _
                    ByVal PICKUP_DISTANCE As Single,  _
                    ByVal PICKUP_RATE As Decimal,  _
                    ByVal PO_NUMBER As String,  _
                    ByVal PRINT_AVR As Boolean,  _
                    ByVal PRINT_NOCAS As Boolean,  _
                    ByVal PRINT_NOI As Boolean,  _
                    ByVal PRIVATE_TOW As Boolean,  _
                    ByVal RELEASE_ALIAS As String,  _
                    ByVal RELEASE_DATE As Date,  _
                    ByVal RELEASE_DRIVER_LICENSE As String,  _
                    ByVal RELEASE_NAME As String,  _
                    ByVal RELEASE_NAME_CITY As String,  _
                    ByVal RELEASE_NAME_PHONE As String,  _
                    ByVal RELEASE_NAME_STATE As String,  _
                    ByVal RELEASE_NAME_STREET As String,  _
                    ByVal RELEASE_NAME_ZIP As String,  _
                    ByVal REMOVE_INVENTORY As Boolean,  _
                    ByVal REMOVE_STORAGE As Single,  _
                    ByVal RFI As String,  _
                    ByVal RO_ADDRESS As String,  _
                    ByVal RO_CITY As String,  _
                    ByVal RO_NAME As String,  _
                    ByVal RO_PHONE As String,  _
                    ByVal RO_STATE As String,  _
                    ByVal RO_ZIP As String,  _
                    ByVal RTTO As String,  _
                    ByVal SALVAGE_VALUE As Decimal,  _
                    ByVal SO_ADDRESS As String,  _
                    ByVal SO_CITY As String,  _
                    ByVal SO_NAME As String,  _
                    ByVal SO_PHONE As String,  _
                    ByVal SO_STATE As String,  _
                    ByVal SO_ZIP As String,  _
                    ByVal STORAGE_LOT As String,  _
                    ByVal STREET_ADDRESS As String,  _
                    ByVal STREET_CITY As String,  _
                    ByVal STREET_STATE As String,  _
                    ByVal STREET_ZIP As String,  _
                    ByVal TAX_ID As String,  _
                    ByVal TAX_RATE As Single,  _
                    ByVal TOTAL_ALL As Double,  _
                    ByVal TOTAL_CHARGE As Double,  _
                    ByVal TOTAL_TAX As Double,  _
                    ByVal TRUCK_NUMBER As String,  _
                    ByVal VEHICLE_BODY As String,  _
                    ByVal VEHICLE_COLOR As String,  _
                    ByVal VEHICLE_DRIVER_NUMBER As String,  _
                    ByVal VEHICLE_DRIVER_STATE As String,  _
                    ByVal VEHICLE_ENGINE_NUMBER As String,  _
                    ByVal VEHICLE_LICENSE_NUMBER As String,  _
                    ByVal VEHICLE_LICENSE_STATE As String,  _
                    ByVal VEHICLE_LICENSE_TYPE As String,  _
                    ByVal VEHICLE_LICENSE_YEAR As String,  _
                    ByVal VEHICLE_MAKE As String,  _
                    ByVal VEHICLE_MODEL As String,  _
                    ByVal VEHICLE_VIN As String,  _
                    ByVal VEHICLE_YEAR As String,  _
                    ByVal COMMISSION As Boolean,  _
                    ByVal JUNK As Boolean,  _
                    ByVal CALL_TIME As Date,  _
                    ByVal DROP_TIME_ACTUAL As Date,  _
                    ByVal DROP_TIME_ESTIMATED As Date,  _
                    ByVal PICKUP_TIME_ACTUAL As Date,  _
                    ByVal PICKUP_TIME_ESTIMATED As Date,  _
                    ByVal PICKUP_TIME_REQUESTED As Date,  _
                    ByVal ODOMETER_END As Single,  _
                    ByVal ODOMETER_START As Single,  _
                    ByVal AGENCY_FLAT As Boolean) As qry_IMPOUND_PRINT_DATARow
            Dim rowqry_IMPOUND_PRINT_DATARow As qry_IMPOUND_PRINT_DATARow = CType(Me.NewRow,qry_IMPOUND_PRINT_DATARow)
            Dim columnValuesArray() As Object = New Object() {ABANDONED, AGENCY_ADDRESS, AGENCY_CITY, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENCY_PHONE, AGENCY_STATE, AGENCY_ZIP, AGENT_ADDRESS, AGENT_CITY, AGENT_NAME, AGENT_PHONE, AGENT_STATE, AGENT_ZIP, AUCTION_ADDRESS, AUCTION_ADVERTISED, AUCTION_CITY, AUCTION_DATE, AUCTION_DRIVER_LICENSE, AUCTION_NAME, AUCTION_NAME_CITY, AUCTION_NAME_PHONE, AUCTION_NAME_STATE, AUCTION_NAME_STREET, AUCTION_NAME_ZIP, AUCTION_STATE, AUCTION_TIME, AUCTION_ZIP, AUTHORIZED_AGENT, AVR_PRINT_DATE, AVR_RETURNED, BASE_RATE, BILLING_ADDRESS, BILLING_CITY, BILLING_NAME, BILLING_PHONE, BILLING_STATE, BILLING_ZIP, CALL_NUMBER, CERTIFIED_MAIL, COLLECTIONS, COMMENTS, COMPANY_COUNTY, COMPANY_FAX, COMPANY_NAME, COMPANY_PHONE, COMPANY_STATE, COURT_ADDRESS, COURT_CITY, COURT_NAME, COURT_PHONE, COURT_STATE, COURT_ZIP, DROP_DISTANCE, DROP_RATE, EMPLOYEE_NAME, HOLD_TIME, IMPOUND_END, IMPOUND_LOC, IMPOUND_LOC_CITY, IMPOUND_LOC_ST_ADD, IMPOUND_LOC_STATE, IMPOUND_LOC_ZIP, IMPOUND_START, INCIDENT_NUMBER, INFRACTION_NUMBER, INVOICE_NUMBER, LO_ADDRESS, LO_CITY, LO_NAME, LO_PHONE, LO_STATE, LO_ZIP, MAILING_ADDRESS, MAILING_CITY, MAILING_STATE, MAILING_ZIP, MILEAGE_RATE, NO_STORAGE_LIMIT, NOCAS_PRINT_DATE, NOI_PRINT_DATE, OFFICER_BADGE, OFFICER_NAME, PAYMENT_BASE_AMOUNT, PAYMENT_DEPOSIT, PAYMENT_TAX_PAID, PAYMENTS_TOTAL, PICKUP_DISTANCE, PICKUP_RATE, PO_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, PRIVATE_TOW, RELEASE_ALIAS, RELEASE_DATE, RELEASE_DRIVER_LICENSE, RELEASE_NAME, RELEASE_NAME_CITY, RELEASE_NAME_PHONE, RELEASE_NAME_STATE, RELEASE_NAME_STREET, RELEASE_NAME_ZIP, REMOVE_INVENTORY, REMOVE_STORAGE, RFI, RO_ADDRESS, RO_CITY, RO_NAME, RO_PHONE, RO_STATE, RO_ZIP, RTTO, SALVAGE_VALUE, SO_ADDRESS, SO_CITY, SO_NAME, SO_PHONE, SO_STATE, SO_ZIP, STORAGE_LOT, STREET_ADDRESS, STREET_CITY, STREET_STATE, STREET_ZIP, TAX_ID, TAX_RATE, TOTAL_ALL, TOTAL_CHARGE, TOTAL_TAX, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICLE_DRIVER_STATE, VEHICLE_ENGINE_NUMBER, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VEHICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YEAR, COMMISSION, JUNK, CALL_TIME, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_REQUESTED, ODOMETER_END, ODOMETER_START, AGENCY_FLAT}
            rowqry_IMPOUND_PRINT_DATARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowqry_IMPOUND_PRINT_DATARow)
            Return rowqry_IMPOUND_PRINT_DATARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qry_IMPOUND_PRINT_DATADataTable = CType(MyBase.Clone,qry_IMPOUND_PRINT_DATADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qry_IMPOUND_PRINT_DATADataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnABANDONED = MyBase.Columns("ABANDONED")
            Me.columnAGENCY_ADDRESS = MyBase.Columns("AGENCY_ADDRESS")
            Me.columnAGENCY_CITY = MyBase.Columns("AGENCY_CITY")
            Me.columnAGENCY_DAILY_RATE = MyBase.Columns("AGENCY_DAILY_RATE")
            Me.columnAGENCY_HOURLY_RATE = MyBase.Columns("AGENCY_HOURLY_RATE")
            Me.columnAGENCY_NAME = MyBase.Columns("AGENCY_NAME")
            Me.columnAGENCY_PHONE = MyBase.Columns("AGENCY_PHONE")
            Me.columnAGENCY_STATE = MyBase.Columns("AGENCY_STATE")
            Me.columnAGENCY_ZIP = MyBase.Columns("AGENCY_ZIP")
            Me.columnAGENT_ADDRESS = MyBase.Columns("AGENT_ADDRESS")
            Me.columnAGENT_CITY = MyBase.Columns("AGENT_CITY")
            Me.columnAGENT_NAME = MyBase.Columns("AGENT_NAME")
            Me.columnAGENT_PHONE = MyBase.Columns("AGENT_PHONE")
            Me.columnAGENT_STATE = MyBase.Columns("AGENT_STATE")
            Me.columnAGENT_ZIP = MyBase.Columns("AGENT_ZIP")
            Me.columnAUCTION_ADDRESS = MyBase.Columns("AUCTION_ADDRESS")
            Me.columnAUCTION_ADVERTISED = MyBase.Columns("AUCTION_ADVERTISED")
            Me.columnAUCTION_CITY = MyBase.Columns("AUCTION_CITY")
            Me.columnAUCTION_DATE = MyBase.Columns("AUCTION_DATE")
            Me.columnAUCTION_DRIVER_LICENSE = MyBase.Columns("AUCTION_DRIVER_LICENSE")
            Me.columnAUCTION_NAME = MyBase.Columns("AUCTION_NAME")
            Me.columnAUCTION_NAME_CITY = MyBase.Columns("AUCTION_NAME_CITY")
            Me.columnAUCTION_NAME_PHONE = MyBase.Columns("AUCTION_NAME_PHONE")
            Me.columnAUCTION_NAME_STATE = MyBase.Columns("AUCTION_NAME_STATE")
            Me.columnAUCTION_NAME_STREET = MyBase.Columns("AUCTION_NAME_STREET")
            Me.columnAUCTION_NAME_ZIP = MyBase.Columns("AUCTION_NAME_ZIP")
            Me.columnAUCTION_STATE = MyBase.Columns("AUCTION_STATE")
            Me.columnAUCTION_TIME = MyBase.Columns("AUCTION_TIME")
            Me.columnAUCTION_ZIP = MyBase.Columns("AUCTION_ZIP")
            Me.columnAUTHORIZED_AGENT = MyBase.Columns("AUTHORIZED_AGENT")
            Me.columnAVR_PRINT_DATE = MyBase.Columns("AVR_PRINT_DATE")
            Me.columnAVR_RETURNED = MyBase.Columns("AVR_RETURNED")
            Me.columnBASE_RATE = MyBase.Columns("BASE_RATE")
            Me.columnBILLING_ADDRESS = MyBase.Columns("BILLING_ADDRESS")
            Me.columnBILLING_CITY = MyBase.Columns("BILLING_CITY")
            Me.columnBILLING_NAME = MyBase.Columns("BILLING_NAME")
            Me.columnBILLING_PHONE = MyBase.Columns("BILLING_PHONE")
            Me.columnBILLING_STATE = MyBase.Columns("BILLING_STATE")
            Me.columnBILLING_ZIP = MyBase.Columns("BILLING_ZIP")
            Me.columnCALL_NUMBER = MyBase.Columns("CALL_NUMBER")
            Me.columnCERTIFIED_MAIL = MyBase.Columns("CERTIFIED_MAIL")
            Me.columnCOLLECTIONS = MyBase.Columns("COLLECTIONS")
            Me.columnCOMMENTS = MyBase.Columns("COMMENTS")
            Me.columnCOMPANY_COUNTY = MyBase.Columns("COMPANY_COUNTY")
            Me.columnCOMPANY_FAX = MyBase.Columns("COMPANY_FAX")
            Me.columnCOMPANY_NAME = MyBase.Columns("COMPANY_NAME")
            Me.columnCOMPANY_PHONE = MyBase.Columns("COMPANY_PHONE")
            Me.columnCOMPANY_STATE = MyBase.Columns("COMPANY_STATE")
            Me.columnCOURT_ADDRESS = MyBase.Columns("COURT_ADDRESS")
            Me.columnCOURT_CITY = MyBase.Columns("COURT_CITY")
            Me.columnCOURT_NAME = MyBase.Columns("COURT_NAME")
            Me.columnCOURT_PHONE = MyBase.Columns("COURT_PHONE")
            Me.columnCOURT_STATE = MyBase.Columns("COURT_STATE")
            Me.columnCOURT_ZIP = MyBase.Columns("COURT_ZIP")
            Me.columnDROP_DISTANCE = MyBase.Columns("DROP_DISTANCE")
            Me.columnDROP_RATE = MyBase.Columns("DROP_RATE")
            Me.columnEMPLOYEE_NAME = MyBase.Columns("EMPLOYEE_NAME")
            Me.columnHOLD_TIME = MyBase.Columns("HOLD_TIME")
            Me.columnIMPOUND_END = MyBase.Columns("IMPOUND_END")
            Me.columnIMPOUND_LOC = MyBase.Columns("IMPOUND_LOC")
            Me.columnIMPOUND_LOC_CITY = MyBase.Columns("IMPOUND_LOC_CITY")
            Me.columnIMPOUND_LOC_ST_ADD = MyBase.Columns("IMPOUND_LOC_ST_ADD")
            Me.columnIMPOUND_LOC_STATE = MyBase.Columns("IMPOUND_LOC_STATE")
            Me.columnIMPOUND_LOC_ZIP = MyBase.Columns("IMPOUND_LOC_ZIP")
            Me.columnIMPOUND_START = MyBase.Columns("IMPOUND_START")
            Me.columnINCIDENT_NUMBER = MyBase.Columns("INCIDENT_NUMBER")
            Me.columnINFRACTION_NUMBER = MyBase.Columns("INFRACTION_NUMBER")
            Me.columnINVOICE_NUMBER = MyBase.Columns("INVOICE_NUMBER")
            Me.columnLO_ADDRESS = MyBase.Columns("LO_ADDRESS")
            Me.columnLO_CITY = MyBase.Columns("LO_CITY")
            Me.columnLO_NAME = MyBase.Columns("LO_NAME")
            Me.columnLO_PHONE = MyBase.Columns("LO_PHONE")
            Me.columnLO_STATE = MyBase.Columns("LO_STATE")
            Me.columnLO_ZIP = MyBase.Columns("LO_ZIP")
            Me.columnMAILING_ADDRESS = MyBase.Columns("MAILING_ADDRESS")
            Me.columnMAILING_CITY = MyBase.Columns("MAILING_CITY")
            Me.columnMAILING_STATE = MyBase.Columns("MAILING_STATE")
            Me.columnMAILING_ZIP = MyBase.Columns("MAILING_ZIP")
            Me.columnMILEAGE_RATE = MyBase.Columns("MILEAGE_RATE")
            Me.columnNO_STORAGE_LIMIT = MyBase.Columns("NO_STORAGE_LIMIT")
            Me.columnNOCAS_PRINT_DATE = MyBase.Columns("NOCAS_PRINT_DATE")
            Me.columnNOI_PRINT_DATE = MyBase.Columns("NOI_PRINT_DATE")
            Me.columnOFFICER_BADGE = MyBase.Columns("OFFICER_BADGE")
            Me.columnOFFICER_NAME = MyBase.Columns("OFFICER_NAME")
            Me.columnPAYMENT_BASE_AMOUNT = MyBase.Columns("PAYMENT_BASE_AMOUNT")
            Me.columnPAYMENT_DEPOSIT = MyBase.Columns("PAYMENT_DEPOSIT")
            Me.columnPAYMENT_TAX_PAID = MyBase.Columns("PAYMENT_TAX_PAID")
            Me.columnPAYMENTS_TOTAL = MyBase.Columns("PAYMENTS_TOTAL")
            Me.columnPICKUP_DISTANCE = MyBase.Columns("PICKUP_DISTANCE")
            Me.columnPICKUP_RATE = MyBase.Columns("PICKUP_RATE")
            Me.columnPO_NUMBER = MyBase.Columns("PO_NUMBER")
            Me.columnPRINT_AVR = MyBase.Columns("PRINT_AVR")
            Me.columnPRINT_NOCAS = MyBase.Columns("PRINT_NOCAS")
            Me.columnPRINT_NOI = MyBase.Columns("PRINT_NOI")
            Me.columnPRIVATE_TOW = MyBase.Columns("PRIVATE_TOW")
            Me.columnRELEASE_ALIAS = MyBase.Columns("RELEASE_ALIAS")
            Me.columnRELEASE_DATE = MyBase.Columns("RELEASE_DATE")
            Me.columnRELEASE_DRIVER_LICENSE = MyBase.Columns("RELEASE_DRIVER_LICENSE")
            Me.columnRELEASE_NAME = MyBase.Columns("RELEASE_NAME")
            Me.columnRELEASE_NAME_CITY = MyBase.Columns("RELEASE_NAME_CITY")
            Me.columnRELEASE_NAME_PHONE = MyBase.Columns("RELEASE_NAME_PHONE")
            Me.columnRELEASE_NAME_STATE = MyBase.Columns("RELEASE_NAME_STATE")
            Me.columnRELEASE_NAME_STREET = MyBase.Columns("RELEASE_NAME_STREET")
            Me.columnRELEASE_NAME_ZIP = MyBase.Columns("RELEASE_NAME_ZIP")
            Me.columnREMOVE_INVENTORY = MyBase.Columns("REMOVE_INVENTORY")
            Me.columnREMOVE_STORAGE = MyBase.Columns("REMOVE_STORAGE")
            Me.columnRFI = MyBase.Columns("RFI")
            Me.columnRO_ADDRESS = MyBase.Columns("RO_ADDRESS")
            Me.columnRO_CITY = MyBase.Columns("RO_CITY")
            Me.columnRO_NAME = MyBase.Columns("RO_NAME")
            Me.columnRO_PHONE = MyBase.Columns("RO_PHONE")
            Me.columnRO_STATE = MyBase.Columns("RO_STATE")
            Me.columnRO_ZIP = MyBase.Columns("RO_ZIP")
            Me.columnRTTO = MyBase.Columns("RTTO")
            Me.columnSALVAGE_VALUE = MyBase.Columns("SALVAGE_VALUE")
            Me.columnSO_ADDRESS = MyBase.Columns("SO_ADDRESS")
            Me.columnSO_CITY = MyBase.Columns("SO_CITY")
            Me.columnSO_NAME = MyBase.Columns("SO_NAME")
            Me.columnSO_PHONE = MyBase.Columns("SO_PHONE")
            Me.columnSO_STATE = MyBase.Columns("SO_STATE")
            Me.columnSO_ZIP = MyBase.Columns("SO_ZIP")
            Me.columnSTORAGE_LOT = MyBase.Columns("STORAGE_LOT")
            Me.columnSTREET_ADDRESS = MyBase.Columns("STREET_ADDRESS")
            Me.columnSTREET_CITY = MyBase.Columns("STREET_CITY")
            Me.columnSTREET_STATE = MyBase.Columns("STREET_STATE")
            Me.columnSTREET_ZIP = MyBase.Columns("STREET_ZIP")
            Me.columnTAX_ID = MyBase.Columns("TAX_ID")
            Me.columnTAX_RATE = MyBase.Columns("TAX_RATE")
            Me.columnTOTAL_ALL = MyBase.Columns("TOTAL_ALL")
            Me.columnTOTAL_CHARGE = MyBase.Columns("TOTAL_CHARGE")
            Me.columnTOTAL_TAX = MyBase.Columns("TOTAL_TAX")
            Me.columnTRUCK_NUMBER = MyBase.Columns("TRUCK_NUMBER")
            Me.columnVEHICLE_BODY = MyBase.Columns("VEHICLE_BODY")
            Me.columnVEHICLE_COLOR = MyBase.Columns("VEHICLE_COLOR")
            Me.columnVEHICLE_DRIVER_NUMBER = MyBase.Columns("VEHICLE_DRIVER_NUMBER")
            Me.columnVEHICLE_DRIVER_STATE = MyBase.Columns("VEHICLE_DRIVER_STATE")
            Me.columnVEHICLE_ENGINE_NUMBER = MyBase.Columns("VEHICLE_ENGINE_NUMBER")
            Me.columnVEHICLE_LICENSE_NUMBER = MyBase.Columns("VEHICLE_LICENSE_NUMBER")
            Me.columnVEHICLE_LICENSE_STATE = MyBase.Columns("VEHICLE_LICENSE_STATE")
            Me.columnVEHICLE_LICENSE_TYPE = MyBase.Columns("VEHICLE_LICENSE_TYPE")
            Me.columnVEHICLE_LICENSE_YEAR = MyBase.Columns("VEHICLE_LICENSE_YEAR")
            Me.columnVEHICLE_MAKE = MyBase.Columns("VEHICLE_MAKE")
            Me.columnVEHICLE_MODEL = MyBase.Columns("VEHICLE_MODEL")
            Me.columnVEHICLE_VIN = MyBase.Columns("VEHICLE_VIN")
            Me.columnVEHICLE_YEAR = MyBase.Columns("VEHICLE_YEAR")
            Me.columnCOMMISSION = MyBase.Columns("COMMISSION")
            Me.columnJUNK = MyBase.Columns("JUNK")
            Me.columnCALL_TIME = MyBase.Columns("CALL_TIME")
            Me.columnDROP_TIME_ACTUAL = MyBase.Columns("DROP_TIME_ACTUAL")
            Me.columnDROP_TIME_ESTIMATED = MyBase.Columns("DROP_TIME_ESTIMATED")
            Me.columnPICKUP_TIME_ACTUAL = MyBase.Columns("PICKUP_TIME_ACTUAL")
            Me.columnPICKUP_TIME_ESTIMATED = MyBase.Columns("PICKUP_TIME_ESTIMATED")
            Me.columnPICKUP_TIME_REQUESTED = MyBase.Columns("PICKUP_TIME_REQUESTED")
            Me.columnODOMETER_END = MyBase.Columns("ODOMETER_END")
            Me.columnODOMETER_START = MyBase.Columns("ODOMETER_START")
            Me.columnAGENCY_FLAT = MyBase.Columns("AGENCY_FLAT")
        End Sub
        
    End Class
    
End Class
