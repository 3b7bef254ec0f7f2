Imports System.Windows.Forms
Imports Microsoft.VisualBasic.CallType
Imports System.Security.Cryptography
Imports System.Text.Encoding
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing


Partial Module TowAdminGlobal

#Region "DISPATCH"

    ''' <summary>
    ''' Builds a dispatch search for one requested pickup day. As a side effect it stores the same
    ''' filter, without SELECT or ORDER BY, in the shared SQLWhereClause so later code can reuse it.
    ''' The day key is Year &amp; Month &amp; Day, so callers must pass a four-digit year and
    ''' zero-padded month and day: 2024, 03, 07 gives 20240307, while 3 and 7 would give 202437,
    ''' which no eight-character key can equal.
    ''' </summary>
    Friend Function DSPFindByRequestedPickupDate(ByVal Day As String, ByVal Month As String, ByVal Year As String) As String

        ' SQL_DatabaseType picks the dialect: "SQL" gets SQL Server syntax, while "MDE" and every
        ' other value get the same Access-style text.
        Select Case SQL_DatabaseType

            Case "MDE"

                ' FORMAT with '000#' and '0#' pads the year to four digits and the month and day
                ' to two. An afternoon timestamp on 7 March 2024 therefore becomes 20240307, so
                ' the time of day plays no part. In this single-day form the key is appended
                ' without quotes, unlike the range builders.
                DSPFindByRequestedPickupDate = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(PICKUP_TIME_REQUESTED), '000#') & FORMAT(MONTH(PICKUP_TIME_REQUESTED), '0#') & FORMAT(DAY(PICKUP_TIME_REQUESTED), '0#')) = " & Year & Month & Day & " ORDER BY PICKUP_TIME_REQUESTED"
                SQLWhereClause = "(FORMAT(YEAR(PICKUP_TIME_REQUESTED), '000#') & FORMAT(MONTH(PICKUP_TIME_REQUESTED), '0#') & FORMAT(DAY(PICKUP_TIME_REQUESTED), '0#')) = " & Year & Month & Day

            Case "SQL"

                ' CONVERT style 112 renders the timestamp as yyyymmdd, the same eight-character
                ' shape the Access branch builds with FORMAT.
                DSPFindByRequestedPickupDate = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (CONVERT(VARCHAR, PICKUP_TIME_REQUESTED, 112)) = " & Year & Month & Day & " ORDER BY PICKUP_TIME_REQUESTED"
                SQLWhereClause = "(CONVERT(VARCHAR, PICKUP_TIME_REQUESTED, 112)) = " & Year & Month & Day

            Case Else

                DSPFindByRequestedPickupDate = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(PICKUP_TIME_REQUESTED), '000#') & FORMAT(MONTH(PICKUP_TIME_REQUESTED), '0#') & FORMAT(DAY(PICKUP_TIME_REQUESTED), '0#')) = " & Year & Month & Day & " ORDER BY PICKUP_TIME_REQUESTED"
                SQLWhereClause = "(FORMAT(YEAR(PICKUP_TIME_REQUESTED), '000#') & FORMAT(MONTH(PICKUP_TIME_REQUESTED), '0#') & FORMAT(DAY(PICKUP_TIME_REQUESTED), '0#')) = " & Year & Month & Day

        End Select

    End Function

    ''' <summary>
    ''' Range version on requested pickup time. Start and end keys are quoted and compared with
    ''' BETWEEN as text, which orders correctly only because every key has the fixed yyyymmdd width,
    ''' and both ends are inclusive. WhereClause is appended right after the closing quote of the
    ''' end key, so it must be empty or begin with a space and a connective such as " AND ...".
    ''' </summary>
    Friend Function DSPFindByRequestedPickupDateRange(ByVal StartDay As String, ByVal StartMonth As String, ByVal StartYear As String, ByVal EndDay As String, ByVal EndMonth As String, ByVal EndYear As String, ByVal WhereClause As String) As String

        Select Case SQL_DatabaseType

            Case "MDE"

                DSPFindByRequestedPickupDateRange = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(PICKUP_TIME_REQUESTED), '000#') & FORMAT(MONTH(PICKUP_TIME_REQUESTED), '0#') & FORMAT(DAY(PICKUP_TIME_REQUESTED), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY PICKUP_TIME_REQUESTED"
                ' SQLWhereClause also receives the caller's extra WhereClause, so the stored
                ' filter matches the query's WHERE exactly.
                SQLWhereClause = "(FORMAT(YEAR(PICKUP_TIME_REQUESTED), '000#') & FORMAT(MONTH(PICKUP_TIME_REQUESTED), '0#') & FORMAT(DAY(PICKUP_TIME_REQUESTED), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause

            Case "SQL"

                DSPFindByRequestedPickupDateRange = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (CONVERT(VARCHAR, PICKUP_TIME_REQUESTED, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY PICKUP_TIME_REQUESTED"
                SQLWhereClause = "(CONVERT(VARCHAR, PICKUP_TIME_REQUESTED, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause

            Case Else

                DSPFindByRequestedPickupDateRange = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(PICKUP_TIME_REQUESTED), '000#') & FORMAT(MONTH(PICKUP_TIME_REQUESTED), '0#') & FORMAT(DAY(PICKUP_TIME_REQUESTED), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY PICKUP_TIME_REQUESTED"
                SQLWhereClause = "(FORMAT(YEAR(PICKUP_TIME_REQUESTED), '000#') & FORMAT(MONTH(PICKUP_TIME_REQUESTED), '0#') & FORMAT(DAY(PICKUP_TIME_REQUESTED), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause

        End Select
    End Function

    ''' <summary>
    ''' Same shape as the requested-pickup lookup, but keyed and ordered on PICKUP_TIME_ACTUAL
    ''' instead of PICKUP_TIME_REQUESTED, with the same SQLWhereClause side effect.
    ''' </summary>
    Friend Function DSPFindByPickupDate(ByVal Day As String, ByVal Month As String, ByVal Year As String) As String

        Select Case SQL_DatabaseType

            Case "MDE"

                DSPFindByPickupDate = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) = " & Year & Month & Day & " ORDER BY PICKUP_TIME_ACTUAL"
                SQLWhereClause = "(FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) = " & Year & Month & Day

            Case "SQL"

                DSPFindByPickupDate = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (CONVERT(VARCHAR, PICKUP_TIME_ACTUAL, 112)) = " & Year & Month & Day & " ORDER BY PICKUP_TIME_ACTUAL"
                SQLWhereClause = "(CONVERT(VARCHAR, PICKUP_TIME_ACTUAL, 112)) = " & Year & Month & Day

            Case Else

                DSPFindByPickupDate = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) = " & Year & Month & Day & " ORDER BY PICKUP_TIME_ACTUAL"
                SQLWhereClause = "(FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) = " & Year & Month & Day

        End Select

    End Function

    ''' <summary>
    ''' Range lookup on actual pickup time. When parRCJoin is True the FROM clause adds a LEFT JOIN
    ''' from tbl_DISPATCH to tbl_RC_DATA on RC_DATA_DSP_CALL = CALL_NUMBER, which lets WhereClause
    ''' refer to tbl_RC_DATA columns. Dispatch rows without a match stay in the result, and a
    ''' dispatch row appears once per matching tbl_RC_DATA row.
    ''' </summary>
    Friend Function DSPFindByPickupDateRange(ByVal StartDay As String, ByVal StartMonth As String, ByVal StartYear As String, ByVal EndDay As String, ByVal EndMonth As String, ByVal EndYear As String, ByVal WhereClause As String, ByVal parRCJoin As Boolean) As String

        Select Case SQL_DatabaseType

            Case "MDE"
                ' parRCJoin changes only the FROM clause; the date test, WhereClause and ordering
                ' are the same in both branches.
                If parRCJoin = True Then
                    DSPFindByPickupDateRange = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_DSP_CALL = tbl_DISPATCH.CALL_NUMBER WHERE (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY PICKUP_TIME_ACTUAL"
                Else
                    DSPFindByPickupDateRange = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY PICKUP_TIME_ACTUAL"
                End If
                ' The stored filter is identical with or without the join, so code reusing
                ' SQLWhereClause must supply the tbl_RC_DATA join itself if WhereClause names its
                ' columns.
                SQLWhereClause = "(FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause

            Case "SQL"
                If parRCJoin = True Then
                    DSPFindByPickupDateRange = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_DSP_CALL = tbl_DISPATCH.CALL_NUMBER WHERE (CONVERT(VARCHAR, PICKUP_TIME_ACTUAL, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY PICKUP_TIME_ACTUAL"
                Else
                    DSPFindByPickupDateRange = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (CONVERT(VARCHAR, PICKUP_TIME_ACTUAL, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY PICKUP_TIME_ACTUAL"
                End If
                SQLWhereClause = "(CONVERT(VARCHAR, PICKUP_TIME_ACTUAL, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause

            Case Else
                If parRCJoin = True Then
                    DSPFindByPickupDateRange = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_DSP_CALL = tbl_DISPATCH.CALL_NUMBER WHERE (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY PICKUP_TIME_ACTUAL"
                Else
                    DSPFindByPickupDateRange = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY PICKUP_TIME_ACTUAL"
                End If
                SQLWhereClause = "(FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause

        End Select

    End Function

    ''' <summary>
    ''' Single-day lookup keyed and ordered on DROP_TIME_ACTUAL, following the same dialect switch
    ''' and SQLWhereClause side effect as the pickup lookups.
    ''' </summary>
    Friend Function DSPFindByDropDate(ByVal Day As String, ByVal Month As String, ByVal Year As String) As String

        Select Case SQL_DatabaseType

            Case "MDE"

                DSPFindByDropDate = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(DROP_TIME_ACTUAL), '000#') & FORMAT(MONTH(DROP_TIME_ACTUAL), '0#') & FORMAT(DAY(DROP_TIME_ACTUAL), '0#')) = " & Year & Month & Day & " ORDER BY DROP_TIME_ACTUAL"
                SQLWhereClause = "(FORMAT(YEAR(DROP_TIME_ACTUAL), '000#') & FORMAT(MONTH(DROP_TIME_ACTUAL), '0#') & FORMAT(DAY(DROP_TIME_ACTUAL), '0#')) = " & Year & Month & Day

            Case "SQL"

                DSPFindByDropDate = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (CONVERT(VARCHAR, DROP_TIME_ACTUAL, 112)) = " & Year & Month & Day & " ORDER BY DROP_TIME_ACTUAL"
                SQLWhereClause = "(CONVERT(VARCHAR, DROP_TIME_ACTUAL, 112)) = " & Year & Month & Day

            Case Else

                DSPFindByDropDate = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(DROP_TIME_ACTUAL), '000#') & FORMAT(MONTH(DROP_TIME_ACTUAL), '0#') & FORMAT(DAY(DROP_TIME_ACTUAL), '0#')) = " & Year & Month & Day & " ORDER BY DROP_TIME_ACTUAL"
                SQLWhereClause = "(FORMAT(YEAR(DROP_TIME_ACTUAL), '000#') & FORMAT(MONTH(DROP_TIME_ACTUAL), '0#') & FORMAT(DAY(DROP_TIME_ACTUAL), '0#')) = " & Year & Month & Day

        End Select

    End Function

    ''' <summary>
    ''' Inclusive text range on DROP_TIME_ACTUAL. With start 20240301 and end 20240331, a drop at
    ''' 23:59 on 31 March gives key 20240331 and is included, because the time part never reaches
    ''' the comparison.
    ''' </summary>
    Friend Function DSPFindByDropDateRange(ByVal StartDay As String, ByVal StartMonth As String, ByVal StartYear As String, ByVal EndDay As String, ByVal EndMonth As String, ByVal EndYear As String, ByVal WhereClause As String) As String
        Select Case SQL_DatabaseType

            Case "MDE"

                DSPFindByDropDateRange = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(DROP_TIME_ACTUAL), '000#') & FORMAT(MONTH(DROP_TIME_ACTUAL), '0#') & FORMAT(DAY(DROP_TIME_ACTUAL), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY DROP_TIME_ACTUAL"
                SQLWhereClause = "(FORMAT(YEAR(DROP_TIME_ACTUAL), '000#') & FORMAT(MONTH(DROP_TIME_ACTUAL), '0#') & FORMAT(DAY(DROP_TIME_ACTUAL), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause

            Case "SQL"

                DSPFindByDropDateRange = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (CONVERT(VARCHAR, DROP_TIME_ACTUAL, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY DROP_TIME_ACTUAL"
                SQLWhereClause = "(CONVERT(VARCHAR, DROP_TIME_ACTUAL, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause

            Case Else

                DSPFindByDropDateRange = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(DROP_TIME_ACTUAL), '000#') & FORMAT(MONTH(DROP_TIME_ACTUAL), '0#') & FORMAT(DAY(DROP_TIME_ACTUAL), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY DROP_TIME_ACTUAL"
                SQLWhereClause = "(FORMAT(YEAR(DROP_TIME_ACTUAL), '000#') & FORMAT(MONTH(DROP_TIME_ACTUAL), '0#') & FORMAT(DAY(DROP_TIME_ACTUAL), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause

        End Select
    End Function

#End Region

#Region "TOW_TASKS"

    ''' <summary>
    ''' Finds task reminders that are due: tasks not complete, with a reminder set, whose reminder
    ''' time is at or before the current clock. No FROM clause is written here, so the text after
    ''' SELECT comes entirely from FieldList_tbl_TASKS. Unlike the dispatch builders, this one
    ''' leaves SQLWhereClause untouched.
    ''' </summary>
    Friend Function ActiveTasks(ByVal Day As String, ByVal Month As String, ByVal Year As String) As String

        Select Case SQL_DatabaseType

            Case "MDE"

                ' Access compares against a #...# date literal. Formatting Now with the invariant
                ' culture as MM/dd/yyyy HH:mm:ss keeps the month-first order that Access literals
                ' use, whatever the machine's regional settings.
                ActiveTasks = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = FALSE) AND (TASK_REMINDER = TRUE) AND (TASK_REMINDER_TIME <= #" & Now().ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#)"

            Case "SQL"

                ' SQL Server stores these flags as bit columns, so 0 and 1 replace FALSE and TRUE.
                ' The current time goes in as a quoted string in Now's default text form, and the
                ' server converts it when comparing with TASK_REMINDER_TIME.
                ActiveTasks = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = 0) AND (TASK_REMINDER = 1) AND (TASK_REMINDER_TIME <= '" & Now() & "')"

            Case Else

                ' Any dialect other than "SQL" uses the Access form with the invariant-culture
                ' date literal.
                ActiveTasks = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_COMPLETE = FALSE) AND (TASK_REMINDER = TRUE) AND (TASK_REMINDER_TIME <= #" & Now().ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#)"

        End Select

    End Function

    ''' <summary>
    ''' Lists tasks of one type whose start falls on the given day. The type text passes through
    ''' SQLStringPrepChr before being placed between quotes. The day key is quoted in every dialect,
    ''' so both sides of the date test are text, e.g. '20240307'.
    ''' </summary>
    Friend Function TaskByStartDate(ByVal Day As String, ByVal Month As String, ByVal Year As String, ByVal MyTaskType As String) As String

        MyTaskType = SQLStringPrepChr(MyTaskType)

        Select Case SQL_DatabaseType

            Case "MDE"

                TaskByStartDate = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = '" & MyTaskType & "') AND (FORMAT(YEAR(TASK_START_TIME), '000#') & FORMAT(MONTH(TASK_START_TIME), '0#') & FORMAT(DAY(TASK_START_TIME), '0#')) = '" & Year & Month & Day & "'"

            Case "SQL"

                TaskByStartDate = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = '" & MyTaskType & "') AND (CONVERT(VARCHAR, TASK_START_TIME, 112)) = '" & Year & Month & Day & "'"

            Case Else

                TaskByStartDate = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = '" & MyTaskType & "') AND (FORMAT(YEAR(TASK_START_TIME), '000#') & FORMAT(MONTH(TASK_START_TIME), '0#') & FORMAT(DAY(TASK_START_TIME), '0#')) = '" & Year & Month & Day & "'"

        End Select
    End Function

    ''' <summary>
    ''' Mirror of TaskByStartDate keyed on TASK_END_TIME; month and day must be zero-padded the same
    ''' way.
    ''' </summary>
    Friend Function TaskByEndDate(ByVal Day As String, ByVal Month As String, ByVal Year As String, ByVal MyTaskType As String) As String

        MyTaskType = SQLStringPrepChr(MyTaskType)

        Select Case SQL_DatabaseType

            Case "MDE"

                TaskByEndDate = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = '" & MyTaskType & "') AND (FORMAT(YEAR(TASK_END_TIME), '000#') & FORMAT(MONTH(TASK_END_TIME), '0#') & FORMAT(DAY(TASK_END_TIME), '0#')) = '" & Year & Month & Day & "'"

            Case "SQL"

                TaskByEndDate = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = '" & MyTaskType & "') AND (CONVERT(VARCHAR, TASK_END_TIME, 112)) = '" & Year & Month & Day & "'"

            Case Else

                TaskByEndDate = "SELECT " & FieldList_tbl_TASKS() & " WHERE (TASK_TYPE = '" & MyTaskType & "') AND (FORMAT(YEAR(TASK_END_TIME), '000#') & FORMAT(MONTH(TASK_END_TIME), '0#') & FORMAT(DAY(TASK_END_TIME), '0#')) = '" & Year & Month & Day & "'"

        End Select
    End Function
#End Region


#Region "Printing"


    ''' <summary>
    ''' Returns a Crystal Reports record selection formula rather than SQL. The braces name the
    ''' report field as {table.field}, and the invoice number is compared as a quoted string, e.g.
    ''' {qry_IMPOUND_PRINT_DATA.INVOICE_NUMBER} = 'A100'.
    ''' </summary>
    Friend Function PrintInvoiceNumber(ByVal InvoiceNumber As String) As String

        PrintInvoiceNumber = "{qry_IMPOUND_PRINT_DATA.INVOICE_NUMBER} = '" & InvoiceNumber & "'"
    End Function

    ''' <summary>
    ''' Builds the impound print query for one invoice and fills two shared values as side effects:
    ''' SQLWhereClause, only when it is still empty, and StateSQL on every call. The invoice number
    ''' passes through SQLStringPrepChr once, and that result is used in every string built here.
    ''' </summary>
    Friend Function IMPPrintInvoiceNumber(ByVal InvoiceNumber As String) As String

        InvoiceNumber = SQLStringPrepChr(InvoiceNumber)

        IMPPrintInvoiceNumber = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE INVOICE_NUMBER = '" & InvoiceNumber & "' ORDER BY INVOICE_NUMBER"
        ' A filter already held in SQLWhereClause is left in place, so a caller wanting this
        ' invoice filter must clear it first. The stored filter is qualified with tbl_IMPOUNDS.
        If SQLWhereClause = "" Then

            SQLWhereClause = "tbl_IMPOUNDS.INVOICE_NUMBER = '" & InvoiceNumber & "'"

        End If

        ' StateSQL depends on TowAdminWA.StateName. CA and IN each get a second query joining
        ' their lien table to qry_IMPOUND_INFO on the invoice number, while FL, TX, WA and every
        ' other state set it to an empty string.
        Select Case TowAdminWA.StateName

            Case "FL", "TX", "WA"

                StateSQL = ""

            Case "CA"

                ' The join matches CA_INVOICE_NUMBER in tbl_LIEN_CA to the invoice number in
                ' qry_IMPOUND_INFO and selects the columns given by FieldList_tbl_LIEN_CA.
                StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE INVOICE_NUMBER = '" & InvoiceNumber & "' ORDER BY INVOICE_NUMBER"

            Case "IN"

                ' Same pattern for IN, joining on IN_INVOICE_NUMBER and using
                ' FieldList_tbl_LIEN_IN.
                StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE INVOICE_NUMBER = '" & InvoiceNumber & "' ORDER BY INVOICE_NUMBER"

            Case Else

                StateSQL = ""

        End Select

    End Function
    ''' <summary>
    ''' Builds the past-due impound query for one billing name. The computed STORAGE_LOT column and
    ''' the WHERE test repeat the same expression. It adds TOTAL_ALL, the hourly agency charge, the
    ''' daily agency charge, pickup and drop mileage and COLLECTIONS. Tax at TAX_RATE percent is
    ''' applied only to the hourly, daily and mileage parts.
    ''' </summary>
    Friend Function IMPPrintBillingName(ByVal BillingName As String) As String

        ' The name is cleaned before being quoted in WHERE BILLING_NAME. Worked total: TOTAL_ALL
        ' is 100. An hourly rate of 5 with IMPOUND_END - IMPOUND_START of 0.5 gives 5 × (0.5 /
        ' 0.04166) ≈ 60. A daily rate of 20 over a 2 release-to-end difference gives 40. Pickup is
        ' 2 × 10 = 20, and drop and COLLECTIONS are 0. Tax at 10 on the 120 adds 12, for 232.
        ' Against PAYMENTS_TOTAL 200 the invoice is listed, but only rows with RELEASE_DATE later
        ' than IMPOUND_END can qualify.
        BillingName = SQLStringPrepChr(BillingName)

        ' This SQL is used by the IMP - Print Past Due Invoices Report

        IMPPrintBillingName = "SELECT INVOICE_NUMBER, SO_PHONE, COMPANY_NAME, EMPLOYEE_NAME, TRUCK_NUMBER, IMPOUND_START, IMPOUND_END, " & _
            "IMPOUND_LOC, IMPOUND_LOC_ST_ADD, IMPOUND_LOC_CITY, IMPOUND_LOC_STATE, IMPOUND_LOC_ZIP, AGENCY_NAME, AGENCY_HOURLY_RATE, " & _
            "AGENCY_DAILY_RATE, AGENT_NAME, PRIVATE_TOW, TAX_RATE, HOLD_TIME, (TOTAL_ALL + (AGENCY_HOURLY_RATE * ((IMPOUND_END - IMPOUND_START)/0.04166)) + (AGENCY_DAILY_RATE * (RELEASE_DATE - IMPOUND_END)) + (PICKUP_DISTANCE * PICKUP_RATE) + " & _
            "(DROP_DISTANCE * DROP_RATE) + COLLECTIONS + " & _
            "(((AGENCY_HOURLY_RATE * ((IMPOUND_END - IMPOUND_START)/0.04166)) + (AGENCY_DAILY_RATE * (RELEASE_DATE - IMPOUND_END)) + (PICKUP_DISTANCE * PICKUP_RATE) + (DROP_DISTANCE * DROP_RATE)) * (TAX_RATE / 100))) as STORAGE_LOT, " & _
            "REMOVE_STORAGE, NO_STORAGE_LIMIT, ABANDONED, AVR_RETURNED, PRINT_NOI, PRINT_NOCAS, PRINT_AVR, AUCTION_ADVERTISED, AUCTION_DATE, AUCTION_NAME, AUCTION_NAME_PHONE, " & _
            "AUCTION_NAME_STREET, AUCTION_NAME_CITY, AUCTION_NAME_STATE, AUCTION_NAME_ZIP, AUCTION_DRIVER_LICENSE, RELEASE_DATE, RELEASE_NAME, RELEASE_NAME_PHONE, " & _
            "RELEASE_NAME_STREET, RELEASE_NAME_CITY, RELEASE_NAME_STATE, RELEASE_NAME_ZIP, RELEASE_DRIVER_LICENSE, REMOVE_INVENTORY, PAYMENT_DEPOSIT, BILLING_NAME, " & _
            "PO_NUMBER, COURT_NAME, COMMENTS, AUTHORIZED_AGENT, RO_NAME, RO_ADDRESS, RO_CITY, RO_STATE, RO_ZIP, RO_PHONE, LO_NAME, LO_ADDRESS, LO_CITY, LO_STATE, LO_ZIP, LO_PHONE, " & _
            "SO_NAME, SO_ADDRESS, SO_CITY, SO_STATE, SO_ZIP, VEHICLE_VIN, AGENCY_PHONE, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_YEAR, VEHICLE_BODY, VEHICLE_COLOR, " & _
            "VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VEHICLE_LICENSE_YEAR, VEHICLE_LICENSE_TYPE, VEHICLE_DRIVER_NUMBER, VEHICLE_DRIVER_STATE, OFFICER_NAME, " & _
            "OFFICER_BADGE, INCIDENT_NUMBER, INFRACTION_NUMBER, RFI, TOTAL_CHARGE, TOTAL_TAX, TOTAL_ALL, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENTS_TOTAL, COMPANY_PHONE, COMPANY_FAX, " & _
            "STREET_ADDRESS, STREET_CITY, STREET_STATE, STREET_ZIP, MAILING_ADDRESS, MAILING_CITY, MAILING_STATE, MAILING_ZIP, AUCTION_ADDRESS, AUCTION_CITY, AUCTION_STATE, " & _
            "AUCTION_ZIP, AUCTION_TIME, RTTO, TAX_ID, MILEAGE_RATE, BASE_RATE, BILLING_ADDRESS, BILLING_CITY, BILLING_STATE, BILLING_ZIP, BILLING_PHONE, COURT_ADDRESS, " & _
            "COURT_CITY, COURT_STATE, COURT_ZIP, COURT_PHONE, AGENCY_ADDRESS, AGENCY_CITY, AGENCY_STATE, AGENCY_ZIP, COLLECTIONS, PICKUP_DISTANCE, DROP_DISTANCE, " & _
            "PICKUP_RATE, DROP_RATE, SALVAGE_VALUE, VEHICLE_ENGINE_NUMBER, CERTIFIED_MAIL, COMMISSION, JUNK, CALL_TIME, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, " & _
            "PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_REQUESTED, ODOMETER_END, ODOMETER_START, tbl_AGENCY.AGENCY_FLAT FROM qry_IMPOUND_PRINT_DATA WHERE BILLING_NAME = '" & BillingName & "' AND (RELEASE_DATE > IMPOUND_END) AND ((TOTAL_ALL + (AGENCY_HOURLY_RATE * ((IMPOUND_END - IMPOUND_START)/0.04166)) + (AGENCY_DAILY_RATE * (RELEASE_DATE - IMPOUND_END)) + (PICKUP_DISTANCE * PICKUP_RATE) + " & _
            "(DROP_DISTANCE * DROP_RATE) + COLLECTIONS + " & _
            "(((AGENCY_HOURLY_RATE * ((IMPOUND_END - IMPOUND_START)/0.04166)) + (AGENCY_DAILY_RATE * (RELEASE_DATE - IMPOUND_END)) + (PICKUP_DISTANCE * PICKUP_RATE) + (DROP_DISTANCE * DROP_RATE)) * " & _
            "(TAX_RATE / 100))) > (PAYMENTS_TOTAL)) ORDER BY INVOICE_NUMBER ASC"

        '-----END IMP - Print Past Due Invoices - Finds all invoices past due (AmountDue > PaymentsTotal) and only includes those 
        'created to each billling name.

    End Function

#End Region

End Module
