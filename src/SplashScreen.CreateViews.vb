' Rebuilds the database's stored queries as an upgrade step: for each of four delete procedures
' and twenty-four views it first tries to drop the existing object, then recreates it from a fixed
' SQL text. Every statement runs through the one command object held by
' DA_tbl_VERSIONS.SelectCommand, whose CommandText is overwritten each time. Each drop and each
' create has its own Try, so a failure is passed to AppendSB and LocalLogGSB and the run goes on
' to the next object. ProgressBar1 moves up once per object, twenty-eight times in all, whether or
' not the create worked. Errors that escape those small blocks reach the outer handler, which logs
' through LogGSB and shows a message box, and the closing status text is appended in every case.
Imports System.Data.OleDb
Imports TowAdmin.TowAdminGlobal

Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form


#Region "Upgrade Methods"
    ''' <summary>
    ''' Works through the objects in a fixed order, each as drop, create, then one progress step.
    ''' Before it runs, the command's connection has to be open, because ExecuteNonQuery does not
    ''' open it; a closed connection makes every step fail into its own Catch. ProgressBar1.Maximum
    ''' has to leave room for twenty-eight increments above the current Value, because a Value past
    ''' Maximum throws. When the method returns, CommandText still holds the last CREATE VIEW text,
    ''' so any later Fill through DA_tbl_VERSIONS must set its own query first.
    ''' </summary>
    Private Sub CreateViews()
        ' Catches what the per-object blocks do not: a progress bar error, or an exception thrown
        ' from inside one of their Catch handlers. Any of these ends the method at once, and the
        ' objects later in the list are neither dropped nor created.
        Try

            ' Marks the start of this step. The Finally block appends the matching end text, so
            ' the pair brackets every message the steps in between write.
            AppendSB("Update SQL Views and Procedures...")

            ' The drop comes first so the CREATE below can reuse the name. When the object is not
            ' there yet, as on a first run, the drop throws; that is only logged, so the create
            ' still runs.
            Try
                ' The adapter's select command is borrowed to run DDL. Its CommandText is replaced
                ' for every statement and is not restored afterwards.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW aq_DELETE_COMPANY"
                ' ExecuteNonQuery returns an affected-row count, which is ignored here; only an
                ' exception counts as failure.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                ' The D- prefix in the label marks a failed drop and C- a failed create, which
                ' lets the log tell the two halves of one object apart.
                AppendSB("DBUEx: Create Views (D-aq_DELETE_COMPANY)")
                LocalLogGSB()
            End Try

            ' The four aq_DELETE_* procedures come first. No view in this method reads them, so
            ' their position in the order does not matter to the views.
            Try
                ' A stored action query with no WHERE clause: executing aq_DELETE_COMPANY removes
                ' every row of tbl_COMPANY_INFO.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE PROCEDURE aq_DELETE_COMPANY AS DELETE tbl_COMPANY_INFO.* FROM tbl_COMPANY_INFO"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-aq_DELETE_COMPANY)")
                ' Only this create handler also records the exception's message and stack trace.
                ' All the other handlers in the method log just their label.
                AppendSB(ex.Message)
                AppendSB(ex.StackTrace)
                LocalLogGSB()
            End Try

            ' The step counts as done whether or not the create above worked, so a full bar does
            ' not mean every object exists.
            ProgressBar1.Value += 1
            ' Refresh repaints the bar at once, because this method goes from step to step without
            ' returning to the form's message loop.
            ProgressBar1.Refresh()

            Try
                ' Same drop-then-create pattern as the first procedure, here for the procedure
                ' over tbl_DB_PARAMETERS.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW aq_DELETE_DBPARAM"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-aq_DELETE_DBPARAM)")
                LocalLogGSB()
            End Try

            Try
                ' Executing aq_DELETE_DBPARAM empties tbl_DB_PARAMETERS completely; there is no
                ' filter in the statement.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE PROCEDURE aq_DELETE_DBPARAM AS DELETE tbl_DB_PARAMETERS.* FROM tbl_DB_PARAMETERS"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-aq_DELETE_DBPARAM)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW aq_DELETE_PRINT_CONFIG"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-aq_DELETE_PRINT_CONFIG)")
                LocalLogGSB()
            End Try

            Try
                ' Executing aq_DELETE_PRINT_CONFIG removes every row of tbl_PRINT_CONFIG.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE PROCEDURE aq_DELETE_PRINT_CONFIG AS DELETE tbl_PRINT_CONFIG.* FROM tbl_PRINT_CONFIG"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-aq_DELETE_PRINT_CONFIG)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW aq_DELETE_QB_PARAM"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-aq_DELETE_QB_PARAM)")
                LocalLogGSB()
            End Try

            Try
                ' Executing aq_DELETE_QB_PARAM removes every row of tbl_QB_PARAMETERS.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE PROCEDURE aq_DELETE_QB_PARAM AS DELETE tbl_QB_PARAMETERS.* FROM tbl_QB_PARAMETERS"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-aq_DELETE_QB_PARAM)")
                LocalLogGSB()
            End Try

            ' Fourth increment: the delete procedures are done, and the remaining twenty-four
            ' increments are for views.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' qry_CHARGES_IMPOUND_SUM reads qry_CHARGES_IMPOUND_TOTAL, which is dropped and
            ' recreated in the next step. Its column names TOTAL_CHARGE, TOTAL_TAX and TOTAL_ALL
            ' must stay the same in both texts.
            Try
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_CHARGES_IMPOUND_SUM"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_CHARGES_IMPOUND_SUM)")
                LocalLogGSB()
            End Try

            Try
                ' One row per INVOICE_NUMBER. Sum skips null line totals, so one null line does
                ' not blank the invoice. An invoice with no charge lines gets no row at all, which
                ' is why the INFO and PRINT_DATA views wrap these sums in IIf(IsNull(...),0,...).
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_CHARGES_IMPOUND_SUM AS SELECT qry_CHARGES_IMPOUND_TOTAL.INVOICE_NUMBER, Sum(qry_CHARGES_IMPOUND_TOTAL.TOTAL_CHARGE) AS TOTAL_CHARGE, Sum(qry_CHARGES_IMPOUND_TOTAL.TOTAL_TAX) AS TOTAL_TAX, Sum(qry_CHARGES_IMPOUND_TOTAL.TOTAL_ALL) AS TOTAL_ALL FROM qry_CHARGES_IMPOUND_TOTAL GROUP BY qry_CHARGES_IMPOUND_TOTAL.INVOICE_NUMBER"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_CHARGES_IMPOUND_SUM)")
                LocalLogGSB()
            End Try

            ' Counts the charge-sum view, whatever the outcome of its create.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' At this point the sum view built on qry_CHARGES_IMPOUND_TOTAL has already been
            ' recreated in the step above.
            Try
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_CHARGES_IMPOUND_TOTAL"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_CHARGES_IMPOUND_TOTAL)")
                LocalLogGSB()
            End Try

            Try
                ' Per charge line: TOTAL_CHARGE = CHARGE_BASE_RATE × CHARGE_QTY, and TOTAL_TAX =
                ' that × CHARGE_TAX_RATE / 100, so the tax rate is a percentage. Rate 50, qty 2
                ' and tax 8 give 100, 8 and TOTAL_ALL 108. TOTAL_ALL adds two aliases defined
                ' earlier in the same SELECT. A null in any input makes that line's totals null.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_CHARGES_IMPOUND_TOTAL AS SELECT tbl_CHARGES_IMPOUND.CHARGE_ID, tbl_CHARGES_IMPOUND.INVOICE_NUMBER, tbl_CHARGES_IMPOUND.CHARGE_DESCRIPTION, tbl_CHARGES_IMPOUND.CHARGE_BASE_RATE, tbl_CHARGES_IMPOUND.CHARGE_QTY, tbl_CHARGES_IMPOUND.CHARGE_TAX_RATE, [CHARGE_BASE_RATE]*[CHARGE_QTY] AS TOTAL_CHARGE, [CHARGE_BASE_RATE]*[CHARGE_QTY]*(([CHARGE_TAX_RATE]/100)) AS TOTAL_TAX, [TOTAL_CHARGE]+[TOTAL_TAX] AS TOTAL_ALL FROM tbl_CHARGES_IMPOUND"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_CHARGES_IMPOUND_TOTAL)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' qry_CHARGES_TRANSPORT_SUM depends on qry_CHARGES_TRANSPORT_TOTAL, recreated in
                ' the following step, just as on the impound side.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_CHARGES_TRANSPORT_SUM"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_CHARGES_TRANSPORT_SUM)")
                LocalLogGSB()
            End Try

            Try
                ' Same per-invoice roll-up as qry_CHARGES_IMPOUND_SUM, over transport charge
                ' lines. The transport INFO, INFO_CALC and PRINT_DATA views read its TOTAL_CHARGE,
                ' TOTAL_TAX and TOTAL_ALL.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_CHARGES_TRANSPORT_SUM AS SELECT qry_CHARGES_TRANSPORT_TOTAL.INVOICE_NUMBER, Sum(qry_CHARGES_TRANSPORT_TOTAL.TOTAL_CHARGE) AS TOTAL_CHARGE, Sum(qry_CHARGES_TRANSPORT_TOTAL.TOTAL_TAX) AS TOTAL_TAX, Sum(qry_CHARGES_TRANSPORT_TOTAL.TOTAL_ALL) AS TOTAL_ALL FROM qry_CHARGES_TRANSPORT_TOTAL GROUP BY qry_CHARGES_TRANSPORT_TOTAL.INVOICE_NUMBER"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_CHARGES_TRANSPORT_SUM)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_CHARGES_TRANSPORT_TOTAL"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_CHARGES_TRANSPORT_TOTAL)")
                LocalLogGSB()
            End Try

            Try
                ' Same line arithmetic as qry_CHARGES_IMPOUND_TOTAL, over tbl_CHARGES_TRANSPORT:
                ' base 40, qty 3 and tax 5 give 120 + 6 = 126 for TOTAL_ALL.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_CHARGES_TRANSPORT_TOTAL AS SELECT tbl_CHARGES_TRANSPORT.CHARGE_ID, tbl_CHARGES_TRANSPORT.INVOICE_NUMBER, tbl_CHARGES_TRANSPORT.CHARGE_DESCRIPTION, tbl_CHARGES_TRANSPORT.CHARGE_BASE_RATE, tbl_CHARGES_TRANSPORT.CHARGE_QTY, tbl_CHARGES_TRANSPORT.CHARGE_TAX_RATE, [CHARGE_BASE_RATE]*[CHARGE_QTY] AS TOTAL_CHARGE, [CHARGE_BASE_RATE]*[CHARGE_QTY]*(([CHARGE_TAX_RATE]/100)) AS TOTAL_TAX, [TOTAL_CHARGE]+[TOTAL_TAX] AS TOTAL_ALL FROM tbl_CHARGES_TRANSPORT"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_CHARGES_TRANSPORT_TOTAL)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_FIN_PAYMENTS_IMPOUND_TOTAL"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_FIN_PAYMENTS_IMPOUND_TOTAL)")
                LocalLogGSB()
            End Try

            Try
                ' Adds each impound payment row's base and tax into PAYMENT_TOTAL (singular), e.g.
                ' 100 + 8 = 108. The SUM views do not read this view; they read
                ' qry_PAYMENTS_IMPOUND_TOTAL, whose column is named PAYMENTS_TOTAL.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_FIN_PAYMENTS_IMPOUND_TOTAL AS SELECT tbl_PAYMENTS_IMPOUND.INVOICE_NUMBER, tbl_PAYMENTS_IMPOUND.PAYMENT_DATE, tbl_PAYMENTS_IMPOUND.PAYMENT_BASE_AMOUNT, tbl_PAYMENTS_IMPOUND.PAYMENT_TAX_PAID, tbl_PAYMENTS_IMPOUND.PAYMENT_CASH, tbl_PAYMENTS_IMPOUND.PAYMENT_CHECK, tbl_PAYMENTS_IMPOUND.PAYMENT_CREDIT_CARD, [PAYMENT_BASE_AMOUNT]+[PAYMENT_TAX_PAID] AS PAYMENT_TOTAL FROM tbl_PAYMENTS_IMPOUND"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_FIN_PAYMENTS_IMPOUND_TOTAL)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_FIN_PAYMENTS_TRANSPORT_TOTAL"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_FIN_PAYMENTS_TRANSPORT_TOTAL)")
                LocalLogGSB()
            End Try

            Try
                ' Transport twin of qry_FIN_PAYMENTS_IMPOUND_TOTAL, also exposing PAYMENT_TOTAL
                ' per payment row, with the cash, check and credit card columns passed through
                ' unchanged.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_FIN_PAYMENTS_TRANSPORT_TOTAL AS SELECT tbl_PAYMENTS_TRANSPORT.INVOICE_NUMBER, tbl_PAYMENTS_TRANSPORT.PAYMENT_DATE, tbl_PAYMENTS_TRANSPORT.PAYMENT_BASE_AMOUNT, tbl_PAYMENTS_TRANSPORT.PAYMENT_TAX_PAID, tbl_PAYMENTS_TRANSPORT.PAYMENT_CASH, tbl_PAYMENTS_TRANSPORT.PAYMENT_CHECK, tbl_PAYMENTS_TRANSPORT.PAYMENT_CREDIT_CARD, [PAYMENT_BASE_AMOUNT]+[PAYMENT_TAX_PAID] AS PAYMENT_TOTAL FROM tbl_PAYMENTS_TRANSPORT"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_FIN_PAYMENTS_TRANSPORT_TOTAL)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' qry_IMPOUND is the base that qry_IMPOUND_INFO, qry_IMPOUND_INFO_CALC and
                ' qry_IMPOUND_PRINT_DATA select from, so it is rebuilt before them here.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_IMPOUND"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_IMPOUND)")
                LocalLogGSB()
            End Try

            Try
                ' A plain column list over tbl_IMPOUNDS with no filter and no computed fields. A
                ' column added to tbl_IMPOUNDS reaches the three impound views above only once it
                ' is also listed here.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_IMPOUND AS SELECT tbl_IMPOUNDS.INVOICE_NUMBER, tbl_IMPOUNDS.CALL_NUMBER, tbl_IMPOUNDS.COMPANY_NAME, tbl_IMPOUNDS.EMPLOYEE_NAME, tbl_IMPOUNDS.TRUCK_NUMBER, tbl_IMPOUNDS.IMPOUND_START, tbl_IMPOUNDS.IMPOUND_END, tbl_IMPOUNDS.IMPOUND_LOC, tbl_IMPOUNDS.IMPOUND_LOC_ST_ADD, tbl_IMPOUNDS.IMPOUND_LOC_CITY, tbl_IMPOUNDS.IMPOUND_LOC_STATE, tbl_IMPOUNDS.IMPOUND_LOC_ZIP, tbl_IMPOUNDS.AGENCY_NAME, tbl_IMPOUNDS.AGENCY_HOURLY_RATE, tbl_IMPOUNDS.AGENCY_DAILY_RATE, tbl_IMPOUNDS.AGENT_NAME, tbl_IMPOUNDS.PRIVATE_TOW, tbl_IMPOUNDS.TAX_RATE, tbl_IMPOUNDS.HOLD_TIME, tbl_IMPOUNDS.STORAGE_LOT, tbl_IMPOUNDS.REMOVE_STORAGE, tbl_IMPOUNDS.NO_STORAGE_LIMIT, tbl_IMPOUNDS.ABANDONED, tbl_IMPOUNDS.AVR_RETURNED, tbl_IMPOUNDS.PRINT_NOI, tbl_IMPOUNDS.PRINT_NOCAS, tbl_IMPOUNDS.PRINT_AVR, tbl_IMPOUNDS.AUCTION_ADVERTISED, tbl_IMPOUNDS.AUCTION_DATE, tbl_IMPOUNDS.AUCTION_NAME, tbl_IMPOUNDS.AUCTION_NAME_PHONE, tbl_IMPOUNDS.AUCTION_NAME_STREET, tbl_IMPOUNDS.AUCTION_NAME_CITY, tbl_IMPOUNDS.AUCTION_NAME_STATE, tbl_IMPOUNDS.AUCTION_NAME_ZIP, tbl_IMPOUNDS.AUCTION_DRIVER_LICENSE, tbl_IMPOUNDS.RELEASE_DATE, tbl_IMPOUNDS.RELEASE_NAME, tbl_IMPOUNDS.RELEASE_NAME_PHONE, tbl_IMPOUNDS.RELEASE_NAME_STREET, tbl_IMPOUNDS.RELEASE_NAME_CITY, tbl_IMPOUNDS.RELEASE_NAME_STATE, tbl_IMPOUNDS.RELEASE_NAME_ZIP, tbl_IMPOUNDS.RELEASE_DRIVER_LICENSE, tbl_IMPOUNDS.REMOVE_INVENTORY, tbl_IMPOUNDS.PAYMENT_DEPOSIT, tbl_IMPOUNDS.BILLING_NAME, tbl_IMPOUNDS.PO_NUMBER, tbl_IMPOUNDS.COURT_NAME, tbl_IMPOUNDS.COMMENTS, tbl_IMPOUNDS.AUTHORIZED_AGENT, tbl_IMPOUNDS.RO_NAME, tbl_IMPOUNDS.RO_ADDRESS, tbl_IMPOUNDS.RO_CITY, tbl_IMPOUNDS.RO_STATE, tbl_IMPOUNDS.RO_ZIP, tbl_IMPOUNDS.RO_PHONE, tbl_IMPOUNDS.LO_NAME, tbl_IMPOUNDS.LO_ADDRESS, tbl_IMPOUNDS.LO_CITY, tbl_IMPOUNDS.LO_STATE, tbl_IMPOUNDS.LO_ZIP, tbl_IMPOUNDS.LO_PHONE, tbl_IMPOUNDS.SO_NAME, tbl_IMPOUNDS.SO_ADDRESS, tbl_IMPOUNDS.SO_CITY, tbl_IMPOUNDS.SO_STATE, tbl_IMPOUNDS.SO_ZIP, tbl_IMPOUNDS.SO_PHONE, tbl_IMPOUNDS.VEHICLE_VIN, tbl_IMPOUNDS.VEHICLE_MAKE, tbl_IMPOUNDS.VEHICLE_MODEL, tbl_IMPOUNDS.VEHICLE_YEAR, tbl_IMPOUNDS.VEHICLE_BODY, tbl_IMPOUNDS.VEHICLE_COLOR, tbl_IMPOUNDS.VEHICLE_LICENSE_NUMBER, tbl_IMPOUNDS.VEHICLE_LICENSE_STATE, tbl_IMPOUNDS.VEHICLE_LICENSE_YEAR, tbl_IMPOUNDS.VEHICLE_LICENSE_TYPE, tbl_IMPOUNDS.VEHICLE_DRIVER_NUMBER, tbl_IMPOUNDS.VEHICLE_DRIVER_STATE, tbl_IMPOUNDS.OFFICER_NAME, tbl_IMPOUNDS.OFFICER_BADGE, tbl_IMPOUNDS.INCIDENT_NUMBER, tbl_IMPOUNDS.INFRACTION_NUMBER, tbl_IMPOUNDS.RFI, tbl_IMPOUNDS.COLLECTIONS, tbl_IMPOUNDS.PICKUP_DISTANCE, tbl_IMPOUNDS.DROP_DISTANCE, tbl_IMPOUNDS.PICKUP_RATE, tbl_IMPOUNDS.DROP_RATE, tbl_IMPOUNDS.SALVAGE_VALUE, tbl_IMPOUNDS.VEHICLE_ENGINE_NUMBER, tbl_IMPOUNDS.RELEASE_ALIAS, tbl_IMPOUNDS.CERTIFIED_MAIL, tbl_IMPOUNDS.COMMISSION, tbl_IMPOUNDS.JUNK, tbl_IMPOUNDS.CALL_TIME, tbl_IMPOUNDS.PICKUP_TIME_REQUESTED, tbl_IMPOUNDS.PICKUP_TIME_ESTIMATED, tbl_IMPOUNDS.PICKUP_TIME_ACTUAL, tbl_IMPOUNDS.DROP_TIME_ESTIMATED, tbl_IMPOUNDS.DROP_TIME_ACTUAL, tbl_IMPOUNDS.ODOMETER_END, tbl_IMPOUNDS.ODOMETER_START FROM tbl_IMPOUNDS"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_IMPOUND)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' qry_IMPOUND_INFO reads qry_IMPOUND, qry_CHARGES_IMPOUND_SUM and
                ' qry_PAYMENTS_IMPOUND_SUM, besides tbl_BILLING and tbl_AGENCY.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_IMPOUND_INFO"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_IMPOUND_INFO)")
                LocalLogGSB()
            End Try

            Try
                ' Left joins keep every impound row even with no charges, no payments, or no
                ' billing or agency match. The unmatched side comes back null, and
                ' IIf(IsNull(...)) turns that into 0 for the money columns and AGENCY_FLAT. For
                ' billing text it becomes ".", since each doubled quote in the VB string becomes a
                ' single quote in the SQL.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_IMPOUND_INFO AS SELECT qry_IMPOUND.INVOICE_NUMBER, qry_IMPOUND.CALL_NUMBER, qry_IMPOUND.COMPANY_NAME, qry_IMPOUND.EMPLOYEE_NAME, qry_IMPOUND.TRUCK_NUMBER, qry_IMPOUND.IMPOUND_START, qry_IMPOUND.IMPOUND_END, qry_IMPOUND.IMPOUND_LOC, qry_IMPOUND.IMPOUND_LOC_ST_ADD, qry_IMPOUND.IMPOUND_LOC_CITY, qry_IMPOUND.IMPOUND_LOC_STATE, qry_IMPOUND.IMPOUND_LOC_ZIP, qry_IMPOUND.AGENCY_NAME, qry_IMPOUND.AGENCY_HOURLY_RATE, qry_IMPOUND.AGENCY_DAILY_RATE, qry_IMPOUND.AGENT_NAME, qry_IMPOUND.PRIVATE_TOW, qry_IMPOUND.TAX_RATE, qry_IMPOUND.HOLD_TIME, qry_IMPOUND.STORAGE_LOT, qry_IMPOUND.REMOVE_STORAGE, qry_IMPOUND.NO_STORAGE_LIMIT, qry_IMPOUND.ABANDONED, qry_IMPOUND.AVR_RETURNED, qry_IMPOUND.PRINT_NOI, qry_IMPOUND.PRINT_NOCAS, qry_IMPOUND.PRINT_AVR, qry_IMPOUND.AUCTION_ADVERTISED, qry_IMPOUND.AUCTION_DATE, qry_IMPOUND.AUCTION_NAME, qry_IMPOUND.AUCTION_NAME_PHONE, qry_IMPOUND.AUCTION_NAME_STREET, qry_IMPOUND.AUCTION_NAME_CITY, qry_IMPOUND.AUCTION_NAME_STATE, qry_IMPOUND.AUCTION_NAME_ZIP, qry_IMPOUND.AUCTION_DRIVER_LICENSE, qry_IMPOUND.RELEASE_DATE, qry_IMPOUND.RELEASE_NAME, qry_IMPOUND.RELEASE_NAME_PHONE, qry_IMPOUND.RELEASE_NAME_STREET, qry_IMPOUND.RELEASE_NAME_CITY, qry_IMPOUND.RELEASE_NAME_STATE, qry_IMPOUND.RELEASE_NAME_ZIP, qry_IMPOUND.RELEASE_DRIVER_LICENSE, qry_IMPOUND.REMOVE_INVENTORY, qry_IMPOUND.PAYMENT_DEPOSIT, qry_IMPOUND.BILLING_NAME, qry_IMPOUND.PO_NUMBER, qry_IMPOUND.COURT_NAME, qry_IMPOUND.COMMENTS, qry_IMPOUND.AUTHORIZED_AGENT, qry_IMPOUND.RO_NAME, qry_IMPOUND.RO_ADDRESS, qry_IMPOUND.RO_CITY, qry_IMPOUND.RO_STATE, qry_IMPOUND.RO_ZIP, qry_IMPOUND.RO_PHONE, qry_IMPOUND.LO_NAME, qry_IMPOUND.LO_ADDRESS, qry_IMPOUND.LO_CITY, qry_IMPOUND.LO_STATE, qry_IMPOUND.LO_ZIP, qry_IMPOUND.LO_PHONE, qry_IMPOUND.SO_NAME, qry_IMPOUND.SO_ADDRESS, qry_IMPOUND.SO_CITY, qry_IMPOUND.SO_STATE, qry_IMPOUND.SO_ZIP, qry_IMPOUND.SO_PHONE, qry_IMPOUND.VEHICLE_VIN, qry_IMPOUND.VEHICLE_MAKE, qry_IMPOUND.VEHICLE_MODEL, qry_IMPOUND.VEHICLE_YEAR, qry_IMPOUND.VEHICLE_BODY, qry_IMPOUND.VEHICLE_COLOR, qry_IMPOUND.VEHICLE_LICENSE_NUMBER, qry_IMPOUND.VEHICLE_LICENSE_STATE, qry_IMPOUND.VEHICLE_LICENSE_YEAR, qry_IMPOUND.VEHICLE_LICENSE_TYPE, qry_IMPOUND.VEHICLE_DRIVER_NUMBER, qry_IMPOUND.VEHICLE_DRIVER_STATE, qry_IMPOUND.OFFICER_NAME, qry_IMPOUND.OFFICER_BADGE, qry_IMPOUND.INCIDENT_NUMBER, qry_IMPOUND.INFRACTION_NUMBER, qry_IMPOUND.RFI, IIf(IsNull([qry_CHARGES_IMPOUND_SUM.TOTAL_TAX]),0,[qry_CHARGES_IMPOUND_SUM.TOTAL_TAX]) AS TOTAL_TAX, IIf(IsNull([qry_CHARGES_IMPOUND_SUM.TOTAL_CHARGE]),0,[QRY_CHARGES_IMPOUND_SUM.TOTAL_CHARGE]) AS TOTAL_CHARGE, IIf(IsNull([qry_PAYMENTS_IMPOUND_SUM.PAYMENTS_TOTAL]),0,[qry_PAYMENTS_IMPOUND_SUM.PAYMENTS_TOTAL]) AS PAYMENTS_TOTAL, IIf(IsNull([qry_PAYMENTS_IMPOUND_SUM.PAYMENT_BASE_AMOUNT]),0,[qry_PAYMENTS_IMPOUND_SUM.PAYMENT_BASE_AMOUNT]) AS PAYMENT_BASE_AMOUNT, qry_IMPOUND.COLLECTIONS, qry_IMPOUND.PICKUP_DISTANCE, qry_IMPOUND.DROP_DISTANCE, qry_IMPOUND.PICKUP_RATE, qry_IMPOUND.DROP_RATE, qry_IMPOUND.SALVAGE_VALUE, qry_IMPOUND.VEHICLE_ENGINE_NUMBER, qry_IMPOUND.RELEASE_ALIAS, qry_IMPOUND.CERTIFIED_MAIL, qry_IMPOUND.COMMISSION, qry_IMPOUND.JUNK, IIf(IsNull([tbl_BILLING.BILLING_ADDRESS]),""."",[tbl_BILLING.BILLING_ADDRESS]) AS BILLING_ADDRESS, IIf(IsNull([tbl_BILLING.BILLING_CITY]),""."",[tbl_BILLING.BILLING_CITY]) AS BILLING_CITY, IIf(IsNull([tbl_BILLING.BILLING_STATE]),""."",[tbl_BILLING.BILLING_STATE]) AS BILLING_STATE, IIf(IsNull([tbl_BILLING.BILLING_ZIP]),""."",[tbl_BILLING.BILLING_ZIP]) AS BILLING_ZIP, IIf(IsNull([tbl_BILLING.BILLING_MAILING_ADDRESS]),""."",[tbl_BILLING.BILLING_MAILING_ADDRESS]) AS BILLING_MAILING_ADDRESS, IIf(IsNull([tbl_BILLING.BILLING_MAILING_CITY]),""."",[tbl_BILLING.BILLING_MAILING_CITY]) AS BILLING_MAILING_CITY, IIf(IsNull([tbl_BILLING.BILLING_MAILING_STATE]),""."",[tbl_BILLING.BILLING_MAILING_STATE]) AS BILLING_MAILING_STATE, IIf(IsNull([tbl_BILLING.BILLING_MAILING_ZIP]),""."",[tbl_BILLING.BILLING_MAILING_ZIP]) AS BILLING_MAILING_ZIP, IIf(IsNull([tbl_BILLING.BILLING_BILLING_ADDRESS]),""."",[tbl_BILLING.BILLING_BILLING_ADDRESS]) AS BILLING_BILLING_ADDRESS, IIf(IsNull([tbl_BILLING.BILLING_BILLING_CITY]),""."",[tbl_BILLING.BILLING_BILLING_CITY]) AS BILLING_BILLING_CITY, IIf(IsNull([tbl_BILLING.BILLING_BILLING_STATE]),""."",[tbl_BILLING.BILLING_BILLING_STATE]) AS BILLING_BILLING_STATE, IIf(IsNull([tbl_BILLING.BILLING_BILLING_ZIP]),""."",[tbl_BILLING.BILLING_BILLING_ZIP]) AS BILLING_BILLING_ZIP, IIf(IsNull([tbl_BILLING.BILLING_PHONE]),""."",[tbl_BILLING.BILLING_PHONE]) AS BILLING_PHONE, IIf(IsNull([tbl_BILLING.BILLING_FAX]),""."",[tbl_BILLING.BILLING_FAX]) AS BILLING_FAX, qry_IMPOUND.CALL_TIME, qry_IMPOUND.PICKUP_TIME_REQUESTED, qry_IMPOUND.PICKUP_TIME_ESTIMATED, qry_IMPOUND.PICKUP_TIME_ACTUAL, qry_IMPOUND.DROP_TIME_ESTIMATED, qry_IMPOUND.DROP_TIME_ACTUAL, qry_IMPOUND.ODOMETER_END, qry_IMPOUND.ODOMETER_START, IIf(IsNull([tbl_AGENCY.AGENCY_FLAT]), 0, [tbl_AGENCY.AGENCY_FLAT]) As AGENCY_FLAT FROM (((qry_IMPOUND LEFT JOIN qry_CHARGES_IMPOUND_SUM ON qry_IMPOUND.INVOICE_NUMBER = qry_CHARGES_IMPOUND_SUM.INVOICE_NUMBER) LEFT JOIN qry_PAYMENTS_IMPOUND_SUM ON qry_IMPOUND.INVOICE_NUMBER = qry_PAYMENTS_IMPOUND_SUM.INVOICE_NUMBER) LEFT JOIN tbl_BILLING ON qry_IMPOUND.BILLING_NAME = tbl_BILLING.BILLING_NAME) LEFT JOIN tbl_AGENCY ON qry_IMPOUND.AGENCY_NAME = tbl_AGENCY.AGENCY_NAME"
                ' Only the definition is stored here; the joins run when the view is read. They
                ' match on names, so two tbl_BILLING rows with the same BILLING_NAME, or two
                ' tbl_AGENCY rows with one AGENCY_NAME, repeat the impound row once per match.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_IMPOUND_INFO)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' qry_IMPOUND_INFO_CALC is a narrower money-only view over the same joins as
                ' qry_IMPOUND_INFO.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_IMPOUND_INFO_CALC"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_IMPOUND_INFO_CALC)")
                LocalLogGSB()
            End Try

            Try
                ' MILES_CHARGED = PICKUP_DISTANCE × PICKUP_RATE + DROP_DISTANCE × DROP_RATE: 10
                ' miles at 3 plus 5 at 2 gives 40. That sum has no IsNull guard, so a null
                ' distance or rate makes it null. The charge and payment totals fall back to 0 the
                ' same way as in qry_IMPOUND_INFO.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_IMPOUND_INFO_CALC AS SELECT qry_IMPOUND.INVOICE_NUMBER, qry_IMPOUND.COMPANY_NAME, IIf(IsNull([qry_CHARGES_IMPOUND_SUM.TOTAL_CHARGE]),0,[QRY_CHARGES_IMPOUND_SUM.TOTAL_CHARGE]) AS TOTAL_CHARGE, IIf(IsNull([qry_CHARGES_IMPOUND_SUM.TOTAL_TAX]),0,[qry_CHARGES_IMPOUND_SUM.TOTAL_TAX]) AS TOTAL_TAX, IIf(IsNull([qry_CHARGES_IMPOUND_SUM.TOTAL_ALL]),0,[qry_CHARGES_IMPOUND_SUM.TOTAL_ALL]) AS TOTAL_ALL, IIf(IsNull([qry_PAYMENTS_IMPOUND_SUM.PAYMENT_BASE_AMOUNT]),0,[qry_PAYMENTS_IMPOUND_SUM.PAYMENT_BASE_AMOUNT]) AS PAYMENT_BASE_AMOUNT, IIf(IsNull([qry_PAYMENTS_IMPOUND_SUM.PAYMENT_TAX_PAID]),0,[qry_PAYMENTS_IMPOUND_SUM.PAYMENT_TAX_PAID]) AS PAYMENT_TAX_PAID, IIf(IsNull([qry_PAYMENTS_IMPOUND_SUM.PAYMENTS_TOTAL]),0,[qry_PAYMENTS_IMPOUND_SUM.PAYMENTS_TOTAL]) AS PAYMENTS_TOTAL, ([PICKUP_DISTANCE]*[PICKUP_RATE])+([DROP_DISTANCE]*[DROP_RATE]) AS MILES_CHARGED FROM ((qry_IMPOUND LEFT JOIN qry_CHARGES_IMPOUND_SUM ON qry_IMPOUND.INVOICE_NUMBER = qry_CHARGES_IMPOUND_SUM.INVOICE_NUMBER) LEFT JOIN qry_PAYMENTS_IMPOUND_SUM ON qry_IMPOUND.INVOICE_NUMBER = qry_PAYMENTS_IMPOUND_SUM.INVOICE_NUMBER) LEFT JOIN tbl_BILLING ON qry_IMPOUND.BILLING_NAME = tbl_BILLING.BILLING_NAME"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_IMPOUND_INFO_CALC)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' qry_IMPOUND_PRINT_DATA reads qry_PAYMENTS_IMPOUND_SUM and the three
                ' qry_PRINT_DATE_* views, all of which are dropped and recreated further down in
                ' this method.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_IMPOUND_PRINT_DATA"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_IMPOUND_PRINT_DATA)")
                LocalLogGSB()
            End Try

            Try
                ' The widest impound view: qry_IMPOUND plus sums, company, billing, court, agency,
                ' three print-date views and tbl_PROPERTY, all as left joins on name or invoice
                ' number. AUTHORIZED_AGENT and the other company fields come from
                ' tbl_COMPANY_INFO, matched on COMPANY_NAME, not from the impound row. The AGENT_*
                ' columns are tbl_PROPERTY fields matched by AGENT_NAME = PROPERTY_NAME.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_IMPOUND_PRINT_DATA AS SELECT qry_IMPOUND.INVOICE_NUMBER, qry_IMPOUND.CALL_NUMBER, qry_IMPOUND.COMPANY_NAME, qry_IMPOUND.EMPLOYEE_NAME, qry_IMPOUND.TRUCK_NUMBER, qry_IMPOUND.IMPOUND_START, qry_IMPOUND.IMPOUND_END, qry_IMPOUND.IMPOUND_LOC, qry_IMPOUND.IMPOUND_LOC_ST_ADD, qry_IMPOUND.IMPOUND_LOC_CITY, qry_IMPOUND.IMPOUND_LOC_STATE, qry_IMPOUND.IMPOUND_LOC_ZIP, qry_IMPOUND.AGENCY_NAME, qry_IMPOUND.AGENCY_HOURLY_RATE, qry_IMPOUND.AGENCY_DAILY_RATE, qry_IMPOUND.AGENT_NAME, qry_IMPOUND.PRIVATE_TOW, qry_IMPOUND.TAX_RATE, qry_IMPOUND.HOLD_TIME, qry_IMPOUND.STORAGE_LOT, qry_IMPOUND.REMOVE_STORAGE, qry_IMPOUND.NO_STORAGE_LIMIT, qry_IMPOUND.ABANDONED, qry_IMPOUND.AVR_RETURNED, qry_IMPOUND.PRINT_NOI, qry_IMPOUND.PRINT_NOCAS, qry_IMPOUND.PRINT_AVR, qry_IMPOUND.AUCTION_ADVERTISED, qry_IMPOUND.AUCTION_DATE, qry_IMPOUND.AUCTION_NAME, qry_IMPOUND.AUCTION_NAME_PHONE, qry_IMPOUND.AUCTION_NAME_STREET, qry_IMPOUND.AUCTION_NAME_CITY, qry_IMPOUND.AUCTION_NAME_STATE, qry_IMPOUND.AUCTION_NAME_ZIP, qry_IMPOUND.AUCTION_DRIVER_LICENSE, qry_IMPOUND.RELEASE_DATE, qry_IMPOUND.RELEASE_NAME, qry_IMPOUND.RELEASE_NAME_PHONE, qry_IMPOUND.RELEASE_NAME_STREET, qry_IMPOUND.RELEASE_NAME_CITY, qry_IMPOUND.RELEASE_NAME_STATE, qry_IMPOUND.RELEASE_NAME_ZIP, qry_IMPOUND.RELEASE_DRIVER_LICENSE, qry_IMPOUND.REMOVE_INVENTORY, qry_IMPOUND.PAYMENT_DEPOSIT, qry_IMPOUND.BILLING_NAME, qry_IMPOUND.PO_NUMBER, qry_IMPOUND.COURT_NAME, qry_IMPOUND.COMMENTS, tbl_COMPANY_INFO.AUTHORIZED_AGENT, qry_IMPOUND.RO_NAME, qry_IMPOUND.RO_ADDRESS, qry_IMPOUND.RO_CITY, qry_IMPOUND.RO_STATE, qry_IMPOUND.RO_ZIP, qry_IMPOUND.RO_PHONE, qry_IMPOUND.LO_NAME, qry_IMPOUND.LO_ADDRESS, qry_IMPOUND.LO_CITY, qry_IMPOUND.LO_STATE, qry_IMPOUND.LO_ZIP, qry_IMPOUND.LO_PHONE, qry_IMPOUND.SO_NAME, qry_IMPOUND.SO_ADDRESS, qry_IMPOUND.SO_CITY, qry_IMPOUND.SO_STATE, qry_IMPOUND.SO_ZIP, qry_IMPOUND.SO_PHONE, qry_IMPOUND.VEHICLE_VIN, qry_IMPOUND.VEHICLE_MAKE, qry_IMPOUND.VEHICLE_MODEL, qry_IMPOUND.VEHICLE_YEAR, qry_IMPOUND.VEHICLE_BODY, qry_IMPOUND.VEHICLE_COLOR, qry_IMPOUND.VEHICLE_LICENSE_NUMBER, qry_IMPOUND.VEHICLE_LICENSE_STATE, qry_IMPOUND.VEHICLE_LICENSE_YEAR, qry_IMPOUND.VEHICLE_LICENSE_TYPE, qry_IMPOUND.VEHICLE_DRIVER_NUMBER, qry_IMPOUND.VEHICLE_DRIVER_STATE, qry_IMPOUND.OFFICER_NAME, qry_IMPOUND.OFFICER_BADGE, qry_IMPOUND.INCIDENT_NUMBER, qry_IMPOUND.INFRACTION_NUMBER, qry_IMPOUND.RFI, IIf(IsNull([qry_CHARGES_IMPOUND_SUM.TOTAL_CHARGE]),0,[QRY_CHARGES_IMPOUND_SUM.TOTAL_CHARGE]) AS TOTAL_CHARGE, IIf(IsNull([qry_CHARGES_IMPOUND_SUM.TOTAL_TAX]),0,[qry_CHARGES_IMPOUND_SUM.TOTAL_TAX]) AS TOTAL_TAX, IIf(IsNull([qry_CHARGES_IMPOUND_SUM.TOTAL_ALL]),0,[qry_CHARGES_IMPOUND_SUM.TOTAL_ALL]) AS TOTAL_ALL, IIf(IsNull([qry_PAYMENTS_IMPOUND_SUM.PAYMENT_BASE_AMOUNT]),0,[qry_PAYMENTS_IMPOUND_SUM.PAYMENT_BASE_AMOUNT]) AS PAYMENT_BASE_AMOUNT, IIf(IsNull([qry_PAYMENTS_IMPOUND_SUM.PAYMENT_TAX_PAID]),0,[qry_PAYMENTS_IMPOUND_SUM.PAYMENT_TAX_PAID]) AS PAYMENT_TAX_PAID, IIf(IsNull([qry_PAYMENTS_IMPOUND_SUM.PAYMENTS_TOTAL]),0,[qry_PAYMENTS_IMPOUND_SUM.PAYMENTS_TOTAL]) AS PAYMENTS_TOTAL, tbl_COMPANY_INFO.COMPANY_PHONE, tbl_COMPANY_INFO.COMPANY_FAX, tbl_COMPANY_INFO.STREET_ADDRESS, tbl_COMPANY_INFO.STREET_CITY, tbl_COMPANY_INFO.STREET_STATE, tbl_COMPANY_INFO.STREET_ZIP, tbl_COMPANY_INFO.MAILING_ADDRESS, tbl_COMPANY_INFO.MAILING_CITY, tbl_COMPANY_INFO.MAILING_STATE, tbl_COMPANY_INFO.MAILING_ZIP, tbl_COMPANY_INFO.AUCTION_ADDRESS, tbl_COMPANY_INFO.AUCTION_CITY, tbl_COMPANY_INFO.AUCTION_STATE, tbl_COMPANY_INFO.AUCTION_ZIP, tbl_COMPANY_INFO.AUCTION_TIME, tbl_COMPANY_INFO.RTTO, tbl_COMPANY_INFO.TAX_ID, tbl_COMPANY_INFO.MILEAGE_RATE, tbl_COMPANY_INFO.BASE_RATE, tbl_BILLING.BILLING_MAILING_ADDRESS AS BILLING_ADDRESS, tbl_BILLING.BILLING_MAILING_CITY AS BILLING_CITY, tbl_BILLING.BILLING_MAILING_STATE AS BILLING_STATE, tbl_BILLING.BILLING_MAILING_ZIP AS BILLING_ZIP, tbl_BILLING.BILLING_PHONE, tbl_COURT.COURT_ADDRESS, tbl_COURT.COURT_CITY, tbl_COURT.COURT_STATE, tbl_COURT.COURT_ZIP, tbl_COURT.COURT_PHONE, tbl_AGENCY.AGENCY_ADDRESS, tbl_AGENCY.AGENCY_CITY, tbl_AGENCY.AGENCY_STATE, tbl_AGENCY.AGENCY_ZIP, tbl_AGENCY.AGENCY_PHONE, IIf(IsNull([qry_PRINT_DATE_AVR.AVR_PRINT_DATE]),#1/1/1901#,[qry_PRINT_DATE_AVR.AVR_PRINT_DATE]) AS AVR_PRINT_DATE, IIf(IsNull([qry_PRINT_DATE_NOCAS.NOCAS_PRINT_DATE]),#1/1/1901#,[qry_PRINT_DATE_NOCAS.NOCAS_PRINT_DATE]) AS NOCAS_PRINT_DATE, IIf(IsNull([qry_PRINT_DATE_NOI.NOI_PRINT_DATE]),#1/1/1901#,[qry_PRINT_DATE_NOI.NOI_PRINT_DATE]) AS NOI_PRINT_DATE, qry_IMPOUND.COLLECTIONS, qry_IMPOUND.PICKUP_DISTANCE, qry_IMPOUND.DROP_DISTANCE, qry_IMPOUND.PICKUP_RATE, qry_IMPOUND.DROP_RATE, tbl_PROPERTY.PROPERTY_ADDRESS AS AGENT_ADDRESS, tbl_PROPERTY.PROPERTY_CITY AS AGENT_CITY, tbl_PROPERTY.PROPERTY_STATE AS AGENT_STATE, tbl_PROPERTY.PROPERTY_ZIP AS AGENT_ZIP, tbl_PROPERTY.PROPERTY_PHONE AS AGENT_PHONE, qry_IMPOUND.SALVAGE_VALUE, qry_IMPOUND.VEHICLE_ENGINE_NUMBER, tbl_COMPANY_INFO.COMPANY_STATE, tbl_COMPANY_INFO.COMPANY_COUNTY, qry_IMPOUND.RELEASE_ALIAS, qry_IMPOUND.CERTIFIED_MAIL, qry_IMPOUND.COMMISSION, qry_IMPOUND.JUNK, qry_IMPOUND.CALL_TIME, qry_IMPOUND.PICKUP_TIME_REQUESTED, qry_IMPOUND.PICKUP_TIME_ESTIMATED, qry_IMPOUND.PICKUP_TIME_ACTUAL, qry_IMPOUND.DROP_TIME_ESTIMATED, qry_IMPOUND.DROP_TIME_ACTUAL, qry_IMPOUND.ODOMETER_END, qry_IMPOUND.ODOMETER_START, IIf(IsNull([tbl_AGENCY.AGENCY_FLAT]),0,[tbl_AGENCY.AGENCY_FLAT]) As AGENCY_FLAT FROM ((((((((((qry_IMPOUND LEFT JOIN qry_CHARGES_IMPOUND_SUM ON qry_IMPOUND.INVOICE_NUMBER = qry_CHARGES_IMPOUND_SUM.INVOICE_NUMBER) LEFT JOIN qry_PAYMENTS_IMPOUND_SUM ON qry_IMPOUND.INVOICE_NUMBER = qry_PAYMENTS_IMPOUND_SUM.INVOICE_NUMBER) LEFT JOIN tbl_COMPANY_INFO ON qry_IMPOUND.COMPANY_NAME = tbl_COMPANY_INFO.COMPANY_NAME) LEFT JOIN tbl_BILLING ON qry_IMPOUND.BILLING_NAME = tbl_BILLING.BILLING_NAME) LEFT JOIN tbl_COURT ON qry_IMPOUND.COURT_NAME = tbl_COURT.COURT_NAME) LEFT JOIN tbl_AGENCY ON qry_IMPOUND.AGENCY_NAME = tbl_AGENCY.AGENCY_NAME) LEFT JOIN qry_PRINT_DATE_NOCAS ON qry_IMPOUND.INVOICE_NUMBER = qry_PRINT_DATE_NOCAS.INVOICE_NUMBER) LEFT JOIN qry_PRINT_DATE_NOI ON qry_IMPOUND.INVOICE_NUMBER = qry_PRINT_DATE_NOI.INVOICE_NUMBER) LEFT JOIN qry_PRINT_DATE_AVR ON qry_IMPOUND.INVOICE_NUMBER = qry_PRINT_DATE_AVR.INVOICE_NUMBER) LEFT JOIN tbl_AGENT ON qry_IMPOUND.AGENT_NAME = tbl_AGENT.AGENT_NAME) LEFT JOIN tbl_PROPERTY ON qry_IMPOUND.AGENT_NAME = tbl_PROPERTY.PROPERTY_NAME"
                ' A missing print date comes out as the fixed date #1/1/1901#, not null, so code
                ' that checks whether a notice was printed must compare against that date. The
                ' billing columns are the BILLING_MAILING_* fields renamed, with no "." fallback,
                ' so they can be null.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_IMPOUND_PRINT_DATA)")
                LocalLogGSB()
            End Try

            ' Counts the print-data view.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' The impound INFO, INFO_CALC and PRINT_DATA views already created above read this
                ' view's three columns by name.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_PAYMENTS_IMPOUND_SUM"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_PAYMENTS_IMPOUND_SUM)")
                LocalLogGSB()
            End Try

            Try
                ' One row per invoice, with base, tax and PAYMENTS_TOTAL summed from
                ' qry_PAYMENTS_IMPOUND_TOTAL. Renaming any of these columns makes the impound
                ' views that read them fail when they are opened.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_PAYMENTS_IMPOUND_SUM AS SELECT qry_PAYMENTS_IMPOUND_TOTAL.INVOICE_NUMBER, Sum(qry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_BASE_AMOUNT) AS PAYMENT_BASE_AMOUNT, Sum(qry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_TAX_PAID) AS PAYMENT_TAX_PAID, Sum(qry_PAYMENTS_IMPOUND_TOTAL.PAYMENTS_TOTAL) AS PAYMENTS_TOTAL FROM qry_PAYMENTS_IMPOUND_TOTAL GROUP BY qry_PAYMENTS_IMPOUND_TOTAL.INVOICE_NUMBER"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_PAYMENTS_IMPOUND_SUM)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' qry_PAYMENTS_IMPOUND_TOTAL is the per-row source of the sum view recreated in
                ' the step above.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_PAYMENTS_IMPOUND_TOTAL"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_PAYMENTS_IMPOUND_TOTAL)")
                LocalLogGSB()
            End Try

            Try
                ' Per payment row, PAYMENTS_TOTAL = PAYMENT_BASE_AMOUNT + PAYMENT_TAX_PAID, e.g.
                ' 50 + 4 = 54. A null in either makes it null, and Sum in qry_PAYMENTS_IMPOUND_SUM
                ' then skips that row.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_PAYMENTS_IMPOUND_TOTAL AS SELECT tbl_PAYMENTS_IMPOUND.INVOICE_NUMBER, tbl_PAYMENTS_IMPOUND.PAYMENT_DATE, tbl_PAYMENTS_IMPOUND.PAYMENT_BASE_AMOUNT AS PAYMENT_BASE_AMOUNT, tbl_PAYMENTS_IMPOUND.PAYMENT_TAX_PAID, [PAYMENT_BASE_AMOUNT]+[PAYMENT_TAX_PAID] AS PAYMENTS_TOTAL, tbl_PAYMENTS_IMPOUND.PAYMENT_CASH, tbl_PAYMENTS_IMPOUND.PAYMENT_CHECK, tbl_PAYMENTS_IMPOUND.PAYMENT_CREDIT_CARD FROM tbl_PAYMENTS_IMPOUND"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_PAYMENTS_IMPOUND_TOTAL)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' qry_PAYMENTS_RECEIVED is the first of a three-level chain:
                ' qry_PAYMENTS_RECEIVED_SUM reads it, and qry_PAYMENTS_RECEIVED_TOTAL reads that.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_PAYMENTS_RECEIVED"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_PAYMENTS_RECEIVED)")
                LocalLogGSB()
            End Try

            ' STD_ columns hold the amounts drawn from tbl_PAYMENTS_TRANSPORT and IMP_ columns
            ' those from tbl_PAYMENTS_IMPOUND. The two inner SELECTs are named STD_PAID and
            ' IMP_PAID, and the outer IIf terms refer to them by those names.
            Try
                ' Each received payment is joined on PAYMENT_RECEIVED_ID to the sums of its transport
                ' and impound payment rows, one row each, so a receipt applied to several invoices
                ' of both kinds is counted once. A negative amount counts as 0, and the outer
                ' IIf(x > 0, x, 0) turns a missing match into 0, because a comparison with null is
                ' not true.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_PAYMENTS_RECEIVED AS SELECT tbl_PAYMENTS_RECEIVED.PAYMENT_ID, tbl_PAYMENTS_RECEIVED.PAYMENT_DATE, tbl_PAYMENTS_RECEIVED.PAYMENT_AMOUNT, tbl_PAYMENTS_RECEIVED.PAYMENT_TYPE, tbl_PAYMENTS_RECEIVED.PAYMENT_REFERENCE_NUMBER, tbl_PAYMENTS_RECEIVED.PAYMENT_NAME, tbl_PAYMENTS_RECEIVED.PAYMENT_CASHIER, tbl_PAYMENTS_RECEIVED.INVOICE_NUMBER, tbl_PAYMENTS_RECEIVED.PAYMENT_ACCOUNT_NAME, tbl_PAYMENTS_RECEIVED.PAYMENT_ACCOUNT_TYPE, IIf([STD_PAID].[PAYMENT_BASE_AMOUNT]>0,[STD_PAID].[PAYMENT_BASE_AMOUNT],0) AS STD_BASE_AMOUNT, IIf([STD_PAID].[PAYMENT_TAX_PAID]>0,[STD_PAID].[PAYMENT_TAX_PAID],0) AS STD_TAX_PAID, IIf([IMP_PAID].[PAYMENT_BASE_AMOUNT]>0,[IMP_PAID].[PAYMENT_BASE_AMOUNT],0) AS IMP_BASE_AMOUNT, IIf([IMP_PAID].[PAYMENT_TAX_PAID]>0,[IMP_PAID].[PAYMENT_TAX_PAID],0) AS IMP_TAX_PAID FROM (tbl_PAYMENTS_RECEIVED LEFT JOIN (SELECT PAYMENT_RECEIVED_ID, Sum(IIf(PAYMENT_BASE_AMOUNT>0,PAYMENT_BASE_AMOUNT,0)) AS PAYMENT_BASE_AMOUNT, Sum(IIf(PAYMENT_TAX_PAID>0,PAYMENT_TAX_PAID,0)) AS PAYMENT_TAX_PAID FROM tbl_PAYMENTS_TRANSPORT GROUP BY PAYMENT_RECEIVED_ID) AS STD_PAID ON tbl_PAYMENTS_RECEIVED.PAYMENT_ID = STD_PAID.PAYMENT_RECEIVED_ID) LEFT JOIN (SELECT PAYMENT_RECEIVED_ID, Sum(IIf(PAYMENT_BASE_AMOUNT>0,PAYMENT_BASE_AMOUNT,0)) AS PAYMENT_BASE_AMOUNT, Sum(IIf(PAYMENT_TAX_PAID>0,PAYMENT_TAX_PAID,0)) AS PAYMENT_TAX_PAID FROM tbl_PAYMENTS_IMPOUND GROUP BY PAYMENT_RECEIVED_ID) AS IMP_PAID ON tbl_PAYMENTS_RECEIVED.PAYMENT_ID = IMP_PAID.PAYMENT_RECEIVED_ID"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_PAYMENTS_RECEIVED)")
                LocalLogGSB()
            End Try

            ' Counts the received-payments view.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_PAYMENTS_RECEIVED_SUM"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_PAYMENTS_RECEIVED_SUM)")
                LocalLogGSB()
            End Try

            Try
                ' Groups on all ten descriptive columns of qry_PAYMENTS_RECEIVED and sums the four
                ' applied amounts, so rows merge only when all ten match. Two such rows with
                ' STD_BASE_AMOUNT 60 and 40 become one row of 100.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_PAYMENTS_RECEIVED_SUM AS SELECT qry_PAYMENTS_RECEIVED.PAYMENT_ID, qry_PAYMENTS_RECEIVED.PAYMENT_DATE, qry_PAYMENTS_RECEIVED.PAYMENT_AMOUNT, qry_PAYMENTS_RECEIVED.PAYMENT_TYPE, qry_PAYMENTS_RECEIVED.PAYMENT_REFERENCE_NUMBER, qry_PAYMENTS_RECEIVED.PAYMENT_NAME, qry_PAYMENTS_RECEIVED.PAYMENT_CASHIER, qry_PAYMENTS_RECEIVED.INVOICE_NUMBER, qry_PAYMENTS_RECEIVED.PAYMENT_ACCOUNT_NAME, qry_PAYMENTS_RECEIVED.PAYMENT_ACCOUNT_TYPE, Sum(qry_PAYMENTS_RECEIVED.STD_BASE_AMOUNT) AS STD_BASE_AMOUNT, Sum(qry_PAYMENTS_RECEIVED.STD_TAX_PAID) AS STD_TAX_PAID, Sum(qry_PAYMENTS_RECEIVED.IMP_BASE_AMOUNT) AS IMP_BASE_AMOUNT, Sum(qry_PAYMENTS_RECEIVED.IMP_TAX_PAID) AS IMP_TAX_PAID FROM qry_PAYMENTS_RECEIVED GROUP BY qry_PAYMENTS_RECEIVED.PAYMENT_ID, qry_PAYMENTS_RECEIVED.PAYMENT_DATE, qry_PAYMENTS_RECEIVED.PAYMENT_AMOUNT, qry_PAYMENTS_RECEIVED.PAYMENT_TYPE, qry_PAYMENTS_RECEIVED.PAYMENT_REFERENCE_NUMBER, qry_PAYMENTS_RECEIVED.PAYMENT_NAME, qry_PAYMENTS_RECEIVED.PAYMENT_CASHIER, qry_PAYMENTS_RECEIVED.INVOICE_NUMBER, qry_PAYMENTS_RECEIVED.PAYMENT_ACCOUNT_NAME, qry_PAYMENTS_RECEIVED.PAYMENT_ACCOUNT_TYPE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_PAYMENTS_RECEIVED_SUM)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' qry_PAYMENTS_RECEIVED_TOTAL sits on top of qry_PAYMENTS_RECEIVED_SUM, recreated
                ' just above.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_PAYMENTS_RECEIVED_TOTAL"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_PAYMENTS_RECEIVED_TOTAL)")
                LocalLogGSB()
            End Try

            Try
                ' UNAPPLIED_PAYMENT is what remains of a receipt after its transport and impound
                ' allocations. 200 received, with 100 + 8 transport and 50 + 4 impound, leaves 200
                ' − 162 = 38. The four parts are never null or negative after
                ' qry_PAYMENTS_RECEIVED, so the result is null only when PAYMENT_AMOUNT is, and an
                ' over-allocated receipt gives a negative figure. PAYMENT_AMOUNT itself is not
                ' passed on.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_PAYMENTS_RECEIVED_TOTAL AS SELECT qry_PAYMENTS_RECEIVED_SUM.PAYMENT_ID, qry_PAYMENTS_RECEIVED_SUM.PAYMENT_DATE, [PAYMENT_AMOUNT]-([STD_BASE_AMOUNT]+[STD_TAX_PAID]+[IMP_BASE_AMOUNT]+[IMP_TAX_PAID]) AS UNAPPLIED_PAYMENT, qry_PAYMENTS_RECEIVED_SUM.PAYMENT_TYPE, qry_PAYMENTS_RECEIVED_SUM.PAYMENT_REFERENCE_NUMBER, qry_PAYMENTS_RECEIVED_SUM.PAYMENT_NAME, qry_PAYMENTS_RECEIVED_SUM.PAYMENT_CASHIER, qry_PAYMENTS_RECEIVED_SUM.INVOICE_NUMBER, qry_PAYMENTS_RECEIVED_SUM.PAYMENT_ACCOUNT_NAME, qry_PAYMENTS_RECEIVED_SUM.PAYMENT_ACCOUNT_TYPE, qry_PAYMENTS_RECEIVED_SUM.STD_BASE_AMOUNT, qry_PAYMENTS_RECEIVED_SUM.STD_TAX_PAID, qry_PAYMENTS_RECEIVED_SUM.IMP_BASE_AMOUNT, qry_PAYMENTS_RECEIVED_SUM.IMP_TAX_PAID FROM qry_PAYMENTS_RECEIVED_SUM"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_PAYMENTS_RECEIVED_TOTAL)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' qry_TRANSPORT_INFO, qry_TRANSPORT_INFO_CALC and qry_TRANSPORT_PRINT_DATA,
                ' created later, read this view's columns by name.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_PAYMENTS_TRANSPORT_SUM"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_PAYMENTS_TRANSPORT_SUM)")
                LocalLogGSB()
            End Try

            Try
                ' Transport counterpart of qry_PAYMENTS_IMPOUND_SUM: one row per invoice, with
                ' payments totalled from qry_PAYMENTS_TRANSPORT_TOTAL.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_PAYMENTS_TRANSPORT_SUM AS SELECT qry_PAYMENTS_TRANSPORT_TOTAL.INVOICE_NUMBER, Sum(qry_PAYMENTS_TRANSPORT_TOTAL.PAYMENT_BASE_AMOUNT) AS PAYMENT_BASE_AMOUNT, Sum(qry_PAYMENTS_TRANSPORT_TOTAL.PAYMENT_TAX_PAID) AS PAYMENT_TAX_PAID, Sum(qry_PAYMENTS_TRANSPORT_TOTAL.PAYMENTS_TOTAL) AS PAYMENTS_TOTAL FROM qry_PAYMENTS_TRANSPORT_TOTAL GROUP BY qry_PAYMENTS_TRANSPORT_TOTAL.INVOICE_NUMBER"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_PAYMENTS_TRANSPORT_SUM)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_PAYMENTS_TRANSPORT_TOTAL"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_PAYMENTS_TRANSPORT_TOTAL)")
                LocalLogGSB()
            End Try

            Try
                ' Same per-row formula as the impound version, PAYMENTS_TOTAL = base + tax, e.g.
                ' 80 + 6.4 = 86.4, with null in either giving null.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_PAYMENTS_TRANSPORT_TOTAL AS SELECT tbl_PAYMENTS_TRANSPORT.INVOICE_NUMBER, tbl_PAYMENTS_TRANSPORT.PAYMENT_DATE, tbl_PAYMENTS_TRANSPORT.PAYMENT_BASE_AMOUNT AS PAYMENT_BASE_AMOUNT, tbl_PAYMENTS_TRANSPORT.PAYMENT_TAX_PAID, [PAYMENT_BASE_AMOUNT]+[PAYMENT_TAX_PAID] AS PAYMENTS_TOTAL, tbl_PAYMENTS_TRANSPORT.PAYMENT_CASH, tbl_PAYMENTS_TRANSPORT.PAYMENT_CHECK, tbl_PAYMENTS_TRANSPORT.PAYMENT_CREDIT_CARD FROM tbl_PAYMENTS_TRANSPORT"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_PAYMENTS_TRANSPORT_TOTAL)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' The three qry_PRINT_DATE_* views feed only qry_IMPOUND_PRINT_DATA among the
                ' views built here.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_PRINT_DATE_AVR"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_PRINT_DATE_AVR)")
                LocalLogGSB()
            End Try

            Try
                ' One row per invoice holding First() of its print dates, so joining it cannot
                ' multiply invoice rows in qry_IMPOUND_PRINT_DATA. First() takes the value from
                ' whichever record the Access engine reads first, not necessarily the earliest or
                ' latest date.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_PRINT_DATE_AVR AS SELECT tbl_PRINT_AVR.INVOICE_NUMBER, First(tbl_PRINT_AVR.PRINT_DATE) AS AVR_PRINT_DATE FROM tbl_PRINT_AVR GROUP BY tbl_PRINT_AVR.INVOICE_NUMBER"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_PRINT_DATE_AVR)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_PRINT_DATE_NOCAS"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_PRINT_DATE_NOCAS)")
                LocalLogGSB()
            End Try

            Try
                ' Same First()-per-invoice pattern over tbl_PRINT_NOTICE_OF_CUSTODY, exposed as
                ' NOCAS_PRINT_DATE for the print-data view.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_PRINT_DATE_NOCAS AS SELECT tbl_PRINT_NOTICE_OF_CUSTODY.INVOICE_NUMBER, First(tbl_PRINT_NOTICE_OF_CUSTODY.PRINT_DATE) AS NOCAS_PRINT_DATE FROM tbl_PRINT_NOTICE_OF_CUSTODY GROUP BY tbl_PRINT_NOTICE_OF_CUSTODY.INVOICE_NUMBER"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_PRINT_DATE_NOCAS)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_PRINT_DATE_NOI"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_PRINT_DATE_NOI)")
                LocalLogGSB()
            End Try

            Try
                ' Same First()-per-invoice pattern over tbl_PRINT_NOTICE_OF_IMPOUND, exposed as
                ' NOI_PRINT_DATE.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_PRINT_DATE_NOI AS SELECT tbl_PRINT_NOTICE_OF_IMPOUND.INVOICE_NUMBER, First(tbl_PRINT_NOTICE_OF_IMPOUND.PRINT_DATE) AS NOI_PRINT_DATE FROM tbl_PRINT_NOTICE_OF_IMPOUND GROUP BY tbl_PRINT_NOTICE_OF_IMPOUND.INVOICE_NUMBER"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_PRINT_DATE_NOI)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' qry_TRANSPORT is the base of qry_TRANSPORT_INFO and qry_TRANSPORT_INFO_CALC,
                ' which follow it in the list.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_TRANSPORT"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_TRANSPORT)")
                LocalLogGSB()
            End Try

            Try
                ' A plain column list over tbl_TRANSPORTS, including TRANS_LAST_UPDATED and
                ' IS_PAID. qry_TRANSPORT_PRINT_DATA reads tbl_TRANSPORTS directly, so a new column
                ' must be added both here and to that view.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_TRANSPORT AS SELECT tbl_TRANSPORTS.INVOICE_NUMBER, tbl_TRANSPORTS.COMPANY_NAME, tbl_TRANSPORTS.EMPLOYEE_CODE, tbl_TRANSPORTS.TRUCK_NUMBER, tbl_TRANSPORTS.TOW_START, tbl_TRANSPORTS.TOW_END, tbl_TRANSPORTS.CONTACT_NAME, tbl_TRANSPORTS.CONTACT_PHONE, tbl_TRANSPORTS.PICKUP_LOCATION, tbl_TRANSPORTS.PICKUP_ADDRESS, tbl_TRANSPORTS.PICKUP_CITY, tbl_TRANSPORTS.DROP_LOCATION, tbl_TRANSPORTS.DROP_ADDRESS, tbl_TRANSPORTS.DROP_CITY, tbl_TRANSPORTS.TOTAL_DISTANCE, tbl_TRANSPORTS.BILLING_NAME, tbl_TRANSPORTS.PO_NUMBER, tbl_TRANSPORTS.TAX_RATE, tbl_TRANSPORTS.BASE_RATE, tbl_TRANSPORTS.EXTRA_MILES, tbl_TRANSPORTS.EXTRA_MILES_RATE, tbl_TRANSPORTS.VEHICLE_VIN, tbl_TRANSPORTS.VEHICLE_MAKE, tbl_TRANSPORTS.VEHICLE_MODEL, tbl_TRANSPORTS.VEHICLE_YEAR, tbl_TRANSPORTS.VEHICLE_BODY, tbl_TRANSPORTS.VEHICLE_COLOR, tbl_TRANSPORTS.VEHICLE_LICENSE_NUMBER, tbl_TRANSPORTS.VEHICLE_LICENSE_STATE, tbl_TRANSPORTS.VEHICLE_LICENSE_YEAR, tbl_TRANSPORTS.VEHICLE_LICENSE_TYPE, tbl_TRANSPORTS.VEHICLE_DRIVER_NUMBER, tbl_TRANSPORTS.VEHICLE_DRIVER_STATE, tbl_TRANSPORTS.COMMENTS, tbl_TRANSPORTS.DROP_STATE, tbl_TRANSPORTS.DROP_ZIP, tbl_TRANSPORTS.PICKUP_STATE, tbl_TRANSPORTS.PICKUP_ZIP, tbl_TRANSPORTS.COLLECTIONS, tbl_TRANSPORTS.PICKUP_DISTANCE, tbl_TRANSPORTS.DROP_DISTANCE, tbl_TRANSPORTS.PICKUP_RATE, tbl_TRANSPORTS.DROP_RATE, tbl_TRANSPORTS.CALL_NUMBER, tbl_TRANSPORTS.COMMISSION, tbl_TRANSPORTS.OWNER_NAME, tbl_TRANSPORTS.OWNER_ADDRESS, tbl_TRANSPORTS.OWNER_CITY, tbl_TRANSPORTS.OWNER_STATE, tbl_TRANSPORTS.OWNER_ZIP, tbl_TRANSPORTS.OWNER_PHONE, tbl_TRANSPORTS.CALL_TIME, tbl_TRANSPORTS.PICKUP_TIME_REQUESTED, tbl_TRANSPORTS.PICKUP_TIME_ESTIMATED, tbl_TRANSPORTS.PICKUP_TIME_ACTUAL, tbl_TRANSPORTS.DROP_TIME_ESTIMATED, tbl_TRANSPORTS.DROP_TIME_ACTUAL, tbl_TRANSPORTS.ODOMETER_END, tbl_TRANSPORTS.ODOMETER_START, tbl_TRANSPORTS.TRANS_LAST_UPDATED, tbl_TRANSPORTS.IS_PAID FROM tbl_TRANSPORTS"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_TRANSPORT)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' qry_TRANSPORT_INFO reads qry_TRANSPORT, both transport sum views and
                ' tbl_BILLING.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_TRANSPORT_INFO"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_TRANSPORT_INFO)")
                LocalLogGSB()
            End Try

            Try
                ' Same left-join and fallback scheme as qry_IMPOUND_INFO, over transports: missing
                ' sums become 0 and missing billing text becomes ".". MILES_CHARGED here is only
                ' EXTRA_MILES × EXTRA_MILES_RATE (12 at 2.5 = 30). The CALC and PRINT_DATA views
                ' add pickup and drop mileage as well, so one invoice can show different mileage
                ' figures across views.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_TRANSPORT_INFO AS SELECT qry_TRANSPORT.INVOICE_NUMBER, qry_TRANSPORT.COMPANY_NAME, qry_TRANSPORT.EMPLOYEE_CODE, qry_TRANSPORT.TRUCK_NUMBER, qry_TRANSPORT.TOW_START, qry_TRANSPORT.TOW_END, qry_TRANSPORT.CONTACT_NAME, qry_TRANSPORT.CONTACT_PHONE, qry_TRANSPORT.PICKUP_LOCATION, qry_TRANSPORT.PICKUP_ADDRESS, qry_TRANSPORT.PICKUP_CITY, qry_TRANSPORT.DROP_LOCATION, qry_TRANSPORT.DROP_ADDRESS, qry_TRANSPORT.DROP_CITY, qry_TRANSPORT.TOTAL_DISTANCE, qry_TRANSPORT.BILLING_NAME, qry_TRANSPORT.PO_NUMBER, qry_TRANSPORT.TAX_RATE, qry_TRANSPORT.BASE_RATE, qry_TRANSPORT.EXTRA_MILES, qry_TRANSPORT.EXTRA_MILES_RATE, qry_TRANSPORT.VEHICLE_VIN, qry_TRANSPORT.VEHICLE_MAKE, qry_TRANSPORT.VEHICLE_MODEL, qry_TRANSPORT.VEHICLE_YEAR, qry_TRANSPORT.VEHICLE_BODY, qry_TRANSPORT.VEHICLE_COLOR, qry_TRANSPORT.VEHICLE_LICENSE_NUMBER, qry_TRANSPORT.VEHICLE_LICENSE_STATE, qry_TRANSPORT.VEHICLE_LICENSE_YEAR, qry_TRANSPORT.VEHICLE_LICENSE_TYPE, qry_TRANSPORT.VEHICLE_DRIVER_NUMBER, qry_TRANSPORT.VEHICLE_DRIVER_STATE, qry_TRANSPORT.COMMENTS, IIf(IsNull([qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE]),0,[qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE]) AS TOTAL_CHARGE, IIf(IsNull([qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX]),0,[qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX]) AS TOTAL_TAX, IIf(IsNull([qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL]),0,[qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL]) AS TOTAL_ALL, IIf(IsNull([qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID]),0,[qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID]) AS PAYMENT_TAX_PAID, IIf(IsNull([PAYMENT_BASE_AMOUNT]+[PAYMENT_TAX_PAID]),0,[PAYMENT_BASE_AMOUNT]+[PAYMENT_TAX_PAID]) AS PAYMENTS_TOTAL, IIf(IsNull([qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT]),0,[qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT]) AS PAYMENT_BASE_AMOUNT, [EXTRA_MILES]*[EXTRA_MILES_RATE] AS MILES_CHARGED, qry_TRANSPORT.DROP_STATE, qry_TRANSPORT.DROP_ZIP, qry_TRANSPORT.PICKUP_STATE, qry_TRANSPORT.PICKUP_ZIP, qry_TRANSPORT.COLLECTIONS, qry_TRANSPORT.PICKUP_DISTANCE, qry_TRANSPORT.DROP_DISTANCE, qry_TRANSPORT.PICKUP_RATE, qry_TRANSPORT.DROP_RATE, qry_TRANSPORT.CALL_NUMBER, qry_TRANSPORT.COMMISSION, IIf(IsNull([tbl_BILLING.BILLING_ADDRESS]),""."",[tbl_BILLING.BILLING_ADDRESS]) AS BILLING_ADDRESS, IIf(IsNull([tbl_BILLING.BILLING_CITY]),""."",[tbl_BILLING.BILLING_CITY]) AS BILLING_CITY, IIf(IsNull([tbl_BILLING.BILLING_STATE]),""."",[tbl_BILLING.BILLING_STATE]) AS BILLING_STATE, IIf(IsNull([tbl_BILLING.BILLING_ZIP]),""."",[tbl_BILLING.BILLING_ZIP]) AS BILLING_ZIP, IIf(IsNull([tbl_BILLING.BILLING_MAILING_ADDRESS]),""."",[tbl_BILLING.BILLING_MAILING_ADDRESS]) AS BILLING_MAILING_ADDRESS, IIf(IsNull([tbl_BILLING.BILLING_MAILING_CITY]),""."",[tbl_BILLING.BILLING_MAILING_CITY]) AS BILLING_MAILING_CITY, IIf(IsNull([tbl_BILLING.BILLING_MAILING_STATE]),""."",[tbl_BILLING.BILLING_MAILING_STATE]) AS BILLING_MAILING_STATE, IIf(IsNull([tbl_BILLING.BILLING_MAILING_ZIP]),""."",[tbl_BILLING.BILLING_MAILING_ZIP]) AS BILLING_MAILING_ZIP, IIf(IsNull([tbl_BILLING.BILLING_BILLING_ADDRESS]),""."",[tbl_BILLING.BILLING_BILLING_ADDRESS]) AS BILLING_BILLING_ADDRESS, IIf(IsNull([tbl_BILLING.BILLING_BILLING_CITY]),""."",[tbl_BILLING.BILLING_BILLING_CITY]) AS BILLING_BILLING_CITY, IIf(IsNull([tbl_BILLING.BILLING_BILLING_STATE]),""."",[tbl_BILLING.BILLING_BILLING_STATE]) AS BILLING_BILLING_STATE, IIf(IsNull([tbl_BILLING.BILLING_BILLING_ZIP]),""."",[tbl_BILLING.BILLING_BILLING_ZIP]) AS BILLING_BILLING_ZIP, IIf(IsNull([tbl_BILLING.BILLING_PHONE]),""."",[tbl_BILLING.BILLING_PHONE]) AS BILLING_PHONE, IIf(IsNull([tbl_BILLING.BILLING_FAX]),""."",[tbl_BILLING.BILLING_FAX]) AS BILLING_FAX, qry_TRANSPORT.OWNER_NAME, qry_TRANSPORT.OWNER_ADDRESS, qry_TRANSPORT.OWNER_CITY, qry_TRANSPORT.OWNER_STATE, qry_TRANSPORT.OWNER_ZIP, qry_TRANSPORT.OWNER_PHONE, qry_TRANSPORT.CALL_TIME, qry_TRANSPORT.PICKUP_TIME_REQUESTED, qry_TRANSPORT.PICKUP_TIME_ESTIMATED, qry_TRANSPORT.PICKUP_TIME_ACTUAL, qry_TRANSPORT.DROP_TIME_ESTIMATED, qry_TRANSPORT.DROP_TIME_ACTUAL, qry_TRANSPORT.ODOMETER_END, qry_TRANSPORT.ODOMETER_START, qry_TRANSPORT.TRANS_LAST_UPDATED, qry_TRANSPORT.IS_PAID FROM ((qry_TRANSPORT LEFT JOIN qry_CHARGES_TRANSPORT_SUM ON qry_TRANSPORT.INVOICE_NUMBER = qry_CHARGES_TRANSPORT_SUM.INVOICE_NUMBER) LEFT JOIN qry_PAYMENTS_TRANSPORT_SUM ON qry_TRANSPORT.INVOICE_NUMBER = qry_PAYMENTS_TRANSPORT_SUM.INVOICE_NUMBER) LEFT JOIN tbl_BILLING ON qry_TRANSPORT.BILLING_NAME = tbl_BILLING.BILLING_NAME"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_TRANSPORT_INFO)")
                LocalLogGSB()
            End Try

            ' Counts the transport info view.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_TRANSPORT_INFO_CALC"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_TRANSPORT_INFO_CALC)")
                LocalLogGSB()
            End Try

            Try
                ' COMBINED_CHARGES = TOTAL_ALL (0 when null) + (BASE_RATE + MILES_CHARGED) × (1 +
                ' TAX_RATE / 100), using the transport's own rates. TOTAL_ALL 108, BASE_RATE 75,
                ' extra 10 × 2, pickup 5 × 1 and drop 0 give MILES_CHARGED 25. Then 75 + 25 = 100,
                ' tax at 8 adds 8, and the total is 216.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_TRANSPORT_INFO_CALC AS SELECT qry_TRANSPORT.INVOICE_NUMBER, qry_TRANSPORT.COMPANY_NAME, IIf(IsNull([qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE]),0,[qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE]) AS TOTAL_CHARGE, IIf(IsNull([qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX]),0,[qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX]) AS TOTAL_TAX, IIf(IsNull([qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL]),0,[qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL]) AS TOTAL_ALL, IIf(IsNull([qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT]),0,[qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT]) AS PAYMENT_BASE_AMOUNT, IIf(IsNull([qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID]),0,[qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID]) AS PAYMENT_TAX_PAID, IIf(IsNull([PAYMENT_BASE_AMOUNT]+[PAYMENT_TAX_PAID]),0,[PAYMENT_BASE_AMOUNT]+[PAYMENT_TAX_PAID]) AS PAYMENTS_TOTAL, ([EXTRA_MILES]*[EXTRA_MILES_RATE])+([PICKUP_DISTANCE]*[PICKUP_RATE])+([DROP_DISTANCE]*[DROP_RATE]) AS MILES_CHARGED, (IIf(IsNull([TOTAL_ALL]),0,[TOTAL_ALL]))+(([tbl_TRANSPORTS.BASE_RATE]+([MILES_CHARGED]))+(([tbl_TRANSPORTS.BASE_RATE]+([MILES_CHARGED]))*([tbl_TRANSPORTS.TAX_RATE]/100))) AS COMBINED_CHARGES FROM ((qry_TRANSPORT LEFT JOIN qry_CHARGES_TRANSPORT_SUM ON qry_TRANSPORT.INVOICE_NUMBER = qry_CHARGES_TRANSPORT_SUM.INVOICE_NUMBER) LEFT JOIN qry_PAYMENTS_TRANSPORT_SUM ON qry_TRANSPORT.INVOICE_NUMBER = qry_PAYMENTS_TRANSPORT_SUM.INVOICE_NUMBER) LEFT JOIN tbl_BILLING ON qry_TRANSPORT.BILLING_NAME = tbl_BILLING.BILLING_NAME"
                ' Only the TOTAL_ALL term is guarded against null. A null BASE_RATE, TAX_RATE,
                ' distance or rate makes MILES_CHARGED or COMBINED_CHARGES null for that row.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_TRANSPORT_INFO_CALC)")
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                ' qry_TRANSPORT_PRINT_DATA is the last object rebuilt, and nothing in this method
                ' reads it.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "DROP VIEW qry_TRANSPORT_PRINT_DATA"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (D-qry_TRANSPORT_PRINT_DATA)")
                LocalLogGSB()
            End Try

            Try
                ' Built from tbl_TRANSPORTS directly rather than qry_TRANSPORT, with the
                ' COMBINED_CHARGES arithmetic written out in full instead of through a
                ' MILES_CHARGED alias. The formula matches qry_TRANSPORT_INFO_CALC, so a change to
                ' the charge rule must be made in both texts.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE VIEW qry_TRANSPORT_PRINT_DATA AS SELECT tbl_TRANSPORTS.INVOICE_NUMBER, tbl_TRANSPORTS.COMPANY_NAME, tbl_TRANSPORTS.EMPLOYEE_CODE, tbl_TRANSPORTS.TRUCK_NUMBER, tbl_TRANSPORTS.TOW_START, tbl_TRANSPORTS.TOW_END, tbl_TRANSPORTS.CONTACT_NAME, tbl_TRANSPORTS.CONTACT_PHONE, tbl_TRANSPORTS.PICKUP_LOCATION, tbl_TRANSPORTS.PICKUP_ADDRESS, tbl_TRANSPORTS.PICKUP_CITY, tbl_TRANSPORTS.PICKUP_STATE, tbl_TRANSPORTS.PICKUP_ZIP, tbl_TRANSPORTS.DROP_LOCATION, tbl_TRANSPORTS.DROP_ADDRESS, tbl_TRANSPORTS.DROP_CITY, tbl_TRANSPORTS.DROP_STATE, tbl_TRANSPORTS.DROP_ZIP, tbl_TRANSPORTS.TOTAL_DISTANCE, tbl_TRANSPORTS.BILLING_NAME, tbl_TRANSPORTS.PO_NUMBER, tbl_TRANSPORTS.TAX_RATE, tbl_TRANSPORTS.BASE_RATE, tbl_TRANSPORTS.EXTRA_MILES, tbl_TRANSPORTS.EXTRA_MILES_RATE, tbl_TRANSPORTS.VEHICLE_VIN, tbl_TRANSPORTS.VEHICLE_MAKE, tbl_TRANSPORTS.VEHICLE_MODEL, tbl_TRANSPORTS.VEHICLE_YEAR, tbl_TRANSPORTS.VEHICLE_BODY, tbl_TRANSPORTS.VEHICLE_COLOR, tbl_TRANSPORTS.VEHICLE_LICENSE_NUMBER, tbl_TRANSPORTS.VEHICLE_LICENSE_STATE, tbl_TRANSPORTS.VEHICLE_LICENSE_YEAR, tbl_TRANSPORTS.VEHICLE_LICENSE_TYPE, tbl_TRANSPORTS.VEHICLE_DRIVER_NUMBER, tbl_TRANSPORTS.VEHICLE_DRIVER_STATE, tbl_TRANSPORTS.COMMENTS, IIf(IsNull([qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE]),0,[qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE]) AS TOTAL_CHARGE, IIf(IsNull([qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX]),0,[qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX]) AS TOTAL_TAX, IIf(IsNull([qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL]),0,[qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL]) AS TOTAL_ALL, (IIf(IsNull([TOTAL_ALL]),0,[TOTAL_ALL]))+(([tbl_TRANSPORTS.BASE_RATE]+([EXTRA_MILES]*[EXTRA_MILES_RATE])+([PICKUP_DISTANCE]*[PICKUP_RATE])+([DROP_DISTANCE]*[DROP_RATE]))+(([tbl_TRANSPORTS.BASE_RATE]+([EXTRA_MILES]*[EXTRA_MILES_RATE])+([PICKUP_DISTANCE]*[PICKUP_RATE])+([DROP_DISTANCE]*[DROP_RATE]))*([tbl_TRANSPORTS.TAX_RATE]/100))) AS COMBINED_CHARGES, IIf(IsNull([qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT]),0,[qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT]) AS PAYMENT_BASE_AMOUNT, IIf(IsNull([qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID]),0,[qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID]) AS PAYMENT_TAX_PAID, IIf(IsNull([PAYMENT_BASE_AMOUNT]+[PAYMENT_TAX_PAID]),0,[PAYMENT_BASE_AMOUNT]+[PAYMENT_TAX_PAID]) AS PAYMENTS_TOTAL, tbl_COMPANY_INFO.COMPANY_PHONE, tbl_COMPANY_INFO.COMPANY_FAX, tbl_COMPANY_INFO.STREET_ADDRESS, tbl_COMPANY_INFO.STREET_CITY, tbl_COMPANY_INFO.STREET_STATE, tbl_COMPANY_INFO.STREET_ZIP, tbl_COMPANY_INFO.MAILING_ADDRESS, tbl_COMPANY_INFO.MAILING_CITY, tbl_COMPANY_INFO.MAILING_STATE, tbl_COMPANY_INFO.MAILING_ZIP, tbl_COMPANY_INFO.AUCTION_ADDRESS, tbl_COMPANY_INFO.AUCTION_CITY, tbl_COMPANY_INFO.AUCTION_STATE, tbl_COMPANY_INFO.AUCTION_ZIP, tbl_COMPANY_INFO.AUCTION_TIME, tbl_COMPANY_INFO.RTTO, tbl_COMPANY_INFO.TAX_ID, tbl_COMPANY_INFO.TAX_RATE, tbl_COMPANY_INFO.MILEAGE_RATE, tbl_COMPANY_INFO.BASE_RATE, tbl_COMPANY_INFO.AUTHORIZED_AGENT, tbl_BILLING.BILLING_CODE, tbl_BILLING.BILLING_MAILING_ADDRESS AS BILLING_ADDRESS, tbl_BILLING.BILLING_MAILING_CITY AS BILLING_CITY, tbl_BILLING.BILLING_MAILING_STATE AS BILLING_STATE, tbl_BILLING.BILLING_MAILING_ZIP AS BILLING_ZIP, tbl_BILLING.BILLING_PHONE, tbl_BILLING.INACTIVE, tbl_TRANSPORTS.COLLECTIONS, tbl_TRANSPORTS.PICKUP_DISTANCE, tbl_TRANSPORTS.DROP_DISTANCE, tbl_TRANSPORTS.PICKUP_RATE, tbl_TRANSPORTS.DROP_RATE, tbl_TRANSPORTS.CALL_NUMBER, tbl_TRANSPORTS.COMMISSION, tbl_TRANSPORTS.OWNER_NAME, tbl_TRANSPORTS.OWNER_ADDRESS, tbl_TRANSPORTS.OWNER_CITY, tbl_TRANSPORTS.OWNER_STATE, tbl_TRANSPORTS.OWNER_ZIP, tbl_TRANSPORTS.OWNER_PHONE, tbl_TRANSPORTS.CALL_TIME, tbl_TRANSPORTS.PICKUP_TIME_REQUESTED, tbl_TRANSPORTS.PICKUP_TIME_ESTIMATED, tbl_TRANSPORTS.PICKUP_TIME_ACTUAL, tbl_TRANSPORTS.DROP_TIME_ESTIMATED, tbl_TRANSPORTS.DROP_TIME_ACTUAL, tbl_TRANSPORTS.ODOMETER_END, tbl_TRANSPORTS.ODOMETER_START, tbl_TRANSPORTS.IS_PAID FROM (((tbl_TRANSPORTS LEFT JOIN qry_CHARGES_TRANSPORT_SUM ON tbl_TRANSPORTS.INVOICE_NUMBER = qry_CHARGES_TRANSPORT_SUM.INVOICE_NUMBER) LEFT JOIN qry_PAYMENTS_TRANSPORT_SUM ON tbl_TRANSPORTS.INVOICE_NUMBER = qry_PAYMENTS_TRANSPORT_SUM.INVOICE_NUMBER) LEFT JOIN tbl_COMPANY_INFO ON tbl_TRANSPORTS.COMPANY_NAME = tbl_COMPANY_INFO.COMPANY_NAME) LEFT JOIN tbl_BILLING ON tbl_TRANSPORTS.BILLING_NAME = tbl_BILLING.BILLING_NAME"
                ' Company and billing details are left-joined on COMPANY_NAME and BILLING_NAME.
                ' The billing address columns are the BILLING_MAILING_* fields renamed, with nulls
                ' passed through instead of being replaced by ".".
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: Create Views (C-qry_TRANSPORT_PRINT_DATA)")
                LocalLogGSB()
            End Try

            ' Twenty-eighth and last increment. If ProgressBar1.Maximum is too small, setting
            ' Value throws here or earlier and the outer handler takes over.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

        Catch ex As Exception
            ' Reached only by an error outside the per-object handlers. The objects after the
            ' failing point are skipped, not retried.
            AppendSB(Me.Name.ToString + ": CreateViews")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)

            ' The outer path calls LogGSB rather than LocalLogGSB, as the inner handlers do, and
            ' first appends the form name, message and stack trace.
            LogGSB()

            ' ProcessingPause is True only while the message box is open, and is set back to False
            ' as soon as the user closes it.
            ProcessingPause = True
            ' MsgBox is modal, so the method, including the Finally text, waits until the user
            ' dismisses it.
            MsgBox("An error has been detected: " + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, vbOKOnly, Me.Text.ToString + " Error")
            ProcessingPause = False
        Finally
            ' Runs on success and on failure alike, so this text marks the end of the step, not
            ' that every object was created.
            AppendSB("SQL Views and Procedures Updated")
        End Try
    End Sub
#End Region

End Class
