Option Strict Off
Option Explicit On

Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_IMPOUND_PRINT_DATADataTable
        Inherits Global.System.Data.TypedTableBase(Of qry_IMPOUND_PRINT_DATARow)
        
        Private columnABANDONED As Global.System.Data.DataColumn
        
        Private columnAGENCY_ADDRESS As Global.System.Data.DataColumn
        
        Private columnAGENCY_CITY As Global.System.Data.DataColumn
        
        Private columnAGENCY_DAILY_RATE As Global.System.Data.DataColumn
        
        Private columnAGENCY_HOURLY_RATE As Global.System.Data.DataColumn
        
        Private columnAGENCY_NAME As Global.System.Data.DataColumn
        
        Private columnAGENCY_PHONE As Global.System.Data.DataColumn
        
        Private columnAGENCY_STATE As Global.System.Data.DataColumn
        
        Private columnAGENCY_ZIP As Global.System.Data.DataColumn
        
        Private columnAGENT_ADDRESS As Global.System.Data.DataColumn
        
        Private columnAGENT_CITY As Global.System.Data.DataColumn
        
        Private columnAGENT_NAME As Global.System.Data.DataColumn
        
        Private columnAGENT_PHONE As Global.System.Data.DataColumn
        
        Private columnAGENT_STATE As Global.System.Data.DataColumn
        
        Private columnAGENT_ZIP As Global.System.Data.DataColumn
        
        Private columnAUCTION_ADDRESS As Global.System.Data.DataColumn
        
        Private columnAUCTION_ADVERTISED As Global.System.Data.DataColumn
        
        Private columnAUCTION_CITY As Global.System.Data.DataColumn
        
        Private columnAUCTION_DATE As Global.System.Data.DataColumn
        
        Private columnAUCTION_DRIVER_LICENSE As Global.System.Data.DataColumn
        
        Private columnAUCTION_NAME As Global.System.Data.DataColumn
        
        Private columnAUCTION_NAME_CITY As Global.System.Data.DataColumn
        
        Private columnAUCTION_NAME_PHONE As Global.System.Data.DataColumn
        
        Private columnAUCTION_NAME_STATE As Global.System.Data.DataColumn
        
        Private columnAUCTION_NAME_STREET As Global.System.Data.DataColumn
        
        Private columnAUCTION_NAME_ZIP As Global.System.Data.DataColumn
        
        Private columnAUCTION_STATE As Global.System.Data.DataColumn
        
        Private columnAUCTION_TIME As Global.System.Data.DataColumn
        
        Private columnAUCTION_ZIP As Global.System.Data.DataColumn
        
        Private columnAUTHORIZED_AGENT As Global.System.Data.DataColumn
        
        Private columnAVR_PRINT_DATE As Global.System.Data.DataColumn
        
        Private columnAVR_RETURNED As Global.System.Data.DataColumn
        
        Private columnBASE_RATE As Global.System.Data.DataColumn
        
        Private columnBILLING_ADDRESS As Global.System.Data.DataColumn
        
        Private columnBILLING_CITY As Global.System.Data.DataColumn
        
        Private columnBILLING_NAME As Global.System.Data.DataColumn
        
        Private columnBILLING_PHONE As Global.System.Data.DataColumn
        
        Private columnBILLING_STATE As Global.System.Data.DataColumn
        
        Private columnBILLING_ZIP As Global.System.Data.DataColumn
        
        Private columnCALL_NUMBER As Global.System.Data.DataColumn
        
        Private columnCERTIFIED_MAIL As Global.System.Data.DataColumn
        
        Private columnCOLLECTIONS As Global.System.Data.DataColumn
        
        Private columnCOMMENTS As Global.System.Data.DataColumn
        
        Private columnCOMPANY_COUNTY As Global.System.Data.DataColumn
        
        Private columnCOMPANY_FAX As Global.System.Data.DataColumn
        
        Private columnCOMPANY_NAME As Global.System.Data.DataColumn
        
        Private columnCOMPANY_PHONE As Global.System.Data.DataColumn
        
        Private columnCOMPANY_STATE As Global.System.Data.DataColumn
        
        Private columnCOURT_ADDRESS As Global.System.Data.DataColumn
        
        Private columnCOURT_CITY As Global.System.Data.DataColumn
        
        Private columnCOURT_NAME As Global.System.Data.DataColumn
        
        Private columnCOURT_PHONE As Global.System.Data.DataColumn
        
        Private columnCOURT_STATE As Global.System.Data.DataColumn
        
        Private columnCOURT_ZIP As Global.System.Data.DataColumn
        
        Private columnDROP_DISTANCE As Global.System.Data.DataColumn
        
        Private columnDROP_RATE As Global.System.Data.DataColumn
        
        Private columnEMPLOYEE_NAME As Global.System.Data.DataColumn
        
        Private columnHOLD_TIME As Global.System.Data.DataColumn
        
        Private columnIMPOUND_END As Global.System.Data.DataColumn
        
        Private columnIMPOUND_LOC As Global.System.Data.DataColumn
        
        Private columnIMPOUND_LOC_CITY As Global.System.Data.DataColumn
        
        Private columnIMPOUND_LOC_ST_ADD As Global.System.Data.DataColumn
        
        Private columnIMPOUND_LOC_STATE As Global.System.Data.DataColumn
        
        Private columnIMPOUND_LOC_ZIP As Global.System.Data.DataColumn
        
        Private columnIMPOUND_START As Global.System.Data.DataColumn
        
        Private columnINCIDENT_NUMBER As Global.System.Data.DataColumn
        
        Private columnINFRACTION_NUMBER As Global.System.Data.DataColumn
        
        Private columnINVOICE_NUMBER As Global.System.Data.DataColumn
        
        Private columnLO_ADDRESS As Global.System.Data.DataColumn
        
        Private columnLO_CITY As Global.System.Data.DataColumn
        
        Private columnLO_NAME As Global.System.Data.DataColumn
        
        Private columnLO_PHONE As Global.System.Data.DataColumn
        
        Private columnLO_STATE As Global.System.Data.DataColumn
        
        Private columnLO_ZIP As Global.System.Data.DataColumn
        
        Private columnMAILING_ADDRESS As Global.System.Data.DataColumn
        
        Private columnMAILING_CITY As Global.System.Data.DataColumn
        
        Private columnMAILING_STATE As Global.System.Data.DataColumn
        
        Private columnMAILING_ZIP As Global.System.Data.DataColumn
        
        Private columnMILEAGE_RATE As Global.System.Data.DataColumn
        
        Private columnNO_STORAGE_LIMIT As Global.System.Data.DataColumn
        
        Private columnNOCAS_PRINT_DATE As Global.System.Data.DataColumn
        
        Private columnNOI_PRINT_DATE As Global.System.Data.DataColumn
        
        Private columnOFFICER_BADGE As Global.System.Data.DataColumn
        
        Private columnOFFICER_NAME As Global.System.Data.DataColumn
        
        Private columnPAYMENT_BASE_AMOUNT As Global.System.Data.DataColumn
        
        Private columnPAYMENT_DEPOSIT As Global.System.Data.DataColumn
        
        Private columnPAYMENT_TAX_PAID As Global.System.Data.DataColumn
        
        Private columnPAYMENTS_TOTAL As Global.System.Data.DataColumn
        
        Private columnPICKUP_DISTANCE As Global.System.Data.DataColumn
        
        Private columnPICKUP_RATE As Global.System.Data.DataColumn
        
        Private columnPO_NUMBER As Global.System.Data.DataColumn
        
        Private columnPRINT_AVR As Global.System.Data.DataColumn
        
        Private columnPRINT_NOCAS As Global.System.Data.DataColumn
        
        Private columnPRINT_NOI As Global.System.Data.DataColumn
        
        Private columnPRIVATE_TOW As Global.System.Data.DataColumn
        
        Private columnRELEASE_ALIAS As Global.System.Data.DataColumn
        
        Private columnRELEASE_DATE As Global.System.Data.DataColumn
        
        Private columnRELEASE_DRIVER_LICENSE As Global.System.Data.DataColumn
        
        Private columnRELEASE_NAME As Global.System.Data.DataColumn
        
        Private columnRELEASE_NAME_CITY As Global.System.Data.DataColumn
        
        Private columnRELEASE_NAME_PHONE As Global.System.Data.DataColumn
        
        Private columnRELEASE_NAME_STATE As Global.System.Data.DataColumn
        
        Private columnRELEASE_NAME_STREET As Global.System.Data.DataColumn
        
        Private columnRELEASE_NAME_ZIP As Global.System.Data.DataColumn
        
        Private columnREMOVE_INVENTORY As Global.System.Data.DataColumn
        
        Private columnREMOVE_STORAGE As Global.System.Data.DataColumn
        
        Private columnRFI As Global.System.Data.DataColumn
        
        Private columnRO_ADDRESS As Global.System.Data.DataColumn
        
        Private columnRO_CITY As Global.System.Data.DataColumn
        
        Private columnRO_NAME As Global.System.Data.DataColumn
        
        Private columnRO_PHONE As Global.System.Data.DataColumn
        
        Private columnRO_STATE As Global.System.Data.DataColumn
        
        Private columnRO_ZIP As Global.System.Data.DataColumn
        
        Private columnRTTO As Global.System.Data.DataColumn
        
        Private columnSALVAGE_VALUE As Global.System.Data.DataColumn
        
        Private columnSO_ADDRESS As Global.System.Data.DataColumn
        
        Private columnSO_CITY As Global.System.Data.DataColumn
        
        Private columnSO_NAME As Global.System.Data.DataColumn
        
        Private columnSO_PHONE As Global.System.Data.DataColumn
        
        Private columnSO_STATE As Global.System.Data.DataColumn
        
        Private columnSO_ZIP As Global.System.Data.DataColumn
        
        Private columnSTORAGE_LOT As Global.System.Data.DataColumn
        
        Private columnSTREET_ADDRESS As Global.System.Data.DataColumn
        
        Private columnSTREET_CITY As Global.System.Data.DataColumn
        
        Private columnSTREET_STATE As Global.System.Data.DataColumn
        
        Private columnSTREET_ZIP As Global.System.Data.DataColumn
        
        Private columnTAX_ID As Global.System.Data.DataColumn
        
        Private columnTAX_RATE As Global.System.Data.DataColumn
        
        Private columnTOTAL_ALL As Global.System.Data.DataColumn
        
        Private columnTOTAL_CHARGE As Global.System.Data.DataColumn
        
        Private columnTOTAL_TAX As Global.System.Data.DataColumn
        
        Private columnTRUCK_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_BODY As Global.System.Data.DataColumn
        
        Private columnVEHICLE_COLOR As Global.System.Data.DataColumn
        
        Private columnVEHICLE_DRIVER_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_DRIVER_STATE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_ENGINE_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_STATE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_TYPE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_YEAR As Global.System.Data.DataColumn
        
        Private columnVEHICLE_MAKE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_MODEL As Global.System.Data.DataColumn
        
        Private columnVEHICLE_VIN As Global.System.Data.DataColumn
        
        Private columnVEHICLE_YEAR As Global.System.Data.DataColumn
        
        Private columnCOMMISSION As Global.System.Data.DataColumn
        
        Private columnJUNK As Global.System.Data.DataColumn
        
        Private columnCALL_TIME As Global.System.Data.DataColumn
        
        Private columnDROP_TIME_ACTUAL As Global.System.Data.DataColumn
        
        Private columnDROP_TIME_ESTIMATED As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_ACTUAL As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_ESTIMATED As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_REQUESTED As Global.System.Data.DataColumn
        
        Private columnODOMETER_END As Global.System.Data.DataColumn
        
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
