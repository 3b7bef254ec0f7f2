Imports TowAdmin
Namespace Global.TowAdmin
Partial Public Class Import40
    Inherits System.Windows.Forms.Form

#Region "Deprecated"
    ''' <summary>
    ''' Fills NULL columns across the database with fixed defaults: '.' for text, 0 for numbers,
    ''' False for yes/no fields and one early date for date/time fields. Each table gets one UPDATE
    ''' with no WHERE clause, so every row is written, but IIf(IsNull(x), default, x) writes a
    ''' non-NULL value back unchanged, so two runs leave the data the same as one. There are 46
    ''' statements, run in a fixed order. The first one that throws jumps to the Catch, so every
    ''' table after it is left untouched while the tables before it keep their changes.
    ''' </summary>
    Private Sub NULLCleanup_SQL()

        ' WorkingBit is raised before any work starts. Only the call that brings XProcessCount
        ' back to zero clears it, so while calls are nested or overlapping it stays raised until
        ' the last one ends.
        TowAdminGlobal.WorkingBit = True
        ' XProcessCount works as a nesting depth. Each call adds one here and takes one away after
        ' the Try block.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        ' The processing object is built on every call, but only the outermost call starts it
        ' below.
        Dim xProcessing As New ClassXProcessing(10)
        ' A count of 1 or less after the increment means no other call is in progress. Clamping to
        ' 1 absorbs a negative count left by an earlier unbalanced decrement: a stored -1 becomes
        ' 0 after the increment and is then set to 1 here.
        If TowAdminGlobal.XProcessCount <= 1 Then
            ' After the increment a count of 1 or less means this call is the outermost. For
            ' example, a stored 0 becomes 1 and is left at 1. A stored -1 becomes 0 and is raised
            ' to 1. A stored 2, left over from a call that never reached its decrement, becomes 3
            ' and skips this block. That call then neither sets the progress values nor starts
            ' xProcessing, and its own decrement only brings the count back to 2, so WorkingBit
            ' stays raised afterwards.
            TowAdminGlobal.XProcessCount = 1
            ' Progress starts at 1 of a maximum of 100. Nested calls skip this block, so they
            ' leave the outer call's progress values alone.
            TowAdminGlobal.SplashProgressMax = 100
            ' This method writes SplashProgress only here, at 1 out of 100. Nothing in the 46
            ' statements below maps the tables onto that range by any arithmetic. Any later
            ' movement of the value comes from outside this method's own lines.
            TowAdminGlobal.SplashProgress = 1
            ' Start runs before the Try. If it throws, the exception leaves the method at once:
            ' the connection is never opened, the decrement after the Try is never reached,
            ' XProcessCount stays one higher than before the call, and WorkingBit stays raised.
            ' The 10 passed to the constructor is used as it stands and is not read anywhere else
            ' in this method.
            xProcessing.Start()
        End If

        ' Opening the connection and all 46 statements sit in one Try, so a single failure ends
        ' the whole pass and the error is only logged.
        Try

            ' Only a Closed connection is opened here; in any other state it is used as found. The
            ' Finally closes it either way, so a caller that already had it open finds it closed
            ' after this returns.
            If OleDbConnection1.State = ConnectionState.Closed Then
                ' If Open throws, control goes straight to the Catch and none of the 46 tables is
                ' touched. The Finally still closes the connection and calls GSBTickTock(True),
                ' and the decrement after the Try still runs. No transaction is begun on the
                ' connection, so each UPDATE below takes effect on its own as soon as
                ' ExecuteNonQuery returns. A later failure cannot undo the tables already written.
                OleDbConnection1.Open()
            End If

            '--Update fields in tbl_AGENCY
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_AGENCY SET " &
            "tbl_AGENCY.AGENCY_NAME = IIf(IsNull([AGENCY_NAME]),'.',[AGENCY_NAME])" &
            ", tbl_AGENCY.AGENCY_ADDRESS = IIf(IsNull([AGENCY_ADDRESS]),'.',[AGENCY_ADDRESS])" &
            ", tbl_AGENCY.AGENCY_CITY = IIf(IsNull([AGENCY_CITY]),'.',[AGENCY_CITY])" &
            ", tbl_AGENCY.AGENCY_STATE = IIf(IsNull([AGENCY_STATE]),'.',[AGENCY_STATE])" &
            ", tbl_AGENCY.AGENCY_ZIP = IIf(IsNull([AGENCY_ZIP]),'.',[AGENCY_ZIP])" &
            ", tbl_AGENCY.AGENCY_PHONE = IIf(IsNull([AGENCY_PHONE]),'.',[AGENCY_PHONE])" &
            ", tbl_AGENCY.AGENCY_DAILY_RATE = IIf(IsNull([AGENCY_DAILY_RATE]),0,[AGENCY_DAILY_RATE])" &
            ", tbl_AGENCY.AGENCY_HOURLY_RATE = IIf(IsNull([AGENCY_HOURLY_RATE]),0,[AGENCY_HOURLY_RATE])" &
            ", tbl_AGENCY.INACTIVE = IIf(IsNull([INACTIVE]),False,[INACTIVE])" &
            ", tbl_AGENCY.AGENCY_COURT = IIf(IsNull([AGENCY_COURT]),'.',[AGENCY_COURT])"
            ' UpdateCommand here only serves as a reusable command on OleDbConnection1, and its
            ' CommandText is replaced before every ExecuteNonQuery. The returned row count is
            ' ignored, so an empty table passes without notice.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' GSBTickTock(False) follows every table's statement, 46 times in a full pass. The
            ' Finally then calls it once more with True.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_AGENT
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_AGENT SET " &
            "tbl_AGENT.AGENT_NAME = IIf(IsNull([AGENT_NAME]),'.',[AGENT_NAME])" &
            ", tbl_AGENT.AGENT_ADDRESS = IIf(IsNull([AGENT_ADDRESS]),'.',[AGENT_ADDRESS])" &
            ", tbl_AGENT.AGENT_CITY = IIf(IsNull([AGENT_CITY]),'.',[AGENT_CITY])" &
            ", tbl_AGENT.AGENT_STATE = IIf(IsNull([AGENT_STATE]),'.',[AGENT_STATE])" &
            ", tbl_AGENT.AGENT_ZIP = IIf(IsNull([AGENT_ZIP]),'.',[AGENT_ZIP])" &
            ", tbl_AGENT.AGENT_PHONE = IIf(IsNull([AGENT_PHONE]),'.',[AGENT_PHONE])" &
            ", tbl_AGENT.AGENT_DAILY_RATE = IIf(IsNull([AGENT_DAILY_RATE]),0,[AGENT_DAILY_RATE])" &
            ", tbl_AGENT.AGENT_HOURLY_RATE = IIf(IsNull([AGENT_HOURLY_RATE]),0,[AGENT_HOURLY_RATE])" &
            ", tbl_AGENT.INACTIVE = IIf(IsNull([INACTIVE]),'.',[INACTIVE])"
            ' A column that the imported database lacks is read by Jet as a parameter with no
            ' value, and ExecuteNonQuery then throws. That ends the pass at this table. With no
            ' join, the statement visits each tbl_AGENT row once. With 200 agent rows the returned
            ' count is 200 whether or not any row held a NULL, because the IIf writes unchanged
            ' values back as well.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 2nd GSBTickTock(False) of the 46, and it is reached only when the agency
            ' and agent statements both succeeded. Counting these calls shows how far a failed
            ' pass got: n calls before the Catch means tables 1 to n were written and table n+1
            ' threw. GSBTickTock sits inside the same Try, so if it throws, the remaining tables
            ' are skipped as well.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_BILLING
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_BILLING SET " &
            "tbl_BILLING.BILLING_NAME = IIf(IsNull([BILLING_NAME]),'.',[BILLING_NAME])" &
            ", tbl_BILLING.BILLING_ADDRESS = IIf(IsNull([BILLING_ADDRESS]),'.',[BILLING_ADDRESS])" &
            ", tbl_BILLING.BILLING_CITY = IIf(IsNull([BILLING_CITY]),'.',[BILLING_CITY])" &
            ", tbl_BILLING.BILLING_STATE = IIf(IsNull([BILLING_STATE]),'.',[BILLING_STATE])" &
            ", tbl_BILLING.BILLING_ZIP = IIf(IsNull([BILLING_ZIP]),'.',[BILLING_ZIP])" &
            ", tbl_BILLING.BILLING_MAILING_ADDRESS = IIf(IsNull([BILLING_MAILING_ADDRESS]),'.',[BILLING_MAILING_ADDRESS])" &
            ", tbl_BILLING.BILLING_MAILING_CITY = IIf(IsNull([BILLING_MAILING_CITY]),'.',[BILLING_MAILING_CITY])" &
            ", tbl_BILLING.BILLING_MAILING_STATE = IIf(IsNull([BILLING_MAILING_STATE]),'.',[BILLING_MAILING_STATE])" &
            ", tbl_BILLING.BILLING_MAILING_ZIP = IIf(IsNull([BILLING_MAILING_ZIP]),'.',[BILLING_MAILING_ZIP])" &
            ", tbl_BILLING.BILLING_BILLING_ADDRESS = IIf(IsNull([BILLING_BILLING_ADDRESS]),'.',[BILLING_BILLING_ADDRESS])" &
            ", tbl_BILLING.BILLING_BILLING_CITY = IIf(IsNull([BILLING_BILLING_CITY]),'.',[BILLING_BILLING_CITY])" &
            ", tbl_BILLING.BILLING_BILLING_STATE = IIf(IsNull([BILLING_BILLING_STATE]),'.',[BILLING_BILLING_STATE])" &
            ", tbl_BILLING.BILLING_BILLING_ZIP = IIf(IsNull([BILLING_BILLING_ZIP]),'.',[BILLING_BILLING_ZIP])" &
            ", tbl_BILLING.BILLING_METHOD = IIf(IsNull([BILLING_METHOD]),'.',[BILLING_METHOD])" &
            ", tbl_BILLING.BILLING_PHONE = IIf(IsNull([BILLING_PHONE]),'.',[BILLING_PHONE])" &
            ", tbl_BILLING.BILLING_FAX = IIf(IsNull([BILLING_FAX]),'.',[BILLING_FAX])" &
            ", tbl_BILLING.BILLING_BASE = IIf(IsNull([BILLING_BASE]),0,[BILLING_BASE])" &
            ", tbl_BILLING.BILLING_RATE = IIf(IsNull([BILLING_RATE]),0,[BILLING_RATE])" &
            ", tbl_BILLING.INACTIVE = IIf(IsNull([INACTIVE]),False,[INACTIVE])" &
            ", tbl_BILLING.BILLING_COMMENTS = IIf(IsNull([BILLING_COMMENTS]),'.',[BILLING_COMMENTS])" &
            ", tbl_BILLING.BILLING_EMAIL = IIf(IsNull([BILLING_EMAIL]),'.',[BILLING_EMAIL])" &
            ", tbl_BILLING.BILLING_SPID = IIf(IsNull([BILLING_SPID]),'.',[BILLING_SPID])" &
            ", tbl_BILLING.BILLING_COMPANY = IIf(IsNull([BILLING_COMPANY]),'.',[BILLING_COMPANY])" &
            ", tbl_BILLING.BILLING_PICKUP_RATE = IIf(IsNull([BILLING_PICKUP_RATE]),0,[BILLING_PICKUP_RATE])" &
            ", tbl_BILLING.BILLING_DROP_RATE = IIf(IsNull([BILLING_DROP_RATE]),0,[BILLING_DROP_RATE])" &
            ", tbl_BILLING.BILLING_DISCOUNT = IIf(IsNull([BILLING_DISCOUNT]),0,[BILLING_DISCOUNT])" &
            ", tbl_BILLING.BILLING_ACCT_REP = IIf(IsNull([BILLING_ACCT_REP]),'.',[BILLING_ACCT_REP])"
            ' tbl_BILLING holds three address sets: the plain one, MAILING and BILLING_BILLING.
            ' Each column gets its own '.' default, and no set is copied into another.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 3rd call. The tbl_BILLING statement lists 27 columns, and any one of
            ' them missing from the imported file makes it throw. This call and the 43 tables
            ' after it are then skipped, while tbl_AGENCY and tbl_AGENT keep their filled values.
            ' Columns of tbl_BILLING that are not listed in the statement keep their NULLs,
            ' because an UPDATE only writes the columns named in SET.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_CHARGES
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_CHARGES SET " &
            "tbl_CHARGES.CHARGE_DESCRIPTION = IIf(IsNull([CHARGE_DESCRIPTION]),'.',[CHARGE_DESCRIPTION])" &
            ", tbl_CHARGES.CHARGE_BASE = IIf(IsNull([CHARGE_BASE]),0,[CHARGE_BASE])" &
            ", tbl_CHARGES.CHARGE_TAX = IIf(IsNull([CHARGE_TAX]),False,[CHARGE_TAX])"
            ' CHARGE_TAX is a yes/no flag in this table. The per-invoice charge tables hold a
            ' numeric CHARGE_TAX_RATE that defaults to 0 instead.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 4th call. tbl_CHARGES names only three columns, so any further column it
            ' has keeps its NULLs after the pass. Rows with a NULL CHARGE_BASE now hold 0, so a
            ' sum over charge bases gives the same total as before. For example, 20, NULL and 30
            ' sum to 50 before the pass, since SUM skips NULL, and 20, 0 and 30 still sum to 50
            ' after it.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_CHARGES_IMPOUND
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_CHARGES_IMPOUND SET " &
            "tbl_CHARGES_IMPOUND.INVOICE_NUMBER = IIf(IsNull([INVOICE_NUMBER]),'.',[INVOICE_NUMBER])" &
            ", tbl_CHARGES_IMPOUND.CHARGE_CODE = IIf(IsNull([CHARGE_CODE]),'.',[CHARGE_CODE])" &
            ", tbl_CHARGES_IMPOUND.CHARGE_DESCRIPTION = IIf(IsNull([CHARGE_DESCRIPTION]),'.',[CHARGE_DESCRIPTION])" &
            ", tbl_CHARGES_IMPOUND.CHARGE_BASE_RATE = IIf(IsNull([CHARGE_BASE_RATE]),0,[CHARGE_BASE_RATE])" &
            ", tbl_CHARGES_IMPOUND.CHARGE_QTY = IIf(IsNull([CHARGE_QTY]),0,[CHARGE_QTY])" &
            ", tbl_CHARGES_IMPOUND.CHARGE_TAX_RATE = IIf(IsNull([CHARGE_TAX_RATE]),0,[CHARGE_TAX_RATE])"
            ' CHARGE_QTY defaults to 0, not 1. An amount taken as rate times quantity on a row
            ' whose quantity was NULL comes out as nothing: a base rate of 50 with a NULL quantity
            ' gives 50 × 0 = 0.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 5th call. INVOICE_NUMBER in tbl_CHARGES_IMPOUND defaults to '.', not the
            ' 'NONE' used in the dispatch tables. Every impound charge whose invoice number was
            ' NULL now shares the single key '.'. Grouping or matching charges by invoice number
            ' collects all of them under that one value.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_CHARGES_TRANSPORT
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_CHARGES_TRANSPORT SET " &
            "tbl_CHARGES_TRANSPORT.INVOICE_NUMBER = IIf(IsNull([INVOICE_NUMBER]),'.',[INVOICE_NUMBER])" &
            ", tbl_CHARGES_TRANSPORT.CHARGE_CODE = IIf(IsNull([CHARGE_CODE]),'.',[CHARGE_CODE])" &
            ", tbl_CHARGES_TRANSPORT.CHARGE_DESCRIPTION = IIf(IsNull([CHARGE_DESCRIPTION]),'.',[CHARGE_DESCRIPTION])" &
            ", tbl_CHARGES_TRANSPORT.CHARGE_BASE_RATE = IIf(IsNull([CHARGE_BASE_RATE]),0,[CHARGE_BASE_RATE])" &
            ", tbl_CHARGES_TRANSPORT.CHARGE_QTY = IIf(IsNull([CHARGE_QTY]),0,[CHARGE_QTY])" &
            ", tbl_CHARGES_TRANSPORT.CHARGE_TAX_RATE = IIf(IsNull([CHARGE_TAX_RATE]),0,[CHARGE_TAX_RATE])"
            ' The column list and defaults match tbl_CHARGES_IMPOUND and the two template charge
            ' tables further down. A changed default has to be made in all four statements to stay
            ' consistent.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 6th call, after tbl_CHARGES_TRANSPORT. As with the impound charges, NULL
            ' invoice numbers become '.'. A NULL tax rate becomes 0, so on a formerly NULL row the
            ' tax on a 100 base at rate 0 is 0 rather than a NULL that a calculation would have to
            ' skip.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_COMPANY_INFO
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_COMPANY_INFO SET " &
            "tbl_COMPANY_INFO.COMPANY_PHONE = IIf(IsNull([COMPANY_PHONE]),'.',[COMPANY_PHONE])" &
            ", tbl_COMPANY_INFO.COMPANY_FAX = IIf(IsNull([COMPANY_FAX]),'.',[COMPANY_FAX])" &
            ", tbl_COMPANY_INFO.STREET_ADDRESS = IIf(IsNull([STREET_ADDRESS]),'.',[STREET_ADDRESS])" &
            ", tbl_COMPANY_INFO.STREET_CITY = IIf(IsNull([STREET_CITY]),'.',[STREET_CITY])" &
            ", tbl_COMPANY_INFO.STREET_STATE = IIf(IsNull([STREET_STATE]),'.',[STREET_STATE])" &
            ", tbl_COMPANY_INFO.STREET_ZIP = IIf(IsNull([STREET_ZIP]),'.',[STREET_ZIP])" &
            ", tbl_COMPANY_INFO.MAILING_ADDRESS = IIf(IsNull([MAILING_ADDRESS]),'.',[MAILING_ADDRESS])" &
            ", tbl_COMPANY_INFO.MAILING_CITY = IIf(IsNull([MAILING_CITY]),'.',[MAILING_CITY])" &
            ", tbl_COMPANY_INFO.MAILING_STATE = IIf(IsNull([MAILING_STATE]),'.',[MAILING_STATE])" &
            ", tbl_COMPANY_INFO.MAILING_ZIP = IIf(IsNull([MAILING_ZIP]),'.',[MAILING_ZIP])" &
            ", tbl_COMPANY_INFO.AUCTION_ADDRESS = IIf(IsNull([AUCTION_ADDRESS]),'.',[AUCTION_ADDRESS])" &
            ", tbl_COMPANY_INFO.AUCTION_CITY = IIf(IsNull([AUCTION_CITY]),'.',[AUCTION_CITY])" &
            ", tbl_COMPANY_INFO.AUCTION_STATE = IIf(IsNull([AUCTION_STATE]),'.',[AUCTION_STATE])" &
            ", tbl_COMPANY_INFO.AUCTION_ZIP = IIf(IsNull([AUCTION_ZIP]),'.',[AUCTION_ZIP])" &
            ", tbl_COMPANY_INFO.AUCTION_TIME = IIf(IsNull([AUCTION_TIME]),'.',[AUCTION_TIME])" &
            ", tbl_COMPANY_INFO.RTTO = IIf(IsNull([RTTO]),'.',[RTTO])" &
            ", tbl_COMPANY_INFO.TAX_ID = IIf(IsNull([TAX_ID]),'.',[TAX_ID])" &
            ", tbl_COMPANY_INFO.TAX_RATE = IIf(IsNull([TAX_RATE]),0,[TAX_RATE])" &
            ", tbl_COMPANY_INFO.MILEAGE_RATE = IIf(IsNull([MILEAGE_RATE]),0,[MILEAGE_RATE])" &
            ", tbl_COMPANY_INFO.BASE_RATE = IIf(IsNull([BASE_RATE]),0,[BASE_RATE])" &
            ", tbl_COMPANY_INFO.AUTHORIZED_AGENT = IIf(IsNull([AUTHORIZED_AGENT]),'.',[AUTHORIZED_AGENT])" &
            ", tbl_COMPANY_INFO.COMPANY_STATE = IIf(IsNull([COMPANY_STATE]),'.',[COMPANY_STATE])" &
            ", tbl_COMPANY_INFO.COMPANY_COUNTY = IIf(IsNull([COMPANY_COUNTY]),'.',[COMPANY_COUNTY])" &
            ", tbl_COMPANY_INFO.FINANCE_CHARGE = IIf(IsNull([FINANCE_CHARGE]),0,[FINANCE_CHARGE])" &
            ", tbl_COMPANY_INFO.LATE_FEE = IIf(IsNull([LATE_FEE]),0,[LATE_FEE])" &
            ", tbl_COMPANY_INFO.SECURITY_PWD_RESET = IIf(IsNull([SECURITY_PWD_RESET]),90,[SECURITY_PWD_RESET])" &
            ", tbl_COMPANY_INFO.SECURITY_PWD_LIMIT_TIME = IIf(IsNull(SECURITY_PWD_LIMIT_TIME),360,SECURITY_PWD_LIMIT_TIME)" &
            ", tbl_COMPANY_INFO.SECURITY_PWD_LIMIT_QTY = IIf(IsNull(SECURITY_PWD_LIMIT_QTY),4,SECURITY_PWD_LIMIT_QTY)" &
            ", tbl_COMPANY_INFO.SECURITY_PWD_MINIMUM = IIf(IsNull(SECURITY_PWD_MINIMUM),6,SECURITY_PWD_MINIMUM)" &
            ", tbl_COMPANY_INFO.SECURITY_PWD_STRONG = IIf(IsNull(SECURITY_PWD_STRONG),False,SECURITY_PWD_STRONG)"
            ' tbl_COMPANY_INFO is updated before the statements that join it, but its COMPANY_NAME
            ' column is not defaulted anywhere in this method. A NULL company name stays NULL, and
            ' NULL is what gets copied into the joined tables' empty COMPANY_NAME fields. The
            ' password settings only replace NULLs: 90, 360, 4, 6 and False are written into empty
            ' columns, and any value already present, 0 included, is kept. The last four column
            ' names are unbracketed, which works the same because they contain no spaces or
            ' reserved words.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 7th call. The joined statements below read only COMPANY_NAME from
            ' tbl_COMPANY_INFO, and that column is not set here. Moving this statement after the
            ' trip tables would therefore change nothing they read. The password defaults written
            ' here do land before tbl_SECURITY is processed, but no statement in this method reads
            ' them.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_COURT
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_COURT SET " &
            "tbl_COURT.COURT_NAME = IIf(IsNull([COURT_NAME]),'.',[COURT_NAME])" &
            ", tbl_COURT.COURT_ADDRESS = IIf(IsNull([COURT_ADDRESS]),'.',[COURT_ADDRESS])" &
            ", tbl_COURT.COURT_CITY = IIf(IsNull([COURT_CITY]),'.',[COURT_CITY])" &
            ", tbl_COURT.COURT_STATE = IIf(IsNull([COURT_STATE]),'.',[COURT_STATE])" &
            ", tbl_COURT.COURT_ZIP = IIf(IsNull([COURT_ZIP]),'.',[COURT_ZIP])" &
            ", tbl_COURT.COURT_PHONE = IIf(IsNull([COURT_PHONE]),'.',[COURT_PHONE])" &
            ", tbl_COURT.INACTIVE = IIf(IsNull([INACTIVE]),False,[INACTIVE])"
            ' COURT_NAME defaults to '.', the same text that tbl_IMPOUNDS.COURT_NAME and the
            ' template impound table receive. An impound with no court and a court with no name
            ' therefore both read '.'. No statement here matches rows across tables, so filling a
            ' court row changes no impound row.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 8th call, and it is reached only if the court statement succeeded. If
            ' tbl_COURT is missing from the imported database, the throw here leaves tables 9 to
            ' 46 as they were. The seven tables before it keep their changes.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_DB_PARAMETERS
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_DB_PARAMETERS SET " &
            "tbl_DB_PARAMETERS.EXPIRATION_CODE1 = IIf(IsNull([EXPIRATION_CODE1]),'.....',[EXPIRATION_CODE1])" &
            ", tbl_DB_PARAMETERS.EXPIRATION_CODE2 = IIf(IsNull([EXPIRATION_CODE2]),'.....',[EXPIRATION_CODE2])" &
            ", tbl_DB_PARAMETERS.EXPIRATION_CODE3 = IIf(IsNull([EXPIRATION_CODE3]),'.....',[EXPIRATION_CODE3])" &
            ", tbl_DB_PARAMETERS.EXPIRATION_CODE4 = IIf(IsNull([EXPIRATION_CODE4]),'.....',[EXPIRATION_CODE4])" &
            ", tbl_DB_PARAMETERS.EXPIRATION_CODE5 = IIf(IsNull([EXPIRATION_CODE5]),'.....',[EXPIRATION_CODE5])" &
            ", tbl_DB_PARAMETERS.USE_NETWORK = IIf(IsNull([USE_NETWORK]),False,[USE_NETWORK])" &
            ", tbl_DB_PARAMETERS.NETWORK_LOCATION = IIf(IsNull([NETWORK_LOCATION]),'.',[NETWORK_LOCATION])" &
            ", tbl_DB_PARAMETERS.SHOW_HELP = IIf(IsNull([SHOW_HELP]),False,[SHOW_HELP])" &
            ", tbl_DB_PARAMETERS.SHOW_CONFIG_WIZ = IIf(IsNull([SHOW_CONFIG_WIZ]),False,[SHOW_CONFIG_WIZ])" &
            ", tbl_DB_PARAMETERS.USE_SQL = IIf(IsNull([USE_SQL]),False,[USE_SQL])" &
            ", tbl_DB_PARAMETERS.SQL_SERVER_ID = IIf(IsNull([SQL_SERVER_ID]),'SQL_SERVER_NAME',[SQL_SERVER_ID])" &
            ", tbl_DB_PARAMETERS.SQL_WORKSTATION_ID = IIf(IsNull([SQL_WORKSTATION_ID]),'LOCAL_COMPUTER_NAME',[SQL_WORKSTATION_ID])" &
            ", tbl_DB_PARAMETERS.USE_NETWORK_LF = IIf(IsNull([USE_NETWORK_LF]),False,[USE_NETWORK_LF])" &
            ", tbl_DB_PARAMETERS.LF_NETWORK_LOCATION = IIf(IsNull([LF_NETWORK_LOCATION]),'\\ServerName\FolderShareName',[LF_NETWORK_LOCATION])"
            ' VB string literals have no escape sequences, so the network-location placeholder is
            ' stored with exactly the backslashes written: two at the start and one in the middle.
            ' The five EXPIRATION_CODE columns default to five dots rather than the single dot
            ' used elsewhere. SQL_SERVER_ID and SQL_WORKSTATION_ID receive fixed placeholder
            ' names, not the names of any real machine.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 9th call. USE_NETWORK, USE_SQL and USE_NETWORK_LF all default to False.
            ' A parameter row whose flags were NULL therefore ends with each of them off, and the
            ' placeholder server, workstation and share names written beside them stay unused by
            ' those flags. Values already present in any of these columns are kept as they were.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_DEFAULT_SETTINGS
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_DEFAULT_SETTINGS SET " &
            "tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_IMP = IIf(IsNull([DEFAULT_AUTOGEN_SEQ_IMP]),False,[DEFAULT_AUTOGEN_SEQ_IMP])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_TRN = IIf(IsNull([DEFAULT_AUTOGEN_SEQ_TRN]),False,[DEFAULT_AUTOGEN_SEQ_TRN])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_DSP = IIf(IsNull([DEFAULT_AUTOGEN_SEQ_DSP]),False,[DEFAULT_AUTOGEN_SEQ_DSP])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_IMP = IIf(IsNull([DEFAULT_AUTOGEN_SEED_IMP]),0,[DEFAULT_AUTOGEN_SEED_IMP])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_TRN = IIf(IsNull([DEFAULT_AUTOGEN_SEED_TRN]),0,[DEFAULT_AUTOGEN_SEED_TRN])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_DSP = IIf(IsNull([DEFAULT_AUTOGEN_SEED_DSP]),0,[DEFAULT_AUTOGEN_SEED_DSP])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_IMP = IIf(IsNull([DEFAULT_AUTOGEN_BYPASS_IMP]),False,[DEFAULT_AUTOGEN_BYPASS_IMP])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_TRN = IIf(IsNull([DEFAULT_AUTOGEN_BYPASS_TRN]),False,[DEFAULT_AUTOGEN_BYPASS_TRN])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_DSP = IIf(IsNull([DEFAULT_AUTOGEN_BYPASS_DSP]),False,[DEFAULT_AUTOGEN_BYPASS_DSP])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_COMMISSION = IIf(IsNull([DEFAULT_COMMISSION]),False,[DEFAULT_COMMISSION])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_DSP_VIEW = IIf(IsNull([DEFAULT_DSP_VIEW]),0,[DEFAULT_DSP_VIEW])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_DSP_VIEW_BYTRUCK = IIf(IsNull([DEFAULT_DSP_VIEW_BYTRUCK]),False,[DEFAULT_DSP_VIEW_BYTRUCK])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_MAP_USE_LOCAL = IIf(IsNull([DEFAULT_MAP_USE_LOCAL]),False,[DEFAULT_MAP_USE_LOCAL])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_MAP_USE_MAPPOINT = IIf(IsNull([DEFAULT_MAP_USE_MAPPOINT]),False,[DEFAULT_MAP_USE_MAPPOINT])" &
            ", tbl_DEFAULT_SETTINGS.DEFAULT_SUPPRESS_ALERT = IIf(IsNull([DEFAULT_SUPPRESS_ALERT]),False,[DEFAULT_SUPPRESS_ALERT])"
            ' The three AUTOGEN sequence flags default to False and their seeds to 0. A row that
            ' had NULLs in both ends with the flag off and a seed of 0.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 10th call. The tbl_DEFAULT_SETTINGS statement fills every row of that
            ' table, however many there are. Nothing in this method reduces the table to one row
            ' or chooses which row is used.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_DISPATCH
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_DISPATCH, tbl_COMPANY_INFO SET " &
            "tbl_DISPATCH.INVOICE_NUMBER = IIf(IsNull([INVOICE_NUMBER]),'NONE',[INVOICE_NUMBER])" &
            ", tbl_DISPATCH.CALL_TIME = IIf(IsNull([CALL_TIME]),#1/1/1901#,[CALL_TIME])" &
            ", tbl_DISPATCH.PICKUP_TIME_REQUESTED = IIf(IsNull([PICKUP_TIME_REQUESTED]),#1/1/1901#,[PICKUP_TIME_REQUESTED])" &
            ", tbl_DISPATCH.PICKUP_TIME_ESTIMATED = IIf(IsNull([PICKUP_TIME_ESTIMATED]),#1/1/1901#,[PICKUP_TIME_ESTIMATED])" &
            ", tbl_DISPATCH.PICKUP_TIME_ACTUAL = IIf(IsNull([PICKUP_TIME_ACTUAL]),#1/1/1901#,[PICKUP_TIME_ACTUAL])" &
            ", tbl_DISPATCH.DROP_TIME_ESTIMATED = IIf(IsNull([DROP_TIME_ESTIMATED]),#1/1/1901#,[DROP_TIME_ESTIMATED])" &
            ", tbl_DISPATCH.DROP_TIME_ACTUAL = IIf(IsNull([DROP_TIME_ACTUAL]),#1/1/1901#,[DROP_TIME_ACTUAL])" &
            ", tbl_DISPATCH.ESTIMATED_TRANSIT_TIME = IIf(IsNull([ESTIMATED_TRANSIT_TIME]),0,[ESTIMATED_TRANSIT_TIME])" &
            ", tbl_DISPATCH.COMPANY_NAME = IIf(IsNull([tbl_DISPATCH.COMPANY_NAME]),[tbl_COMPANY_INFO.COMPANY_NAME],[tbl_DISPATCH.COMPANY_NAME])" &
            ", tbl_DISPATCH.EMPLOYEE_CODE = IIf(IsNull([EMPLOYEE_CODE]),'Unassigned',[EMPLOYEE_CODE])" &
            ", tbl_DISPATCH.TRUCK_NUMBER = IIf(IsNull([TRUCK_NUMBER]),'Unassigned',[TRUCK_NUMBER])" &
            ", tbl_DISPATCH.CONTACT_NAME = IIf(IsNull([CONTACT_NAME]),'.',[CONTACT_NAME])" &
            ", tbl_DISPATCH.CONTACT_PHONE = IIf(IsNull([CONTACT_PHONE]),'.',[CONTACT_PHONE])" &
            ", tbl_DISPATCH.PICKUP_LOCATION = IIf(IsNull([PICKUP_LOCATION]),'.',[PICKUP_LOCATION])" &
            ", tbl_DISPATCH.PICKUP_ADDRESS = IIf(IsNull([PICKUP_ADDRESS]),'.',[PICKUP_ADDRESS])" &
            ", tbl_DISPATCH.PICKUP_CITY = IIf(IsNull([PICKUP_CITY]),'.',[PICKUP_CITY])" &
            ", tbl_DISPATCH.PICKUP_STATE = IIf(IsNull([PICKUP_STATE]),'.',[PICKUP_STATE])" &
            ", tbl_DISPATCH.PICKUP_ZIP = IIf(IsNull([PICKUP_ZIP]),'.',[PICKUP_ZIP])" &
            ", tbl_DISPATCH.DROP_LOCATION = IIf(IsNull([DROP_LOCATION]),'.',[DROP_LOCATION])" &
            ", tbl_DISPATCH.DROP_ADDRESS = IIf(IsNull([DROP_ADDRESS]),'.',[DROP_ADDRESS])" &
            ", tbl_DISPATCH.DROP_CITY = IIf(IsNull([DROP_CITY]),'.',[DROP_CITY])" &
            ", tbl_DISPATCH.DROP_STATE = IIf(IsNull([DROP_STATE]),'.',[DROP_STATE])" &
            ", tbl_DISPATCH.DROP_ZIP = IIf(IsNull([DROP_ZIP]),'.',[DROP_ZIP])" &
            ", tbl_DISPATCH.TOTAL_DISTANCE = IIf(IsNull([TOTAL_DISTANCE]),0,[TOTAL_DISTANCE])" &
            ", tbl_DISPATCH.BILLING_NAME = IIf(IsNull([BILLING_NAME]),'.',[BILLING_NAME])" &
            ", tbl_DISPATCH.PO_NUMBER = IIf(IsNull([PO_NUMBER]),'.',[PO_NUMBER])" &
            ", tbl_DISPATCH.TAX_RATE = IIf(IsNull([tbl_DISPATCH.TAX_RATE]),0,[tbl_DISPATCH.TAX_RATE])" &
            ", tbl_DISPATCH.BASE_RATE = IIf(IsNull([tbl_DISPATCH.BASE_RATE]),0,[tbl_DISPATCH.BASE_RATE])" &
            ", tbl_DISPATCH.EXTRA_MILES = IIf(IsNull([EXTRA_MILES]),0,[EXTRA_MILES])" &
            ", tbl_DISPATCH.EXTRA_MILES_RATE = IIf(IsNull([EXTRA_MILES_RATE]),0,[EXTRA_MILES_RATE])" &
            ", tbl_DISPATCH.VEHICLE_VIN = IIf(IsNull([VEHICLE_VIN]),'.',[VEHICLE_VIN])" &
            ", tbl_DISPATCH.VEHICLE_MAKE = IIf(IsNull([VEHICLE_MAKE]),'.',[VEHICLE_MAKE])" &
            ", tbl_DISPATCH.VEHICLE_MODEL = IIf(IsNull([VEHICLE_MODEL]),'.',[VEHICLE_MODEL])" &
            ", tbl_DISPATCH.VEHICLE_YEAR = IIf(IsNull([VEHICLE_YEAR]),'.',[VEHICLE_YEAR])" &
            ", tbl_DISPATCH.VEHICLE_BODY = IIf(IsNull([VEHICLE_BODY]),'.',[VEHICLE_BODY])" &
            ", tbl_DISPATCH.VEHICLE_COLOR = IIf(IsNull([VEHICLE_COLOR]),'.',[VEHICLE_COLOR])" &
            ", tbl_DISPATCH.VEHICLE_LICENSE_NUMBER = IIf(IsNull([VEHICLE_LICENSE_NUMBER]),'.',[VEHICLE_LICENSE_NUMBER])" &
            ", tbl_DISPATCH.VEHICLE_LICENSE_STATE = IIf(IsNull([VEHICLE_LICENSE_STATE]),'.',[VEHICLE_LICENSE_STATE])" &
            ", tbl_DISPATCH.VEHICLE_LICENSE_YEAR = IIf(IsNull([VEHICLE_LICENSE_YEAR]),'.',[VEHICLE_LICENSE_YEAR])" &
            ", tbl_DISPATCH.VEHICLE_LICENSE_TYPE = IIf(IsNull([VEHICLE_LICENSE_TYPE]),'.',[VEHICLE_LICENSE_TYPE])" &
            ", tbl_DISPATCH.VEHICLE_DRIVER_NUMBER = IIf(IsNull([VEHICLE_DRIVER_NUMBER]),'.',[VEHICLE_DRIVER_NUMBER])" &
            ", tbl_DISPATCH.VEHICLE_DRIVER_STATE = IIf(IsNull([VEHICLE_DRIVER_STATE]),'.',[VEHICLE_DRIVER_STATE])" &
            ", tbl_DISPATCH.COMMENTS = IIf(IsNull([COMMENTS]),'.',[COMMENTS])" &
            ", tbl_DISPATCH.CURRENT_STATUS = IIf(IsNull([CURRENT_STATUS]),'QUEUED',[CURRENT_STATUS])" &
            ", tbl_DISPATCH.DISPATCH_COMPLETE = IIf(IsNull([DISPATCH_COMPLETE]),False,[DISPATCH_COMPLETE])" &
            ", tbl_DISPATCH.QUEUE_ORDER_CURRENT = IIf(IsNull([QUEUE_ORDER_CURRENT]),0,[QUEUE_ORDER_CURRENT])" &
            ", tbl_DISPATCH.QUEUE_ORDER_NEW = IIf(IsNull([QUEUE_ORDER_NEW]),0,[QUEUE_ORDER_NEW])" &
            ", tbl_DISPATCH.PICKUP_DISTANCE = IIf(IsNull([PICKUP_DISTANCE]),0,[PICKUP_DISTANCE])" &
            ", tbl_DISPATCH.DROP_DISTANCE = IIf(IsNull([DROP_DISTANCE]),0,[DROP_DISTANCE])" &
            ", tbl_DISPATCH.PICKUP_RATE = IIf(IsNull([PICKUP_RATE]),0,[PICKUP_RATE])" &
            ", tbl_DISPATCH.DROP_RATE = IIf(IsNull([DROP_RATE]),0,[DROP_RATE])" &
            ", tbl_DISPATCH.ACCT_REFERENCE = IIf(IsNull([ACCT_REFERENCE]),'.',[ACCT_REFERENCE])" &
            ", tbl_DISPATCH.DEPT_RECORD = IIf(IsNull([DEPT_RECORD]),'.',[DEPT_RECORD])" &
            ", tbl_DISPATCH.REASON_CODE = IIf(IsNull([REASON_CODE]),'.',[REASON_CODE])" &
            ", tbl_DISPATCH.PD_CODE = IIf(IsNull([PD_CODE]),'.',[PD_CODE])" &
            ", tbl_DISPATCH.ZONE_NUMBER = IIf(IsNull([ZONE_NUMBER]),'.',[ZONE_NUMBER])" &
            ", tbl_DISPATCH.ODOMETER_END = IIf(IsNull([ODOMETER_END]),0,[ODOMETER_END])" &
            ", tbl_DISPATCH.ODOMETER_START = IIf(IsNull([ODOMETER_START]),0,[ODOMETER_START])" &
            ", tbl_DISPATCH.DISPATCH_LAST_UPDATED = IIf(IsNull([DISPATCH_LAST_UPDATED]),#1/1/1901#,[DISPATCH_LAST_UPDATED])" &
            ", tbl_DISPATCH.TDCOM_CALL_ID = IIf(IsNull([TDCOM_CALL_ID]),0,[TDCOM_CALL_ID])" &
            ", tbl_DISPATCH.TDCOM_LOGISTICS_ID = IIf(IsNull([TDCOM_LOGISTICS_ID]),0,[TDCOM_LOGISTICS_ID])"
            ' Naming tbl_COMPANY_INFO after a comma with no join makes Jet pair every dispatch row
            ' with every company row. With exactly one company row, a NULL COMPANY_NAME takes that
            ' row's name. With no company rows the pairing is empty, so no dispatch row is updated
            ' at all, not even columns unrelated to the company. With several company rows each
            ' dispatch row is paired with each of them, and which name is finally stored is not
            ' fixed. COMPANY_NAME, TAX_RATE and BASE_RATE exist in both tables, so they carry the
            ' table prefix to say which one is meant; a new column that also exists in
            ' tbl_COMPANY_INFO needs the same prefix. Jet reads #m/d/yyyy# literals in US
            ' month/day order whatever the Windows locale. The fill-in date is earlier than any
            ' real call time, so formerly empty times sort first in ascending order. A NULL status
            ' becomes 'QUEUED', so those rows match the same status text as rows given that status
            ' directly.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 11th call, reached only after the comma-joined dispatch statement. With
            ' 500 dispatch rows and 1 company row, Jet forms 500 pairs. With 0 company rows it
            ' forms 0 pairs, and the statement affects no rows without throwing. With 2 company
            ' rows it forms 1000 pairs, so each dispatch row is visited twice. Because the IIf
            ' keeps a non-NULL value, the second visit leaves every column except COMPANY_NAME as
            ' the first visit set it.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_DLSCONFIG
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_DLSCONFIG SET " &
            "tbl_DLSCONFIG.DLSCONFIG_IP = IIf(IsNull([DLSCONFIG_IP]),'.',[DLSCONFIG_IP])" &
            ", tbl_DLSCONFIG.DLSCONFIG_HOST = IIf(IsNull([DLSCONFIG_HOST]),'.',[DLSCONFIG_HOST])" &
            ", tbl_DLSCONFIG.DLSCONFIG_PORT = IIf(IsNull([DLSCONFIG_PORT]),0,[DLSCONFIG_PORT])" &
            ", tbl_DLSCONFIG.DLSCONFIG_TIMEOUT = IIf(IsNull([DLSCONFIG_TIMEOUT]),0,[DLSCONFIG_TIMEOUT])" &
            ", tbl_DLSCONFIG.DLSCONFIG_USESOCKS = IIf(IsNull([DLSCONFIG_USESOCKS]),False,[DLSCONFIG_USESOCKS])" &
            ", tbl_DLSCONFIG.DLSCONFIG_skLEVEL = IIf(IsNull([DLSCONFIG_skLEVEL]),'.',[DLSCONFIG_skLEVEL])" &
            ", tbl_DLSCONFIG.DLSCONFIG_skSERVER = IIf(IsNull([DLSCONFIG_skSERVER]),'.',[DLSCONFIG_skSERVER])" &
            ", tbl_DLSCONFIG.DLSCONFIG_skPORT = IIf(IsNull([DLSCONFIG_skPORT]),0,[DLSCONFIG_skPORT])" &
            ", tbl_DLSCONFIG.DLSCONFIG_skUSER = IIf(IsNull([DLSCONFIG_skUSER]),'.',[DLSCONFIG_skUSER])" &
            ", tbl_DLSCONFIG.DLSCONFIG_skPASSWORD = IIf(IsNull([DLSCONFIG_skPASSWORD]),'.',[DLSCONFIG_skPASSWORD])" &
            ", tbl_DLSCONFIG.DLSCONFIG_USERNAME = IIf(IsNull([DLSCONFIG_USERNAME]),'.',[DLSCONFIG_USERNAME])" &
            ", tbl_DLSCONFIG.DLSCONFIG_CLIENTCODE = IIf(IsNull([DLSCONFIG_CLIENTCODE]),'.',[DLSCONFIG_CLIENTCODE])" &
            ", tbl_DLSCONFIG.DLSCONFIG_PASSWORD = IIf(IsNull([DLSCONFIG_PASSWORD]),'.',[DLSCONFIG_PASSWORD])" &
            ", tbl_DLSCONFIG.DLSCONFIG_SAVEPASS = IIf(IsNull([DLSCONFIG_SAVEPASS]),False,[DLSCONFIG_SAVEPASS])"
            ' Port, timeout and the other port column default to 0, which is not a port number.
            ' NULL user names and passwords become '.' like any other text.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 12th call. DLSCONFIG_SAVEPASS and DLSCONFIG_USESOCKS default to False,
            ' so a configuration row with NULL flags ends with both off. Its user and password
            ' text then reads '.', and any check for a NULL password no longer finds that row.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_DLSDATA
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_DLSDATA SET " &
            "tbl_DLSDATA.DLSDATA_SEARCHID = IIf(IsNull([DLSDATA_SEARCHID]),0,[DLSDATA_SEARCHID])" &
            ", tbl_DLSDATA.DLSDATA_INVOICE = IIf(IsNull([DLSDATA_INVOICE]),'.',[DLSDATA_INVOICE])" &
            ", tbl_DLSDATA.DLSDATA_VIN = IIf(IsNull([DLSDATA_VIN]),'.',[DLSDATA_VIN])" &
            ", tbl_DLSDATA.DLSDATA_LICENSE = IIf(IsNull([DLSDATA_LICENSE]),'.',[DLSDATA_LICENSE])" &
            ", tbl_DLSDATA.DLSDATA_MAKE = IIf(IsNull([DLSDATA_MAKE]),'.',[DLSDATA_MAKE])" &
            ", tbl_DLSDATA.DLSDATA_MODEL = IIf(IsNull([DLSDATA_MODEL]),'.',[DLSDATA_MODEL])" &
            ", tbl_DLSDATA.DLSDATA_YEAR = IIf(IsNull([DLSDATA_YEAR]),'.',[DLSDATA_YEAR])" &
            ", tbl_DLSDATA.DLSDATA_STATUS = IIf(IsNull([DLSDATA_STATUS]),0,[DLSDATA_STATUS])" &
            ", tbl_DLSDATA.DLSDATA_FILENAMELOC = IIf(IsNull([DLSDATA_FILENAMELOC]),'.',[DLSDATA_FILENAMELOC])" &
            ", tbl_DLSDATA.DLSDATA_DATE_UPLOAD = IIf(IsNull([DLSDATA_DATE_UPLOAD]),#1/1/1901#,[DLSDATA_DATE_UPLOAD])" &
            ", tbl_DLSDATA.DLSDATA_DATE_DOWNLOAD = IIf(IsNull([DLSDATA_DATE_DOWNLOAD]),#1/1/1901#,[DLSDATA_DATE_DOWNLOAD])" &
            ", tbl_DLSDATA.DLSDATA_DATE_PROCESSED = IIf(IsNull([DLSDATA_DATE_PROCESSED]),#1/1/1901#,[DLSDATA_DATE_PROCESSED])" &
            ", tbl_DLSDATA.DLSDATA_PRIORITYTYPE = IIf(IsNull([DLSDATA_PRIORITYTYPE]),'.',[DLSDATA_PRIORITYTYPE])" &
            ", tbl_DLSDATA.DLSDATA_PLATETYPE = IIf(IsNull([DLSDATA_PLATETYPE]),'.',[DLSDATA_PLATETYPE])"
            ' The three DLSDATA date columns take the same early date as the trip tables, and the
            ' search id and status take 0.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 13th call. DLSDATA_STATUS defaults to 0, so rows whose status was NULL
            ' now match the status 0 just as rows stored with 0 do. A query that selects rows with
            ' a NULL status finds none after the pass.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_EMPLOYEE
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_EMPLOYEE SET " &
            "tbl_EMPLOYEE.EMPLOYEE_NAME = IIf(IsNull([EMPLOYEE_NAME]),'.',[EMPLOYEE_NAME])" &
            ", tbl_EMPLOYEE.EMPLOYEE_HOME_NUMBER = IIf(IsNull([EMPLOYEE_HOME_NUMBER]),'.',[EMPLOYEE_HOME_NUMBER])" &
            ", tbl_EMPLOYEE.EMPLOYEE_ADDRESS = IIf(IsNull([EMPLOYEE_ADDRESS]),'.',[EMPLOYEE_ADDRESS])" &
            ", tbl_EMPLOYEE.EMPLOYEE_CITY = IIf(IsNull([EMPLOYEE_CITY]),'.',[EMPLOYEE_CITY])" &
            ", tbl_EMPLOYEE.EMPLOYEE_STATE = IIf(IsNull([EMPLOYEE_STATE]),'.',[EMPLOYEE_STATE])" &
            ", tbl_EMPLOYEE.EMPLOYEE_ZIP = IIf(IsNull([EMPLOYEE_ZIP]),'.',[EMPLOYEE_ZIP])" &
            ", tbl_EMPLOYEE.EMPLOYEE_LICENSE = IIf(IsNull([EMPLOYEE_LICENSE]),'.',[EMPLOYEE_LICENSE])" &
            ", tbl_EMPLOYEE.EMPLOYEE_CONTACT = IIf(IsNull([EMPLOYEE_CONTACT]),'.',[EMPLOYEE_CONTACT])" &
            ", tbl_EMPLOYEE.EMPLOYEE_CONTACT_NUMBER = IIf(IsNull([EMPLOYEE_CONTACT_NUMBER]),'.',[EMPLOYEE_CONTACT_NUMBER])" &
            ", tbl_EMPLOYEE.COMMENTS = IIf(IsNull([COMMENTS]),'.',[COMMENTS])" &
            ", tbl_EMPLOYEE.INACTIVE = IIf(IsNull([INACTIVE]),False,[INACTIVE])" &
            ", tbl_EMPLOYEE.EMPLOYEE_TEXT_ENABLED = IIf(IsNull([EMPLOYEE_TEXT_ENABLED]),False,[EMPLOYEE_TEXT_ENABLED])" &
            ", tbl_EMPLOYEE.EMPLOYEE_TEXT_NUMBER = IIf(IsNull([EMPLOYEE_TEXT_NUMBER]),'.',[EMPLOYEE_TEXT_NUMBER])" &
            ", tbl_EMPLOYEE.EMPLOYEE_RATE = IIf(IsNull([EMPLOYEE_RATE]),0,[EMPLOYEE_RATE])" &
            ", tbl_EMPLOYEE.EMPLOYEE_TDCOM_ID = IIf(IsNull([EMPLOYEE_TDCOM_ID]),0,[EMPLOYEE_TDCOM_ID])"
            ' EMPLOYEE_TEXT_ENABLED defaults to False and EMPLOYEE_TEXT_NUMBER to '.'. An employee
            ' whose texting fields were both NULL ends with texting off and '.' as the number.
            ' EMPLOYEE_RATE and EMPLOYEE_TDCOM_ID default to 0. INACTIVE defaults to False, so an
            ' employee with a NULL INACTIVE reads as active.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 14th call. Tables 15 to 46 still depend on every statement from here on
            ' succeeding. A throw in any one of them leaves the later tables untouched, with their
            ' NULLs still in place.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_FAVORITE
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_FAVORITE SET " &
            "tbl_FAVORITE.FAVORITE_NAME = IIf(IsNull([FAVORITE_NAME]),'ValsaTo',[FAVORITE_NAME])" &
            ", tbl_FAVORITE.FAVORITE_URL = IIf(IsNull([FAVORITE_URL]),'http://www.vendor-home.example',[FAVORITE_URL])"
            ' NULL favorite names and addresses are filled with fixed placeholder text rather than
            ' '.'.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 15th call. Only the name and address columns of tbl_FAVORITE are listed.
            ' Every favorite row whose name was NULL now carries the same fixed name, and likewise
            ' for the address, so those rows can no longer be told apart by these two columns.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_IMPOUNDS
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_IMPOUNDS, tbl_COMPANY_INFO SET " &
            "tbl_IMPOUNDS.CALL_NUMBER = IIf(IsNull([CALL_NUMBER]),'.',[CALL_NUMBER])" &
            ", tbl_IMPOUNDS.COMPANY_NAME = IIf(IsNull([tbl_IMPOUNDS.COMPANY_NAME]),[tbl_COMPANY_INFO.COMPANY_NAME],[tbl_IMPOUNDS.COMPANY_NAME])" &
            ", tbl_IMPOUNDS.EMPLOYEE_NAME = IIf(IsNull([EMPLOYEE_NAME]),'.',[EMPLOYEE_NAME])" &
            ", tbl_IMPOUNDS.TRUCK_NUMBER = IIf(IsNull([TRUCK_NUMBER]),'.',[TRUCK_NUMBER])" &
            ", tbl_IMPOUNDS.IMPOUND_START = IIf(IsNull([IMPOUND_START]),#1/1/1901#,[IMPOUND_START])" &
            ", tbl_IMPOUNDS.IMPOUND_END = IIf(IsNull([IMPOUND_END]),#1/1/1901#,[IMPOUND_END])" &
            ", tbl_IMPOUNDS.IMPOUND_LOC = IIf(IsNull([IMPOUND_LOC]),'.',[IMPOUND_LOC])" &
            ", tbl_IMPOUNDS.IMPOUND_LOC_ST_ADD = IIf(IsNull([IMPOUND_LOC_ST_ADD]),'.',[IMPOUND_LOC_ST_ADD])" &
            ", tbl_IMPOUNDS.IMPOUND_LOC_CITY = IIf(IsNull([IMPOUND_LOC_CITY]),'.',[IMPOUND_LOC_CITY])" &
            ", tbl_IMPOUNDS.IMPOUND_LOC_STATE = IIf(IsNull([IMPOUND_LOC_STATE]),'.',[IMPOUND_LOC_STATE])" &
            ", tbl_IMPOUNDS.IMPOUND_LOC_ZIP = IIf(IsNull([IMPOUND_LOC_ZIP]),'.',[IMPOUND_LOC_ZIP])" &
            ", tbl_IMPOUNDS.AGENCY_NAME = IIf(IsNull([AGENCY_NAME]),'.',[AGENCY_NAME])" &
            ", tbl_IMPOUNDS.AGENCY_HOURLY_RATE = IIf(IsNull([AGENCY_HOURLY_RATE]),0,[AGENCY_HOURLY_RATE])" &
            ", tbl_IMPOUNDS.AGENCY_DAILY_RATE = IIf(IsNull([AGENCY_DAILY_RATE]),0,[AGENCY_DAILY_RATE])" &
            ", tbl_IMPOUNDS.AGENT_NAME = IIf(IsNull([AGENT_NAME]),'.',[AGENT_NAME])" &
            ", tbl_IMPOUNDS.PRIVATE_TOW = IIf(IsNull([PRIVATE_TOW]),False,[PRIVATE_TOW])" &
            ", tbl_IMPOUNDS.TAX_RATE = IIf(IsNull([tbl_IMPOUNDS.TAX_RATE]),0,[tbl_IMPOUNDS.TAX_RATE])" &
            ", tbl_IMPOUNDS.HOLD_TIME = IIf(IsNull([HOLD_TIME]),0,[HOLD_TIME])" &
            ", tbl_IMPOUNDS.STORAGE_LOT = IIf(IsNull([STORAGE_LOT]),'.',[STORAGE_LOT])" &
            ", tbl_IMPOUNDS.REMOVE_STORAGE = IIf(IsNull([REMOVE_STORAGE]),0,[REMOVE_STORAGE])" &
            ", tbl_IMPOUNDS.NO_STORAGE_LIMIT = IIf(IsNull([NO_STORAGE_LIMIT]),False,[NO_STORAGE_LIMIT])" &
            ", tbl_IMPOUNDS.ABANDONED = IIf(IsNull([ABANDONED]),False,[ABANDONED])" &
            ", tbl_IMPOUNDS.AVR_RETURNED = IIf(IsNull([AVR_RETURNED]),#1/1/1901#,[AVR_RETURNED])" &
            ", tbl_IMPOUNDS.PRINT_NOI = IIf(IsNull([PRINT_NOI]),False,[PRINT_NOI])" &
            ", tbl_IMPOUNDS.PRINT_NOCAS = IIf(IsNull([PRINT_NOCAS]),False,[PRINT_NOCAS])" &
            ", tbl_IMPOUNDS.PRINT_AVR = IIf(IsNull([PRINT_AVR]),False,[PRINT_AVR])" &
            ", tbl_IMPOUNDS.AUCTION_ADVERTISED = IIf(IsNull([AUCTION_ADVERTISED]),#1/1/1901#,[AUCTION_ADVERTISED])" &
            ", tbl_IMPOUNDS.AUCTION_DATE = IIf(IsNull([AUCTION_DATE]),#1/1/1901#,[AUCTION_DATE])" &
            ", tbl_IMPOUNDS.AUCTION_NAME = IIf(IsNull([AUCTION_NAME]),'.',[AUCTION_NAME])" &
            ", tbl_IMPOUNDS.AUCTION_NAME_PHONE = IIf(IsNull([AUCTION_NAME_PHONE]),'.',[AUCTION_NAME_PHONE])" &
            ", tbl_IMPOUNDS.AUCTION_NAME_STREET = IIf(IsNull([AUCTION_NAME_STREET]),'.',[AUCTION_NAME_STREET])" &
            ", tbl_IMPOUNDS.AUCTION_NAME_CITY = IIf(IsNull([AUCTION_NAME_CITY]),'.',[AUCTION_NAME_CITY])" &
            ", tbl_IMPOUNDS.AUCTION_NAME_STATE = IIf(IsNull([AUCTION_NAME_STATE]),'.',[AUCTION_NAME_STATE])" &
            ", tbl_IMPOUNDS.AUCTION_NAME_ZIP = IIf(IsNull([AUCTION_NAME_ZIP]),'.',[AUCTION_NAME_ZIP])" &
            ", tbl_IMPOUNDS.AUCTION_DRIVER_LICENSE = IIf(IsNull([AUCTION_DRIVER_LICENSE]),'.',[AUCTION_DRIVER_LICENSE])" &
            ", tbl_IMPOUNDS.RELEASE_DATE = IIf(IsNull([RELEASE_DATE]),#1/1/1901#,[RELEASE_DATE])" &
            ", tbl_IMPOUNDS.RELEASE_NAME = IIf(IsNull([RELEASE_NAME]),'.',[RELEASE_NAME])" &
            ", tbl_IMPOUNDS.RELEASE_NAME_PHONE = IIf(IsNull([RELEASE_NAME_PHONE]),'.',[RELEASE_NAME_PHONE])" &
            ", tbl_IMPOUNDS.RELEASE_NAME_STREET = IIf(IsNull([RELEASE_NAME_STREET]),'.',[RELEASE_NAME_STREET])" &
            ", tbl_IMPOUNDS.RELEASE_NAME_CITY = IIf(IsNull([RELEASE_NAME_CITY]),'.',[RELEASE_NAME_CITY])" &
            ", tbl_IMPOUNDS.RELEASE_NAME_STATE = IIf(IsNull([RELEASE_NAME_STATE]),'.',[RELEASE_NAME_STATE])" &
            ", tbl_IMPOUNDS.RELEASE_NAME_ZIP = IIf(IsNull([RELEASE_NAME_ZIP]),'.',[RELEASE_NAME_ZIP])" &
            ", tbl_IMPOUNDS.RELEASE_DRIVER_LICENSE = IIf(IsNull([RELEASE_DRIVER_LICENSE]),'.',[RELEASE_DRIVER_LICENSE])" &
            ", tbl_IMPOUNDS.REMOVE_INVENTORY = IIf(IsNull([REMOVE_INVENTORY]),False,[REMOVE_INVENTORY])" &
            ", tbl_IMPOUNDS.PAYMENT_DEPOSIT = IIf(IsNull([PAYMENT_DEPOSIT]),False,[PAYMENT_DEPOSIT])" &
            ", tbl_IMPOUNDS.BILLING_NAME = IIf(IsNull([BILLING_NAME]),'.',[BILLING_NAME])" &
            ", tbl_IMPOUNDS.PO_NUMBER = IIf(IsNull([PO_NUMBER]),'.',[PO_NUMBER])" &
            ", tbl_IMPOUNDS.COURT_NAME = IIf(IsNull([COURT_NAME]),'.',[COURT_NAME])" &
            ", tbl_IMPOUNDS.COMMENTS = IIf(IsNull([COMMENTS]),'.',[COMMENTS])" &
            ", tbl_IMPOUNDS.AUTHORIZED_AGENT = IIf(IsNull([tbl_IMPOUNDS.AUTHORIZED_AGENT]),'.',[tbl_IMPOUNDS.AUTHORIZED_AGENT])" &
            ", tbl_IMPOUNDS.RO_NAME = IIf(IsNull([RO_NAME]),'.',[RO_NAME])" &
            ", tbl_IMPOUNDS.RO_ADDRESS = IIf(IsNull([RO_ADDRESS]),'.',[RO_ADDRESS])" &
            ", tbl_IMPOUNDS.RO_CITY = IIf(IsNull([RO_CITY]),'.',[RO_CITY])" &
            ", tbl_IMPOUNDS.RO_STATE = IIf(IsNull([RO_STATE]),'.',[RO_STATE])" &
            ", tbl_IMPOUNDS.RO_ZIP = IIf(IsNull([RO_ZIP]),'.',[RO_ZIP])" &
            ", tbl_IMPOUNDS.RO_PHONE = IIf(IsNull([RO_PHONE]),'.',[RO_PHONE])" &
            ", tbl_IMPOUNDS.LO_NAME = IIf(IsNull([LO_NAME]),'.',[LO_NAME])" &
            ", tbl_IMPOUNDS.LO_ADDRESS = IIf(IsNull([LO_ADDRESS]),'.',[LO_ADDRESS])" &
            ", tbl_IMPOUNDS.LO_CITY = IIf(IsNull([LO_CITY]),'.',[LO_CITY])" &
            ", tbl_IMPOUNDS.LO_STATE = IIf(IsNull([LO_STATE]),'.',[LO_STATE])" &
            ", tbl_IMPOUNDS.LO_ZIP = IIf(IsNull([LO_ZIP]),'.',[LO_ZIP])" &
            ", tbl_IMPOUNDS.LO_PHONE = IIf(IsNull([LO_PHONE]),'.',[LO_PHONE])" &
            ", tbl_IMPOUNDS.SO_NAME = IIf(IsNull([SO_NAME]),'.',[SO_NAME])" &
            ", tbl_IMPOUNDS.SO_ADDRESS = IIf(IsNull([SO_ADDRESS]),'.',[SO_ADDRESS])" &
            ", tbl_IMPOUNDS.SO_CITY = IIf(IsNull([SO_CITY]),'.',[SO_CITY])" &
            ", tbl_IMPOUNDS.SO_STATE = IIf(IsNull([SO_STATE]),'.',[SO_STATE])" &
            ", tbl_IMPOUNDS.SO_ZIP = IIf(IsNull([SO_ZIP]),'.',[SO_ZIP])" &
            ", tbl_IMPOUNDS.SO_PHONE = IIf(IsNull([SO_PHONE]),'.',[SO_PHONE])" &
            ", tbl_IMPOUNDS.VEHICLE_VIN = IIf(IsNull([VEHICLE_VIN]),'.',[VEHICLE_VIN])" &
            ", tbl_IMPOUNDS.VEHICLE_MAKE = IIf(IsNull([VEHICLE_MAKE]),'.',[VEHICLE_MAKE])" &
            ", tbl_IMPOUNDS.VEHICLE_MODEL = IIf(IsNull([VEHICLE_MODEL]),'.',[VEHICLE_MODEL])" &
            ", tbl_IMPOUNDS.VEHICLE_YEAR = IIf(IsNull([VEHICLE_YEAR]),'.',[VEHICLE_YEAR])" &
            ", tbl_IMPOUNDS.VEHICLE_BODY = IIf(IsNull([VEHICLE_BODY]),'.',[VEHICLE_BODY])" &
            ", tbl_IMPOUNDS.VEHICLE_COLOR = IIf(IsNull([VEHICLE_COLOR]),'.',[VEHICLE_COLOR])" &
            ", tbl_IMPOUNDS.VEHICLE_LICENSE_NUMBER = IIf(IsNull([VEHICLE_LICENSE_NUMBER]),'.',[VEHICLE_LICENSE_NUMBER])" &
            ", tbl_IMPOUNDS.VEHICLE_LICENSE_STATE = IIf(IsNull([VEHICLE_LICENSE_STATE]),'.',[VEHICLE_LICENSE_STATE])" &
            ", tbl_IMPOUNDS.VEHICLE_LICENSE_YEAR = IIf(IsNull([VEHICLE_LICENSE_YEAR]),'.',[VEHICLE_LICENSE_YEAR])" &
            ", tbl_IMPOUNDS.VEHICLE_LICENSE_TYPE = IIf(IsNull([VEHICLE_LICENSE_TYPE]),'.',[VEHICLE_LICENSE_TYPE])" &
            ", tbl_IMPOUNDS.VEHICLE_DRIVER_NUMBER = IIf(IsNull([VEHICLE_DRIVER_NUMBER]),'.',[VEHICLE_DRIVER_NUMBER])" &
            ", tbl_IMPOUNDS.VEHICLE_DRIVER_STATE = IIf(IsNull([VEHICLE_DRIVER_STATE]),'.',[VEHICLE_DRIVER_STATE])" &
            ", tbl_IMPOUNDS.OFFICER_NAME = IIf(IsNull([OFFICER_NAME]),'.',[OFFICER_NAME])" &
            ", tbl_IMPOUNDS.OFFICER_BADGE = IIf(IsNull([OFFICER_BADGE]),'.',[OFFICER_BADGE])" &
            ", tbl_IMPOUNDS.INCIDENT_NUMBER = IIf(IsNull([INCIDENT_NUMBER]),'.',[INCIDENT_NUMBER])" &
            ", tbl_IMPOUNDS.INFRACTION_NUMBER = IIf(IsNull([INFRACTION_NUMBER]),'.',[INFRACTION_NUMBER])" &
            ", tbl_IMPOUNDS.RFI = IIf(IsNull([RFI]),'.',[RFI])" &
            ", tbl_IMPOUNDS.COLLECTIONS = IIf(IsNull([COLLECTIONS]),0,[COLLECTIONS])" &
            ", tbl_IMPOUNDS.PICKUP_DISTANCE = IIf(IsNull([PICKUP_DISTANCE]),0,[PICKUP_DISTANCE])" &
            ", tbl_IMPOUNDS.DROP_DISTANCE = IIf(IsNull([DROP_DISTANCE]),0,[DROP_DISTANCE])" &
            ", tbl_IMPOUNDS.PICKUP_RATE = IIf(IsNull([PICKUP_RATE]),0,[PICKUP_RATE])" &
            ", tbl_IMPOUNDS.DROP_RATE = IIf(IsNull([DROP_RATE]),0,[DROP_RATE])" &
            ", tbl_IMPOUNDS.SALVAGE_VALUE = IIf(IsNull([SALVAGE_VALUE]),0,[SALVAGE_VALUE])" &
            ", tbl_IMPOUNDS.VEHICLE_ENGINE_NUMBER = IIf(IsNull([VEHICLE_ENGINE_NUMBER]),'.',[VEHICLE_ENGINE_NUMBER])" &
            ", tbl_IMPOUNDS.RELEASE_ALIAS = IIf(IsNull([RELEASE_ALIAS]),'.',[RELEASE_ALIAS])" &
            ", tbl_IMPOUNDS.CERTIFIED_MAIL = IIf(IsNull([CERTIFIED_MAIL]),'.',[CERTIFIED_MAIL])" &
            ", tbl_IMPOUNDS.COMMISSION = IIf(IsNull([COMMISSION]),False,[COMMISSION])" &
            ", tbl_IMPOUNDS.JUNK = IIf(IsNull([JUNK]),False,[JUNK])" &
            ", tbl_IMPOUNDS.CALL_TIME = IIf(IsNull([CALL_TIME]),#1/1/1901#,[CALL_TIME])" &
            ", tbl_IMPOUNDS.PICKUP_TIME_REQUESTED = IIf(IsNull([PICKUP_TIME_REQUESTED]),#1/1/1901#,[PICKUP_TIME_REQUESTED])" &
            ", tbl_IMPOUNDS.PICKUP_TIME_ESTIMATED = IIf(IsNull([PICKUP_TIME_ESTIMATED]),#1/1/1901#,[PICKUP_TIME_ESTIMATED])" &
            ", tbl_IMPOUNDS.PICKUP_TIME_ACTUAL = IIf(IsNull([PICKUP_TIME_ACTUAL]),#1/1/1901#,[PICKUP_TIME_ACTUAL])" &
            ", tbl_IMPOUNDS.DROP_TIME_ESTIMATED = IIf(IsNull([DROP_TIME_ESTIMATED]),#1/1/1901#,[DROP_TIME_ESTIMATED])" &
            ", tbl_IMPOUNDS.DROP_TIME_ACTUAL = IIf(IsNull([DROP_TIME_ACTUAL]),#1/1/1901#,[DROP_TIME_ACTUAL])" &
            ", tbl_IMPOUNDS.ODOMETER_END = IIf(IsNull([ODOMETER_END]),0,[ODOMETER_END])" &
            ", tbl_IMPOUNDS.ODOMETER_START = IIf(IsNull([ODOMETER_START]),0,[ODOMETER_START])" &
            ", tbl_IMPOUNDS.IMPOUND_LAST_UPDATED = IIf(IsNull([IMPOUND_LAST_UPDATED]),#1/1/1901#,[IMPOUND_LAST_UPDATED])"
            ' This uses the same comma join as tbl_DISPATCH, so the number of tbl_COMPANY_INFO
            ' rows decides whether any impound row is touched at all. COMPANY_NAME, TAX_RATE and
            ' AUTHORIZED_AGENT carry the table prefix because tbl_COMPANY_INFO has columns with
            ' the same names. Impound rows get '.' for a missing EMPLOYEE_NAME and TRUCK_NUMBER,
            ' while dispatch rows get 'Unassigned', so the two record types share no placeholder
            ' for a missing driver or truck.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 16th call. RELEASE_DATE, AUCTION_DATE and AVR_RETURNED become the early
            ' fill-in date when NULL. After the pass a test for a NULL release date finds no
            ' impound; only a comparison with the fill-in date picks out those rows. HOLD_TIME and
            ' REMOVE_STORAGE default to 0, and PRIVATE_TOW, ABANDONED and JUNK to False.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_INTERESTED_PARTIES
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_INTERESTED_PARTIES SET " &
            "tbl_INTERESTED_PARTIES.IP_NAME = IIf(IsNull([IP_NAME]),'.',[IP_NAME])" &
            ", tbl_INTERESTED_PARTIES.IP_ADDRESS = IIf(IsNull([IP_ADDRESS]),'.',[IP_ADDRESS])" &
            ", tbl_INTERESTED_PARTIES.IP_CITY = IIf(IsNull([IP_CITY]),'.',[IP_CITY])" &
            ", tbl_INTERESTED_PARTIES.IP_STATE = IIf(IsNull([IP_STATE]),'.',[IP_STATE])" &
            ", tbl_INTERESTED_PARTIES.IP_ZIP = IIf(IsNull([IP_ZIP]),'.',[IP_ZIP])" &
            ", tbl_INTERESTED_PARTIES.IP_PHONE = IIf(IsNull([IP_PHONE]),'.',[IP_PHONE])" &
            ", tbl_INTERESTED_PARTIES.IP_NOTES = IIf(IsNull([IP_NOTES]),'.',[IP_NOTES])" &
            ", tbl_INTERESTED_PARTIES.IP_TYPE = IIf(IsNull([IP_TYPE]),'.',[IP_TYPE])" &
            ", tbl_INTERESTED_PARTIES.IP_INVOICE_NUMBER = IIf(IsNull([IP_INVOICE_NUMBER]),'.',[IP_INVOICE_NUMBER])"
            ' All nine columns of tbl_INTERESTED_PARTIES are text and default to '.',
            ' IP_INVOICE_NUMBER included. A party with no invoice number reads '.', not the 'NONE'
            ' that dispatch invoice numbers get. It shares that '.' with every other party whose
            ' invoice number was NULL.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 17th call. The statement just run has no join, so an empty
            ' tbl_INTERESTED_PARTIES affects 0 rows and the pass goes on to the lien tables
            ' without notice.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_LIEN_CA
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_LIEN_CA SET " &
            "tbl_LIEN_CA.CA_INVOICE_NUMBER = IIf(IsNull([CA_INVOICE_NUMBER]),'.',[CA_INVOICE_NUMBER])" &
            ", tbl_LIEN_CA.CA_INF1126_PRINT = IIf(IsNull([CA_INF1126_PRINT]),#1/1/1901#,[CA_INF1126_PRINT])" &
            ", tbl_LIEN_CA.CA_INF1126_RETURN = IIf(IsNull([CA_INF1126_RETURN]),#1/1/1901#,[CA_INF1126_RETURN])" &
            ", tbl_LIEN_CA.CA_STOP = IIf(IsNull([CA_STOP]),False,[CA_STOP])" &
            ", tbl_LIEN_CA.CA_LSU_CONTACTED = IIf(IsNull([CA_LSU_CONTACTED]),False,[CA_LSU_CONTACTED])" &
            ", tbl_LIEN_CA.CA_STOP_CLEARED = IIf(IsNull([CA_STOP_CLEARED]),#1/1/1901#,[CA_STOP_CLEARED])" &
            ", tbl_LIEN_CA.CA_DMV_RECORD = IIf(IsNull([CA_DMV_RECORD]),False,[CA_DMV_RECORD])" &
            ", tbl_LIEN_CA.CA_REG6xx_PRINT = IIf(IsNull([CA_REG6xx_PRINT]),#1/1/1901#,[CA_REG6xx_PRINT])" &
            ", tbl_LIEN_CA.CA_LIEN_SALE_APPROVED = IIf(IsNull([CA_LIEN_SALE_APPROVED]),False,[CA_LIEN_SALE_APPROVED])" &
            ", tbl_LIEN_CA.CA_LSA_DATE = IIf(IsNull([CA_LSA_DATE]),#1/1/1901#,[CA_LSA_DATE])" &
            ", tbl_LIEN_CA.CA_ADVERTISE_DATE = IIf(IsNull([CA_ADVERTISE_DATE]),#1/1/1901#,[CA_ADVERTISE_DATE])" &
            ", tbl_LIEN_CA.CA_OPPOSITION = IIf(IsNull([CA_OPPOSITION]),False,[CA_OPPOSITION])" &
            ", tbl_LIEN_CA.CA_OPPOSITION_DATE = IIf(IsNull([CA_OPPOSITION_DATE]),#1/1/1901#,[CA_OPPOSITION_DATE])" &
            ", tbl_LIEN_CA.CA_COURT_ACTION_FILED = IIf(IsNull([CA_COURT_ACTION_FILED]),False,[CA_COURT_ACTION_FILED])" &
            ", tbl_LIEN_CA.CA_COURT_FILE_DATE = IIf(IsNull([CA_COURT_FILE_DATE]),#1/1/1901#,[CA_COURT_FILE_DATE])" &
            ", tbl_LIEN_CA.CA_OPPOSITION_CLEARED = IIf(IsNull([CA_OPPOSITION_CLEARED]),False,[CA_OPPOSITION_CLEARED])" &
            ", tbl_LIEN_CA.CA_OPP_CLEAR_DATE = IIf(IsNull([CA_OPP_CLEAR_DATE]),#1/1/1901#,[CA_OPP_CLEAR_DATE])" &
            ", tbl_LIEN_CA.CA_OPP_CLEAR_RELEASE = IIf(IsNull([CA_OPP_CLEAR_RELEASE]),False,[CA_OPP_CLEAR_RELEASE])" &
            ", tbl_LIEN_CA.CA_OPP_CLEAR_COURT = IIf(IsNull([CA_OPP_CLEAR_COURT]),False,[CA_OPP_CLEAR_COURT])" &
            ", tbl_LIEN_CA.CA_OPP_CLEAR_CVC22851 = IIf(IsNull([CA_OPP_CLEAR_CVC22851]),False,[CA_OPP_CLEAR_CVC22851])" &
            ", tbl_LIEN_CA.CA_OPP_REQUEST_LS = IIf(IsNull([CA_OPP_REQUEST_LS]),False,[CA_OPP_REQUEST_LS])" &
            ", tbl_LIEN_CA.CA_OPP_REQUEST_LS_DATE = IIf(IsNull([CA_OPP_REQUEST_LS_DATE]),#1/1/1901#,[CA_OPP_REQUEST_LS_DATE])"
            ' Each flag and each date is defaulted on its own, and no flag is reconciled with its
            ' matching date. A row can end with a flag False beside a real date, or a flag True
            ' beside the early fill-in date.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 18th call. CA_INVOICE_NUMBER defaults to '.', so lien rows that had no
            ' invoice number all share that value. The flag and date columns stay independent, as
            ' the comment above the statement says.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_LIEN_IN
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_LIEN_IN SET " &
            "tbl_LIEN_IN.IN_INVOICE_NUMBER = IIf(IsNull([IN_INVOICE_NUMBER]),'.',[IN_INVOICE_NUMBER])" &
            ", tbl_LIEN_IN.IN_BMV_OWNER_INFO_DATE = IIf(IsNull([IN_BMV_OWNER_INFO_DATE]),#1/1/1901#,[IN_BMV_OWNER_INFO_DATE])" &
            ", tbl_LIEN_IN.IN_BMV_RESPONSE_DATE = IIf(IsNull([IN_BMV_RESPONSE_DATE]),#1/1/1901#,[IN_BMV_RESPONSE_DATE])" &
            ", tbl_LIEN_IN.IN_OWNER_NOTIFY_DATE = IIf(IsNull([IN_OWNER_NOTIFY_DATE]),#1/1/1901#,[IN_OWNER_NOTIFY_DATE])" &
            ", tbl_LIEN_IN.IN_AUCTION_NOTIFY_DATE = IIf(IsNull([IN_AUCTION_NOTIFY_DATE]),#1/1/1901#,[IN_AUCTION_NOTIFY_DATE])" &
            ", tbl_LIEN_IN.IN_NO_IN_RECORD = IIf(IsNull([IN_NO_IN_RECORD]),False,[IN_NO_IN_RECORD])" &
            ", tbl_LIEN_IN.IN_SEARCH_OTHER = IIf(IsNull([IN_SEARCH_OTHER]),False,[IN_SEARCH_OTHER])" &
            ", tbl_LIEN_IN.IN_SEARCH_OTHER_DATE = IIf(IsNull([IN_SEARCH_OTHER_DATE]),#1/1/1901#,[IN_SEARCH_OTHER_DATE])" &
            ", tbl_LIEN_IN.IN_NO_OTHER_RECORD = IIf(IsNull([IN_NO_OTHER_RECORD]),False,[IN_NO_OTHER_RECORD])" &
            ", tbl_LIEN_IN.IN_PUB_AFFIDAVIT = IIf(IsNull([IN_PUB_AFFIDAVIT]),False,[IN_PUB_AFFIDAVIT])" &
            ", tbl_LIEN_IN.IN_PUB_AFFIDAVIT_DATE = IIf(IsNull([IN_PUB_AFFIDAVIT_DATE]),#1/1/1901#,[IN_PUB_AFFIDAVIT_DATE])"
            ' As with tbl_LIEN_CA, each flag goes to False and each date to the early fill-in date
            ' independently of the others.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 19th call. In tbl_LIEN_IN each date filled with the early date now sorts
            ' before every real date. In ascending order, notices with a formerly NULL date come
            ' first.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_LINKED_FILES
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_LINKED_FILES SET " &
            "tbl_LINKED_FILES.LINKED_FILE_INVOICE_NUMBER = IIf(IsNull([LINKED_FILE_INVOICE_NUMBER]),'.',[LINKED_FILE_INVOICE_NUMBER])" &
            ", tbl_LINKED_FILES.LINKED_FILE_NAME = IIf(IsNull([LINKED_FILE_NAME]),'.',[LINKED_FILE_NAME])" &
            ", tbl_LINKED_FILES.LINKED_FILE_LOCATION = IIf(IsNull([LINKED_FILE_LOCATION]),'.',[LINKED_FILE_LOCATION])" &
            ", tbl_LINKED_FILES.LINKED_FILE_TYPE = IIf(IsNull([LINKED_FILE_TYPE]),'.',[LINKED_FILE_TYPE])"
            ' LINKED_FILE_LOCATION and LINKED_FILE_NAME default to '.', which is plain text
            ' written into the row. Code that builds a path from these two columns gets '.' for
            ' each part on rows where they were NULL.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 20th call. More than half of the 46 statements are still ahead, and they
            ' all run inside the same Try as those already done.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_PAYMENTS_IMPOUND
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_PAYMENTS_IMPOUND SET " &
            "tbl_PAYMENTS_IMPOUND.INVOICE_NUMBER = IIf(IsNull([INVOICE_NUMBER]),'.',[INVOICE_NUMBER])" &
            ", tbl_PAYMENTS_IMPOUND.PAYMENT_DATE = IIf(IsNull([PAYMENT_DATE]),#1/1/1901#,[PAYMENT_DATE])" &
            ", tbl_PAYMENTS_IMPOUND.PAYMENT_BASE_AMOUNT = IIf(IsNull([PAYMENT_BASE_AMOUNT]),0,[PAYMENT_BASE_AMOUNT])" &
            ", tbl_PAYMENTS_IMPOUND.PAYMENT_TAX_PAID = IIf(IsNull([PAYMENT_TAX_PAID]),0,[PAYMENT_TAX_PAID])" &
            ", tbl_PAYMENTS_IMPOUND.PAYMENT_CASH = IIf(IsNull([PAYMENT_CASH]),False,[PAYMENT_CASH])" &
            ", tbl_PAYMENTS_IMPOUND.PAYMENT_CHECK = IIf(IsNull([PAYMENT_CHECK]),False,[PAYMENT_CHECK])" &
            ", tbl_PAYMENTS_IMPOUND.PAYMENT_CHECK_NAME = IIf(IsNull([PAYMENT_CHECK_NAME]),'.',[PAYMENT_CHECK_NAME])" &
            ", tbl_PAYMENTS_IMPOUND.PAYMENT_CHECK_NUMBER = IIf(IsNull([PAYMENT_CHECK_NUMBER]),'.',[PAYMENT_CHECK_NUMBER])" &
            ", tbl_PAYMENTS_IMPOUND.PAYMENT_CREDIT_CARD = IIf(IsNull([PAYMENT_CREDIT_CARD]),False,[PAYMENT_CREDIT_CARD])" &
            ", tbl_PAYMENTS_IMPOUND.PAYMENT_CREDIT_CARD_TYPE = IIf(IsNull([PAYMENT_CREDIT_CARD_TYPE]),'.',[PAYMENT_CREDIT_CARD_TYPE])" &
            ", tbl_PAYMENTS_IMPOUND.PAYMENT_CREDIT_CARD_NAME = IIf(IsNull([PAYMENT_CREDIT_CARD_NAME]),'.',[PAYMENT_CREDIT_CARD_NAME])" &
            ", tbl_PAYMENTS_IMPOUND.PAYMENT_RECEIVED_ID = IIf(IsNull([PAYMENT_RECEIVED_ID]),'.',[PAYMENT_RECEIVED_ID])"
            ' PAYMENT_CASH, PAYMENT_CHECK and PAYMENT_CREDIT_CARD default to False separately. A
            ' payment whose three flags were all NULL ends with all three False and keeps whatever
            ' amount it had, or 0 if the amount was NULL too.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 21st call. PAYMENT_DATE becomes the early fill-in date when NULL, while
            ' the amount keeps its value. A total taken over a date range that starts after that
            ' date leaves these payments out, but a total with no date filter still counts them.
            ' For example, 40 on a NULL date and 60 on a real date give 100 overall and 60 in a
            ' current-year range.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_PAYMENTS_TRANSPORT
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_PAYMENTS_TRANSPORT SET " &
            "tbl_PAYMENTS_TRANSPORT.INVOICE_NUMBER = IIf(IsNull([INVOICE_NUMBER]),'.',[INVOICE_NUMBER])" &
            ", tbl_PAYMENTS_TRANSPORT.PAYMENT_DATE = IIf(IsNull([PAYMENT_DATE]),#1/1/1901#,[PAYMENT_DATE])" &
            ", tbl_PAYMENTS_TRANSPORT.PAYMENT_BASE_AMOUNT = IIf(IsNull([PAYMENT_BASE_AMOUNT]),0,[PAYMENT_BASE_AMOUNT])" &
            ", tbl_PAYMENTS_TRANSPORT.PAYMENT_TAX_PAID = IIf(IsNull([PAYMENT_TAX_PAID]),0,[PAYMENT_TAX_PAID])" &
            ", tbl_PAYMENTS_TRANSPORT.PAYMENT_CASH = IIf(IsNull([PAYMENT_CASH]),False,[PAYMENT_CASH])" &
            ", tbl_PAYMENTS_TRANSPORT.PAYMENT_CHECK = IIf(IsNull([PAYMENT_CHECK]),False,[PAYMENT_CHECK])" &
            ", tbl_PAYMENTS_TRANSPORT.PAYMENT_CHECK_NAME = IIf(IsNull([PAYMENT_CHECK_NAME]),'.',[PAYMENT_CHECK_NAME])" &
            ", tbl_PAYMENTS_TRANSPORT.PAYMENT_CHECK_NUMBER = IIf(IsNull([PAYMENT_CHECK_NUMBER]),'.',[PAYMENT_CHECK_NUMBER])" &
            ", tbl_PAYMENTS_TRANSPORT.PAYMENT_CREDIT_CARD = IIf(IsNull([PAYMENT_CREDIT_CARD]),False,[PAYMENT_CREDIT_CARD])" &
            ", tbl_PAYMENTS_TRANSPORT.PAYMENT_CREDIT_CARD_TYPE = IIf(IsNull([PAYMENT_CREDIT_CARD_TYPE]),'.',[PAYMENT_CREDIT_CARD_TYPE])" &
            ", tbl_PAYMENTS_TRANSPORT.PAYMENT_CREDIT_CARD_NAME = IIf(IsNull([PAYMENT_CREDIT_CARD_NAME]),'.',[PAYMENT_CREDIT_CARD_NAME])" &
            ", tbl_PAYMENTS_TRANSPORT.PAYMENT_RECEIVED_ID = IIf(IsNull([PAYMENT_RECEIVED_ID]),'.',[PAYMENT_RECEIVED_ID])"
            ' The column list and defaults match tbl_PAYMENTS_IMPOUND.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 22nd call. Both payment tables are now filled with the same defaults, so
            ' impound and transport payments with NULL flags read alike: cash, check and card all
            ' False.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_PRINT_CONFIG
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_PRINT_CONFIG SET " &
            "tbl_PRINT_CONFIG.PRINT_DEFAULT_PRINTER = IIf(IsNull([PRINT_DEFAULT_PRINTER]),'.',[PRINT_DEFAULT_PRINTER])" &
            ", tbl_PRINT_CONFIG.PRINT_DEFAULT_TRAY = IIf(IsNull([PRINT_DEFAULT_TRAY]),'7',[PRINT_DEFAULT_TRAY])" &
            ", tbl_PRINT_CONFIG.PRINT_ENV_PRINTER = IIf(IsNull([PRINT_ENV_PRINTER]),'.',[PRINT_ENV_PRINTER])" &
            ", tbl_PRINT_CONFIG.PRINT_ENV_TRAY = IIf(IsNull([PRINT_ENV_TRAY]),'7',[PRINT_ENV_TRAY])" &
            ", tbl_PRINT_CONFIG.PRINT_LABEL_PRINTER = IIf(IsNull([PRINT_LABEL_PRINTER]),'.',[PRINT_LABEL_PRINTER])" &
            ", tbl_PRINT_CONFIG.PRINT_LABEL_TRAY = IIf(IsNull([PRINT_LABEL_TRAY]),'7',[PRINT_LABEL_TRAY])"
            ' The tray defaults are the quoted text '7', so they are stored as text, not as a
            ' number.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 23rd call. The printer columns of tbl_PRINT_CONFIG default to '.', which
            ' is text, not the name of any printer. Code that passes a printer name on from these
            ' columns receives '.' for rows where it was NULL.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_PRINT_MGR
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_PRINT_MGR SET " &
            "tbl_PRINT_MGR.PRINT_MGR_INVOICE = IIf(IsNull([PRINT_MGR_INVOICE]),'.',[PRINT_MGR_INVOICE])" &
            ", tbl_PRINT_MGR.PRINT_MGR_REPORT = IIf(IsNull([PRINT_MGR_REPORT]),'.',[PRINT_MGR_REPORT])" &
            ", tbl_PRINT_MGR.PRINT_MGR_QTY = IIf(IsNull([PRINT_MGR_QTY]),0,[PRINT_MGR_QTY])" &
            ", tbl_PRINT_MGR.PRINT_MGR_STATUS = IIf(IsNull([PRINT_MGR_STATUS]),0,[PRINT_MGR_STATUS])" &
            ", tbl_PRINT_MGR.PRINT_MGR_DATE = IIf(IsNull([PRINT_MGR_DATE]),#1/1/1901#,[PRINT_MGR_DATE])"
            ' PRINT_MGR_QTY defaults to 0 here, while PRINT_SET_QTY in tbl_TEMPLATE_PRINT_SET
            ' defaults to 1.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 24th call. PRINT_MGR_STATUS defaults to 0, so print-manager rows with a
            ' NULL status now match status 0. PRINT_MGR_DATE becomes the early fill-in date.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_PROPERTY
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_PROPERTY, tbl_COMPANY_INFO SET " &
            "tbl_PROPERTY.PROPERTY_NAME = IIf(IsNull([PROPERTY_NAME]),'.',[PROPERTY_NAME])" &
            ", tbl_PROPERTY.PROPERTY_ADDRESS = IIf(IsNull([PROPERTY_ADDRESS]),'.',[PROPERTY_ADDRESS])" &
            ", tbl_PROPERTY.PROPERTY_CITY = IIf(IsNull([PROPERTY_CITY]),'.',[PROPERTY_CITY])" &
            ", tbl_PROPERTY.PROPERTY_STATE = IIf(IsNull([PROPERTY_STATE]),'.',[PROPERTY_STATE])" &
            ", tbl_PROPERTY.PROPERTY_ZIP = IIf(IsNull([PROPERTY_ZIP]),'.',[PROPERTY_ZIP])" &
            ", tbl_PROPERTY.PROPERTY_MAILING_ADDRESS = IIf(IsNull([PROPERTY_MAILING_ADDRESS]),'.',[PROPERTY_MAILING_ADDRESS])" &
            ", tbl_PROPERTY.PROPERTY_MAILING_CITY = IIf(IsNull([PROPERTY_MAILING_CITY]),'.',[PROPERTY_MAILING_CITY])" &
            ", tbl_PROPERTY.PROPERTY_MAILING_STATE = IIf(IsNull([PROPERTY_MAILING_STATE]),'.',[PROPERTY_MAILING_STATE])" &
            ", tbl_PROPERTY.PROPERTY_MAILING_ZIP = IIf(IsNull([PROPERTY_MAILING_ZIP]),'.',[PROPERTY_MAILING_ZIP])" &
            ", tbl_PROPERTY.PROPERTY_OWNER_NAME = IIf(IsNull([PROPERTY_OWNER_NAME]),'.',[PROPERTY_OWNER_NAME])" &
            ", tbl_PROPERTY.PROPERTY_OWNER_ADDRESS = IIf(IsNull([PROPERTY_OWNER_ADDRESS]),'.',[PROPERTY_OWNER_ADDRESS])" &
            ", tbl_PROPERTY.PROPERTY_OWNER_CITY = IIf(IsNull([PROPERTY_OWNER_CITY]),'.',[PROPERTY_OWNER_CITY])" &
            ", tbl_PROPERTY.PROPERTY_OWNER_STATE = IIf(IsNull([PROPERTY_OWNER_STATE]),'.',[PROPERTY_OWNER_STATE])" &
            ", tbl_PROPERTY.PROPERTY_OWNER_ZIP = IIf(IsNull([PROPERTY_OWNER_ZIP]),'.',[PROPERTY_OWNER_ZIP])" &
            ", tbl_PROPERTY.PROPERTY_OWNER_PHONE = IIf(IsNull([PROPERTY_OWNER_PHONE]),'.',[PROPERTY_OWNER_PHONE])" &
            ", tbl_PROPERTY.PROPERTY_DESCRIPTION = IIf(IsNull([PROPERTY_DESCRIPTION]),'.',[PROPERTY_DESCRIPTION])" &
            ", tbl_PROPERTY.PROPERTY_COMMENTS = IIf(IsNull([PROPERTY_COMMENTS]),'.',[PROPERTY_COMMENTS])" &
            ", tbl_PROPERTY.PROPERTY_EFFECTIVE_DATE = IIf(IsNull([PROPERTY_EFFECTIVE_DATE]),'.',[PROPERTY_EFFECTIVE_DATE])" &
            ", tbl_PROPERTY.PROPERTY_RENEWAL_DATE = IIf(IsNull([PROPERTY_RENEWAL_DATE]),'.',[PROPERTY_RENEWAL_DATE])" &
            ", tbl_PROPERTY.PROPERTY_CONTRACT_TYPE = IIf(IsNull([PROPERTY_CONTRACT_TYPE]),'.',[PROPERTY_CONTRACT_TYPE])" &
            ", tbl_PROPERTY.PROPERTY_PHONE = IIf(IsNull([PROPERTY_PHONE]),'.',[PROPERTY_PHONE])" &
            ", tbl_PROPERTY.PROPERTY_FAX = IIf(IsNull([PROPERTY_FAX]),'.',[PROPERTY_FAX])" &
            ", tbl_PROPERTY.PROPERTY_BILLING_CODE = IIf(IsNull([PROPERTY_BILLING_CODE]),'.',[PROPERTY_BILLING_CODE])" &
            ", tbl_PROPERTY.PROPERTY_BILLING_NAME = IIf(IsNull([PROPERTY_BILLING_NAME]),'.',[PROPERTY_BILLING_NAME])" &
            ", tbl_PROPERTY.PROPERTY_DAILY_RATE = IIf(IsNull([PROPERTY_DAILY_RATE]),0,[PROPERTY_DAILY_RATE])" &
            ", tbl_PROPERTY.PROPERTY_HOURLY_RATE = IIf(IsNull([PROPERTY_HOURLY_RATE]),0,[PROPERTY_HOURLY_RATE])" &
            ", tbl_PROPERTY.PROPERTY_INACTIVE = IIf(IsNull([PROPERTY_INACTIVE]),False,[PROPERTY_INACTIVE])" &
            ", tbl_PROPERTY.PROPERTY_COMPANY = IIf(IsNull([PROPERTY_COMPANY]),[COMPANY_NAME],[PROPERTY_COMPANY])" &
            ", tbl_PROPERTY.PROPERTY_COURT = IIf(IsNull([PROPERTY_COURT]),'.',[PROPERTY_COURT])"
            ' The fallback for PROPERTY_COMPANY is an unqualified [COMPANY_NAME]. It resolves to
            ' tbl_COMPANY_INFO only as long as tbl_PROPERTY has no column with that name. As with
            ' the other comma joins, an empty tbl_COMPANY_INFO means no property row is updated.
            ' PROPERTY_EFFECTIVE_DATE and PROPERTY_RENEWAL_DATE get '.', the text default, rather
            ' than the fill-in date.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 25th call, after the comma-joined property statement. As with the trip
            ' tables, the number of tbl_COMPANY_INFO rows decides how many times each property row
            ' is visited. With one company row, a NULL PROPERTY_COMPANY receives that row's
            ' COMPANY_NAME, which may itself be NULL.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_QB_HISTORY
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_QB_HISTORY SET " &
            "tbl_QB_HISTORY.QB_HISTORY_TYPE = IIf(IsNull([QB_HISTORY_TYPE]),'.',[QB_HISTORY_TYPE])" &
            ", tbl_QB_HISTORY.QB_HISTORY_INVOICE = IIf(IsNull([QB_HISTORY_INVOICE]),'.',[QB_HISTORY_INVOICE])" &
            ", tbl_QB_HISTORY.QB_HISTORY_PAYMENT_ID = IIf(IsNull([QB_HISTORY_PAYMENT_ID]),0,[QB_HISTORY_PAYMENT_ID])" &
            ", tbl_QB_HISTORY.QB_HISTORY_TRANS_DATE = IIf(IsNull([QB_HISTORY_TRANS_DATE]),#1/1/1901#,[QB_HISTORY_TRANS_DATE])" &
            ", tbl_QB_HISTORY.QB_HISTORY_ALIAS = IIf(IsNull([QB_HISTORY_ALIAS]),'.',[QB_HISTORY_ALIAS])" &
            ", tbl_QB_HISTORY.QB_HISTORY_STATUS = IIf(IsNull([QB_HISTORY_STATUS]),0,[QB_HISTORY_STATUS])"
            ' QB_HISTORY_PAYMENT_ID and QB_HISTORY_STATUS default to 0, and QB_HISTORY_TRANS_DATE
            ' to the early fill-in date. A history row that was wholly NULL ends as type '.',
            ' invoice '.', payment id 0 and status 0.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 26th call. The next statement fills the export and import parameters.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_QB_PARAMETERS
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_QB_PARAMETERS SET " &
            "tbl_QB_PARAMETERS.QB_EXPORT_LOC = IIf(IsNull([QB_EXPORT_LOC]),'.',[QB_EXPORT_LOC])" &
            ", tbl_QB_PARAMETERS.QB_IMPORT_LOC = IIf(IsNull([QB_IMPORT_LOC]),'.',[QB_IMPORT_LOC])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_ACCOUNT = IIf(IsNull([QB_DEFAULT_ACCOUNT]),'.',[QB_DEFAULT_ACCOUNT])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_TAX_ACCOUNT = IIf(IsNull([QB_DEFAULT_TAX_ACCOUNT]),'.',[QB_DEFAULT_TAX_ACCOUNT])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_IMP_CUST = IIf(IsNull([QB_DEFAULT_IMP_CUST]),'.',[QB_DEFAULT_IMP_CUST])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_TRN_CUST = IIf(IsNull([QB_DEFAULT_TRN_CUST]),'.',[QB_DEFAULT_TRN_CUST])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_BASE_NAME = IIf(IsNull([QB_DEFAULT_ITEM_BASE_NAME]),'.',[QB_DEFAULT_ITEM_BASE_NAME])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_BASE_DESC = IIf(IsNull([QB_DEFAULT_ITEM_BASE_DESC]),'.',[QB_DEFAULT_ITEM_BASE_DESC])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_STORAGE_NAME = IIf(IsNull([QB_DEFAULT_ITEM_STORAGE_NAME]),'.',[QB_DEFAULT_ITEM_STORAGE_NAME])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_STORAGE_DESC = IIf(IsNull([QB_DEFAULT_ITEM_STORAGE_DESC]),'.',[QB_DEFAULT_ITEM_STORAGE_DESC])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MILEAGE_NAME = IIf(IsNull([QB_DEFAULT_ITEM_MILEAGE_NAME]),'.',[QB_DEFAULT_ITEM_MILEAGE_NAME])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MILEAGE_DESC = IIf(IsNull([QB_DEFAULT_ITEM_MILEAGE_DESC]),'.',[QB_DEFAULT_ITEM_MILEAGE_DESC])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MISC_NAME = IIf(IsNull([QB_DEFAULT_ITEM_MISC_NAME]),'.',[QB_DEFAULT_ITEM_MISC_NAME])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MISC_DESC = IIf(IsNull([QB_DEFAULT_ITEM_MISC_DESC]),'.',[QB_DEFAULT_ITEM_MISC_DESC])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_TAX_NAME = IIf(IsNull([QB_DEFAULT_ITEM_TAX_NAME]),'.',[QB_DEFAULT_ITEM_TAX_NAME])" &
            ", tbl_QB_PARAMETERS.QB_DEFAULT_ITEM_TAX_DESC = IIf(IsNull([QB_DEFAULT_ITEM_TAX_DESC]),'.',[QB_DEFAULT_ITEM_TAX_DESC])" &
            ", tbl_QB_PARAMETERS.QB_SHOW_DISCLAIMER = IIf(IsNull([QB_SHOW_DISCLAIMER]),False,[QB_SHOW_DISCLAIMER])" &
            ", tbl_QB_PARAMETERS.QB_INVOICE_OVERLAP = IIf(IsNull([QB_INVOICE_OVERLAP]),False,[QB_INVOICE_OVERLAP])"
            ' Every location, account, customer and item name or description in tbl_QB_PARAMETERS
            ' defaults to '.'. QB_SHOW_DISCLAIMER and QB_INVOICE_OVERLAP default to False. A
            ' parameter row that was wholly NULL ends with '.' in all sixteen text columns and
            ' both flags off.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 27th call. The three remaining QB-related statements are tbl_QB_PPE here
            ' and tbl_QB_HISTORY, which ran just before tbl_QB_PARAMETERS.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_QB_PPE
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_QB_PPE SET " &
            "tbl_QB_PPE.QB_PPE_TYPE = IIf(IsNull([QB_PPE_TYPE]),'.',[QB_PPE_TYPE])" &
            ", tbl_QB_PPE.QB_PPE_INVOICE = IIf(IsNull([QB_PPE_INVOICE]),'.',[QB_PPE_INVOICE])" &
            ", tbl_QB_PPE.QB_PPE_PAYMENT_ID = IIf(IsNull([QB_PPE_PAYMENT_ID]),0,[QB_PPE_PAYMENT_ID])" &
            ", tbl_QB_PPE.QB_PPE_STATUS = IIf(IsNull([QB_PPE_STATUS]),0,[QB_PPE_STATUS])" &
            ", tbl_QB_PPE.QB_PPE_AMOUNT = IIf(IsNull([QB_PPE_AMOUNT]),0,[QB_PPE_AMOUNT])"
            ' QB_PPE_AMOUNT, QB_PPE_PAYMENT_ID and QB_PPE_STATUS default to 0. A sum of amounts
            ' gives the same total as before the pass, since SUM skips NULLs and 0 adds nothing.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 28th call. The next statement's text is built outside this method, so
            ' its contents are not visible here.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_RC_DATA
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = TowAdminGlobal.UpdateNULL_tbl_RC_DATA()
            ' The tbl_RC_DATA statement comes from TowAdminGlobal.UpdateNULL_tbl_RC_DATA() instead
            ' of being written inline, so its columns and defaults are kept there. If that text
            ' fails to run, every table after this one is skipped.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 29th call. The text returned by UpdateNULL_tbl_RC_DATA is assigned and
            ' run as it stands, with nothing checked in between. Any change to that function's
            ' output takes effect here on the next pass.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_REPORT_CODES
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_REPORT_CODES SET " &
            "tbl_REPORT_CODES.REPORT_CODES_CODE = IIf(IsNull([REPORT_CODES_CODE]),'.',[REPORT_CODES_CODE])" &
            ", tbl_REPORT_CODES.REPORT_CODES_DESCRIPTION = IIf(IsNull([REPORT_CODES_DESCRIPTION]),'.',[REPORT_CODES_DESCRIPTION])" &
            ", tbl_REPORT_CODES.REPORT_CODES_TYPE = IIf(IsNull([REPORT_CODES_TYPE]),0,[REPORT_CODES_TYPE])" &
            ", tbl_REPORT_CODES.REPORT_CODES_INACTIVE = IIf(IsNull([REPORT_CODES_INACTIVE]),False,[REPORT_CODES_INACTIVE])"
            ' REPORT_CODES_TYPE defaults to 0 and REPORT_CODES_INACTIVE to False. A code row whose
            ' inactive flag was NULL now reads as active.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 30th call. The next statement is the last one before the security
            ' tables.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_ROI_TRUCK
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_ROI_TRUCK SET " &
            "tbl_ROI_TRUCK.TRUCK_NUMBER = IIf(IsNull([TRUCK_NUMBER]),'.',[TRUCK_NUMBER])" &
            ", tbl_ROI_TRUCK.INVOICE_NUMBER = IIf(IsNull([INVOICE_NUMBER]),'.',[INVOICE_NUMBER])" &
            ", tbl_ROI_TRUCK.BASE_RATE = IIf(IsNull([BASE_RATE]),0,[BASE_RATE])" &
            ", tbl_ROI_TRUCK.MILEAGE_RATE = IIf(IsNull([MILEAGE_RATE]),0,[MILEAGE_RATE])" &
            ", tbl_ROI_TRUCK.MISC_CHARGE = IIf(IsNull([MISC_CHARGE]),0,[MISC_CHARGE])" &
            ", tbl_ROI_TRUCK.PAYMENT_BASE = IIf(IsNull([PAYMENT_BASE]),0,[PAYMENT_BASE])" &
            ", tbl_ROI_TRUCK.TOW_TIME = IIf(IsNull([TOW_TIME]),0,[TOW_TIME])" &
            ", tbl_ROI_TRUCK.EXPENDITURES = IIf(IsNull([EXPENDITURES]),0,[EXPENDITURES])"
            ' BASE_RATE and MILEAGE_RATE also exist in tbl_COMPANY_INFO. They need no prefix here
            ' because this statement names only tbl_ROI_TRUCK.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 31st call. The ROI statement fills money and time columns with 0. A row
            ' with a NULL PAYMENT_BASE and a NULL EXPENDITURES now shows 0 for both, so a
            ' difference taken between them gives 0 rather than NULL.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_SECURITY
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_SECURITY SET " &
            "tbl_SECURITY.SECURITY_FIRST = IIf(IsNull([SECURITY_FIRST]),'0XlHKnpNJVvPuRVHjmXSlm6OD5G6Z5Dj/DADAi8cPEc=',[SECURITY_FIRST])" &
            ", tbl_SECURITY.SECURITY_LAST = IIf(IsNull([SECURITY_LAST]),'0XlHKnpNJVvPuRVHjmXSlm6OD5G6Z5Dj/DADAi8cPEc=',[SECURITY_LAST])" &
            ", tbl_SECURITY.SECURITY_PASSWORD = IIf(IsNull([SECURITY_PASSWORD]),'0XlHKnpNJVvPuRVHjmXSlm6OD5G6Z5Dj/DADAi8cPEc=',[SECURITY_PASSWORD])" &
            ", tbl_SECURITY.SECURITY_DISPATCH_ADD = IIf(IsNull([SECURITY_DISPATCH_ADD]),False,[SECURITY_DISPATCH_ADD])" &
            ", tbl_SECURITY.SECURITY_DISPATCH_EDIT = IIf(IsNull([SECURITY_DISPATCH_EDIT]),False,[SECURITY_DISPATCH_EDIT])" &
            ", tbl_SECURITY.SECURITY_DISPATCH_DELETE = IIf(IsNull([SECURITY_DISPATCH_DELETE]),False,[SECURITY_DISPATCH_DELETE])" &
            ", tbl_SECURITY.SECURITY_IMPOUND_ADD = IIf(IsNull([SECURITY_IMPOUND_ADD]),False,[SECURITY_IMPOUND_ADD])" &
            ", tbl_SECURITY.SECURITY_IMPOUND_EDIT = IIf(IsNull([SECURITY_IMPOUND_EDIT]),False,[SECURITY_IMPOUND_EDIT])" &
            ", tbl_SECURITY.SECURITY_IMPOUND_DELETE = IIf(IsNull([SECURITY_IMPOUND_DELETE]),False,[SECURITY_IMPOUND_DELETE])" &
            ", tbl_SECURITY.SECURITY_TRANSPORT_ADD = IIf(IsNull([SECURITY_TRANSPORT_ADD]),False,[SECURITY_TRANSPORT_ADD])" &
            ", tbl_SECURITY.SECURITY_TRANSPORT_EDIT = IIf(IsNull([SECURITY_TRANSPORT_EDIT]),False,[SECURITY_TRANSPORT_EDIT])" &
            ", tbl_SECURITY.SECURITY_TRANSPORT_DELETE = IIf(IsNull([SECURITY_TRANSPORT_DELETE]),False,[SECURITY_TRANSPORT_DELETE])" &
            ", tbl_SECURITY.SECURITY_CONFIGURATION_ADD = IIf(IsNull([SECURITY_CONFIGURATION_ADD]),False,[SECURITY_CONFIGURATION_ADD])" &
            ", tbl_SECURITY.SECURITY_CONFIGURATION_EDIT = IIf(IsNull([SECURITY_CONFIGURATION_EDIT]),False,[SECURITY_CONFIGURATION_EDIT])" &
            ", tbl_SECURITY.SECURITY_CONFIGURATION_DELETE = IIf(IsNull([SECURITY_CONFIGURATION_DELETE]),False,[SECURITY_CONFIGURATION_DELETE])" &
            ", tbl_SECURITY.SECURITY_PRINT = IIf(IsNull([SECURITY_PRINT]),False,[SECURITY_PRINT])" &
            ", tbl_SECURITY.SECURITY_FINANCIAL = IIf(IsNull([SECURITY_FINANCIAL]),False,[SECURITY_FINANCIAL])" &
            ", tbl_SECURITY.SECURITY_ACTIVATE = IIf(IsNull([SECURITY_ACTIVATE]),False,[SECURITY_ACTIVATE])" &
            ", tbl_SECURITY.SECURITY_SECURITY = IIf(IsNull([SECURITY_SECURITY]),False,[SECURITY_SECURITY])" &
            ", tbl_SECURITY.SECURITY_ADVANCED = IIf(IsNull([SECURITY_ADVANCED]),False,[SECURITY_ADVANCED])" &
            ", tbl_SECURITY.SECURITY_LEVEL = IIf(IsNull([SECURITY_LEVEL]),'zrAXV9UThnZlmqWdaUuKf6bdak941lxwQZBxu+e0bEw=',[SECURITY_LEVEL])" &
            ", tbl_SECURITY.SECURITY_EXPIRATION = IIf(IsNull([SECURITY_EXPIRATION]), '" & TowAdminGlobal.SecurityEncryptText(TowAdminGlobal.SecurityEncryptText(TowAdminGlobal.SecurityEncryptText("1/1/2101"))) & "', [SECURITY_EXPIRATION])"
            ' The name, password and level defaults are opaque encoded strings. Replace them only
            ' with text produced the same way, never with plain values. Every permission flag
            ' defaults to False, so a user row with NULL permissions ends with each of them off.
            ' The expiration default is built in VB by three nested SecurityEncryptText calls,
            ' which run every time this text is built, even when no row is NULL. The result goes
            ' between single quotes without escaping, so the statement only parses if that output
            ' contains no apostrophe.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 32nd call. The three nested SecurityEncryptText calls ran once, when the
            ' text was built just before ExecuteNonQuery. If one of them throws, the statement
            ' never runs, and this call and tables 33 to 46 are skipped.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_TASKS
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_TASKS SET " &
            "tbl_TASKS.TASK_START_TIME = IIf(IsNull([TASK_START_TIME]),#1/1/1901#,[TASK_START_TIME])" &
            ", tbl_TASKS.TASK_END_TIME = IIf(IsNull([TASK_END_TIME]),#1/1/1901#,[TASK_END_TIME])" &
            ", tbl_TASKS.TASK_CREATED_BY = IIf(IsNull([TASK_CREATED_BY]),'.',[TASK_CREATED_BY])" &
            ", tbl_TASKS.TASK_ASSIGNED_TO = IIf(IsNull([TASK_ASSIGNED_TO]),'.',[TASK_ASSIGNED_TO])" &
            ", tbl_TASKS.TASK_LOCATION = IIf(IsNull([TASK_LOCATION]),'.',[TASK_LOCATION])" &
            ", tbl_TASKS.TASK_PRIORITY = IIf(IsNull([TASK_PRIORITY]),0,[TASK_PRIORITY])" &
            ", tbl_TASKS.TASK_SUBJECT = IIf(IsNull([TASK_SUBJECT]),'.',[TASK_SUBJECT])" &
            ", tbl_TASKS.TASK_DESCRIPTION = IIf(IsNull([TASK_DESCRIPTION]),'.',[TASK_DESCRIPTION])" &
            ", tbl_TASKS.TASK_TYPE = IIf(IsNull([TASK_TYPE]),'.',[TASK_TYPE])" &
            ", tbl_TASKS.TASK_COMPLETE = IIf(IsNull([TASK_COMPLETE]),False,[TASK_COMPLETE])"
            ' TASK_PRIORITY defaults to 0 and TASK_COMPLETE to False, so a NULL task ends up as
            ' open with priority 0.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 33rd call. TASK_START_TIME and TASK_END_TIME both become the early
            ' fill-in date when NULL. A task that had both NULL now has a duration of end minus
            ' start equal to 0, and not a NULL.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_TEMPLATE_CHARGES_IMPOUND
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " &
            "tbl_TEMPLATE_CHARGES_IMPOUND.TEMPLATE_NAME = IIf(IsNull([TEMPLATE_NAME]),'.',[TEMPLATE_NAME])" &
            ", tbl_TEMPLATE_CHARGES_IMPOUND.CHARGE_CODE = IIf(IsNull([CHARGE_CODE]),'.',[CHARGE_CODE])" &
            ", tbl_TEMPLATE_CHARGES_IMPOUND.CHARGE_DESCRIPTION = IIf(IsNull([CHARGE_DESCRIPTION]),'.',[CHARGE_DESCRIPTION])" &
            ", tbl_TEMPLATE_CHARGES_IMPOUND.CHARGE_BASE_RATE = IIf(IsNull([CHARGE_BASE_RATE]),0,[CHARGE_BASE_RATE])" &
            ", tbl_TEMPLATE_CHARGES_IMPOUND.CHARGE_QTY = IIf(IsNull([CHARGE_QTY]),0,[CHARGE_QTY])" &
            ", tbl_TEMPLATE_CHARGES_IMPOUND.CHARGE_TAX_RATE = IIf(IsNull([CHARGE_TAX_RATE]),0,[CHARGE_TAX_RATE])"
            ' TEMPLATE_NAME defaults to '.'. Template charge rows whose name was NULL now all
            ' share the name '.', so a lookup by template name gathers them into one template.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 34th call. The transport template charges follow with the same column
            ' list.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_TEMPLATE_CHARGES_TRANSPORT
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORT SET " &
            "tbl_TEMPLATE_CHARGES_TRANSPORT.TEMPLATE_NAME = IIf(IsNull([TEMPLATE_NAME]),'.',[TEMPLATE_NAME])" &
            ", tbl_TEMPLATE_CHARGES_TRANSPORT.CHARGE_CODE = IIf(IsNull([CHARGE_CODE]),'.',[CHARGE_CODE])" &
            ", tbl_TEMPLATE_CHARGES_TRANSPORT.CHARGE_DESCRIPTION = IIf(IsNull([CHARGE_DESCRIPTION]),'.',[CHARGE_DESCRIPTION])" &
            ", tbl_TEMPLATE_CHARGES_TRANSPORT.CHARGE_BASE_RATE = IIf(IsNull([CHARGE_BASE_RATE]),0,[CHARGE_BASE_RATE])" &
            ", tbl_TEMPLATE_CHARGES_TRANSPORT.CHARGE_QTY = IIf(IsNull([CHARGE_QTY]),0,[CHARGE_QTY])" &
            ", tbl_TEMPLATE_CHARGES_TRANSPORT.CHARGE_TAX_RATE = IIf(IsNull([CHARGE_TAX_RATE]),0,[CHARGE_TAX_RATE])"
            ' The template charge tables use the same defaults as the live charge tables above.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 35th call. The next four statements are template tables. Two of them use
            ' the comma join with tbl_COMPANY_INFO, and a third, tbl_TEMPLATE_TRANSPORTS, follows
            ' after the print-set statement.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_TEMPLATE_DISPATCH
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH, tbl_COMPANY_INFO SET " &
            "tbl_TEMPLATE_DISPATCH.INVOICE_NUMBER = IIf(IsNull([INVOICE_NUMBER]),'NONE',[INVOICE_NUMBER])" &
            ", tbl_TEMPLATE_DISPATCH.CALL_TIME = IIf(IsNull([CALL_TIME]),#1/1/1901#,[CALL_TIME])" &
            ", tbl_TEMPLATE_DISPATCH.PICKUP_TIME_REQUESTED = IIf(IsNull([PICKUP_TIME_REQUESTED]),#1/1/1901#,[PICKUP_TIME_REQUESTED])" &
            ", tbl_TEMPLATE_DISPATCH.PICKUP_TIME_ESTIMATED = IIf(IsNull([PICKUP_TIME_ESTIMATED]),#1/1/1901#,[PICKUP_TIME_ESTIMATED])" &
            ", tbl_TEMPLATE_DISPATCH.PICKUP_TIME_ACTUAL = IIf(IsNull([PICKUP_TIME_ACTUAL]),#1/1/1901#,[PICKUP_TIME_ACTUAL])" &
            ", tbl_TEMPLATE_DISPATCH.DROP_TIME_ESTIMATED = IIf(IsNull([DROP_TIME_ESTIMATED]),#1/1/1901#,[DROP_TIME_ESTIMATED])" &
            ", tbl_TEMPLATE_DISPATCH.DROP_TIME_ACTUAL = IIf(IsNull([DROP_TIME_ACTUAL]),#1/1/1901#,[DROP_TIME_ACTUAL])" &
            ", tbl_TEMPLATE_DISPATCH.ESTIMATED_TRANSIT_TIME = IIf(IsNull([ESTIMATED_TRANSIT_TIME]),0,[ESTIMATED_TRANSIT_TIME])" &
            ", tbl_TEMPLATE_DISPATCH.COMPANY_NAME = IIf(IsNull([tbl_TEMPLATE_DISPATCH.COMPANY_NAME]),[tbl_COMPANY_INFO.COMPANY_NAME],[tbl_TEMPLATE_DISPATCH.COMPANY_NAME])" &
            ", tbl_TEMPLATE_DISPATCH.EMPLOYEE_CODE = IIf(IsNull([EMPLOYEE_CODE]),'Unassigned',[EMPLOYEE_CODE])" &
            ", tbl_TEMPLATE_DISPATCH.TRUCK_NUMBER = IIf(IsNull([TRUCK_NUMBER]),'Unassigned',[TRUCK_NUMBER])" &
            ", tbl_TEMPLATE_DISPATCH.CONTACT_NAME = IIf(IsNull([CONTACT_NAME]),'.',[CONTACT_NAME])" &
            ", tbl_TEMPLATE_DISPATCH.CONTACT_PHONE = IIf(IsNull([CONTACT_PHONE]),'.',[CONTACT_PHONE])" &
            ", tbl_TEMPLATE_DISPATCH.PICKUP_LOCATION = IIf(IsNull([PICKUP_LOCATION]),'.',[PICKUP_LOCATION])" &
            ", tbl_TEMPLATE_DISPATCH.PICKUP_ADDRESS = IIf(IsNull([PICKUP_ADDRESS]),'.',[PICKUP_ADDRESS])" &
            ", tbl_TEMPLATE_DISPATCH.PICKUP_CITY = IIf(IsNull([PICKUP_CITY]),'.',[PICKUP_CITY])" &
            ", tbl_TEMPLATE_DISPATCH.PICKUP_STATE = IIf(IsNull([PICKUP_STATE]),'.',[PICKUP_STATE])" &
            ", tbl_TEMPLATE_DISPATCH.PICKUP_ZIP = IIf(IsNull([PICKUP_ZIP]),'.',[PICKUP_ZIP])" &
            ", tbl_TEMPLATE_DISPATCH.DROP_LOCATION = IIf(IsNull([DROP_LOCATION]),'.',[DROP_LOCATION])" &
            ", tbl_TEMPLATE_DISPATCH.DROP_ADDRESS = IIf(IsNull([DROP_ADDRESS]),'.',[DROP_ADDRESS])" &
            ", tbl_TEMPLATE_DISPATCH.DROP_CITY = IIf(IsNull([DROP_CITY]),'.',[DROP_CITY])" &
            ", tbl_TEMPLATE_DISPATCH.DROP_STATE = IIf(IsNull([DROP_STATE]),'.',[DROP_STATE])" &
            ", tbl_TEMPLATE_DISPATCH.DROP_ZIP = IIf(IsNull([DROP_ZIP]),'.',[DROP_ZIP])" &
            ", tbl_TEMPLATE_DISPATCH.TOTAL_DISTANCE = IIf(IsNull([TOTAL_DISTANCE]),0,[TOTAL_DISTANCE])" &
            ", tbl_TEMPLATE_DISPATCH.BILLING_NAME = IIf(IsNull([BILLING_NAME]),'.',[BILLING_NAME])" &
            ", tbl_TEMPLATE_DISPATCH.PO_NUMBER = IIf(IsNull([PO_NUMBER]),'.',[PO_NUMBER])" &
            ", tbl_TEMPLATE_DISPATCH.TAX_RATE = IIf(IsNull([tbl_TEMPLATE_DISPATCH.TAX_RATE]),0,[tbl_TEMPLATE_DISPATCH.TAX_RATE])" &
            ", tbl_TEMPLATE_DISPATCH.BASE_RATE = IIf(IsNull([tbl_TEMPLATE_DISPATCH.BASE_RATE]),0,[tbl_TEMPLATE_DISPATCH.BASE_RATE])" &
            ", tbl_TEMPLATE_DISPATCH.EXTRA_MILES = IIf(IsNull([EXTRA_MILES]),0,[EXTRA_MILES])" &
            ", tbl_TEMPLATE_DISPATCH.EXTRA_MILES_RATE = IIf(IsNull([EXTRA_MILES_RATE]),0,[EXTRA_MILES_RATE])" &
            ", tbl_TEMPLATE_DISPATCH.VEHICLE_VIN = IIf(IsNull([VEHICLE_VIN]),'.',[VEHICLE_VIN])" &
            ", tbl_TEMPLATE_DISPATCH.VEHICLE_MAKE = IIf(IsNull([VEHICLE_MAKE]),'.',[VEHICLE_MAKE])" &
            ", tbl_TEMPLATE_DISPATCH.VEHICLE_MODEL = IIf(IsNull([VEHICLE_MODEL]),'.',[VEHICLE_MODEL])" &
            ", tbl_TEMPLATE_DISPATCH.VEHICLE_YEAR = IIf(IsNull([VEHICLE_YEAR]),'.',[VEHICLE_YEAR])" &
            ", tbl_TEMPLATE_DISPATCH.VEHICLE_BODY = IIf(IsNull([VEHICLE_BODY]),'.',[VEHICLE_BODY])" &
            ", tbl_TEMPLATE_DISPATCH.VEHICLE_COLOR = IIf(IsNull([VEHICLE_COLOR]),'.',[VEHICLE_COLOR])" &
            ", tbl_TEMPLATE_DISPATCH.VEHICLE_LICENSE_NUMBER = IIf(IsNull([VEHICLE_LICENSE_NUMBER]),'.',[VEHICLE_LICENSE_NUMBER])" &
            ", tbl_TEMPLATE_DISPATCH.VEHICLE_LICENSE_STATE = IIf(IsNull([VEHICLE_LICENSE_STATE]),'.',[VEHICLE_LICENSE_STATE])" &
            ", tbl_TEMPLATE_DISPATCH.VEHICLE_LICENSE_YEAR = IIf(IsNull([VEHICLE_LICENSE_YEAR]),'.',[VEHICLE_LICENSE_YEAR])" &
            ", tbl_TEMPLATE_DISPATCH.VEHICLE_LICENSE_TYPE = IIf(IsNull([VEHICLE_LICENSE_TYPE]),'.',[VEHICLE_LICENSE_TYPE])" &
            ", tbl_TEMPLATE_DISPATCH.VEHICLE_DRIVER_NUMBER = IIf(IsNull([VEHICLE_DRIVER_NUMBER]),'.',[VEHICLE_DRIVER_NUMBER])" &
            ", tbl_TEMPLATE_DISPATCH.VEHICLE_DRIVER_STATE = IIf(IsNull([VEHICLE_DRIVER_STATE]),'.',[VEHICLE_DRIVER_STATE])" &
            ", tbl_TEMPLATE_DISPATCH.COMMENTS = IIf(IsNull([COMMENTS]),'.',[COMMENTS])" &
            ", tbl_TEMPLATE_DISPATCH.CURRENT_STATUS = IIf(IsNull([CURRENT_STATUS]),'QUEUED',[CURRENT_STATUS])" &
            ", tbl_TEMPLATE_DISPATCH.DISPATCH_COMPLETE = IIf(IsNull([DISPATCH_COMPLETE]),False,[DISPATCH_COMPLETE])" &
            ", tbl_TEMPLATE_DISPATCH.QUEUE_ORDER_CURRENT = IIf(IsNull([QUEUE_ORDER_CURRENT]),0,[QUEUE_ORDER_CURRENT])" &
            ", tbl_TEMPLATE_DISPATCH.QUEUE_ORDER_NEW = IIf(IsNull([QUEUE_ORDER_NEW]),0,[QUEUE_ORDER_NEW])" &
            ", tbl_TEMPLATE_DISPATCH.PICKUP_DISTANCE = IIf(IsNull([PICKUP_DISTANCE]),0,[PICKUP_DISTANCE])" &
            ", tbl_TEMPLATE_DISPATCH.DROP_DISTANCE = IIf(IsNull([DROP_DISTANCE]),0,[DROP_DISTANCE])" &
            ", tbl_TEMPLATE_DISPATCH.PICKUP_RATE = IIf(IsNull([PICKUP_RATE]),0,[PICKUP_RATE])" &
            ", tbl_TEMPLATE_DISPATCH.DROP_RATE = IIf(IsNull([DROP_RATE]),0,[DROP_RATE])" &
            ", tbl_TEMPLATE_DISPATCH.ODOMETER_END = IIf(IsNull([ODOMETER_END]),0,[ODOMETER_END])" &
            ", tbl_TEMPLATE_DISPATCH.ODOMETER_START = IIf(IsNull([ODOMETER_START]),0,[ODOMETER_START])"
            ' This uses the same join and defaults as tbl_DISPATCH, without the account, zone,
            ' odometer-free tracking and last-updated columns that only the live table has. An
            ' empty tbl_COMPANY_INFO leaves every template row untouched.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 36th call. A NULL INVOICE_NUMBER in tbl_TEMPLATE_DISPATCH becomes
            ' 'NONE', the same text the live dispatch table uses. A NULL CURRENT_STATUS becomes
            ' 'QUEUED', as in tbl_DISPATCH.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_TEMPLATE_IMPOUNDS
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS, tbl_COMPANY_INFO SET " &
            "tbl_TEMPLATE_IMPOUNDS.CALL_NUMBER = IIf(IsNull([CALL_NUMBER]),'.',[CALL_NUMBER])" &
            ", tbl_TEMPLATE_IMPOUNDS.COMPANY_NAME = IIf(IsNull([tbl_TEMPLATE_IMPOUNDS.COMPANY_NAME]),[tbl_COMPANY_INFO.COMPANY_NAME],[tbl_TEMPLATE_IMPOUNDS.COMPANY_NAME])" &
            ", tbl_TEMPLATE_IMPOUNDS.EMPLOYEE_NAME = IIf(IsNull([EMPLOYEE_NAME]),'.',[EMPLOYEE_NAME])" &
            ", tbl_TEMPLATE_IMPOUNDS.TRUCK_NUMBER = IIf(IsNull([TRUCK_NUMBER]),'.',[TRUCK_NUMBER])" &
            ", tbl_TEMPLATE_IMPOUNDS.IMPOUND_START = IIf(IsNull([IMPOUND_START]),#1/1/1901#,[IMPOUND_START])" &
            ", tbl_TEMPLATE_IMPOUNDS.IMPOUND_END = IIf(IsNull([IMPOUND_END]),#1/1/1901#,[IMPOUND_END])" &
            ", tbl_TEMPLATE_IMPOUNDS.IMPOUND_LOC = IIf(IsNull([IMPOUND_LOC]),'.',[IMPOUND_LOC])" &
            ", tbl_TEMPLATE_IMPOUNDS.IMPOUND_LOC_ST_ADD = IIf(IsNull([IMPOUND_LOC_ST_ADD]),'.',[IMPOUND_LOC_ST_ADD])" &
            ", tbl_TEMPLATE_IMPOUNDS.IMPOUND_LOC_CITY = IIf(IsNull([IMPOUND_LOC_CITY]),'.',[IMPOUND_LOC_CITY])" &
            ", tbl_TEMPLATE_IMPOUNDS.IMPOUND_LOC_STATE = IIf(IsNull([IMPOUND_LOC_STATE]),'.',[IMPOUND_LOC_STATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.IMPOUND_LOC_ZIP = IIf(IsNull([IMPOUND_LOC_ZIP]),'.',[IMPOUND_LOC_ZIP])" &
            ", tbl_TEMPLATE_IMPOUNDS.AGENCY_NAME = IIf(IsNull([AGENCY_NAME]),'.',[AGENCY_NAME])" &
            ", tbl_TEMPLATE_IMPOUNDS.AGENCY_HOURLY_RATE = IIf(IsNull([AGENCY_HOURLY_RATE]),0,[AGENCY_HOURLY_RATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.AGENCY_DAILY_RATE = IIf(IsNull([AGENCY_DAILY_RATE]),0,[AGENCY_DAILY_RATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.AGENT_NAME = IIf(IsNull([AGENT_NAME]),'.',[AGENT_NAME])" &
            ", tbl_TEMPLATE_IMPOUNDS.PRIVATE_TOW = IIf(IsNull([PRIVATE_TOW]),False,[PRIVATE_TOW])" &
            ", tbl_TEMPLATE_IMPOUNDS.TAX_RATE = IIf(IsNull([tbl_TEMPLATE_IMPOUNDS.TAX_RATE]),0,[tbl_TEMPLATE_IMPOUNDS.TAX_RATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.HOLD_TIME = IIf(IsNull([HOLD_TIME]),0,[HOLD_TIME])" &
            ", tbl_TEMPLATE_IMPOUNDS.STORAGE_LOT = IIf(IsNull([STORAGE_LOT]),'.',[STORAGE_LOT])" &
            ", tbl_TEMPLATE_IMPOUNDS.REMOVE_STORAGE = IIf(IsNull([REMOVE_STORAGE]),0,[REMOVE_STORAGE])" &
            ", tbl_TEMPLATE_IMPOUNDS.NO_STORAGE_LIMIT = IIf(IsNull([NO_STORAGE_LIMIT]),False,[NO_STORAGE_LIMIT])" &
            ", tbl_TEMPLATE_IMPOUNDS.ABANDONED = IIf(IsNull([ABANDONED]),False,[ABANDONED])" &
            ", tbl_TEMPLATE_IMPOUNDS.AVR_RETURNED = IIf(IsNull([AVR_RETURNED]),#1/1/1901#,[AVR_RETURNED])" &
            ", tbl_TEMPLATE_IMPOUNDS.PRINT_NOI = IIf(IsNull([PRINT_NOI]),False,[PRINT_NOI])" &
            ", tbl_TEMPLATE_IMPOUNDS.PRINT_NOCAS = IIf(IsNull([PRINT_NOCAS]),False,[PRINT_NOCAS])" &
            ", tbl_TEMPLATE_IMPOUNDS.PRINT_AVR = IIf(IsNull([PRINT_AVR]),False,[PRINT_AVR])" &
            ", tbl_TEMPLATE_IMPOUNDS.AUCTION_ADVERTISED = IIf(IsNull([AUCTION_ADVERTISED]),#1/1/1901#,[AUCTION_ADVERTISED])" &
            ", tbl_TEMPLATE_IMPOUNDS.AUCTION_DATE = IIf(IsNull([AUCTION_DATE]),#1/1/1901#,[AUCTION_DATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.AUCTION_NAME = IIf(IsNull([AUCTION_NAME]),'.',[AUCTION_NAME])" &
            ", tbl_TEMPLATE_IMPOUNDS.AUCTION_NAME_PHONE = IIf(IsNull([AUCTION_NAME_PHONE]),'.',[AUCTION_NAME_PHONE])" &
            ", tbl_TEMPLATE_IMPOUNDS.AUCTION_NAME_STREET = IIf(IsNull([AUCTION_NAME_STREET]),'.',[AUCTION_NAME_STREET])" &
            ", tbl_TEMPLATE_IMPOUNDS.AUCTION_NAME_CITY = IIf(IsNull([AUCTION_NAME_CITY]),'.',[AUCTION_NAME_CITY])" &
            ", tbl_TEMPLATE_IMPOUNDS.AUCTION_NAME_STATE = IIf(IsNull([AUCTION_NAME_STATE]),'.',[AUCTION_NAME_STATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.AUCTION_NAME_ZIP = IIf(IsNull([AUCTION_NAME_ZIP]),'.',[AUCTION_NAME_ZIP])" &
            ", tbl_TEMPLATE_IMPOUNDS.AUCTION_DRIVER_LICENSE = IIf(IsNull([AUCTION_DRIVER_LICENSE]),'.',[AUCTION_DRIVER_LICENSE])" &
            ", tbl_TEMPLATE_IMPOUNDS.RELEASE_DATE = IIf(IsNull([RELEASE_DATE]),#1/1/1901#,[RELEASE_DATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.RELEASE_NAME = IIf(IsNull([RELEASE_NAME]),'.',[RELEASE_NAME])" &
            ", tbl_TEMPLATE_IMPOUNDS.RELEASE_NAME_PHONE = IIf(IsNull([RELEASE_NAME_PHONE]),'.',[RELEASE_NAME_PHONE])" &
            ", tbl_TEMPLATE_IMPOUNDS.RELEASE_NAME_STREET = IIf(IsNull([RELEASE_NAME_STREET]),'.',[RELEASE_NAME_STREET])" &
            ", tbl_TEMPLATE_IMPOUNDS.RELEASE_NAME_CITY = IIf(IsNull([RELEASE_NAME_CITY]),'.',[RELEASE_NAME_CITY])" &
            ", tbl_TEMPLATE_IMPOUNDS.RELEASE_NAME_STATE = IIf(IsNull([RELEASE_NAME_STATE]),'.',[RELEASE_NAME_STATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.RELEASE_NAME_ZIP = IIf(IsNull([RELEASE_NAME_ZIP]),'.',[RELEASE_NAME_ZIP])" &
            ", tbl_TEMPLATE_IMPOUNDS.RELEASE_DRIVER_LICENSE = IIf(IsNull([RELEASE_DRIVER_LICENSE]),'.',[RELEASE_DRIVER_LICENSE])" &
            ", tbl_TEMPLATE_IMPOUNDS.REMOVE_INVENTORY = IIf(IsNull([REMOVE_INVENTORY]),False,[REMOVE_INVENTORY])" &
            ", tbl_TEMPLATE_IMPOUNDS.PAYMENT_DEPOSIT = IIf(IsNull([PAYMENT_DEPOSIT]),False,[PAYMENT_DEPOSIT])" &
            ", tbl_TEMPLATE_IMPOUNDS.BILLING_NAME = IIf(IsNull([BILLING_NAME]),'.',[BILLING_NAME])" &
            ", tbl_TEMPLATE_IMPOUNDS.PO_NUMBER = IIf(IsNull([PO_NUMBER]),'.',[PO_NUMBER])" &
            ", tbl_TEMPLATE_IMPOUNDS.COURT_NAME = IIf(IsNull([COURT_NAME]),'.',[COURT_NAME])" &
            ", tbl_TEMPLATE_IMPOUNDS.COMMENTS = IIf(IsNull([COMMENTS]),'.',[COMMENTS])" &
            ", tbl_TEMPLATE_IMPOUNDS.AUTHORIZED_AGENT = IIf(IsNull([tbl_TEMPLATE_IMPOUNDS.AUTHORIZED_AGENT]),'.',[tbl_TEMPLATE_IMPOUNDS.AUTHORIZED_AGENT])" &
            ", tbl_TEMPLATE_IMPOUNDS.RO_NAME = IIf(IsNull([RO_NAME]),'.',[RO_NAME])" &
            ", tbl_TEMPLATE_IMPOUNDS.RO_ADDRESS = IIf(IsNull([RO_ADDRESS]),'.',[RO_ADDRESS])" &
            ", tbl_TEMPLATE_IMPOUNDS.RO_CITY = IIf(IsNull([RO_CITY]),'.',[RO_CITY])" &
            ", tbl_TEMPLATE_IMPOUNDS.RO_STATE = IIf(IsNull([RO_STATE]),'.',[RO_STATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.RO_ZIP = IIf(IsNull([RO_ZIP]),'.',[RO_ZIP])" &
            ", tbl_TEMPLATE_IMPOUNDS.RO_PHONE = IIf(IsNull([RO_PHONE]),'.',[RO_PHONE])" &
            ", tbl_TEMPLATE_IMPOUNDS.LO_NAME = IIf(IsNull([LO_NAME]),'.',[LO_NAME])" &
            ", tbl_TEMPLATE_IMPOUNDS.LO_ADDRESS = IIf(IsNull([LO_ADDRESS]),'.',[LO_ADDRESS])" &
            ", tbl_TEMPLATE_IMPOUNDS.LO_CITY = IIf(IsNull([LO_CITY]),'.',[LO_CITY])" &
            ", tbl_TEMPLATE_IMPOUNDS.LO_STATE = IIf(IsNull([LO_STATE]),'.',[LO_STATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.LO_ZIP = IIf(IsNull([LO_ZIP]),'.',[LO_ZIP])" &
            ", tbl_TEMPLATE_IMPOUNDS.LO_PHONE = IIf(IsNull([LO_PHONE]),'.',[LO_PHONE])" &
            ", tbl_TEMPLATE_IMPOUNDS.SO_NAME = IIf(IsNull([SO_NAME]),'.',[SO_NAME])" &
            ", tbl_TEMPLATE_IMPOUNDS.SO_ADDRESS = IIf(IsNull([SO_ADDRESS]),'.',[SO_ADDRESS])" &
            ", tbl_TEMPLATE_IMPOUNDS.SO_CITY = IIf(IsNull([SO_CITY]),'.',[SO_CITY])" &
            ", tbl_TEMPLATE_IMPOUNDS.SO_STATE = IIf(IsNull([SO_STATE]),'.',[SO_STATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.SO_ZIP = IIf(IsNull([SO_ZIP]),'.',[SO_ZIP])" &
            ", tbl_TEMPLATE_IMPOUNDS.SO_PHONE = IIf(IsNull([SO_PHONE]),'.',[SO_PHONE])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_VIN = IIf(IsNull([VEHICLE_VIN]),'.',[VEHICLE_VIN])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_MAKE = IIf(IsNull([VEHICLE_MAKE]),'.',[VEHICLE_MAKE])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_MODEL = IIf(IsNull([VEHICLE_MODEL]),'.',[VEHICLE_MODEL])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_YEAR = IIf(IsNull([VEHICLE_YEAR]),'.',[VEHICLE_YEAR])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_BODY = IIf(IsNull([VEHICLE_BODY]),'.',[VEHICLE_BODY])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_COLOR = IIf(IsNull([VEHICLE_COLOR]),'.',[VEHICLE_COLOR])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_LICENSE_NUMBER = IIf(IsNull([VEHICLE_LICENSE_NUMBER]),'.',[VEHICLE_LICENSE_NUMBER])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_LICENSE_STATE = IIf(IsNull([VEHICLE_LICENSE_STATE]),'.',[VEHICLE_LICENSE_STATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_LICENSE_YEAR = IIf(IsNull([VEHICLE_LICENSE_YEAR]),'.',[VEHICLE_LICENSE_YEAR])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_LICENSE_TYPE = IIf(IsNull([VEHICLE_LICENSE_TYPE]),'.',[VEHICLE_LICENSE_TYPE])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_DRIVER_NUMBER = IIf(IsNull([VEHICLE_DRIVER_NUMBER]),'.',[VEHICLE_DRIVER_NUMBER])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_DRIVER_STATE = IIf(IsNull([VEHICLE_DRIVER_STATE]),'.',[VEHICLE_DRIVER_STATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.OFFICER_NAME = IIf(IsNull([OFFICER_NAME]),'.',[OFFICER_NAME])" &
            ", tbl_TEMPLATE_IMPOUNDS.OFFICER_BADGE = IIf(IsNull([OFFICER_BADGE]),'.',[OFFICER_BADGE])" &
            ", tbl_TEMPLATE_IMPOUNDS.INCIDENT_NUMBER = IIf(IsNull([INCIDENT_NUMBER]),'.',[INCIDENT_NUMBER])" &
            ", tbl_TEMPLATE_IMPOUNDS.INFRACTION_NUMBER = IIf(IsNull([INFRACTION_NUMBER]),'.',[INFRACTION_NUMBER])" &
            ", tbl_TEMPLATE_IMPOUNDS.RFI = IIf(IsNull([RFI]),'.',[RFI])" &
            ", tbl_TEMPLATE_IMPOUNDS.COLLECTIONS = IIf(IsNull([COLLECTIONS]),0,[COLLECTIONS])" &
            ", tbl_TEMPLATE_IMPOUNDS.PICKUP_DISTANCE = IIf(IsNull([PICKUP_DISTANCE]),0,[PICKUP_DISTANCE])" &
            ", tbl_TEMPLATE_IMPOUNDS.DROP_DISTANCE = IIf(IsNull([DROP_DISTANCE]),0,[DROP_DISTANCE])" &
            ", tbl_TEMPLATE_IMPOUNDS.PICKUP_RATE = IIf(IsNull([PICKUP_RATE]),0,[PICKUP_RATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.DROP_RATE = IIf(IsNull([DROP_RATE]),0,[DROP_RATE])" &
            ", tbl_TEMPLATE_IMPOUNDS.SALVAGE_VALUE = IIf(IsNull([SALVAGE_VALUE]),0,[SALVAGE_VALUE])" &
            ", tbl_TEMPLATE_IMPOUNDS.VEHICLE_ENGINE_NUMBER = IIf(IsNull([VEHICLE_ENGINE_NUMBER]),'.',[VEHICLE_ENGINE_NUMBER])" &
            ", tbl_TEMPLATE_IMPOUNDS.RELEASE_ALIAS = IIf(IsNull([RELEASE_ALIAS]),'.',[RELEASE_ALIAS])" &
            ", tbl_TEMPLATE_IMPOUNDS.CERTIFIED_MAIL = IIf(IsNull([CERTIFIED_MAIL]),'.',[CERTIFIED_MAIL])" &
            ", tbl_TEMPLATE_IMPOUNDS.COMMISSION = IIf(IsNull([COMMISSION]),False,[COMMISSION])" &
            ", tbl_TEMPLATE_IMPOUNDS.JUNK = IIf(IsNull([JUNK]),False,[JUNK])" &
            ", tbl_TEMPLATE_IMPOUNDS.CALL_TIME = IIf(IsNull([CALL_TIME]),#1/1/1901#,[CALL_TIME])" &
            ", tbl_TEMPLATE_IMPOUNDS.PICKUP_TIME_REQUESTED = IIf(IsNull([PICKUP_TIME_REQUESTED]),#1/1/1901#,[PICKUP_TIME_REQUESTED])" &
            ", tbl_TEMPLATE_IMPOUNDS.PICKUP_TIME_ESTIMATED = IIf(IsNull([PICKUP_TIME_ESTIMATED]),#1/1/1901#,[PICKUP_TIME_ESTIMATED])" &
            ", tbl_TEMPLATE_IMPOUNDS.PICKUP_TIME_ACTUAL = IIf(IsNull([PICKUP_TIME_ACTUAL]),#1/1/1901#,[PICKUP_TIME_ACTUAL])" &
            ", tbl_TEMPLATE_IMPOUNDS.DROP_TIME_ESTIMATED = IIf(IsNull([DROP_TIME_ESTIMATED]),#1/1/1901#,[DROP_TIME_ESTIMATED])" &
            ", tbl_TEMPLATE_IMPOUNDS.DROP_TIME_ACTUAL = IIf(IsNull([DROP_TIME_ACTUAL]),#1/1/1901#,[DROP_TIME_ACTUAL])" &
            ", tbl_TEMPLATE_IMPOUNDS.ODOMETER_END = IIf(IsNull([ODOMETER_END]),0,[ODOMETER_END])" &
            ", tbl_TEMPLATE_IMPOUNDS.ODOMETER_START = IIf(IsNull([ODOMETER_START]),0,[ODOMETER_START])"
            ' This mirrors the tbl_IMPOUNDS statement without IMPOUND_LAST_UPDATED. The same three
            ' shared columns carry the table prefix, and the same comma join decides whether any
            ' row is touched.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 37th call. Its comma join has run, so with an empty tbl_COMPANY_INFO the
            ' template impound rows still hold every NULL they had.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_TEMPLATE_PRINT_SET
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_PRINT_SET SET " &
            "tbl_TEMPLATE_PRINT_SET.PRINT_SET_NAME = IIf(IsNull([PRINT_SET_NAME]),'UNKNOWN',[PRINT_SET_NAME])" &
            ", tbl_TEMPLATE_PRINT_SET.PRINT_SET_REPORT_NAME = IIf(IsNull([PRINT_SET_REPORT_NAME]),'UNKNOWN',[PRINT_SET_REPORT_NAME])" &
            ", tbl_TEMPLATE_PRINT_SET.PRINT_SET_QTY = IIf(IsNull([PRINT_SET_QTY]),1,[PRINT_SET_QTY])"
            ' NULL names become 'UNKNOWN' rather than '.', and a NULL quantity becomes 1 rather
            ' than 0.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 38th call. tbl_TEMPLATE_PRINT_SET lists only three columns. Any other
            ' column in that table keeps its NULLs.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_TEMPLATE_TRANSPORTS
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS, tbl_COMPANY_INFO SET " &
            "tbl_TEMPLATE_TRANSPORTS.CALL_NUMBER = IIf(IsNull([CALL_NUMBER]),'.',[CALL_NUMBER])" &
            ", tbl_TEMPLATE_TRANSPORTS.COMPANY_NAME = IIf(IsNull([tbl_TEMPLATE_TRANSPORTS.COMPANY_NAME]),[tbl_COMPANY_INFO.COMPANY_NAME],[tbl_TEMPLATE_TRANSPORTS.COMPANY_NAME])" &
            ", tbl_TEMPLATE_TRANSPORTS.EMPLOYEE_CODE = IIf(IsNull([EMPLOYEE_CODE]),'.',[EMPLOYEE_CODE])" &
            ", tbl_TEMPLATE_TRANSPORTS.TRUCK_NUMBER = IIf(IsNull([TRUCK_NUMBER]),'.',[TRUCK_NUMBER])" &
            ", tbl_TEMPLATE_TRANSPORTS.TOW_START = IIf(IsNull([TOW_START]),#1/1/1901#,[TOW_START])" &
            ", tbl_TEMPLATE_TRANSPORTS.TOW_END = IIf(IsNull([TOW_END]),#1/1/1901#,[TOW_END])" &
            ", tbl_TEMPLATE_TRANSPORTS.CONTACT_NAME = IIf(IsNull([CONTACT_NAME]),'.',[CONTACT_NAME])" &
            ", tbl_TEMPLATE_TRANSPORTS.CONTACT_PHONE = IIf(IsNull([CONTACT_PHONE]),'.',[CONTACT_PHONE])" &
            ", tbl_TEMPLATE_TRANSPORTS.PICKUP_LOCATION = IIf(IsNull([PICKUP_LOCATION]),'.',[PICKUP_LOCATION])" &
            ", tbl_TEMPLATE_TRANSPORTS.PICKUP_ADDRESS = IIf(IsNull([PICKUP_ADDRESS]),'.',[PICKUP_ADDRESS])" &
            ", tbl_TEMPLATE_TRANSPORTS.PICKUP_CITY = IIf(IsNull([PICKUP_CITY]),'.',[PICKUP_CITY])" &
            ", tbl_TEMPLATE_TRANSPORTS.PICKUP_STATE = IIf(IsNull([PICKUP_STATE]),'.',[PICKUP_STATE])" &
            ", tbl_TEMPLATE_TRANSPORTS.PICKUP_ZIP = IIf(IsNull([PICKUP_ZIP]),'.',[PICKUP_ZIP])" &
            ", tbl_TEMPLATE_TRANSPORTS.DROP_LOCATION = IIf(IsNull([DROP_LOCATION]),'.',[DROP_LOCATION])" &
            ", tbl_TEMPLATE_TRANSPORTS.DROP_ADDRESS = IIf(IsNull([DROP_ADDRESS]),'.',[DROP_ADDRESS])" &
            ", tbl_TEMPLATE_TRANSPORTS.DROP_CITY = IIf(IsNull([DROP_CITY]),'.',[DROP_CITY])" &
            ", tbl_TEMPLATE_TRANSPORTS.DROP_STATE = IIf(IsNull([DROP_STATE]),'.',[DROP_STATE])" &
            ", tbl_TEMPLATE_TRANSPORTS.DROP_ZIP = IIf(IsNull([DROP_ZIP]),'.',[DROP_ZIP])" &
            ", tbl_TEMPLATE_TRANSPORTS.TOTAL_DISTANCE = IIf(IsNull([TOTAL_DISTANCE]),0,[TOTAL_DISTANCE])" &
            ", tbl_TEMPLATE_TRANSPORTS.BILLING_NAME = IIf(IsNull([BILLING_NAME]),'.',[BILLING_NAME])" &
            ", tbl_TEMPLATE_TRANSPORTS.PO_NUMBER = IIf(IsNull([PO_NUMBER]),'.',[PO_NUMBER])" &
            ", tbl_TEMPLATE_TRANSPORTS.TAX_RATE = IIf(IsNull([tbl_TEMPLATE_TRANSPORTS.TAX_RATE]),0,[tbl_TEMPLATE_TRANSPORTS.TAX_RATE])" &
            ", tbl_TEMPLATE_TRANSPORTS.BASE_RATE = IIf(IsNull([tbl_TEMPLATE_TRANSPORTS.BASE_RATE]),0,[tbl_TEMPLATE_TRANSPORTS.BASE_RATE])" &
            ", tbl_TEMPLATE_TRANSPORTS.EXTRA_MILES = IIf(IsNull([EXTRA_MILES]),0,[EXTRA_MILES])" &
            ", tbl_TEMPLATE_TRANSPORTS.EXTRA_MILES_RATE = IIf(IsNull([EXTRA_MILES_RATE]),0,[EXTRA_MILES_RATE])" &
            ", tbl_TEMPLATE_TRANSPORTS.VEHICLE_VIN = IIf(IsNull([VEHICLE_VIN]),'.',[VEHICLE_VIN])" &
            ", tbl_TEMPLATE_TRANSPORTS.VEHICLE_MAKE = IIf(IsNull([VEHICLE_MAKE]),'.',[VEHICLE_MAKE])" &
            ", tbl_TEMPLATE_TRANSPORTS.VEHICLE_MODEL = IIf(IsNull([VEHICLE_MODEL]),'.',[VEHICLE_MODEL])" &
            ", tbl_TEMPLATE_TRANSPORTS.VEHICLE_YEAR = IIf(IsNull([VEHICLE_YEAR]),'.',[VEHICLE_YEAR])" &
            ", tbl_TEMPLATE_TRANSPORTS.VEHICLE_BODY = IIf(IsNull([VEHICLE_BODY]),'.',[VEHICLE_BODY])" &
            ", tbl_TEMPLATE_TRANSPORTS.VEHICLE_COLOR = IIf(IsNull([VEHICLE_COLOR]),'.',[VEHICLE_COLOR])" &
            ", tbl_TEMPLATE_TRANSPORTS.VEHICLE_LICENSE_NUMBER = IIf(IsNull([VEHICLE_LICENSE_NUMBER]),'.',[VEHICLE_LICENSE_NUMBER])" &
            ", tbl_TEMPLATE_TRANSPORTS.VEHICLE_LICENSE_STATE = IIf(IsNull([VEHICLE_LICENSE_STATE]),'.',[VEHICLE_LICENSE_STATE])" &
            ", tbl_TEMPLATE_TRANSPORTS.VEHICLE_LICENSE_YEAR = IIf(IsNull([VEHICLE_LICENSE_YEAR]),'.',[VEHICLE_LICENSE_YEAR])" &
            ", tbl_TEMPLATE_TRANSPORTS.VEHICLE_LICENSE_TYPE = IIf(IsNull([VEHICLE_LICENSE_TYPE]),'.',[VEHICLE_LICENSE_TYPE])" &
            ", tbl_TEMPLATE_TRANSPORTS.VEHICLE_DRIVER_NUMBER = IIf(IsNull([VEHICLE_DRIVER_NUMBER]),'.',[VEHICLE_DRIVER_NUMBER])" &
            ", tbl_TEMPLATE_TRANSPORTS.VEHICLE_DRIVER_STATE = IIf(IsNull([VEHICLE_DRIVER_STATE]),'.',[VEHICLE_DRIVER_STATE])" &
            ", tbl_TEMPLATE_TRANSPORTS.COMMENTS = IIf(IsNull([COMMENTS]),'.',[COMMENTS])" &
            ", tbl_TEMPLATE_TRANSPORTS.COLLECTIONS = IIf(IsNull([COLLECTIONS]),0,[COLLECTIONS])" &
            ", tbl_TEMPLATE_TRANSPORTS.PICKUP_DISTANCE = IIf(IsNull([PICKUP_DISTANCE]),0,[PICKUP_DISTANCE])" &
            ", tbl_TEMPLATE_TRANSPORTS.DROP_DISTANCE = IIf(IsNull([DROP_DISTANCE]),0,[DROP_DISTANCE])" &
            ", tbl_TEMPLATE_TRANSPORTS.PICKUP_RATE = IIf(IsNull([PICKUP_RATE]),0,[PICKUP_RATE])" &
            ", tbl_TEMPLATE_TRANSPORTS.DROP_RATE = IIf(IsNull([DROP_RATE]),0,[DROP_RATE])" &
            ", tbl_TEMPLATE_TRANSPORTS.COMMISSION = IIf(IsNull([COMMISSION]),False,[COMMISSION])" &
            ", tbl_TEMPLATE_TRANSPORTS.OWNER_NAME = IIf(IsNull([OWNER_NAME]),'.',[OWNER_NAME])" &
            ", tbl_TEMPLATE_TRANSPORTS.OWNER_ADDRESS = IIf(IsNull([OWNER_ADDRESS]),'.',[OWNER_ADDRESS])" &
            ", tbl_TEMPLATE_TRANSPORTS.OWNER_CITY = IIf(IsNull([OWNER_CITY]),'.',[OWNER_CITY])" &
            ", tbl_TEMPLATE_TRANSPORTS.OWNER_STATE = IIf(IsNull([OWNER_STATE]),'.',[OWNER_STATE])" &
            ", tbl_TEMPLATE_TRANSPORTS.OWNER_ZIP = IIf(IsNull([OWNER_ZIP]),'.',[OWNER_ZIP])" &
            ", tbl_TEMPLATE_TRANSPORTS.OWNER_PHONE = IIf(IsNull([OWNER_PHONE]),'.',[OWNER_PHONE])" &
            ", tbl_TEMPLATE_TRANSPORTS.CALL_TIME = IIf(IsNull([CALL_TIME]),#1/1/1901#,[CALL_TIME])" &
            ", tbl_TEMPLATE_TRANSPORTS.PICKUP_TIME_REQUESTED = IIf(IsNull([PICKUP_TIME_REQUESTED]),#1/1/1901#,[PICKUP_TIME_REQUESTED])" &
            ", tbl_TEMPLATE_TRANSPORTS.PICKUP_TIME_ESTIMATED = IIf(IsNull([PICKUP_TIME_ESTIMATED]),#1/1/1901#,[PICKUP_TIME_ESTIMATED])" &
            ", tbl_TEMPLATE_TRANSPORTS.PICKUP_TIME_ACTUAL = IIf(IsNull([PICKUP_TIME_ACTUAL]),#1/1/1901#,[PICKUP_TIME_ACTUAL])" &
            ", tbl_TEMPLATE_TRANSPORTS.DROP_TIME_ESTIMATED = IIf(IsNull([DROP_TIME_ESTIMATED]),#1/1/1901#,[DROP_TIME_ESTIMATED])" &
            ", tbl_TEMPLATE_TRANSPORTS.DROP_TIME_ACTUAL = IIf(IsNull([DROP_TIME_ACTUAL]),#1/1/1901#,[DROP_TIME_ACTUAL])" &
            ", tbl_TEMPLATE_TRANSPORTS.ODOMETER_END = IIf(IsNull([ODOMETER_END]),0,[ODOMETER_END])" &
            ", tbl_TEMPLATE_TRANSPORTS.ODOMETER_START = IIf(IsNull([ODOMETER_START]),0,[ODOMETER_START])"
            ' Transport templates get '.' for a missing EMPLOYEE_CODE and TRUCK_NUMBER, not the
            ' 'Unassigned' used by the dispatch tables.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 39th call. TOW_START and TOW_END both become the early fill-in date when
            ' NULL, so a transport template with both NULL now has an elapsed time of 0.
            ' ODOMETER_END minus ODOMETER_START likewise comes out as 0 when both were NULL.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_TRANSPORTS
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_TRANSPORTS, tbl_COMPANY_INFO SET " &
            "tbl_TRANSPORTS.CALL_NUMBER = IIf(IsNull([CALL_NUMBER]),'.',[CALL_NUMBER])" &
            ", tbl_TRANSPORTS.COMPANY_NAME = IIf(IsNull([tbl_TRANSPORTS.COMPANY_NAME]),[tbl_COMPANY_INFO.COMPANY_NAME],[tbl_TRANSPORTS.COMPANY_NAME])" &
            ", tbl_TRANSPORTS.EMPLOYEE_CODE = IIf(IsNull([EMPLOYEE_CODE]),'.',[EMPLOYEE_CODE])" &
            ", tbl_TRANSPORTS.TRUCK_NUMBER = IIf(IsNull([TRUCK_NUMBER]),'.',[TRUCK_NUMBER])" &
            ", tbl_TRANSPORTS.TOW_START = IIf(IsNull([TOW_START]),#1/1/1901#,[TOW_START])" &
            ", tbl_TRANSPORTS.TOW_END = IIf(IsNull([TOW_END]),#1/1/1901#,[TOW_END])" &
            ", tbl_TRANSPORTS.CONTACT_NAME = IIf(IsNull([CONTACT_NAME]),'.',[CONTACT_NAME])" &
            ", tbl_TRANSPORTS.CONTACT_PHONE = IIf(IsNull([CONTACT_PHONE]),'.',[CONTACT_PHONE])" &
            ", tbl_TRANSPORTS.PICKUP_LOCATION = IIf(IsNull([PICKUP_LOCATION]),'.',[PICKUP_LOCATION])" &
            ", tbl_TRANSPORTS.PICKUP_ADDRESS = IIf(IsNull([PICKUP_ADDRESS]),'.',[PICKUP_ADDRESS])" &
            ", tbl_TRANSPORTS.PICKUP_CITY = IIf(IsNull([PICKUP_CITY]),'.',[PICKUP_CITY])" &
            ", tbl_TRANSPORTS.PICKUP_STATE = IIf(IsNull([PICKUP_STATE]),'.',[PICKUP_STATE])" &
            ", tbl_TRANSPORTS.PICKUP_ZIP = IIf(IsNull([PICKUP_ZIP]),'.',[PICKUP_ZIP])" &
            ", tbl_TRANSPORTS.DROP_LOCATION = IIf(IsNull([DROP_LOCATION]),'.',[DROP_LOCATION])" &
            ", tbl_TRANSPORTS.DROP_ADDRESS = IIf(IsNull([DROP_ADDRESS]),'.',[DROP_ADDRESS])" &
            ", tbl_TRANSPORTS.DROP_CITY = IIf(IsNull([DROP_CITY]),'.',[DROP_CITY])" &
            ", tbl_TRANSPORTS.DROP_STATE = IIf(IsNull([DROP_STATE]),'.',[DROP_STATE])" &
            ", tbl_TRANSPORTS.DROP_ZIP = IIf(IsNull([DROP_ZIP]),'.',[DROP_ZIP])" &
            ", tbl_TRANSPORTS.TOTAL_DISTANCE = IIf(IsNull([TOTAL_DISTANCE]),0,[TOTAL_DISTANCE])" &
            ", tbl_TRANSPORTS.BILLING_NAME = IIf(IsNull([BILLING_NAME]),'.',[BILLING_NAME])" &
            ", tbl_TRANSPORTS.PO_NUMBER = IIf(IsNull([PO_NUMBER]),'.',[PO_NUMBER])" &
            ", tbl_TRANSPORTS.TAX_RATE = IIf(IsNull([tbl_TRANSPORTS.TAX_RATE]),0,[tbl_TRANSPORTS.TAX_RATE])" &
            ", tbl_TRANSPORTS.BASE_RATE = IIf(IsNull([tbl_TRANSPORTS.BASE_RATE]),0,[tbl_TRANSPORTS.BASE_RATE])" &
            ", tbl_TRANSPORTS.EXTRA_MILES = IIf(IsNull([EXTRA_MILES]),0,[EXTRA_MILES])" &
            ", tbl_TRANSPORTS.EXTRA_MILES_RATE = IIf(IsNull([EXTRA_MILES_RATE]),0,[EXTRA_MILES_RATE])" &
            ", tbl_TRANSPORTS.VEHICLE_VIN = IIf(IsNull([VEHICLE_VIN]),'.',[VEHICLE_VIN])" &
            ", tbl_TRANSPORTS.VEHICLE_MAKE = IIf(IsNull([VEHICLE_MAKE]),'.',[VEHICLE_MAKE])" &
            ", tbl_TRANSPORTS.VEHICLE_MODEL = IIf(IsNull([VEHICLE_MODEL]),'.',[VEHICLE_MODEL])" &
            ", tbl_TRANSPORTS.VEHICLE_YEAR = IIf(IsNull([VEHICLE_YEAR]),'.',[VEHICLE_YEAR])" &
            ", tbl_TRANSPORTS.VEHICLE_BODY = IIf(IsNull([VEHICLE_BODY]),'.',[VEHICLE_BODY])" &
            ", tbl_TRANSPORTS.VEHICLE_COLOR = IIf(IsNull([VEHICLE_COLOR]),'.',[VEHICLE_COLOR])" &
            ", tbl_TRANSPORTS.VEHICLE_LICENSE_NUMBER = IIf(IsNull([VEHICLE_LICENSE_NUMBER]),'.',[VEHICLE_LICENSE_NUMBER])" &
            ", tbl_TRANSPORTS.VEHICLE_LICENSE_STATE = IIf(IsNull([VEHICLE_LICENSE_STATE]),'.',[VEHICLE_LICENSE_STATE])" &
            ", tbl_TRANSPORTS.VEHICLE_LICENSE_YEAR = IIf(IsNull([VEHICLE_LICENSE_YEAR]),'.',[VEHICLE_LICENSE_YEAR])" &
            ", tbl_TRANSPORTS.VEHICLE_LICENSE_TYPE = IIf(IsNull([VEHICLE_LICENSE_TYPE]),'.',[VEHICLE_LICENSE_TYPE])" &
            ", tbl_TRANSPORTS.VEHICLE_DRIVER_NUMBER = IIf(IsNull([VEHICLE_DRIVER_NUMBER]),'.',[VEHICLE_DRIVER_NUMBER])" &
            ", tbl_TRANSPORTS.VEHICLE_DRIVER_STATE = IIf(IsNull([VEHICLE_DRIVER_STATE]),'.',[VEHICLE_DRIVER_STATE])" &
            ", tbl_TRANSPORTS.COMMENTS = IIf(IsNull([COMMENTS]),'.',[COMMENTS])" &
            ", tbl_TRANSPORTS.COLLECTIONS = IIf(IsNull([COLLECTIONS]),0,[COLLECTIONS])" &
            ", tbl_TRANSPORTS.PICKUP_DISTANCE = IIf(IsNull([PICKUP_DISTANCE]),0,[PICKUP_DISTANCE])" &
            ", tbl_TRANSPORTS.DROP_DISTANCE = IIf(IsNull([DROP_DISTANCE]),0,[DROP_DISTANCE])" &
            ", tbl_TRANSPORTS.PICKUP_RATE = IIf(IsNull([PICKUP_RATE]),0,[PICKUP_RATE])" &
            ", tbl_TRANSPORTS.DROP_RATE = IIf(IsNull([DROP_RATE]),0,[DROP_RATE])" &
            ", tbl_TRANSPORTS.COMMISSION = IIf(IsNull([COMMISSION]),False,[COMMISSION])" &
            ", tbl_TRANSPORTS.OWNER_NAME = IIf(IsNull([OWNER_NAME]),'.',[OWNER_NAME])" &
            ", tbl_TRANSPORTS.OWNER_ADDRESS = IIf(IsNull([OWNER_ADDRESS]),'.',[OWNER_ADDRESS])" &
            ", tbl_TRANSPORTS.OWNER_CITY = IIf(IsNull([OWNER_CITY]),'.',[OWNER_CITY])" &
            ", tbl_TRANSPORTS.OWNER_STATE = IIf(IsNull([OWNER_STATE]),'.',[OWNER_STATE])" &
            ", tbl_TRANSPORTS.OWNER_ZIP = IIf(IsNull([OWNER_ZIP]),'.',[OWNER_ZIP])" &
            ", tbl_TRANSPORTS.OWNER_PHONE = IIf(IsNull([OWNER_PHONE]),'.',[OWNER_PHONE])" &
            ", tbl_TRANSPORTS.CALL_TIME = IIf(IsNull([CALL_TIME]),#1/1/1901#,[CALL_TIME])" &
            ", tbl_TRANSPORTS.PICKUP_TIME_REQUESTED = IIf(IsNull([PICKUP_TIME_REQUESTED]),#1/1/1901#,[PICKUP_TIME_REQUESTED])" &
            ", tbl_TRANSPORTS.PICKUP_TIME_ESTIMATED = IIf(IsNull([PICKUP_TIME_ESTIMATED]),#1/1/1901#,[PICKUP_TIME_ESTIMATED])" &
            ", tbl_TRANSPORTS.PICKUP_TIME_ACTUAL = IIf(IsNull([PICKUP_TIME_ACTUAL]),#1/1/1901#,[PICKUP_TIME_ACTUAL])" &
            ", tbl_TRANSPORTS.DROP_TIME_ESTIMATED = IIf(IsNull([DROP_TIME_ESTIMATED]),#1/1/1901#,[DROP_TIME_ESTIMATED])" &
            ", tbl_TRANSPORTS.DROP_TIME_ACTUAL = IIf(IsNull([DROP_TIME_ACTUAL]),#1/1/1901#,[DROP_TIME_ACTUAL])" &
            ", tbl_TRANSPORTS.ODOMETER_END = IIf(IsNull([ODOMETER_END]),0,[ODOMETER_END])" &
            ", tbl_TRANSPORTS.ODOMETER_START = IIf(IsNull([ODOMETER_START]),0,[ODOMETER_START])" &
            ", tbl_TRANSPORTS.TRANS_LAST_UPDATED = IIf(IsNull([TRANS_LAST_UPDATED]),#1/1/1901#,[TRANS_LAST_UPDATED])"
            ' This uses the same comma join with tbl_COMPANY_INFO as the other trip tables, so
            ' with no company row nothing here is updated. COMPANY_NAME, TAX_RATE and BASE_RATE
            ' keep their table prefix for the same reason.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 40th call. TRANS_LAST_UPDATED becomes the early fill-in date when NULL.
            ' Transports ordered by last update in descending order put those rows last.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_TRUCK
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_TRUCK SET " &
            "tbl_TRUCK.TRUCK_VIN = IIf(IsNull([TRUCK_VIN]),'.',[TRUCK_VIN])" &
            ", tbl_TRUCK.TRUCK_MAKE = IIf(IsNull([TRUCK_MAKE]),'.',[TRUCK_MAKE])" &
            ", tbl_TRUCK.TRUCK_MODEL = IIf(IsNull([TRUCK_MODEL]),'.',[TRUCK_MODEL])" &
            ", tbl_TRUCK.TRUCK_YEAR = IIf(IsNull([TRUCK_YEAR]),'.',[TRUCK_YEAR])" &
            ", tbl_TRUCK.TRUCK_BODY = IIf(IsNull([TRUCK_BODY]),'.',[TRUCK_BODY])" &
            ", tbl_TRUCK.TRUCK_COLOR = IIf(IsNull([TRUCK_COLOR]),'.',[TRUCK_COLOR])" &
            ", tbl_TRUCK.TRUCK_LICENSE_NUMBER = IIf(IsNull([TRUCK_LICENSE_NUMBER]),'.',[TRUCK_LICENSE_NUMBER])" &
            ", tbl_TRUCK.TRUCK_LICENSE_STATE = IIf(IsNull([TRUCK_LICENSE_STATE]),'.',[TRUCK_LICENSE_STATE])" &
            ", tbl_TRUCK.TRUCK_LICENSE_YEAR = IIf(IsNull([TRUCK_LICENSE_YEAR]),'.',[TRUCK_LICENSE_YEAR])" &
            ", tbl_TRUCK.TRUCK_LICENSE_TYPE = IIf(IsNull([TRUCK_LICENSE_TYPE]),'.',[TRUCK_LICENSE_TYPE])" &
            ", tbl_TRUCK.TRUCK_COMMENTS = IIf(IsNull([TRUCK_COMMENTS]),'.',[TRUCK_COMMENTS])" &
            ", tbl_TRUCK.INACTIVE = IIf(IsNull([INACTIVE]),False,[INACTIVE])" &
            ", tbl_TRUCK.TRUCK_TDCOM_ID = IIf(IsNull([TRUCK_TDCOM_ID]),0,[TRUCK_TDCOM_ID])"
            ' INACTIVE defaults to False, so a truck with a NULL INACTIVE reads as active after
            ' the pass. TRUCK_TDCOM_ID defaults to 0, which every truck with a NULL id now shares.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 41st call. Only five tables remain after this point.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_TRUCK_MAINTENANCE
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_TRUCK_MAINTENANCE SET " &
            "tbl_TRUCK_MAINTENANCE.MAINTENANCE_TRUCK_NUMBER = IIf(IsNull([MAINTENANCE_TRUCK_NUMBER]),'.',[MAINTENANCE_TRUCK_NUMBER])" &
            ", tbl_TRUCK_MAINTENANCE.MAINTENANCE_EXPENSE_DATE = IIf(IsNull([MAINTENANCE_EXPENSE_DATE]),#1/1/1901#,[MAINTENANCE_EXPENSE_DATE])" &
            ", tbl_TRUCK_MAINTENANCE.MAINTENANCE_COST = IIf(IsNull([MAINTENANCE_COST]),0,[MAINTENANCE_COST])" &
            ", tbl_TRUCK_MAINTENANCE.MAINTENANCE_FUEL = IIf(IsNull([MAINTENANCE_FUEL]),False,[MAINTENANCE_FUEL])" &
            ", tbl_TRUCK_MAINTENANCE.MAINTENANCE_ODOMETER = IIf(IsNull([MAINTENANCE_ODOMETER]),'.',[MAINTENANCE_ODOMETER])" &
            ", tbl_TRUCK_MAINTENANCE.MAINTENANCE_EXPENSE_DESCRIPTION = IIf(IsNull([MAINTENANCE_EXPENSE_DESCRIPTION]),'.',[MAINTENANCE_EXPENSE_DESCRIPTION])"
            ' MAINTENANCE_ODOMETER gets '.', the text default, while the odometer columns in the
            ' trip tables get 0.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 42nd call. MAINTENANCE_COST becomes 0 when NULL, so totals are
            ' unchanged. For example, costs of 100, NULL and 50 sum to 150 both before and after
            ' the pass. MAINTENANCE_FUEL defaults to False, so a row with a NULL fuel flag now
            ' counts as a non-fuel expense.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_TXTMSGS
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_TXTMSGS SET " &
            "tbl_TXTMSGS.TXTMSG_DATE = IIf(IsNull([TXTMSG_DATE]),#1/1/1901#,[TXTMSG_DATE])" &
            ", tbl_TXTMSGS.TXTMSG_RECIPIENT = IIf(IsNull([TXTMSG_RECIPIENT]),'.',[TXTMSG_RECIPIENT])" &
            ", tbl_TXTMSGS.TXTMSG_SUBJECT = IIf(IsNull([TXTMSG_SUBJECT]),'.',[TXTMSG_SUBJECT])" &
            ", tbl_TXTMSGS.TXTMSG_BODY1 = IIf(IsNull([TXTMSG_BODY1]),'.',[TXTMSG_BODY1])" &
            ", tbl_TXTMSGS.TXTMSG_BODY2 = IIf(IsNull([TXTMSG_BODY2]),'.',[TXTMSG_BODY2])" &
            ", tbl_TXTMSGS.TXTMSG_STATUS = IIf(IsNull([TXTMSG_STATUS]),0,[TXTMSG_STATUS])"
            ' TXTMSG_STATUS defaults to 0 and TXTMSG_DATE to the early fill-in date. A message row
            ' with a NULL status now matches status 0 just as rows stored with 0 do.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 43rd call. Three statements remain: the two WS tables and tbl_SECLOG.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_WS_AUCTION_HISTORY
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_WS_AUCTION_HISTORY SET " &
            "tbl_WS_AUCTION_HISTORY.WS_AUCTION_HISTORY_INVOICE_NUMBER = IIf(IsNull([WS_AUCTION_HISTORY_INVOICE_NUMBER]),'.',[WS_AUCTION_HISTORY_INVOICE_NUMBER])" &
            ", tbl_WS_AUCTION_HISTORY.WS_AUCTION_HISTORY_AUCTION_ID = IIf(IsNull([WS_AUCTION_HISTORY_AUCTION_ID]),'.',[WS_AUCTION_HISTORY_AUCTION_ID])" &
            ", tbl_WS_AUCTION_HISTORY.WS_AUCTION_HISTORY_UPLOAD_DATE = IIf(IsNull([WS_AUCTION_HISTORY_UPLOAD_DATE]),#1/1/1901#,[WS_AUCTION_HISTORY_UPLOAD_DATE])" &
            ", tbl_WS_AUCTION_HISTORY.WS_AUCTION_HISTORY_AUCTION_DATE = IIf(IsNull([WS_AUCTION_HISTORY_AUCTION_DATE]),#1/1/1901#,[WS_AUCTION_HISTORY_AUCTION_DATE])" &
            ", tbl_WS_AUCTION_HISTORY.WS_AUCTION_HISTORY_FULL_VIN = IIf(IsNull([WS_AUCTION_HISTORY_FULL_VIN]),'.',[WS_AUCTION_HISTORY_FULL_VIN])" &
            ", tbl_WS_AUCTION_HISTORY.WS_AUCTION_HISTORY_VIN5 = IIf(IsNull([WS_AUCTION_HISTORY_VIN5]),'.',[WS_AUCTION_HISTORY_VIN5])" &
            ", tbl_WS_AUCTION_HISTORY.WS_AUCTION_HISTORY_MAKE = IIf(IsNull([WS_AUCTION_HISTORY_MAKE]),'.',[WS_AUCTION_HISTORY_MAKE])" &
            ", tbl_WS_AUCTION_HISTORY.WS_AUCTION_HISTORY_MODEL = IIf(IsNull([WS_AUCTION_HISTORY_MODEL]),'.',[WS_AUCTION_HISTORY_MODEL])" &
            ", tbl_WS_AUCTION_HISTORY.WS_AUCTION_HISTORY_YEAR = IIf(IsNull([WS_AUCTION_HISTORY_YEAR]),'.',[WS_AUCTION_HISTORY_YEAR])" &
            ", tbl_WS_AUCTION_HISTORY.WS_AUCTION_HISTORY_STATUS = IIf(IsNull([WS_AUCTION_HISTORY_STATUS]),0,[WS_AUCTION_HISTORY_STATUS])" &
            ", tbl_WS_AUCTION_HISTORY.WS_AUCTION_HISTORY_INVENTORY_ID = IIf(IsNull([WS_AUCTION_HISTORY_INVENTORY_ID]),'.',[WS_AUCTION_HISTORY_INVENTORY_ID])"
            ' WS_AUCTION_HISTORY_FULL_VIN and WS_AUCTION_HISTORY_VIN5 both default to '.'. History
            ' rows with NULL VINs all match one another on either column.
            ' WS_AUCTION_HISTORY_STATUS defaults to 0.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 44th call. The tbl_WS_TOWWEB statement that follows fills its flags with
            ' False and its last sync time with the early date.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_WS_TOWWEB
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_WS_TOWWEB SET " &
            "tbl_WS_TOWWEB.WS_TOWWEB_AUCTION_ACTIVE = IIf(IsNull([WS_TOWWEB_AUCTION_ACTIVE]),False,[WS_TOWWEB_AUCTION_ACTIVE])" &
            ", tbl_WS_TOWWEB.WS_TOWWEB_COMPANY_NAME = IIf(IsNull([WS_TOWWEB_COMPANY_NAME]),'.',[WS_TOWWEB_COMPANY_NAME])" &
            ", tbl_WS_TOWWEB.WS_TOWWEB_COMPANY_PHONE = IIf(IsNull([WS_TOWWEB_COMPANY_PHONE]),'.',[WS_TOWWEB_COMPANY_PHONE])" &
            ", tbl_WS_TOWWEB.WS_TOWWEB_AUCTION_ADDRESS = IIf(IsNull([WS_TOWWEB_AUCTION_ADDRESS]),'.',[WS_TOWWEB_AUCTION_ADDRESS])" &
            ", tbl_WS_TOWWEB.WS_TOWWEB_AUCTION_CITY = IIf(IsNull([WS_TOWWEB_AUCTION_CITY]),'.',[WS_TOWWEB_AUCTION_CITY])" &
            ", tbl_WS_TOWWEB.WS_TOWWEB_AUCTION_STATE = IIf(IsNull([WS_TOWWEB_AUCTION_STATE]),'.',[WS_TOWWEB_AUCTION_STATE])" &
            ", tbl_WS_TOWWEB.WS_TOWWEB_AUCTION_ZIP = IIf(IsNull([WS_TOWWEB_AUCTION_ZIP]),'.',[WS_TOWWEB_AUCTION_ZIP])" &
            ", tbl_WS_TOWWEB.WS_TOWWEB_AUCTION_COUNTY = IIf(IsNull([WS_TOWWEB_AUCTION_COUNTY]),'.',[WS_TOWWEB_AUCTION_COUNTY])" &
            ", tbl_WS_TOWWEB.WS_TOWWEB_MEMBER = IIf(IsNull([WS_TOWWEB_MEMBER]),False,[WS_TOWWEB_MEMBER])" &
            ", tbl_WS_TOWWEB.WS_TOWWEB_MEMBER_ID = IIf(IsNull([WS_TOWWEB_MEMBER_ID]),'.',[WS_TOWWEB_MEMBER_ID])" &
            ", tbl_WS_TOWWEB.WS_TOWWEB_LAST_SYNC = IIf(IsNull([WS_TOWWEB_LAST_SYNC]),#1/1/1901#,[WS_TOWWEB_LAST_SYNC])"
            ' WS_TOWWEB_AUCTION_ACTIVE and WS_TOWWEB_MEMBER default to False, and
            ' WS_TOWWEB_LAST_SYNC to the early fill-in date. A row whose sync time was NULL now
            ' reads as last synced at that early date, so it compares as older than any real sync.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 45th call. Only tbl_SECLOG remains. It is the one statement placed out
            ' of the alphabetical order that the others follow.
            TowAdminGlobal.GSBTickTock(False)
            '--Update fields in tbl_SECLOG
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.CommandText = "UPDATE tbl_SECLOG SET " &
            "SECLOG_ALIAS = IIf(IsNull([SECLOG_ALIAS]), 'Rx5gPx4PmQINHDFsr6XnYz1zDh3P9TQ617dFsfOUarQ=',[SECLOG_ALIAS])" &
            ", SECLOG_DATE = IIf(IsNull([SECLOG_DATE]), 'Rx5gPx4PmQINHDFsr6XnYz1zDh3P9TQ617dFsfOUarQ=',[SECLOG_DATE])" &
            ", SECLOG_FIELD = IIf(IsNull([SECLOG_FIELD]), 'Rx5gPx4PmQINHDFsr6XnYz1zDh3P9TQ617dFsfOUarQ=',[SECLOG_FIELD])" &
            ", SECLOG_NEWVALUE = IIf(IsNull([SECLOG_NEWVALUE]), 'Rx5gPx4PmQINHDFsr6XnYz1zDh3P9TQ617dFsfOUarQ=',[SECLOG_NEWVALUE])" &
            ", SECLOG_OLDVALUE = IIf(IsNull([SECLOG_OLDVALUE]), 'Rx5gPx4PmQINHDFsr6XnYz1zDh3P9TQ617dFsfOUarQ=',[SECLOG_OLDVALUE])" &
            ", SECLOG_TABLE = IIf(IsNull([SECLOG_TABLE]), 'Rx5gPx4PmQINHDFsr6XnYz1zDh3P9TQ617dFsfOUarQ=',[SECLOG_TABLE])" &
            ", SECLOG_ROWID = IIf(IsNull([SECLOG_ROWID]), 'Rx5gPx4PmQINHDFsr6XnYz1zDh3P9TQ617dFsfOUarQ=',[SECLOG_ROWID])"
            ' The SECLOG columns carry no table prefix, which works because only one table is
            ' named. All seven columns, date and row id included, get the same encoded string.
            ' After this statement UpdateCommand still holds the SECLOG text, so anything that
            ' later saves rows through DA_tbl_DEFAULT_SETTINGS has to set its UpdateCommand text
            ' again.
            DA_tbl_DEFAULT_SETTINGS.UpdateCommand.ExecuteNonQuery()
            ' This is the 46th and last GSBTickTock(False). Reaching it means every statement ran
            ' without throwing. The Try then ends normally, the Catch is skipped, and the Finally
            ' closes the connection and makes the single GSBTickTock(True) call.
            TowAdminGlobal.GSBTickTock(False)

        Catch ex As Exception
            ' The exception is logged here and not rethrown, so a caller cannot tell a partial
            ' pass from a complete one.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "NULLCleanup_SQL")
            ' ex.Message is the message of whichever call threw: Open, a SecurityEncryptText call,
            ' a GSBTickTock call or one of the 46 ExecuteNonQuery calls. It does not name the
            ' table that was being updated.
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            ' The stack trace shows which call inside NULLCleanup_SQL threw, but not which of the
            ' 46 statements. The table is found from how many GSBTickTock(False) calls ran before
            ' the exception.
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            ' LogGSB runs only after all three lines are appended, so the form and method name,
            ' message and stack are written together.
            TowAdminGlobal.LogGSB()
        Finally
            ' This runs after both success and failure. Closing an OleDbConnection that is already
            ' closed does not throw, so reaching here after a failed Open raises no second error.
            OleDbConnection1.Close()
            ' GSBTickTock(True) runs exactly once per call, whether or not a statement failed.
            TowAdminGlobal.GSBTickTock(True)
        End Try

        ' The decrement sits after the Try block, not inside the Finally. It runs after a
        ' swallowed exception, but it is skipped if the Catch or Finally itself throws.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
        ' Only the call that brings the depth to zero clears WorkingBit. Clamping to 0 keeps a
        ' stray extra decrement from leaving a negative count for the next call.
        If TowAdminGlobal.XProcessCount <= 0 Then
            ' The count is set back to 0 when the decrement brings it to 0 or below. For example,
            ' 1 becomes 0 and is left there, while a stray extra decrement turning 0 into -1 is
            ' raised back to 0. The next outermost call then starts from 0 and goes through the
            ' start block as expected.
            TowAdminGlobal.XProcessCount = 0
            ' WorkingBit is cleared only here, so a call that ends with the count still above 0
            ' leaves it raised. For example, an inner call that brings the count from 2 to 1
            ' leaves WorkingBit raised for the outer call.
            TowAdminGlobal.WorkingBit = False
            ' Only the outermost call drops its reference and forces a collection. Nested calls
            ' leave their processing objects to go out of scope normally.
            xProcessing = Nothing
            ' GC.Collect forces a full collection on the calling thread before the method returns.
            ' It runs only when the outermost call finishes, so nested calls do not each pay for a
            ' collection.
            GC.Collect()
        End If

    End Sub

#End Region

End Class
End Namespace
