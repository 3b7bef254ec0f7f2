' Builds fixed SQL text fragments for the application's database tables, mostly comma-separated
' column lists that callers splice into statements. Each function takes no input and returns a
' constant string, so there is no shared state and no call order to keep. The FQCN variants prefix
' every column with its table name so the columns stay unambiguous beside the matching JOIN
' builders, which join another table on its INVOICE_NUMBER against the lien table's invoice
' column. One UPDATE builder fills NULL columns of tbl_RC_DATA with fixed defaults.
Partial Module TowAdminGlobal
    ' Fieldlists
    ' Used for INSERT and UPDATE statements
    Friend Function FieldList_tbl_TEMPLATE_DISPATCH() As String
        ' Any VALUES list or parameter set built to match this string must follow the same column
        ' order, because an SQL INSERT pairs columns with values by position, not by name.
        Return "BASE_RATE, BILLING_NAME, CALL_TIME, COMMENTS, COMPANY_NAME, CONTACT_NAME, CONTACT_PHONE, " &
               "CURRENT_STATUS, DISPATCH_COMPLETE, DROP_ADDRESS, DROP_CITY, DROP_DISTANCE, DROP_LOCATION, DROP_RATE, DROP_STATE, " &
               "DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, DROP_ZIP, EMPLOYEE_CODE, ESTIMATED_TRANSIT_TIME, EXTRA_MILES, " &
               "EXTRA_MILES_RATE, INVOICE_NUMBER, PICKUP_ADDRESS, PICKUP_CITY, PICKUP_DISTANCE, PICKUP_LOCATION, PICKUP_RATE, " &
               "PICKUP_STATE, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_REQUESTED, PICKUP_ZIP, PO_NUMBER, " &
               "QUEUE_ORDER_CURRENT, QUEUE_ORDER_NEW, TAX_RATE, TEMPLATE_NAME, TOTAL_DISTANCE, TRUCK_NUMBER, VEHICLE_BODY, " &
               "VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICLE_DRIVER_STATE, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, " &
               "VEHICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YEAR, ACCT_REFERENCE, " &
               "DEPT_RECORD, PD_CODE, REASON_CODE, ZONE_NUMBER, ODOMETER_END, ODOMETER_START"
    End Function
    ''' <summary>
    ''' This is the shortest charge list, with only code, description, base and tax, and no ID,
    ''' quantity or invoice column.
    ''' </summary>
    Friend Function FieldList_tbl_CHARGES() As String
        Return "CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_BASE, CHARGE_TAX"
    End Function
    ''' <summary>
    ''' INVOICE_NUMBER comes last, which ties each charge row to an impound invoice.
    ''' </summary>
    Friend Function FieldList_tbl_CHARGES_IMPOUND() As String
        Return "CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER"
    End Function
    ''' <summary>
    ''' This uses the same columns in the same order as the impound charge list, except that
    ''' TEMPLATE_NAME replaces INVOICE_NUMBER in the last position, so the first seven values line
    ''' up between the two.
    ''' </summary>
    Friend Function FieldList_tbl_TEMPLATE_CHARGES_IMPOUND() As String
        Return "CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, CHARGE_TAX_RATE, TEMPLATE_NAME"
    End Function
    ''' <summary>
    ''' This returns exactly the same text as FieldList_tbl_CHARGES_IMPOUND. The two are separate
    ''' functions, so a column change made to one list has to be repeated here by hand.
    ''' </summary>
    Friend Function FieldList_tbl_CHARGES_TRANSPORT() As String
        Return "CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER"
    End Function
    Friend Function FieldList_tbl_TEMPLATE_CHARGES_TRANSPORT() As String
        Return "CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, CHARGE_TAX_RATE, TEMPLATE_NAME"
    End Function
    ''' <summary>
    ''' This list keeps PAYMENT_ID, so an INSERT built from it must supply an ID value along with
    ''' the payment details.
    ''' </summary>
    Friend Function FieldList_tbl_PAYMENTS_RECEIVED() As String
        Return "INVOICE_NUMBER, PAYMENT_ACCOUNT_NAME, " &
               "PAYMENT_ACCOUNT_TYPE, PAYMENT_AMOUNT, PAYMENT_CASHIER, PAYMENT_DATE, PAYMENT_ID, PAYMENT_NAME, " &
               "PAYMENT_REFERENCE_NUMBER, PAYMENT_TYPE"
    End Function
    ''' <summary>
    ''' This is the same text as FieldList_tbl_PAYMENTS_TRANSPORT; PAYMENT_RECEIVED_ID is the only
    ''' column shared by name with the payments-received list besides INVOICE_NUMBER, PAYMENT_DATE
    ''' and PAYMENT_ID.
    ''' </summary>
    Friend Function FieldList_tbl_PAYMENTS_IMPOUND() As String
        Return "INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, " &
               "PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_NAME, PAYMENT_CREDIT_CARD_TYPE, " &
               "PAYMENT_DATE, PAYMENT_ID, PAYMENT_RECEIVED_ID, PAYMENT_TAX_PAID"
    End Function
    ''' <summary>
    ''' This is identical to the impound payments list and is kept as a separate copy.
    ''' </summary>
    Friend Function FieldList_tbl_PAYMENTS_TRANSPORT() As String
        Return "INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, " &
               "PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_NAME, PAYMENT_CREDIT_CARD_TYPE, " &
               "PAYMENT_DATE, PAYMENT_ID, PAYMENT_RECEIVED_ID, PAYMENT_TAX_PAID"
    End Function
    ''' <summary>
    ''' The inactive flag here is a bare INACTIVE with no AGENCY_ prefix, unlike the other columns
    ''' in the list.
    ''' </summary>
    Friend Function FieldList_tbl_AGENCY() As String
        Return "AGENCY_ADDRESS, AGENCY_CITY, AGENCY_CODE, AGENCY_COURT, AGENCY_DAILY_RATE, AGENCY_FLAT, " &
               "AGENCY_HOURLY_RATE, AGENCY_NAME, AGENCY_PHONE, AGENCY_STATE, AGENCY_ZIP, INACTIVE"
    End Function
    ''' <summary>
    ''' The property table names its flag PROPERTY_INACTIVE rather than the bare INACTIVE used by
    ''' the agency, billing, court, employee and truck lists.
    ''' </summary>
    Friend Function FieldList_tbl_PROPERTY() As String
        Return "PROPERTY_ACCOUNT_NUMBER, PROPERTY_ADDRESS, PROPERTY_BILLING_CODE, " &
               "PROPERTY_BILLING_NAME, PROPERTY_CITY, PROPERTY_COMMENTS, PROPERTY_CONTRACT_TYPE, " &
               "PROPERTY_COURT, PROPERTY_DAILY_RATE, PROPERTY_DESCRIPTION, PROPERTY_EFFECTIVE_DATE, PROPERTY_FAX, " &
               "PROPERTY_HOURLY_RATE, PROPERTY_INACTIVE, PROPERTY_MAILING_ADDRESS, PROPERTY_MAILING_CITY, " &
               "PROPERTY_MAILING_STATE, PROPERTY_MAILING_ZIP, PROPERTY_NAME, PROPERTY_OWNER_ADDRESS, " &
               "PROPERTY_OWNER_CITY, PROPERTY_OWNER_NAME, PROPERTY_OWNER_PHONE, PROPERTY_OWNER_STATE, " &
               "PROPERTY_OWNER_ZIP, PROPERTY_PHONE, PROPERTY_RENEWAL_DATE, PROPERTY_STATE, PROPERTY_ZIP, PROPERTY_COMPANY"
    End Function
    ''' <summary>
    ''' This list holds three address groups: BILLING_ADDRESS/CITY/STATE/ZIP, BILLING_BILLING_*, and
    ''' BILLING_MAILING_*. A change to one group does not carry over to the others.
    ''' </summary>
    Friend Function FieldList_tbl_BILLING() As String
        Return "BILLING_ADDRESS, BILLING_BASE, BILLING_BILLING_ADDRESS, BILLING_BILLING_CITY, " &
               "BILLING_BILLING_STATE, BILLING_BILLING_ZIP, BILLING_CITY, BILLING_CODE, " &
               "BILLING_FAX, BILLING_MAILING_ADDRESS, BILLING_MAILING_CITY, BILLING_MAILING_STATE, " &
               "BILLING_MAILING_ZIP, BILLING_METHOD, BILLING_NAME, BILLING_PHONE, BILLING_RATE, BILLING_STATE, " &
               "BILLING_ZIP, INACTIVE, BILLING_COMMENTS, BILLING_COMPANY, BILLING_DISCOUNT, BILLING_DROP_RATE, " &
               "BILLING_EMAIL, BILLING_PICKUP_RATE, BILLING_SPID, BILLING_ACCT_REP"
    End Function
    ''' <summary>
    ''' This is the smallest lookup-table list; INACTIVE again has no table prefix.
    ''' </summary>
    Friend Function FieldList_tbl_COURT() As String
        Return "COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PHONE, " &
               "COURT_STATE, COURT_ZIP, INACTIVE"
    End Function
    ''' <summary>
    ''' ROW_ID is part of this list, so an UPDATE or INSERT built from it touches the row identifier
    ''' too.
    ''' </summary>
    Friend Function FieldList_tbl_DB_PARAMETERS() As String
        Return "EXPIRATION_CODE1, EXPIRATION_CODE2, EXPIRATION_CODE3, EXPIRATION_CODE4, EXPIRATION_CODE5, " &
               "NETWORK_LOCATION, ROW_ID, SHOW_CONFIG_WIZ, SHOW_HELP, USE_NETWORK, USE_SQL, SQL_SERVER_ID, " &
               "SQL_WORKSTATION_ID, USE_NETWORK_LF, LF_NETWORK_LOCATION"
    End Function
    ''' <summary>
    ''' The columns are mostly alphabetical, but INACTIVE and EMPLOYEE_TDCOM_ID come at the end, so
    ''' the order must be copied as written rather than sorted.
    ''' </summary>
    Friend Function FieldList_tbl_EMPLOYEE() As String
        Return "COMMENTS, EMPLOYEE_ADDRESS, EMPLOYEE_CITY, EMPLOYEE_CODE, EMPLOYEE_CONTACT, EMPLOYEE_CONTACT_NUMBER, " &
               "EMPLOYEE_HOME_NUMBER, EMPLOYEE_LICENSE, EMPLOYEE_NAME, EMPLOYEE_RATE, EMPLOYEE_STATE, " &
               "EMPLOYEE_TEXT_ENABLED, EMPLOYEE_TEXT_NUMBER, EMPLOYEE_ZIP, INACTIVE, EMPLOYEE_TDCOM_ID"
    End Function
    ''' <summary>
    ''' These are the same columns that UpdateNULL_tbl_RC_DATA fills in, plus RC_DATA_ID, which that
    ''' statement leaves alone.
    ''' </summary>
    Friend Function FieldList_tbl_RC_DATA() As String
        Return "RC_DATA_ACCT_REFERENCE, RC_DATA_CONDITION, RC_DATA_DEPT_RECORD, RC_DATA_DSP_CALL, " &
               "RC_DATA_HASKEYS, RC_DATA_ID, RC_DATA_IMP_INVOICE, RC_DATA_PD_CODE, RC_DATA_REASON_CODE, " &
               "RC_DATA_STD_INVOICE, RC_DATA_ZONE_NUMBER, RC_DATA_COLLECTION_DATE, " &
               "RC_DATA_COLLECTION_READY, RC_DATA_TOW_METHOD, RC_DATA_RECEIPT_COMMENT, RC_DATA_COLLECTION_AMOUNT"
    End Function
    ''' <summary>
    ''' The report-code columns all carry the REPORT_CODES_ prefix, including the inactive flag.
    ''' </summary>
    Friend Function FieldList_tbl_REPORT_CODES() As String
        Return "REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE"
    End Function
    ''' <summary>
    ''' Along with company address and rate settings, this row also stores the password-policy
    ''' columns SECURITY_PWD_*.
    ''' </summary>
    Friend Function FieldList_tbl_COMPANY_INFO() As String
        Return "AUCTION_ADDRESS, AUCTION_CITY, AUCTION_STATE, AUCTION_TIME, AUCTION_ZIP, COMPANY_FAX, " &
               "COMPANY_NAME, COMPANY_PHONE, FINANCE_CHARGE, LATE_FEE, MAILING_ADDRESS, MAILING_CITY, " &
               "MAILING_STATE, MAILING_ZIP, MILEAGE_RATE, RTTO, STREET_ADDRESS, STREET_CITY, " &
               "STREET_STATE, STREET_ZIP, TAX_ID, TAX_RATE, BASE_RATE, AUTHORIZED_AGENT, COMPANY_COUNTY, " &
               "COMPANY_STATE, SECURITY_PWD_RESET, SECURITY_PWD_LIMIT_TIME, SECURITY_PWD_LIMIT_QTY, " &
               "SECURITY_PWD_MINIMUM, SECURITY_PWD_STRONG"
    End Function
    ''' <summary>
    ''' INACTIVE leads this list instead of trailing it, so the value order for trucks differs from
    ''' the agency and court lists.
    ''' </summary>
    Friend Function FieldList_tbl_TRUCK() As String
        Return "INACTIVE, TRUCK_BODY, TRUCK_COLOR, TRUCK_COMMENTS, TRUCK_LICENSE_NUMBER, " &
               "TRUCK_LICENSE_STATE, TRUCK_LICENSE_TYPE, TRUCK_LICENSE_YEAR, TRUCK_MAKE, TRUCK_MODEL, TRUCK_NUMBER, " &
               "TRUCK_VIN, TRUCK_YEAR, TRUCK_TDCOM_ID"
    End Function
    ''' <summary>
    ''' LIEN_SALE_INVOICE is this table's invoice link, named differently from the INVOICE_NUMBER
    ''' used elsewhere.
    ''' </summary>
    Friend Function FieldList_tbl_LIEN_SALE() As String
        Return "LIEN_SALE_AMOUNT, LIEN_SALE_BUYER_NAME, LIEN_SALE_DATE, LIEN_SALE_ID, LIEN_SALE_INVOICE, " &
               "LIEN_SALE_REASON, LIEN_SALE_WRITEOFF"
    End Function
    ''' <summary>
    ''' This plain list includes CA_ID. The qualified list in FieldList_tbl_LIEN_CA_FQCN does not,
    ''' so the two are not interchangeable.
    ''' </summary>
    Friend Function FieldList_tbl_LIEN_CA() As String
        Return "CA_ADVERTISE_DATE, CA_COURT_ACTION_FILED, CA_COURT_FILE_DATE, CA_DMV_RECORD, CA_ID, " &
               "CA_INF1126_PRINT, CA_INF1126_RETURN, CA_INVOICE_NUMBER, CA_LIEN_SALE_APPROVED, CA_LSA_DATE, " &
               "CA_LSU_CONTACTED, CA_OPP_CLEAR_COURT, CA_OPP_CLEAR_CVC22851, CA_OPP_CLEAR_DATE, " &
               "CA_OPP_CLEAR_RELEASE, CA_OPP_REQUEST_LS, CA_OPP_REQUEST_LS_DATE, " &
               "CA_OPPOSITION, CA_OPPOSITION_CLEARED, CA_OPPOSITION_DATE, CA_REG6xx_PRINT, CA_STOP, " &
               "CA_STOP_CLEARED"
    End Function
    ''' <summary>
    ''' Each continuation piece starts with a space after the previous comma, so the joined text
    ''' reads "..., tbl_LIEN_CA.X". CA_ID is left out here, so a joined SELECT using this list
    ''' returns no lien row ID.
    ''' </summary>
    Friend Function FieldList_tbl_LIEN_CA_FQCN() As String
        ' For queries with INNER JOIN
        Return "tbl_LIEN_CA.CA_ADVERTISE_DATE, tbl_LIEN_CA.CA_COURT_ACTION_FILED, tbl_LIEN_CA.CA_COURT_FILE_DATE," &
               " tbl_LIEN_CA.CA_DMV_RECORD, tbl_LIEN_CA.CA_INF1126_PRINT, tbl_LIEN_CA.CA_INF1126_RETURN," &
               " tbl_LIEN_CA.CA_INVOICE_NUMBER, tbl_LIEN_CA.CA_LIEN_SALE_APPROVED, tbl_LIEN_CA.CA_LSA_DATE," &
               " tbl_LIEN_CA.CA_LSU_CONTACTED, tbl_LIEN_CA.CA_OPP_CLEAR_COURT, tbl_LIEN_CA.CA_OPP_CLEAR_CVC22851," &
               " tbl_LIEN_CA.CA_OPP_CLEAR_DATE, tbl_LIEN_CA.CA_OPP_CLEAR_RELEASE, tbl_LIEN_CA.CA_OPP_REQUEST_LS," &
               " tbl_LIEN_CA.CA_OPP_REQUEST_LS_DATE, tbl_LIEN_CA.CA_OPPOSITION, tbl_LIEN_CA.CA_OPPOSITION_CLEARED," &
               " tbl_LIEN_CA.CA_OPPOSITION_DATE, tbl_LIEN_CA.CA_REG6xx_PRINT, tbl_LIEN_CA.CA_STOP," &
               " tbl_LIEN_CA.CA_STOP_CLEARED"
    End Function
    ''' <summary>
    ''' The argument is inserted as written, with no quoting or checking, and the joined table must
    ''' have an INVOICE_NUMBER column. For example, "tbl_X" gives "INNER JOIN tbl_X ON
    ''' tbl_X.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER". The result has no leading or trailing
    ''' space, so the caller must add the spacing around it.
    ''' </summary>
    Friend Function tbl_LIEN_CA_JOIN(TableToJoin As String) As String
        Return "INNER JOIN " & TableToJoin & " ON " & TableToJoin & ".INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER"
    End Function
    ''' <summary>
    ''' IN_INVOICE_NUMBER is this lien table's invoice link and is the column the IN join matches
    ''' on.
    ''' </summary>
    Friend Function FieldList_tbl_LIEN_IN() As String
        Return "IN_AUCTION_NOTIFY_DATE, IN_BMV_OWNER_INFO_DATE, IN_BMV_RESPONSE_DATE, IN_ID, IN_INVOICE_NUMBER, " &
               "IN_NO_IN_RECORD, IN_NO_OTHER_RECORD, IN_OWNER_NOTIFY_DATE, IN_POLICE_CHECK, IN_POLICE_CHECK_DATE, " &
               "IN_PUB_AFFIDAVIT, IN_PUB_AFFIDAVIT_DATE, IN_SEARCH_OTHER, IN_SEARCH_OTHER_DATE"
    End Function
    ''' <summary>
    ''' Unlike the CA qualified list, this one includes IN_ID, so joined queries on this table do
    ''' return the row ID.
    ''' </summary>
    Friend Function FieldList_tbl_LIEN_IN_FQCN() As String
        ' For queries with INNER JOIN
        Return "tbl_LIEN_IN.IN_AUCTION_NOTIFY_DATE, tbl_LIEN_IN.IN_BMV_OWNER_INFO_DATE, tbl_LIEN_IN.IN_BMV_RESPONSE_DATE," &
               " tbl_LIEN_IN.IN_ID, tbl_LIEN_IN.IN_INVOICE_NUMBER, tbl_LIEN_IN.IN_NO_IN_RECORD," &
               " tbl_LIEN_IN.IN_NO_OTHER_RECORD, tbl_LIEN_IN.IN_OWNER_NOTIFY_DATE, tbl_LIEN_IN.IN_POLICE_CHECK," &
               " tbl_LIEN_IN.IN_POLICE_CHECK_DATE, tbl_LIEN_IN.IN_PUB_AFFIDAVIT, tbl_LIEN_IN.IN_PUB_AFFIDAVIT_DATE," &
               " tbl_LIEN_IN.IN_SEARCH_OTHER, tbl_LIEN_IN.IN_SEARCH_OTHER_DATE"
    End Function
    ''' <summary>
    ''' This works the same way as tbl_LIEN_CA_JOIN: "tbl_X" gives "INNER JOIN tbl_X ON
    ''' tbl_X.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER".
    ''' </summary>
    Friend Function tbl_LIEN_IN_JOIN(TableToJoin As String) As String
        Return "INNER JOIN " & TableToJoin & " ON " & TableToJoin & ".INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER"
    End Function
    ''' <summary>
    ''' The returned text ends with " FROM tbl_TASKS", so it completes a SELECT up to its source
    ''' table. A caller can append only a WHERE or ORDER BY clause, and cannot use the string as a
    ''' bare column list.
    ''' </summary>
    Friend Function FieldList_tbl_TASKS() As String
        Return "TASK_ASSIGNED_TO, TASK_COMPLETE, TASK_CREATED_BY, TASK_DESCRIPTION, TASK_END_TIME, " &
               "TASK_ID, TASK_LOCATION, TASK_PRIORITY, TASK_REMINDER, TASK_REMINDER_TIME, " &
               "TASK_START_TIME, TASK_SUBJECT, TASK_TYPE FROM tbl_TASKS"
    End Function
    ''' <summary>
    ''' COMMISSION_RATE_ID links each commission to a row whose columns come from
    ''' FieldList_tbl_COMMISSION_RATE.
    ''' </summary>
    Friend Function FieldList_tbl_COMMISSION() As String
        Return "COMMISSION_AMOUNT, COMMISSION_DATE, COMMISSION_DESCRIPTION, " &
               "COMMISSION_DRIVER_ID, COMMISSION_DUE, COMMISSION_ID, COMMISSION_INVOICE, " &
               "COMMISSION_RATE, COMMISSION_RATE_ID, COMMISSION_TYPE"
    End Function
    ''' <summary>
    ''' COMMISSION_RATE_RATE holds the rate value, while COMMISSION_RATE_ID is shared by name with
    ''' the commission list.
    ''' </summary>
    Friend Function FieldList_tbl_COMMISSION_RATE() As String
        Return "COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_ID, COMMISSION_RATE_RATE"
    End Function
    ''' <summary>
    ''' The function name contains "tbl_" twice; callers must use it exactly as spelled.
    ''' </summary>
    Friend Function FieldList_tbl_tbl_INTERESTED_PARTIES() As String
        Return "IP_ADDRESS, IP_CITY, IP_ID, IP_INVOICE_NUMBER, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, " &
               "IP_ZIP"
    End Function
    ''' <summary>
    ''' LINKED_FILE_INVOICE_NUMBER ties each file record to an invoice.
    ''' </summary>
    Friend Function FieldList_tbl_LINKED_FILES() As String
        Return "LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE"
    End Function
    ''' <summary>
    ''' This is one row of permission flags for each alias, grouped by area as add, delete and edit,
    ''' followed by general flags, with SECURITY_LEVEL and SECURITY_EXPIRATION at the end.
    ''' </summary>
    Friend Function FieldList_tbl_SECURITY() As String
        Return "SECURITY_ACTIVATE, SECURITY_ALIAS, SECURITY_CONFIGURATION_ADD, SECURITY_CONFIGURATION_DELETE, SECURITY_CONFIGURATION_EDIT, " &
               "SECURITY_DISPATCH_ADD, SECURITY_DISPATCH_DELETE, SECURITY_DISPATCH_EDIT, SECURITY_FINANCIAL, SECURITY_FIRST, " &
               "SECURITY_IMPOUND_ADD, SECURITY_IMPOUND_DELETE, SECURITY_IMPOUND_EDIT, SECURITY_LAST, SECURITY_PASSWORD, " &
               "SECURITY_PRINT, SECURITY_SECURITY, SECURITY_TRANSPORT_ADD, SECURITY_TRANSPORT_DELETE, SECURITY_TRANSPORT_EDIT, " &
               "SECURITY_ADVANCED, SECURITY_LEVEL, SECURITY_EXPIRATION"
    End Function

    ''' <summary>
    ''' SECLOG_OLDVALUE and SECLOG_NEWVALUE are stored together with SECLOG_TABLE, SECLOG_FIELD and
    ''' SECLOG_ROWID, so each row names the exact cell it records.
    ''' </summary>
    Friend Function FieldList_tbl_SECLOG() As String
        Return "SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECLOG_OLDVALUE, " &
            "SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR"
    End Function
    ''' <summary>
    ''' NOTES_INVOICE and NOTES_ALIAS attach each note to an invoice and to a user alias.
    ''' </summary>
    Friend Function FieldList_tbl_NOTES() As String
        Return "NOTES_ID, NOTES_INVOICE, NOTES_DATE, NOTES_ALIAS, NOTES_COMMENTS, NOTES_TYPE"
    End Function
    ''' <summary>
    ''' PWD_HISTORY_ALIAS groups the history rows for each user, and PWD_HISTORY_DATE orders them.
    ''' </summary>
    Friend Function FieldList_tbl_PWD_HISTORY() As String
        Return "PWD_HISTORY_ID, PWD_HISTORY_DATE, PWD_HISTORY_ALIAS, PWD_HISTORY_PASSWORD"
    End Function
    ''' <summary>
    ''' All columns share the WS_TOWWEB_ prefix; WS_TOWWEB_LAST_SYNC comes last.
    ''' </summary>
    Friend Function FieldList_tbl_WS_TOWWEB() As String
        Return "WS_TOWWEB_AUCTION_ACTIVE, WS_TOWWEB_AUCTION_ADDRESS, WS_TOWWEB_AUCTION_CITY, " &
               "WS_TOWWEB_AUCTION_COUNTY, WS_TOWWEB_AUCTION_STATE, WS_TOWWEB_AUCTION_ZIP, " &
               "WS_TOWWEB_COMPANY_NAME, WS_TOWWEB_COMPANY_PHONE, WS_TOWWEB_ID, WS_TOWWEB_MEMBER, " &
               "WS_TOWWEB_MEMBER_ID, WS_TOWWEB_LAST_SYNC"
    End Function
#Region " Updates "
    ''' <summary>
    ''' This uses Access SQL IIf and IsNull on the current row's bracketed columns. A NULL becomes
    ''' '.' in text columns, False in flag columns, #1/1/1901# in the collection date and 0 in the
    ''' amount, while non-NULL values are written back unchanged. There is no WHERE clause, so every
    ''' row is processed. For example, a row with RC_DATA_PD_CODE NULL and RC_DATA_HASKEYS True ends
    ''' up with '.' and True.
    ''' </summary>
    Friend Function UpdateNULL_tbl_RC_DATA() As String
        Return "UPDATE tbl_RC_DATA SET " &
            "tbl_RC_DATA.RC_DATA_ACCT_REFERENCE = IIf(IsNull([RC_DATA_ACCT_REFERENCE]),'.',[RC_DATA_ACCT_REFERENCE])," &
            " tbl_RC_DATA.RC_DATA_DEPT_RECORD = IIf(IsNull([RC_DATA_DEPT_RECORD]),'.',[RC_DATA_DEPT_RECORD])," &
            " tbl_RC_DATA.RC_DATA_REASON_CODE = IIf(IsNull([RC_DATA_REASON_CODE]),'.',[RC_DATA_REASON_CODE])," &
            " tbl_RC_DATA.RC_DATA_PD_CODE = IIf(IsNull([RC_DATA_PD_CODE]),'.',[RC_DATA_PD_CODE])," &
            " tbl_RC_DATA.RC_DATA_ZONE_NUMBER = IIf(IsNull([RC_DATA_ZONE_NUMBER]),'.',[RC_DATA_ZONE_NUMBER])," &
            " tbl_RC_DATA.RC_DATA_DSP_CALL = IIf(IsNull([RC_DATA_DSP_CALL]),'.',[RC_DATA_DSP_CALL])," &
            " tbl_RC_DATA.RC_DATA_IMP_INVOICE = IIf(IsNull([RC_DATA_IMP_INVOICE]),'.',[RC_DATA_IMP_INVOICE])," &
            " tbl_RC_DATA.RC_DATA_STD_INVOICE = IIf(IsNull([RC_DATA_STD_INVOICE]),'.',[RC_DATA_STD_INVOICE])," &
            " tbl_RC_DATA.RC_DATA_HASKEYS = IIf(IsNull([RC_DATA_HASKEYS]),False,[RC_DATA_HASKEYS])," &
            " tbl_RC_DATA.RC_DATA_CONDITION = IIf(IsNull([RC_DATA_CONDITION]),'.',[RC_DATA_CONDITION])," &
            " tbl_RC_DATA.RC_DATA_COLLECTION_DATE = IIf(IsNull([RC_DATA_COLLECTION_DATE]),#1/1/1901#,[RC_DATA_COLLECTION_DATE])," &
            " tbl_RC_DATA.RC_DATA_COLLECTION_READY = IIf(IsNull([RC_DATA_COLLECTION_READY]),False,[RC_DATA_COLLECTION_READY])," &
            " tbl_RC_DATA.RC_DATA_TOW_METHOD = IIf(IsNull([RC_DATA_TOW_METHOD]),'.',[RC_DATA_TOW_METHOD])," &
            " tbl_RC_DATA.RC_DATA_RECEIPT_COMMENT = IIf(IsNull([RC_DATA_RECEIPT_COMMENT]),'.',[RC_DATA_RECEIPT_COMMENT])," &
            " tbl_RC_DATA.RC_DATA_COLLECTION_AMOUNT = IIf(IsNull([RC_DATA_COLLECTION_AMOUNT]),0,[RC_DATA_COLLECTION_AMOUNT])"
    End Function
#End Region

End Module
