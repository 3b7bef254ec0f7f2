Partial Class IMPInformation
    Inherits System.Windows.Forms.Form

    ' This part of the designer code continues
    ' InitializeComponentPart7 (the impound adapter) up to InitializeComponentPart9 (the web adapters).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_IMPOUNDS(ABANDONED, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENC" & _
            "Y_NAME, AGENT_NAME, AUCTION_ADVERTISED, AUCTION_DATE, AUCTION_DRIVER_LICENSE, AU" & _
            "CTION_NAME, AUCTION_NAME_CITY, AUCTION_NAME_PHONE, AUCTION_NAME_STATE, AUCTION_N" & _
            "AME_STREET, AUCTION_NAME_ZIP, AUTHORIZED_AGENT, AVR_RETURNED, BILLING_NAME, CALL" & _
            "_NUMBER, CERTIFIED_MAIL, COLLECTIONS, COMMENTS, COMMISSION, COMPANY_NAME, COURT_" & _
            "NAME, DROP_DISTANCE, DROP_RATE, EMPLOYEE_NAME, HOLD_TIME, IMPOUND_END, IMPOUND_L" & _
            "OC, IMPOUND_LOC_CITY, IMPOUND_LOC_ST_ADD, IMPOUND_LOC_STATE, IMPOUND_LOC_ZIP, IM" & _
            "POUND_START, INCIDENT_NUMBER, INFRACTION_NUMBER, INVOICE_NUMBER, JUNK, LO_ADDRES" & _
            "S, LO_CITY, LO_NAME, LO_PHONE, LO_STATE, LO_ZIP, NO_STORAGE_LIMIT, OFFICER_BADGE" & _
            ", OFFICER_NAME, PAYMENT_DEPOSIT, PICKUP_DISTANCE, PICKUP_RATE, PO_NUMBER, PRINT_" & _
            "AVR, PRINT_NOCAS, PRINT_NOI, PRIVATE_TOW, RELEASE_ALIAS, RELEASE_DATE, RELEASE_D" & _
            "RIVER_LICENSE, RELEASE_NAME, RELEASE_NAME_CITY, RELEASE_NAME_PHONE, RELEASE_NAME" & _
            "_STATE, RELEASE_NAME_STREET, RELEASE_NAME_ZIP, REMOVE_INVENTORY, REMOVE_STORAGE," & _
            " RFI, RO_ADDRESS, RO_CITY, RO_NAME, RO_PHONE, RO_STATE, RO_ZIP, SALVAGE_VALUE, S" & _
            "O_ADDRESS, SO_CITY, SO_NAME, SO_PHONE, SO_STATE, SO_ZIP, STORAGE_LOT, TAX_RATE, " & _
            "TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICLE_DRIVER" & _
            "_STATE, VEHICLE_ENGINE_NUMBER, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VE" & _
            "HICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_V" & _
            "IN, VEHICLE_YEAR, CALL_TIME, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, PICKUP_TIME_" & _
            "ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_REQUESTED, ODOMETER_END, ODOMETER_STA" & _
            "RT) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
            " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
            ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
            " ?, ?)"
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 2, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 255, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 2, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 2, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 2, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 2, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM tbl_IMPOUNDS"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_IMPOUNDS SET ABANDONED = ?, AGENCY_DAILY_RATE = ?, AGENCY_HOURLY_RATE" & _
            " = ?, AGENCY_NAME = ?, AGENT_NAME = ?, AUCTION_ADVERTISED = ?, AUCTION_DATE = ?," & _
            " AUCTION_DRIVER_LICENSE = ?, AUCTION_NAME = ?, AUCTION_NAME_CITY = ?, AUCTION_NA" & _
            "ME_PHONE = ?, AUCTION_NAME_STATE = ?, AUCTION_NAME_STREET = ?, AUCTION_NAME_ZIP " & _
            "= ?, AUTHORIZED_AGENT = ?, AVR_RETURNED = ?, BILLING_NAME = ?, CALL_NUMBER = ?, " & _
            "CERTIFIED_MAIL = ?, COLLECTIONS = ?, COMMENTS = ?, COMMISSION = ?, COMPANY_NAME " & _
            "= ?, COURT_NAME = ?, DROP_DISTANCE = ?, DROP_RATE = ?, EMPLOYEE_NAME = ?, HOLD_T" & _
            "IME = ?, IMPOUND_END = ?, IMPOUND_LOC = ?, IMPOUND_LOC_CITY = ?, IMPOUND_LOC_ST_" & _
            "ADD = ?, IMPOUND_LOC_STATE = ?, IMPOUND_LOC_ZIP = ?, IMPOUND_START = ?, INCIDENT" & _
            "_NUMBER = ?, INFRACTION_NUMBER = ?, INVOICE_NUMBER = ?, JUNK = ?, LO_ADDRESS = ?" & _
            ", LO_CITY = ?, LO_NAME = ?, LO_PHONE = ?, LO_STATE = ?, LO_ZIP = ?, NO_STORAGE_L" & _
            "IMIT = ?, OFFICER_BADGE = ?, OFFICER_NAME = ?, PAYMENT_DEPOSIT = ?, PICKUP_DISTA" & _
            "NCE = ?, PICKUP_RATE = ?, PO_NUMBER = ?, PRINT_AVR = ?, PRINT_NOCAS = ?, PRINT_N" & _
            "OI = ?, PRIVATE_TOW = ?, RELEASE_ALIAS = ?, RELEASE_DATE = ?, RELEASE_DRIVER_LIC" & _
            "ENSE = ?, RELEASE_NAME = ?, RELEASE_NAME_CITY = ?, RELEASE_NAME_PHONE = ?, RELEA" & _
            "SE_NAME_STATE = ?, RELEASE_NAME_STREET = ?, RELEASE_NAME_ZIP = ?, REMOVE_INVENTO" & _
            "RY = ?, REMOVE_STORAGE = ?, RFI = ?, RO_ADDRESS = ?, RO_CITY = ?, RO_NAME = ?, R" & _
            "O_PHONE = ?, RO_STATE = ?, RO_ZIP = ?, SALVAGE_VALUE = ?, SO_ADDRESS = ?, SO_CIT" & _
            "Y = ?, SO_NAME = ?, SO_PHONE = ?, SO_STATE = ?, SO_ZIP = ?, STORAGE_LOT = ?, TAX" & _
            "_RATE = ?, TRUCK_NUMBER = ?, VEHICLE_BODY = ?, VEHICLE_COLOR = ?, VEHICLE_DRIVER" & _
            "_NUMBER = ?, VEHICLE_DRIVER_STATE = ?, VEHICLE_ENGINE_NUMBER = ?, VEHICLE_LICENS" & _
            "E_NUMBER = ?, VEHICLE_LICENSE_STATE = ?, VEHICLE_LICENSE_TYPE = ?, VEHICLE_LICEN" & _
            "SE_YEAR = ?, VEHICLE_MAKE = ?, VEHICLE_MODEL = ?, VEHICLE_VIN = ?, VEHICLE_YEAR " & _
            "= ?, CALL_TIME = ?, DROP_TIME_ACTUAL = ?, DROP_TIME_ESTIMATED = ?, PICKUP_TIME_A" & _
            "CTUAL = ?, PICKUP_TIME_ESTIMATED = ?, PICKUP_TIME_REQUESTED = ?, ODOMETER_END = " & _
            "?, ODOMETER_START = ? WHERE (INVOICE_NUMBER = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ABANDONED", System.Data.OleDb.OleDbType.[Boolean], 2, "ABANDONED"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AGENT_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_ADVERTISED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_ADVERTISED"), New System.Data.OleDb.OleDbParameter("AUCTION_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AUCTION_DATE"), New System.Data.OleDb.OleDbParameter("AUCTION_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_STREET"), New System.Data.OleDb.OleDbParameter("AUCTION_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "AUCTION_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 255, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("AVR_RETURNED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "AVR_RETURNED"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("CALL_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "CALL_NUMBER"), New System.Data.OleDb.OleDbParameter("CERTIFIED_MAIL", System.Data.OleDb.OleDbType.VarWChar, 255, "CERTIFIED_MAIL"), New System.Data.OleDb.OleDbParameter("COLLECTIONS", System.Data.OleDb.OleDbType.Currency, 0, "COLLECTIONS"), New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("COMMISSION", System.Data.OleDb.OleDbType.[Boolean], 2, "COMMISSION"), New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("DROP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "DROP_DISTANCE"), New System.Data.OleDb.OleDbParameter("DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "DROP_RATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("HOLD_TIME", System.Data.OleDb.OleDbType.[Single], 0, "HOLD_TIME"), New System.Data.OleDb.OleDbParameter("IMPOUND_END", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_END"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_CITY"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ST_ADD", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ST_ADD"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_STATE"), New System.Data.OleDb.OleDbParameter("IMPOUND_LOC_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "IMPOUND_LOC_ZIP"), New System.Data.OleDb.OleDbParameter("IMPOUND_START", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "IMPOUND_START"), New System.Data.OleDb.OleDbParameter("INCIDENT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INCIDENT_NUMBER"), New System.Data.OleDb.OleDbParameter("INFRACTION_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INFRACTION_NUMBER"), New System.Data.OleDb.OleDbParameter("INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("JUNK", System.Data.OleDb.OleDbType.[Boolean], 2, "JUNK"), New System.Data.OleDb.OleDbParameter("LO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ADDRESS"), New System.Data.OleDb.OleDbParameter("LO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_CITY"), New System.Data.OleDb.OleDbParameter("LO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_NAME"), New System.Data.OleDb.OleDbParameter("LO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_PHONE"), New System.Data.OleDb.OleDbParameter("LO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_STATE"), New System.Data.OleDb.OleDbParameter("LO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "LO_ZIP"), New System.Data.OleDb.OleDbParameter("NO_STORAGE_LIMIT", System.Data.OleDb.OleDbType.[Boolean], 2, "NO_STORAGE_LIMIT"), New System.Data.OleDb.OleDbParameter("OFFICER_BADGE", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_BADGE"), New System.Data.OleDb.OleDbParameter("OFFICER_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "OFFICER_NAME"), New System.Data.OleDb.OleDbParameter("PAYMENT_DEPOSIT", System.Data.OleDb.OleDbType.[Boolean], 2, "PAYMENT_DEPOSIT"), New System.Data.OleDb.OleDbParameter("PICKUP_DISTANCE", System.Data.OleDb.OleDbType.[Single], 0, "PICKUP_DISTANCE"), New System.Data.OleDb.OleDbParameter("PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("PO_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "PO_NUMBER"), New System.Data.OleDb.OleDbParameter("PRINT_AVR", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_AVR"), New System.Data.OleDb.OleDbParameter("PRINT_NOCAS", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOCAS"), New System.Data.OleDb.OleDbParameter("PRINT_NOI", System.Data.OleDb.OleDbType.[Boolean], 2, "PRINT_NOI"), New System.Data.OleDb.OleDbParameter("PRIVATE_TOW", System.Data.OleDb.OleDbType.[Boolean], 2, "PRIVATE_TOW"), New System.Data.OleDb.OleDbParameter("RELEASE_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_ALIAS"), New System.Data.OleDb.OleDbParameter("RELEASE_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "RELEASE_DATE"), New System.Data.OleDb.OleDbParameter("RELEASE_DRIVER_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_DRIVER_LICENSE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_CITY"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_PHONE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STATE"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_STREET", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_STREET"), New System.Data.OleDb.OleDbParameter("RELEASE_NAME_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RELEASE_NAME_ZIP"), New System.Data.OleDb.OleDbParameter("REMOVE_INVENTORY", System.Data.OleDb.OleDbType.[Boolean], 2, "REMOVE_INVENTORY"), New System.Data.OleDb.OleDbParameter("REMOVE_STORAGE", System.Data.OleDb.OleDbType.[Single], 0, "REMOVE_STORAGE"), New System.Data.OleDb.OleDbParameter("RFI", System.Data.OleDb.OleDbType.VarWChar, 255, "RFI"), New System.Data.OleDb.OleDbParameter("RO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ADDRESS"), New System.Data.OleDb.OleDbParameter("RO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_CITY"), New System.Data.OleDb.OleDbParameter("RO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_NAME"), New System.Data.OleDb.OleDbParameter("RO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_PHONE"), New System.Data.OleDb.OleDbParameter("RO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_STATE"), New System.Data.OleDb.OleDbParameter("RO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "RO_ZIP"), New System.Data.OleDb.OleDbParameter("SALVAGE_VALUE", System.Data.OleDb.OleDbType.Currency, 0, "SALVAGE_VALUE"), New System.Data.OleDb.OleDbParameter("SO_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ADDRESS"), New System.Data.OleDb.OleDbParameter("SO_CITY", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_CITY"), New System.Data.OleDb.OleDbParameter("SO_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_NAME"), New System.Data.OleDb.OleDbParameter("SO_PHONE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_PHONE"), New System.Data.OleDb.OleDbParameter("SO_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_STATE"), New System.Data.OleDb.OleDbParameter("SO_ZIP", System.Data.OleDb.OleDbType.VarWChar, 255, "SO_ZIP"), New System.Data.OleDb.OleDbParameter("STORAGE_LOT", System.Data.OleDb.OleDbType.VarWChar, 255, "STORAGE_LOT"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_BODY", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_BODY"), New System.Data.OleDb.OleDbParameter("VEHICLE_COLOR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_COLOR"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_DRIVER_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_DRIVER_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_ENGINE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_ENGINE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("VEHICLE_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("VEHICLE_MAKE", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MAKE"), New System.Data.OleDb.OleDbParameter("VEHICLE_MODEL", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_MODEL"), New System.Data.OleDb.OleDbParameter("VEHICLE_VIN", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_VIN"), New System.Data.OleDb.OleDbParameter("VEHICLE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 255, "VEHICLE_YEAR"), New System.Data.OleDb.OleDbParameter("CALL_TIME", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "CALL_TIME"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("DROP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "DROP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ACTUAL", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ACTUAL"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_ESTIMATED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_ESTIMATED"), New System.Data.OleDb.OleDbParameter("PICKUP_TIME_REQUESTED", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PICKUP_TIME_REQUESTED"), New System.Data.OleDb.OleDbParameter("ODOMETER_END", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_END"), New System.Data.OleDb.OleDbParameter("ODOMETER_START", System.Data.OleDb.OleDbType.[Single], 0, "ODOMETER_START"), New System.Data.OleDb.OleDbParameter("Original_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INVOICE_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_AGENCY
        '
        Me.DA_tbl_AGENCY.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_AGENCY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_AGENCY")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT AGENCY_ADDRESS, AGENCY_CITY, AGENCY_CODE, AGENCY_COURT, AGENCY_DAILY_RATE" & _
            ", AGENCY_HOURLY_RATE, AGENCY_NAME, AGENCY_PHONE, AGENCY_STATE, AGENCY_ZIP, INACT" & _
            "IVE, AGENCY_FLAT FROM tbl_AGENCY WHERE (INACTIVE = 0) ORDER BY AGENCY_CODE"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'DA_Company_Info
        '
        Me.DA_Company_Info.SelectCommand = Me.OleDbSelectCommand3
        Me.DA_Company_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT COMPANY_NAME, COMPANY_STATE, TAX_RATE FROM tbl_COMPANY_INFO ORDER BY COMP" & _
            "ANY_NAME"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'DA_Employee_Info
        '
        Me.DA_Employee_Info.SelectCommand = Me.OleDbSelectCommand4
        Me.DA_Employee_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_EMPLOYEE")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT EMPLOYEE_CODE, INACTIVE FROM tbl_EMPLOYEE WHERE (INACTIVE = 0) ORDER BY E" & _
            "MPLOYEE_CODE ASC"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'DA_Truck_Info
        '
        Me.DA_Truck_Info.SelectCommand = Me.OleDbSelectCommand5
        Me.DA_Truck_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRUCK")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT TRUCK_NUMBER, INACTIVE FROM tbl_TRUCK WHERE (INACTIVE = 0) ORDER BY TRUCK" & _
            "_NUMBER ASC"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'DA_Agent_Info
        '
        Me.DA_Agent_Info.SelectCommand = Me.OleDbSelectCommand6
        Me.DA_Agent_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_AGENT")})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT AGENT_CODE, AGENT_NAME, INACTIVE FROM tbl_AGENT WHERE (INACTIVE = 0) ORDE" & _
            "R BY AGENT_CODE ASC"
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'DA_Court_Info
        '
        Me.DA_Court_Info.SelectCommand = Me.OleDbSelectCommand7
        Me.DA_Court_Info.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COURT")})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT COURT_CODE, COURT_NAME, INACTIVE FROM tbl_COURT WHERE (INACTIVE = 0) ORDE" & _
            "R BY COURT_CODE"
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'DA_IMP_Billing_Data
        '
        Me.DA_IMP_Billing_Data.SelectCommand = Me.OleDbSelectCommand11
        Me.DA_IMP_Billing_Data.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_BILLING")})
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT BILLING_ADDRESS, BILLING_BASE, BILLING_BILLING_ADDRESS, BILLING_BILLING_C" & _
            "ITY, BILLING_BILLING_STATE, BILLING_BILLING_ZIP, BILLING_CITY, BILLING_CODE, BIL" & _
            "LING_COMMENTS, BILLING_FAX, BILLING_MAILING_ADDRESS, BILLING_MAILING_CITY, BILLI" & _
            "NG_MAILING_STATE, BILLING_MAILING_ZIP, BILLING_METHOD, BILLING_NAME, BILLING_PHO" & _
            "NE, BILLING_RATE, BILLING_STATE, BILLING_ZIP, INACTIVE, BILLING_COMPANY, BILLING" & _
            "_DISCOUNT, BILLING_DROP_RATE, BILLING_EMAIL, BILLING_PICKUP_RATE, BILLING_SPID F" & _
            "ROM tbl_BILLING"
        Me.OleDbSelectCommand11.Connection = Me.OleDbConnection1
        '
        'DA_IMP_Charges
        '
        Me.DA_IMP_Charges.SelectCommand = Me.OleDbCommand2
        Me.DA_IMP_Charges.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "qry_CHARGES_IMPOUND_TOTAL")})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, CHARGE_TAX_R" & _
            "ATE, INVOICE_NUMBER, TOTAL_ALL, TOTAL_CHARGE, TOTAL_TAX FROM qry_CHARGES_IMPOUND" & _
            "_TOTAL"
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        '
        'DA_IMP_Payments
        '
        Me.DA_IMP_Payments.SelectCommand = Me.OleDbCommand4
        Me.DA_IMP_Payments.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PAYMENTS_IMPOUND")})
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TA" & _
            "X_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CREDIT_CARD, PA" & _
            "YMENT_CREDIT_CARD_NAME FROM tbl_PAYMENTS_IMPOUND"
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        '
        'DA_Linked_Files
        '
        Me.DA_Linked_Files.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_Linked_Files.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_Linked_Files.SelectCommand = Me.OleDbSelectCommand8
        Me.DA_Linked_Files.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LINKED_FILES")})
        Me.DA_Linked_Files.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_" & _
            "FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES"
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_LINKED_FILES(LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, L" & _
            "INKED_FILE_NAME, LINKED_FILE_TYPE) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_TYPE")})
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_LINKED_FILES SET LINKED_FILE_INVOICE_NUMBER = ?, LINKED_FILE_LOCATION" & _
            " = ?, LINKED_FILE_NAME = ?, LINKED_FILE_TYPE = ? WHERE (LINKED_FILE_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_TYPE"), New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_LINKED_FILES WHERE (LINKED_FILE_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_IP
        '
        Me.DA_IP.SelectCommand = Me.OleDbSelectCommand9
        Me.DA_IP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_INTERESTED_PARTIES")})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYP" & _
            "E, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES"
        Me.OleDbSelectCommand9.Connection = Me.OleDbConnection1
        '
        'DA_tbl_PROPERTY
        '
        Me.DA_tbl_PROPERTY.SelectCommand = Me.OleDbSelectCommand10
        Me.DA_tbl_PROPERTY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PROPERTY")})
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT * FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = 0) ORDER BY PROPERTY_NAME"
        Me.OleDbSelectCommand10.Connection = Me.OleDbConnection1
        '
        'DA_tbl_WS_TOWWEB
        '
        Me.DA_tbl_WS_TOWWEB.DeleteCommand = Me.OleDbDeleteCommand3
        Me.DA_tbl_WS_TOWWEB.InsertCommand = Me.OleDbInsertCommand3
        Me.DA_tbl_WS_TOWWEB.SelectCommand = Me.OleDbSelectCommand12
        Me.DA_tbl_WS_TOWWEB.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_WS_TOWWEB")})
        Me.DA_tbl_WS_TOWWEB.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'DS_IMP_Charges1
        '
        Me.DS_IMP_Charges1.DataSetName = "DS_IMP_Charges"
        Me.DS_IMP_Charges1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DS_IMP_Payments1
        '
        Me.DS_IMP_Payments1.DataSetName = "DS_IMP_Payments"
        Me.DS_IMP_Payments1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DS_IP1
        '
        Me.DS_IP1.DataSetName = "DS_IP"
        Me.DS_IP1.Locale = New System.Globalization.CultureInfo("en-US")

    End Sub

End Class
