Partial Module TowAdminGlobal

#Region "FieldLists"

    ''' <summary>
    ''' Names run in alphabetical order through VEHICLE_YEAR, and those from VEHICLE_ENGINE_NUMBER
    ''' to AGENCY_FLAT are appended out of order. To check whether a name is already present, search
    ''' the whole list rather than its alphabetical place. A repeated name would give the result two
    ''' columns with the same name.
    ''' </summary>
    Friend Function FieldList_qry_IMPOUND_PRINT_DATA() As String
        ' The leading empty string lets every name line take the same form. Each name except the
        ' last ends in ", ". To add a name at the end, also add ", " to the old last name, or the
        ' two run together as one name.
        Return "" &
            "ABANDONED, " &
            "AGENCY_ADDRESS, " &
            "AGENCY_CITY, " &
            "AGENCY_DAILY_RATE, " &
            "AGENCY_HOURLY_RATE, " &
            "AGENCY_NAME, " &
            "AGENCY_PHONE, " &
            "AGENCY_STATE, " &
            "AGENCY_ZIP, " &
            "AGENT_ADDRESS, " &
            "AGENT_CITY, " &
            "AGENT_NAME, " &
            "AGENT_PHONE, " &
            "AGENT_STATE, " &
            "AGENT_ZIP, " &
            "AUCTION_ADDRESS, " &
            "AUCTION_ADVERTISED, " &
            "AUCTION_CITY, " &
            "AUCTION_DATE, " &
            "AUCTION_DRIVER_LICENSE, " &
            "AUCTION_NAME, " &
            "AUCTION_NAME_CITY, " &
            "AUCTION_NAME_PHONE, " &
            "AUCTION_NAME_STATE, " &
            "AUCTION_NAME_STREET, " &
            "AUCTION_NAME_ZIP, " &
            "AUCTION_STATE, " &
            "AUCTION_TIME, " &
            "AUCTION_ZIP, " &
            "AUTHORIZED_AGENT, " &
            "AVR_PRINT_DATE, " &
            "AVR_RETURNED, " &
            "BASE_RATE, " &
            "BILLING_ADDRESS, " &
            "BILLING_CITY, " &
            "BILLING_NAME, " &
            "BILLING_PHONE, " &
            "BILLING_STATE, " &
            "BILLING_ZIP, " &
            "CALL_NUMBER, " &
            "COLLECTIONS, " &
            "COMMENTS, " &
            "COMPANY_FAX, " &
            "COMPANY_NAME, " &
            "COMPANY_PHONE, " &
            "COURT_ADDRESS, " &
            "COURT_CITY, " &
            "COURT_NAME, " &
            "COURT_PHONE, " &
            "COURT_STATE, " &
            "COURT_ZIP, " &
            "DROP_DISTANCE, " &
            "DROP_RATE, " &
            "EMPLOYEE_NAME, " &
            "HOLD_TIME, " &
            "IMPOUND_END, " &
            "IMPOUND_LOC, " &
            "IMPOUND_LOC_CITY, " &
            "IMPOUND_LOC_ST_ADD, " &
            "IMPOUND_LOC_STATE, " &
            "IMPOUND_LOC_ZIP, " &
            "IMPOUND_START, " &
            "INCIDENT_NUMBER, " &
            "INFRACTION_NUMBER, " &
            "INVOICE_NUMBER, " &
            "LO_ADDRESS, " &
            "LO_CITY, " &
            "LO_NAME, " &
            "LO_PHONE, " &
            "LO_STATE, " &
            "LO_ZIP, " &
            "MAILING_ADDRESS, " &
            "MAILING_CITY, " &
            "MAILING_STATE, " &
            "MAILING_ZIP, " &
            "MILEAGE_RATE, " &
            "NO_STORAGE_LIMIT, " &
            "NOCAS_PRINT_DATE, " &
            "NOI_PRINT_DATE, " &
            "OFFICER_BADGE, " &
            "OFFICER_NAME, " &
            "PAYMENT_BASE_AMOUNT, " &
            "PAYMENT_DEPOSIT, " &
            "PAYMENT_TAX_PAID, " &
            "PAYMENTS_TOTAL, " &
            "PICKUP_DISTANCE, " &
            "PICKUP_RATE, " &
            "PO_NUMBER, " &
            "PRINT_AVR, " &
            "PRINT_NOCAS, " &
            "PRINT_NOI, " &
            "PRIVATE_TOW, " &
            "RELEASE_ALIAS, " &
            "RELEASE_DATE, " &
            "RELEASE_DRIVER_LICENSE, " &
            "RELEASE_NAME, " &
            "RELEASE_NAME_CITY, " &
            "RELEASE_NAME_PHONE, " &
            "RELEASE_NAME_STATE, " &
            "RELEASE_NAME_STREET, " &
            "RELEASE_NAME_ZIP, " &
            "REMOVE_INVENTORY, " &
            "REMOVE_STORAGE, " &
            "RFI, " &
            "RO_ADDRESS, " &
            "RO_CITY, " &
            "RO_NAME, " &
            "RO_PHONE, " &
            "RO_STATE, " &
            "RO_ZIP, " &
            "RTTO, " &
            "SALVAGE_VALUE, " &
            "SO_ADDRESS, " &
            "SO_CITY, " &
            "SO_NAME, " &
            "SO_PHONE, " &
            "SO_STATE, " &
            "SO_ZIP, " &
            "STORAGE_LOT, " &
            "STREET_ADDRESS, " &
            "STREET_CITY, " &
            "STREET_STATE, " &
            "STREET_ZIP, " &
            "TAX_ID, " &
            "TAX_RATE, " &
            "TOTAL_ALL, " &
            "TOTAL_CHARGE, " &
            "TOTAL_TAX, " &
            "TRUCK_NUMBER, " &
            "VEHICLE_BODY, " &
            "VEHICLE_COLOR, " &
            "VEHICLE_DRIVER_NUMBER, " &
            "VEHICLE_DRIVER_STATE, " &
            "VEHICLE_LICENSE_NUMBER, " &
            "VEHICLE_LICENSE_STATE, " &
            "VEHICLE_LICENSE_TYPE, " &
            "VEHICLE_LICENSE_YEAR, " &
            "VEHICLE_MAKE, " &
            "VEHICLE_MODEL, " &
            "VEHICLE_VIN, " &
            "VEHICLE_YEAR, " &
            "VEHICLE_ENGINE_NUMBER, " &
            "COMPANY_STATE, " &
            "COMPANY_COUNTY, " &
            "CERTIFIED_MAIL, " &
            "COMMISSION, " &
            "JUNK, " &
            "CALL_TIME, " &
            "DROP_TIME_ACTUAL, " &
            "DROP_TIME_ESTIMATED, " &
            "PICKUP_TIME_ACTUAL, " &
            "PICKUP_TIME_ESTIMATED, " &
            "PICKUP_TIME_REQUESTED, " &
            "ODOMETER_END, " &
            "ODOMETER_START, " &
            "AGENCY_FLAT"
    End Function

    ''' <summary>
    ''' Holds every name in FieldList_tbl_IMPOUNDS, plus names that list lacks. The extras are
    ''' BILLING_ADDRESS, BILLING_CITY, BILLING_FAX, BILLING_PHONE, BILLING_STATE and BILLING_ZIP,
    ''' the BILLING_BILLING_ and BILLING_MAILING_ groups, PAYMENT_BASE_AMOUNT, PAYMENTS_TOTAL,
    ''' TOTAL_CHARGE, TOTAL_TAX and AGENCY_FLAT. Values read under those extra names have no
    ''' matching entry in the table list.
    ''' </summary>
    Friend Function FieldList_qry_IMPOUND_INFO() As String
        ' Ends with AGENCY_FLAT and no comma. The same end-of-list rule applies as in the print
        ' list above.
        Return "" &
            "ABANDONED, " &
            "AGENCY_DAILY_RATE, " &
            "AGENCY_HOURLY_RATE, " &
            "AGENCY_NAME, " &
            "AGENT_NAME, " &
            "AUCTION_ADVERTISED, " &
            "AUCTION_DATE, " &
            "AUCTION_DRIVER_LICENSE, " &
            "AUCTION_NAME, " &
            "AUCTION_NAME_CITY, " &
            "AUCTION_NAME_PHONE, " &
            "AUCTION_NAME_STATE, " &
            "AUCTION_NAME_STREET, " &
            "AUCTION_NAME_ZIP, " &
            "AUTHORIZED_AGENT, " &
            "AVR_RETURNED, " &
            "BILLING_ADDRESS, " &
            "BILLING_BILLING_ADDRESS, " &
            "BILLING_BILLING_CITY, " &
            "BILLING_BILLING_STATE, " &
            "BILLING_BILLING_ZIP, " &
            "BILLING_CITY, " &
            "BILLING_FAX, " &
            "BILLING_MAILING_ADDRESS, " &
            "BILLING_MAILING_CITY, " &
            "BILLING_MAILING_STATE, " &
            "BILLING_MAILING_ZIP, " &
            "BILLING_NAME, " &
            "BILLING_PHONE, " &
            "BILLING_STATE, " &
            "BILLING_ZIP, " &
            "CALL_NUMBER, " &
            "CERTIFIED_MAIL, " &
            "COLLECTIONS, " &
            "COMMENTS, " &
            "COMMISSION, " &
            "COMPANY_NAME, " &
            "COURT_NAME, " &
            "DROP_DISTANCE, " &
            "DROP_RATE, " &
            "EMPLOYEE_NAME, " &
            "HOLD_TIME, " &
            "IMPOUND_END, " &
            "IMPOUND_LOC, " &
            "IMPOUND_LOC_CITY, " &
            "IMPOUND_LOC_ST_ADD, " &
            "IMPOUND_LOC_STATE, " &
            "IMPOUND_LOC_ZIP, " &
            "IMPOUND_START, " &
            "INCIDENT_NUMBER, " &
            "INFRACTION_NUMBER, " &
            "INVOICE_NUMBER, " &
            "JUNK, " &
            "LO_ADDRESS, " &
            "LO_CITY, " &
            "LO_NAME, " &
            "LO_PHONE, " &
            "LO_STATE, " &
            "LO_ZIP, " &
            "NO_STORAGE_LIMIT, " &
            "OFFICER_BADGE, " &
            "OFFICER_NAME, " &
            "PAYMENT_BASE_AMOUNT, " &
            "PAYMENT_DEPOSIT, " &
            "PAYMENTS_TOTAL, " &
            "PICKUP_DISTANCE, " &
            "PICKUP_RATE, " &
            "PO_NUMBER, " &
            "PRINT_AVR, " &
            "PRINT_NOCAS, " &
            "PRINT_NOI, " &
            "PRIVATE_TOW, " &
            "RELEASE_ALIAS, " &
            "RELEASE_DATE, " &
            "RELEASE_DRIVER_LICENSE, " &
            "RELEASE_NAME, " &
            "RELEASE_NAME_CITY, " &
            "RELEASE_NAME_PHONE, " &
            "RELEASE_NAME_STATE, " &
            "RELEASE_NAME_STREET, " &
            "RELEASE_NAME_ZIP, " &
            "REMOVE_INVENTORY, " &
            "REMOVE_STORAGE, " &
            "RFI, " &
            "RO_ADDRESS, " &
            "RO_CITY, " &
            "RO_NAME, " &
            "RO_PHONE, " &
            "RO_STATE, " &
            "RO_ZIP, " &
            "SALVAGE_VALUE, " &
            "SO_ADDRESS, " &
            "SO_CITY, " &
            "SO_NAME, " &
            "SO_PHONE, " &
            "SO_STATE, " &
            "SO_ZIP, " &
            "STORAGE_LOT, " &
            "TAX_RATE, " &
            "TOTAL_CHARGE, " &
            "TOTAL_TAX, " &
            "TRUCK_NUMBER, " &
            "VEHICLE_BODY, " &
            "VEHICLE_COLOR, " &
            "VEHICLE_DRIVER_NUMBER, " &
            "VEHICLE_DRIVER_STATE, " &
            "VEHICLE_ENGINE_NUMBER, " &
            "VEHICLE_LICENSE_NUMBER, " &
            "VEHICLE_LICENSE_STATE, " &
            "VEHICLE_LICENSE_TYPE, " &
            "VEHICLE_LICENSE_YEAR, " &
            "VEHICLE_MAKE, " &
            "VEHICLE_MODEL, " &
            "VEHICLE_VIN, " &
            "VEHICLE_YEAR, " &
            "CALL_TIME, " &
            "DROP_TIME_ACTUAL, " &
            "DROP_TIME_ESTIMATED, " &
            "PICKUP_TIME_ACTUAL, " &
            "PICKUP_TIME_ESTIMATED, " &
            "PICKUP_TIME_REQUESTED, " &
            "ODOMETER_END, " &
            "ODOMETER_START, " &
            "AGENCY_FLAT"
    End Function

    ''' <summary>
    ''' Holds 105 names, all of which also appear in FieldList_qry_IMPOUND_INFO. The billing address
    ''' names, payment totals, TOTAL_CHARGE, TOTAL_TAX and AGENCY_FLAT from that list are absent
    ''' here.
    ''' </summary>
    Friend Function FieldList_tbl_IMPOUNDS() As String
        ' Ends with ODOMETER_START and no comma. A name added after it needs ", " put on
        ' ODOMETER_START first.
        Return "" &
           "ABANDONED, " &
           "AGENCY_DAILY_RATE, " &
           "AGENCY_HOURLY_RATE, " &
           "AGENCY_NAME, " &
           "AGENT_NAME, " &
           "AUCTION_ADVERTISED, " &
           "AUCTION_DATE, " &
           "AUCTION_DRIVER_LICENSE, " &
           "AUCTION_NAME, " &
           "AUCTION_NAME_CITY, " &
           "AUCTION_NAME_PHONE, " &
           "AUCTION_NAME_STATE, " &
           "AUCTION_NAME_STREET, " &
           "AUCTION_NAME_ZIP, " &
           "AUTHORIZED_AGENT, " &
           "AVR_RETURNED, " &
           "BILLING_NAME, " &
           "CALL_NUMBER, " &
           "CERTIFIED_MAIL, " &
           "COLLECTIONS, " &
           "COMMENTS, " &
           "COMMISSION, " &
           "COMPANY_NAME, " &
           "COURT_NAME, " &
           "DROP_DISTANCE, " &
           "DROP_RATE, " &
           "EMPLOYEE_NAME, " &
           "HOLD_TIME, " &
           "IMPOUND_END, " &
           "IMPOUND_LOC, " &
           "IMPOUND_LOC_CITY, " &
           "IMPOUND_LOC_ST_ADD, " &
           "IMPOUND_LOC_STATE, " &
           "IMPOUND_LOC_ZIP, " &
           "IMPOUND_START, " &
           "INCIDENT_NUMBER, " &
           "INFRACTION_NUMBER, " &
           "INVOICE_NUMBER, " &
           "JUNK, " &
           "LO_ADDRESS, " &
           "LO_CITY, " &
           "LO_NAME, " &
           "LO_PHONE, " &
           "LO_STATE, " &
           "LO_ZIP, " &
           "NO_STORAGE_LIMIT, " &
           "OFFICER_BADGE, " &
           "OFFICER_NAME, " &
           "PAYMENT_DEPOSIT, " &
           "PICKUP_DISTANCE, " &
           "PICKUP_RATE, " &
           "PO_NUMBER, " &
           "PRINT_AVR, " &
           "PRINT_NOCAS, " &
           "PRINT_NOI, " &
           "PRIVATE_TOW, " &
           "RELEASE_ALIAS, " &
           "RELEASE_DATE, " &
           "RELEASE_DRIVER_LICENSE, " &
           "RELEASE_NAME, " &
           "RELEASE_NAME_CITY, " &
           "RELEASE_NAME_PHONE, " &
           "RELEASE_NAME_STATE, " &
           "RELEASE_NAME_STREET, " &
           "RELEASE_NAME_ZIP, " &
           "REMOVE_INVENTORY, " &
           "REMOVE_STORAGE, " &
           "RFI, " &
           "RO_ADDRESS, " &
           "RO_CITY, " &
           "RO_NAME, " &
           "RO_PHONE, " &
           "RO_STATE, " &
           "RO_ZIP, " &
           "SALVAGE_VALUE, " &
           "SO_ADDRESS, " &
           "SO_CITY, " &
           "SO_NAME, " &
           "SO_PHONE, " &
           "SO_STATE, " &
           "SO_ZIP, " &
           "STORAGE_LOT, " &
           "TAX_RATE, " &
           "TRUCK_NUMBER, " &
           "VEHICLE_BODY, " &
           "VEHICLE_COLOR, " &
           "VEHICLE_DRIVER_NUMBER, " &
           "VEHICLE_DRIVER_STATE, " &
           "VEHICLE_LICENSE_NUMBER, " &
           "VEHICLE_LICENSE_STATE, " &
           "VEHICLE_LICENSE_TYPE, " &
           "VEHICLE_LICENSE_YEAR, " &
           "VEHICLE_MAKE, " &
           "VEHICLE_MODEL, " &
           "VEHICLE_VIN, " &
           "VEHICLE_YEAR, " &
           "VEHICLE_ENGINE_NUMBER, " &
           "CALL_TIME, " &
           "DROP_TIME_ACTUAL, " &
           "DROP_TIME_ESTIMATED, " &
           "PICKUP_TIME_ACTUAL, " &
           "PICKUP_TIME_ESTIMATED, " &
           "PICKUP_TIME_REQUESTED, " &
           "ODOMETER_END, " &
           "ODOMETER_START"
    End Function

    ''' <summary>
    ''' Same names as FieldList_tbl_IMPOUNDS, minus INVOICE_NUMBER and plus TEMPLATE_NAME, so both
    ''' lists hold 105 names. A column added to one list and not the other makes them differ by more
    ''' than those two names.
    ''' </summary>
    Friend Function FieldList_tbl_TEMPLATE_IMPOUNDS() As String
        ' TEMPLATE_NAME sits in alphabetical place between TAX_RATE and TRUCK_NUMBER. All other
        ' names keep the order of FieldList_tbl_IMPOUNDS.
        Return "" &
           "ABANDONED, " &
           "AGENCY_DAILY_RATE, " &
           "AGENCY_HOURLY_RATE, " &
           "AGENCY_NAME, " &
           "AGENT_NAME, " &
           "AUCTION_ADVERTISED, " &
           "AUCTION_DATE, " &
           "AUCTION_DRIVER_LICENSE, " &
           "AUCTION_NAME, " &
           "AUCTION_NAME_CITY, " &
           "AUCTION_NAME_PHONE, " &
           "AUCTION_NAME_STATE, " &
           "AUCTION_NAME_STREET, " &
           "AUCTION_NAME_ZIP, " &
           "AUTHORIZED_AGENT, " &
           "AVR_RETURNED, " &
           "BILLING_NAME, " &
           "CALL_NUMBER, " &
           "CERTIFIED_MAIL, " &
           "COLLECTIONS, " &
           "COMMENTS, " &
           "COMMISSION, " &
           "COMPANY_NAME, " &
           "COURT_NAME, " &
           "DROP_DISTANCE, " &
           "DROP_RATE, " &
           "EMPLOYEE_NAME, " &
           "HOLD_TIME, " &
           "IMPOUND_END, " &
           "IMPOUND_LOC, " &
           "IMPOUND_LOC_CITY, " &
           "IMPOUND_LOC_ST_ADD, " &
           "IMPOUND_LOC_STATE, " &
           "IMPOUND_LOC_ZIP, " &
           "IMPOUND_START, " &
           "INCIDENT_NUMBER, " &
           "INFRACTION_NUMBER, " &
           "JUNK, " &
           "LO_ADDRESS, " &
           "LO_CITY, " &
           "LO_NAME, " &
           "LO_PHONE, " &
           "LO_STATE, " &
           "LO_ZIP, " &
           "NO_STORAGE_LIMIT, " &
           "OFFICER_BADGE, " &
           "OFFICER_NAME, " &
           "PAYMENT_DEPOSIT, " &
           "PICKUP_DISTANCE, " &
           "PICKUP_RATE, " &
           "PO_NUMBER, " &
           "PRINT_AVR, " &
           "PRINT_NOCAS, " &
           "PRINT_NOI, " &
           "PRIVATE_TOW, " &
           "RELEASE_ALIAS, " &
           "RELEASE_DATE, " &
           "RELEASE_DRIVER_LICENSE, " &
           "RELEASE_NAME, " &
           "RELEASE_NAME_CITY, " &
           "RELEASE_NAME_PHONE, " &
           "RELEASE_NAME_STATE, " &
           "RELEASE_NAME_STREET, " &
           "RELEASE_NAME_ZIP, " &
           "REMOVE_INVENTORY, " &
           "REMOVE_STORAGE, " &
           "RFI, " &
           "RO_ADDRESS, " &
           "RO_CITY, " &
           "RO_NAME, " &
           "RO_PHONE, " &
           "RO_STATE, " &
           "RO_ZIP, " &
           "SALVAGE_VALUE, " &
           "SO_ADDRESS, " &
           "SO_CITY, " &
           "SO_NAME, " &
           "SO_PHONE, " &
           "SO_STATE, " &
           "SO_ZIP, " &
           "STORAGE_LOT, " &
           "TAX_RATE, " &
           "TEMPLATE_NAME, " &
           "TRUCK_NUMBER, " &
           "VEHICLE_BODY, " &
           "VEHICLE_COLOR, " &
           "VEHICLE_DRIVER_NUMBER, " &
           "VEHICLE_DRIVER_STATE, " &
           "VEHICLE_LICENSE_NUMBER, " &
           "VEHICLE_LICENSE_STATE, " &
           "VEHICLE_LICENSE_TYPE, " &
           "VEHICLE_LICENSE_YEAR, " &
           "VEHICLE_MAKE, " &
           "VEHICLE_MODEL, " &
           "VEHICLE_VIN, " &
           "VEHICLE_YEAR, " &
           "VEHICLE_ENGINE_NUMBER, " &
           "CALL_TIME, " &
           "DROP_TIME_ACTUAL, " &
           "DROP_TIME_ESTIMATED, " &
           "PICKUP_TIME_ACTUAL, " &
           "PICKUP_TIME_ESTIMATED, " &
           "PICKUP_TIME_REQUESTED, " &
           "ODOMETER_END, " &
           "ODOMETER_START"
    End Function

    ''' <summary>
    ''' Every name in FieldList_tbl_TRANSPORTS appears here too. The extras are the BILLING_
    ''' address, phone and fax names, the BILLING_BILLING_ and BILLING_MAILING_ groups,
    ''' PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENTS_TOTAL, TOTAL_ALL, TOTAL_CHARGE and
    ''' TOTAL_TAX. Values read under those extra names have no matching entry in the table list.
    ''' </summary>
    Friend Function FieldList_qry_TRANSPORT_INFO() As String
        ' The trailing names are not in alphabetical order, from COLLECTIONS through IS_PAID.
        ' Search the whole list before adding a name, so none appears twice.
        Return "" &
            "BASE_RATE, " &
            "BILLING_ADDRESS, " &
            "BILLING_BILLING_ADDRESS, " &
            "BILLING_BILLING_CITY, " &
            "BILLING_BILLING_STATE, " &
            "BILLING_BILLING_ZIP, " &
            "BILLING_CITY, " &
            "BILLING_FAX, " &
            "BILLING_MAILING_ADDRESS, " &
            "BILLING_MAILING_CITY, " &
            "BILLING_MAILING_STATE, " &
            "BILLING_MAILING_ZIP, " &
            "BILLING_NAME, " &
            "BILLING_PHONE, " &
            "BILLING_STATE, " &
            "BILLING_ZIP, " &
            "COMMENTS, " &
            "COMMISSION, " &
            "COMPANY_NAME, " &
            "CONTACT_NAME, " &
            "CONTACT_PHONE, " &
            "DROP_ADDRESS, " &
            "DROP_CITY, " &
            "DROP_STATE, " &
            "DROP_ZIP, " &
            "DROP_LOCATION, " &
            "EMPLOYEE_CODE, " &
            "EXTRA_MILES, " &
            "EXTRA_MILES_RATE, " &
            "INVOICE_NUMBER, " &
            "MILES_CHARGED, " &
            "PAYMENT_BASE_AMOUNT, " &
            "PAYMENT_TAX_PAID, " &
            "PAYMENTS_TOTAL, " &
            "PICKUP_ADDRESS, " &
            "PICKUP_CITY, " &
            "PICKUP_STATE, " &
            "PICKUP_ZIP, " &
            "PICKUP_LOCATION, " &
            "PO_NUMBER, " &
            "TAX_RATE, " &
            "TOTAL_ALL, " &
            "TOTAL_CHARGE, " &
            "TOTAL_DISTANCE, " &
            "TOTAL_TAX, " &
            "TOW_END, " &
            "TOW_START, " &
            "TRUCK_NUMBER, " &
            "VEHICLE_BODY, " &
            "VEHICLE_COLOR, " &
            "VEHICLE_DRIVER_NUMBER, " &
            "VEHICLE_DRIVER_STATE, " &
            "VEHICLE_LICENSE_NUMBER, " &
            "VEHICLE_LICENSE_STATE, " &
            "VEHICLE_LICENSE_TYPE, " &
            "VEHICLE_LICENSE_YEAR, " &
            "VEHICLE_MAKE, " &
            "VEHICLE_MODEL, " &
            "VEHICLE_VIN, " &
            "VEHICLE_YEAR, " &
            "COLLECTIONS, " &
            "PICKUP_DISTANCE, " &
            "DROP_DISTANCE, " &
            "PICKUP_RATE, " &
            "DROP_RATE, " &
            "CALL_NUMBER, " &
            "OWNER_NAME, " &
            "OWNER_ADDRESS, " &
            "OWNER_CITY, " &
            "OWNER_STATE, " &
            "OWNER_ZIP, " &
            "OWNER_PHONE, " &
            "CALL_TIME, " &
            "DROP_TIME_ACTUAL, " &
            "DROP_TIME_ESTIMATED, " &
            "PICKUP_TIME_ACTUAL, " &
            "PICKUP_TIME_ESTIMATED, " &
            "PICKUP_TIME_REQUESTED, " &
            "ODOMETER_END, " &
            "ODOMETER_START, " &
            "TRANS_LAST_UPDATED, " &
            "IS_PAID"

    End Function

    ''' <summary>
    ''' Returns a comma-separated column list for a SELECT, with no leading or trailing comma; it
    ''' ends at IS_PAID. The three branches hold identical text, so the result does not currently
    ''' vary with SQL_DatabaseType. The four rate columns come out only under their aliases. Code
    ''' that reads the result must therefore ask for COMPANY_BASE_RATE, COMPANY_TAX_RATE,
    ''' TRANSPORT_BASE_RATE or TRANSPORT_TAX_RATE, not a plain BASE_RATE or TAX_RATE. To add a name
    ''' after IS_PAID, first add ", " to it in all three branches.
    ''' </summary>
    Friend Function FieldList_qry_TRANSPORT_PRINT_DATA() As String
        ' SQL_DatabaseType is read on every call, not cached. A value assigned later changes what
        ' the next call returns.
        Select Case SQL_DatabaseType
            ' Taken only for the text "MDE". The string returned here is the same text as the Case
            ' Else branch, so an Access file and any type not listed get the same columns. Edit
            ' both together to keep it that way.
            Case "MDE"
                ' Each bracketed name holds the table name and the column name together as one
                ' identifier. This tells the company BASE_RATE and TAX_RATE apart from the
                ' transport ones. Each is then renamed, so no two output columns share a name.
                Return "" &
                    "AUCTION_ADDRESS, " &
                    "AUCTION_CITY, " &
                    "AUCTION_STATE, " &
                    "AUCTION_TIME, " &
                    "AUCTION_ZIP, " &
                    "AUTHORIZED_AGENT, " &
                    "BILLING_ADDRESS, " &
                    "BILLING_CITY, " &
                    "BILLING_CODE, " &
                    "BILLING_NAME, " &
                    "BILLING_PHONE, " &
                    "BILLING_STATE, " &
                    "BILLING_ZIP, " &
                    "CALL_NUMBER, " &
                    "COLLECTIONS, " &
                    "COMBINED_CHARGES, " &
                    "COMMENTS, " &
                    "COMMISSION, " &
                    "[tbl_COMPANY_INFO.BASE_RATE] AS COMPANY_BASE_RATE, " &
                    "COMPANY_FAX, " &
                    "COMPANY_NAME, " &
                    "COMPANY_PHONE, " &
                    "[tbl_COMPANY_INFO.TAX_RATE] AS COMPANY_TAX_RATE, " &
                    "CONTACT_NAME, " &
                    "CONTACT_PHONE, " &
                    "DROP_ADDRESS, " &
                    "DROP_CITY, " &
                    "DROP_DISTANCE, " &
                    "DROP_LOCATION, " &
                    "DROP_RATE, " &
                    "DROP_STATE, " &
                    "DROP_ZIP, " &
                    "EMPLOYEE_CODE, " &
                    "EXTRA_MILES, " &
                    "EXTRA_MILES_RATE, " &
                    "INACTIVE, " &
                    "INVOICE_NUMBER, " &
                    "MAILING_ADDRESS, " &
                    "MAILING_CITY, " &
                    "MAILING_STATE, " &
                    "MAILING_ZIP, " &
                    "MILEAGE_RATE, " &
                    "PAYMENT_BASE_AMOUNT, " &
                    "PAYMENT_TAX_PAID, " &
                    "PAYMENTS_TOTAL, " &
                    "PICKUP_ADDRESS, " &
                    "PICKUP_CITY, " &
                    "PICKUP_DISTANCE, " &
                    "PICKUP_LOCATION, " &
                    "PICKUP_RATE, " &
                    "PICKUP_STATE, " &
                    "PICKUP_ZIP, " &
                    "PO_NUMBER, " &
                    "RTTO, " &
                    "STREET_ADDRESS, " &
                    "STREET_CITY, " &
                    "STREET_STATE, " &
                    "STREET_ZIP, " &
                    "TAX_ID, " &
                    "TOTAL_ALL, " &
                    "TOTAL_CHARGE, " &
                    "TOTAL_DISTANCE, " &
                    "TOTAL_TAX, " &
                    "TOW_END, " &
                    "TOW_START, " &
                    "[tbl_TRANSPORTS.BASE_RATE] AS TRANSPORT_BASE_RATE, " &
                    "[tbl_TRANSPORTS.TAX_RATE] AS TRANSPORT_TAX_RATE, " &
                    "TRUCK_NUMBER, " &
                    "VEHICLE_BODY, " &
                    "VEHICLE_COLOR, " &
                    "VEHICLE_DRIVER_NUMBER, " &
                    "VEHICLE_DRIVER_STATE, " &
                    "VEHICLE_LICENSE_NUMBER, " &
                    "VEHICLE_LICENSE_STATE, " &
                    "VEHICLE_LICENSE_TYPE, " &
                    "VEHICLE_LICENSE_YEAR, " &
                    "VEHICLE_MAKE, " &
                    "VEHICLE_MODEL, " &
                    "VEHICLE_VIN, " &
                    "VEHICLE_YEAR, " &
                    "OWNER_NAME, " &
                    "OWNER_ADDRESS, " &
                    "OWNER_CITY, " &
                    "OWNER_STATE, " &
                    "OWNER_ZIP, " &
                    "OWNER_PHONE, " &
                    "CALL_TIME, " &
                    "DROP_TIME_ACTUAL, " &
                    "DROP_TIME_ESTIMATED, " &
                    "PICKUP_TIME_ACTUAL, " &
                    "PICKUP_TIME_ESTIMATED, " &
                    "PICKUP_TIME_REQUESTED, " &
                    "ODOMETER_END, " &
                    "ODOMETER_START, " &
                    "IS_PAID"

            ' Taken only when SQL_DatabaseType is the text "SQL". This list matches the other
            ' two branches name for name and in the same order. A column added to one branch
            ' belongs in all three, or the print data will differ by database type.
            Case "SQL"
                ' Both rate pairs here use the bracketed table-qualified names of the view's
                ' columns, as the other branches do, so the company and transport rates stay
                ' apart. The aliases produce the same four output names as the other branches:
                ' COMPANY_BASE_RATE, COMPANY_TAX_RATE, TRANSPORT_BASE_RATE and TRANSPORT_TAX_RATE.
                ' Code that reads the result by those names therefore does not depend on the
                ' database type.
                Return "" &
                    "AUCTION_ADDRESS, " &
                    "AUCTION_CITY, " &
                    "AUCTION_STATE, " &
                    "AUCTION_TIME, " &
                    "AUCTION_ZIP, " &
                    "AUTHORIZED_AGENT, " &
                    "BILLING_ADDRESS, " &
                    "BILLING_CITY, " &
                    "BILLING_CODE, " &
                    "BILLING_NAME, " &
                    "BILLING_PHONE, " &
                    "BILLING_STATE, " &
                    "BILLING_ZIP, " &
                    "CALL_NUMBER, " &
                    "COLLECTIONS, " &
                    "COMBINED_CHARGES, " &
                    "COMMENTS, " &
                    "COMMISSION, " &
                    "[tbl_COMPANY_INFO.BASE_RATE] AS COMPANY_BASE_RATE, " &
                    "COMPANY_FAX, " &
                    "COMPANY_NAME, " &
                    "COMPANY_PHONE, " &
                    "[tbl_COMPANY_INFO.TAX_RATE] AS COMPANY_TAX_RATE, " &
                    "CONTACT_NAME, " &
                    "CONTACT_PHONE, " &
                    "DROP_ADDRESS, " &
                    "DROP_CITY, " &
                    "DROP_DISTANCE, " &
                    "DROP_LOCATION, " &
                    "DROP_RATE, " &
                    "DROP_STATE, " &
                    "DROP_ZIP, " &
                    "EMPLOYEE_CODE, " &
                    "EXTRA_MILES, " &
                    "EXTRA_MILES_RATE, " &
                    "INACTIVE, " &
                    "INVOICE_NUMBER, " &
                    "MAILING_ADDRESS, " &
                    "MAILING_CITY, " &
                    "MAILING_STATE, " &
                    "MAILING_ZIP, " &
                    "MILEAGE_RATE, " &
                    "PAYMENT_BASE_AMOUNT, " &
                    "PAYMENT_TAX_PAID, " &
                    "PAYMENTS_TOTAL, " &
                    "PICKUP_ADDRESS, " &
                    "PICKUP_CITY, " &
                    "PICKUP_DISTANCE, " &
                    "PICKUP_LOCATION, " &
                    "PICKUP_RATE, " &
                    "PICKUP_STATE, " &
                    "PICKUP_ZIP, " &
                    "PO_NUMBER, " &
                    "RTTO, " &
                    "STREET_ADDRESS, " &
                    "STREET_CITY, " &
                    "STREET_STATE, " &
                    "STREET_ZIP, " &
                    "TAX_ID, " &
                    "TOTAL_ALL, " &
                    "TOTAL_CHARGE, " &
                    "TOTAL_DISTANCE, " &
                    "TOTAL_TAX, " &
                    "TOW_END, " &
                    "TOW_START, " &
                    "[tbl_TRANSPORTS.BASE_RATE] AS TRANSPORT_BASE_RATE, " &
                    "[tbl_TRANSPORTS.TAX_RATE] AS TRANSPORT_TAX_RATE, " &
                    "TRUCK_NUMBER, " &
                    "VEHICLE_BODY, " &
                    "VEHICLE_COLOR, " &
                    "VEHICLE_DRIVER_NUMBER, " &
                    "VEHICLE_DRIVER_STATE, " &
                    "VEHICLE_LICENSE_NUMBER, " &
                    "VEHICLE_LICENSE_STATE, " &
                    "VEHICLE_LICENSE_TYPE, " &
                    "VEHICLE_LICENSE_YEAR, " &
                    "VEHICLE_MAKE, " &
                    "VEHICLE_MODEL, " &
                    "VEHICLE_VIN, " &
                    "VEHICLE_YEAR, " &
                    "OWNER_NAME, " &
                    "OWNER_ADDRESS, " &
                    "OWNER_CITY, " &
                    "OWNER_STATE, " &
                    "OWNER_ZIP, " &
                    "OWNER_PHONE, " &
                    "CALL_TIME, " &
                    "DROP_TIME_ACTUAL, " &
                    "DROP_TIME_ESTIMATED, " &
                    "PICKUP_TIME_ACTUAL, " &
                    "PICKUP_TIME_ESTIMATED, " &
                    "PICKUP_TIME_REQUESTED, " &
                    "ODOMETER_END, " &
                    "ODOMETER_START, " &
                    "IS_PAID"

            ' Reached for any value other than "MDE" or "SQL", including an unset
            ' SQL_DatabaseType. A Nothing string compares as an empty string, so it matches
            ' neither case and lands here.
            Case Else
                ' Same text as the "MDE" branch, including the bracketed table-qualified rate
                ' names and their aliases.
                Return "" &
                    "AUCTION_ADDRESS, " &
                    "AUCTION_CITY, " &
                    "AUCTION_STATE, " &
                    "AUCTION_TIME, " &
                    "AUCTION_ZIP, " &
                    "AUTHORIZED_AGENT, " &
                    "BILLING_ADDRESS, " &
                    "BILLING_CITY, " &
                    "BILLING_CODE, " &
                    "BILLING_NAME, " &
                    "BILLING_PHONE, " &
                    "BILLING_STATE, " &
                    "BILLING_ZIP, " &
                    "CALL_NUMBER, " &
                    "COLLECTIONS, " &
                    "COMBINED_CHARGES, " &
                    "COMMENTS, " &
                    "COMMISSION, " &
                    "[tbl_COMPANY_INFO.BASE_RATE] AS COMPANY_BASE_RATE, " &
                    "COMPANY_FAX, " &
                    "COMPANY_NAME, " &
                    "COMPANY_PHONE, " &
                    "[tbl_COMPANY_INFO.TAX_RATE] AS COMPANY_TAX_RATE, " &
                    "CONTACT_NAME, " &
                    "CONTACT_PHONE, " &
                    "DROP_ADDRESS, " &
                    "DROP_CITY, " &
                    "DROP_DISTANCE, " &
                    "DROP_LOCATION, " &
                    "DROP_RATE, " &
                    "DROP_STATE, " &
                    "DROP_ZIP, " &
                    "EMPLOYEE_CODE, " &
                    "EXTRA_MILES, " &
                    "EXTRA_MILES_RATE, " &
                    "INACTIVE, " &
                    "INVOICE_NUMBER, " &
                    "MAILING_ADDRESS, " &
                    "MAILING_CITY, " &
                    "MAILING_STATE, " &
                    "MAILING_ZIP, " &
                    "MILEAGE_RATE, " &
                    "PAYMENT_BASE_AMOUNT, " &
                    "PAYMENT_TAX_PAID, " &
                    "PAYMENTS_TOTAL, " &
                    "PICKUP_ADDRESS, " &
                    "PICKUP_CITY, " &
                    "PICKUP_DISTANCE, " &
                    "PICKUP_LOCATION, " &
                    "PICKUP_RATE, " &
                    "PICKUP_STATE, " &
                    "PICKUP_ZIP, " &
                    "PO_NUMBER, " &
                    "RTTO, " &
                    "STREET_ADDRESS, " &
                    "STREET_CITY, " &
                    "STREET_STATE, " &
                    "STREET_ZIP, " &
                    "TAX_ID, " &
                    "TOTAL_ALL, " &
                    "TOTAL_CHARGE, " &
                    "TOTAL_DISTANCE, " &
                    "TOTAL_TAX, " &
                    "TOW_END, " &
                    "TOW_START, " &
                    "[tbl_TRANSPORTS.BASE_RATE] AS TRANSPORT_BASE_RATE, " &
                    "[tbl_TRANSPORTS.TAX_RATE] AS TRANSPORT_TAX_RATE, " &
                    "TRUCK_NUMBER, " &
                    "VEHICLE_BODY, " &
                    "VEHICLE_COLOR, " &
                    "VEHICLE_DRIVER_NUMBER, " &
                    "VEHICLE_DRIVER_STATE, " &
                    "VEHICLE_LICENSE_NUMBER, " &
                    "VEHICLE_LICENSE_STATE, " &
                    "VEHICLE_LICENSE_TYPE, " &
                    "VEHICLE_LICENSE_YEAR, " &
                    "VEHICLE_MAKE, " &
                    "VEHICLE_MODEL, " &
                    "VEHICLE_VIN, " &
                    "VEHICLE_YEAR, " &
                    "OWNER_NAME, " &
                    "OWNER_ADDRESS, " &
                    "OWNER_CITY, " &
                    "OWNER_STATE, " &
                    "OWNER_ZIP, " &
                    "OWNER_PHONE, " &
                    "CALL_TIME, " &
                    "DROP_TIME_ACTUAL, " &
                    "DROP_TIME_ESTIMATED, " &
                    "PICKUP_TIME_ACTUAL, " &
                    "PICKUP_TIME_ESTIMATED, " &
                    "PICKUP_TIME_REQUESTED, " &
                    "ODOMETER_END, " &
                    "ODOMETER_START, " &
                    "IS_PAID"
        End Select
    End Function

    ''' <summary>
    ''' Holds 61 names. Of these, INVOICE_NUMBER, TRANS_LAST_UPDATED and IS_PAID are absent from the
    ''' template list.
    ''' </summary>
    Friend Function FieldList_tbl_TRANSPORTS() As String
        ' The last entry, IS_PAID, carries no comma. Adding a name after it needs ", " appended to
        ' IS_PAID.
        Return "" &
            "BASE_RATE, " &
            "BILLING_NAME, " &
            "CALL_NUMBER, " &
            "COLLECTIONS, " &
            "COMMENTS, " &
            "COMMISSION, " &
            "COMPANY_NAME, " &
            "CONTACT_NAME, " &
            "CONTACT_PHONE, " &
            "DROP_ADDRESS, " &
            "DROP_CITY, " &
            "DROP_DISTANCE, " &
            "DROP_LOCATION, " &
            "DROP_RATE, " &
            "DROP_STATE, " &
            "DROP_ZIP, " &
            "EMPLOYEE_CODE, " &
            "EXTRA_MILES, " &
            "EXTRA_MILES_RATE, " &
            "INVOICE_NUMBER, " &
            "PICKUP_ADDRESS, " &
            "PICKUP_CITY, " &
            "PICKUP_DISTANCE, " &
            "PICKUP_LOCATION, " &
            "PICKUP_RATE, " &
            "PICKUP_STATE, " &
            "PICKUP_ZIP, " &
            "PO_NUMBER, " &
            "TAX_RATE, " &
            "TOTAL_DISTANCE, " &
            "TOW_END, " &
            "TOW_START, " &
            "TRUCK_NUMBER, " &
            "VEHICLE_BODY, " &
            "VEHICLE_COLOR, " &
            "VEHICLE_DRIVER_NUMBER, " &
            "VEHICLE_DRIVER_STATE, " &
            "VEHICLE_LICENSE_NUMBER, " &
            "VEHICLE_LICENSE_STATE, " &
            "VEHICLE_LICENSE_TYPE, " &
            "VEHICLE_LICENSE_YEAR, " &
            "VEHICLE_MAKE, " &
            "VEHICLE_MODEL, " &
            "VEHICLE_VIN, " &
            "VEHICLE_YEAR, " &
            "OWNER_NAME, " &
            "OWNER_ADDRESS, " &
            "OWNER_CITY, " &
            "OWNER_STATE, " &
            "OWNER_ZIP, " &
            "OWNER_PHONE, " &
            "CALL_TIME, " &
            "DROP_TIME_ACTUAL, " &
            "DROP_TIME_ESTIMATED, " &
            "PICKUP_TIME_ACTUAL, " &
            "PICKUP_TIME_ESTIMATED, " &
            "PICKUP_TIME_REQUESTED, " &
            "ODOMETER_END, " &
            "ODOMETER_START, " &
            "TRANS_LAST_UPDATED, " &
            "IS_PAID"
    End Function

    ''' <summary>
    ''' Same names as FieldList_tbl_TRANSPORTS, minus INVOICE_NUMBER, TRANS_LAST_UPDATED and
    ''' IS_PAID, plus TEMPLATE_NAME. That gives 61 - 3 + 1 = 59 names here.
    ''' </summary>
    Friend Function FieldList_tbl_TEMPLATE_TRANSPORTS() As String
        ' TEMPLATE_NAME sits between TAX_RATE and TOTAL_DISTANCE. All other names keep the order
        ' of FieldList_tbl_TRANSPORTS, minus the three left out.
        Return "" &
            "BASE_RATE, " &
            "BILLING_NAME, " &
            "CALL_NUMBER, " &
            "COLLECTIONS, " &
            "COMMENTS, " &
            "COMMISSION, " &
            "COMPANY_NAME, " &
            "CONTACT_NAME, " &
            "CONTACT_PHONE, " &
            "DROP_ADDRESS, " &
            "DROP_CITY, " &
            "DROP_DISTANCE, " &
            "DROP_LOCATION, " &
            "DROP_RATE, " &
            "DROP_STATE, " &
            "DROP_ZIP, " &
            "EMPLOYEE_CODE, " &
            "EXTRA_MILES, " &
            "EXTRA_MILES_RATE, " &
            "PICKUP_ADDRESS, " &
            "PICKUP_CITY, " &
            "PICKUP_DISTANCE, " &
            "PICKUP_LOCATION, " &
            "PICKUP_RATE, " &
            "PICKUP_STATE, " &
            "PICKUP_ZIP, " &
            "PO_NUMBER, " &
            "TAX_RATE, " &
            "TEMPLATE_NAME, " &
            "TOTAL_DISTANCE, " &
            "TOW_END, " &
            "TOW_START, " &
            "TRUCK_NUMBER, " &
            "VEHICLE_BODY, " &
            "VEHICLE_COLOR, " &
            "VEHICLE_DRIVER_NUMBER, " &
            "VEHICLE_DRIVER_STATE, " &
            "VEHICLE_LICENSE_NUMBER, " &
            "VEHICLE_LICENSE_STATE, " &
            "VEHICLE_LICENSE_TYPE, " &
            "VEHICLE_LICENSE_YEAR, " &
            "VEHICLE_MAKE, " &
            "VEHICLE_MODEL, " &
            "VEHICLE_VIN, " &
            "VEHICLE_YEAR, " &
            "OWNER_NAME, " &
            "OWNER_ADDRESS, " &
            "OWNER_CITY, " &
            "OWNER_STATE, " &
            "OWNER_ZIP, " &
            "OWNER_PHONE, " &
            "CALL_TIME, " &
            "DROP_TIME_ACTUAL, " &
            "DROP_TIME_ESTIMATED, " &
            "PICKUP_TIME_ACTUAL, " &
            "PICKUP_TIME_ESTIMATED, " &
            "PICKUP_TIME_REQUESTED, " &
            "ODOMETER_END, " &
            "ODOMETER_START"
    End Function

    ''' <summary>
    ''' Shares the pickup, drop, rate, contact and vehicle names with FieldList_tbl_TRANSPORTS. It
    ''' has no OWNER_ names, no TOW_START or TOW_END, no COLLECTIONS, no COMMISSION, no
    ''' TRANS_LAST_UPDATED and no IS_PAID. It adds its own names, from CURRENT_STATUS through
    ''' TDCOM_LOGISTICS_ID, for 62 in all. CALL_TIME and the pickup and drop time names sit in
    ''' alphabetical place here rather than near the end, as in the transport lists.
    ''' </summary>
    Friend Function FieldList_tbl_DISPATCH() As String
        ' The last entry, TDCOM_LOGISTICS_ID, carries no comma. Adding a name after it needs ", "
        ' appended to that entry.
        Return "" &
                "BASE_RATE, " &
                "BILLING_NAME, " &
                "CALL_NUMBER, " &
                "CALL_TIME, " &
                "COMMENTS, " &
                "COMPANY_NAME, " &
                "CONTACT_NAME, " &
                "CONTACT_PHONE, " &
                "CURRENT_STATUS, " &
                "DISPATCH_COMPLETE, " &
                "DROP_ADDRESS, " &
                "DROP_CITY, " &
                "DROP_DISTANCE, " &
                "DROP_LOCATION, " &
                "DROP_RATE, " &
                "DROP_STATE, " &
                "DROP_TIME_ACTUAL, " &
                "DROP_TIME_ESTIMATED, " &
                "DROP_ZIP, " &
                "EMPLOYEE_CODE, " &
                "ESTIMATED_TRANSIT_TIME, " &
                "EXTRA_MILES, " &
                "EXTRA_MILES_RATE, " &
                "INVOICE_NUMBER, " &
                "PICKUP_ADDRESS, " &
                "PICKUP_CITY, " &
                "PICKUP_DISTANCE, " &
                "PICKUP_LOCATION, " &
                "PICKUP_RATE, " &
                "PICKUP_STATE, " &
                "PICKUP_TIME_ACTUAL, " &
                "PICKUP_TIME_ESTIMATED, " &
                "PICKUP_TIME_REQUESTED, " &
                "PICKUP_ZIP, " &
                "PO_NUMBER, " &
                "QUEUE_ORDER_CURRENT, " &
                "QUEUE_ORDER_NEW, " &
                "TAX_RATE, " &
                "TOTAL_DISTANCE, " &
                "TRUCK_NUMBER, " &
                "VEHICLE_BODY, " &
                "VEHICLE_COLOR, " &
                "VEHICLE_DRIVER_NUMBER, " &
                "VEHICLE_DRIVER_STATE, " &
                "VEHICLE_LICENSE_NUMBER, " &
                "VEHICLE_LICENSE_STATE, " &
                "VEHICLE_LICENSE_TYPE, " &
                "VEHICLE_LICENSE_YEAR, " &
                "VEHICLE_MAKE, " &
                "VEHICLE_MODEL, " &
                "VEHICLE_VIN, " &
                "VEHICLE_YEAR, " &
                "ACCT_REFERENCE, " &
                "DEPT_RECORD, " &
                "PD_CODE, " &
                "REASON_CODE, " &
                "ZONE_NUMBER, " &
                "ODOMETER_END, " &
                "ODOMETER_START, " &
                "DISPATCH_LAST_UPDATED, " &
                "TDCOM_CALL_ID, " &
                "TDCOM_LOGISTICS_ID"
    End Function

#End Region

End Module
