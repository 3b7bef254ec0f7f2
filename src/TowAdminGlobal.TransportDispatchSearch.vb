Imports System.Data.OleDb
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports System.Reflection

Partial Module TowAdminGlobal

#Region " VARIABLES "

#End Region

#Region "Impound"

    ''' <summary>
    ''' Builds the impound query for one auction day and returns it. It also sets two shared module
    ''' values: it puts the matching date condition in front of SQLWhereClause, and it sets StateSQL
    ''' to a lien-table query for the active state. Callers read SQLWhereClause and StateSQL after
    ''' this call, so the call must come first. Day, Month and Year must already be zero-padded
    ''' (two, two and four digits). If they are not, the literal cannot match the eight-digit date
    ''' text.
    ''' </summary>
    Friend Function IMPAuctionDate(Day As String, Month As String, Year As String) As String

        ' Each part is quote-doubled before it is placed inside a single-quoted SQL literal. A
        ' value of Nothing passes through unchanged and then concatenates as an empty string.
        Day = SqlStringLiteralText(Day)
        Month = SqlStringLiteralText(Month)
        Year = SqlStringLiteralText(Year)

        ' The same date test is written once per database dialect. Each branch turns AUCTION_DATE
        ' into yyyymmdd text, so it can be compared with the joined Year & Month & Day string.
        Select Case SQL_DatabaseType
            Case "MDE"
                ' In Access syntax, FORMAT(YEAR, '000#') gives four digits and '0#' pads month and
                ' day to two. For example, 5 March 2024 becomes '2024' & '03' & '05' = '20240305'.
                IMPAuctionDate = "SELECT " & FieldList_qry_IMPOUND_INFO() &
                    " FROM qry_IMPOUND_INFO" &
                    " WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '" & Year & Month & Day & "'" &
                    " ORDER BY INVOICE_NUMBER"
                ' The new condition is placed in front of whatever SQLWhereClause already holds.
                ' Any earlier text follows it directly, with no connector added here.
                SQLWhereClause = "(FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '" & Year & Month & Day & "'" & SQLWhereClause
            ' CONVERT with style 112 renders a SQL Server date as yyyymmdd and drops the time
            ' part. Rows at any hour of that day therefore match.
            Case "SQL"
                IMPAuctionDate = "SELECT " & FieldList_qry_IMPOUND_INFO() &
                    " FROM qry_IMPOUND_INFO" &
                    " WHERE (CONVERT(VARCHAR, AUCTION_DATE, 112)) = '" & Year & Month & Day & "'" &
                    " ORDER BY INVOICE_NUMBER"
                SQLWhereClause = "(CONVERT(VARCHAR, AUCTION_DATE, 112)) = '" & Year & Month & Day & "'" & SQLWhereClause
            ' Any database type other than "MDE" or "SQL" uses the Access FORMAT syntax, the same
            ' as the MDE branch.
            Case Else
                IMPAuctionDate = "SELECT " & FieldList_qry_IMPOUND_INFO() &
                    " FROM qry_IMPOUND_INFO" &
                    " WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '" & Year & Month & Day & "'" &
                    " ORDER BY INVOICE_NUMBER"
                SQLWhereClause = "(FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '" & Year & Month & Day & "'" & SQLWhereClause
        End Select

        ' StateSQL depends on the state in TowAdminWA.StateName. Only CA and IN get a lien-table
        ' query; every other state leaves StateSQL empty.
        Select Case TowAdminWA.StateName

            ' These states have no state-specific lien query, so StateSQL is cleared. This stops a
            ' value left over from an earlier call from being reused.
            Case "FL", "TX", "WA"

                StateSQL = ""

            Case "CA"
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' The inner join keeps only impounds that have a CA lien row, matched on
                        ' invoice number. The auction-date filter and ordering are the same as in
                        ' the main query.
                        StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                            " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER" &
                            " WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '" & Year & Month & Day & "'" &
                            " ORDER BY INVOICE_NUMBER"
                    Case "SQL"
                        StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                            " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER" &
                            " WHERE (CONVERT(VARCHAR, AUCTION_DATE, 112)) = '" & Year & Month & Day & "'" &
                            " ORDER BY INVOICE_NUMBER"
                    Case Else
                        StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                            " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER" &
                            " WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '" & Year & Month & Day & "'" &
                            " ORDER BY INVOICE_NUMBER"
                End Select

            Case "IN"
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' Same shape as the CA query, but it joins tbl_LIEN_IN on
                        ' IN_INVOICE_NUMBER.
                        StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                       " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER" &
                       " WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '" & Year & Month & Day & "'" &
                       " ORDER BY INVOICE_NUMBER"
                    Case "SQL"
                        StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                       " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER" &
                       " WHERE (CONVERT(VARCHAR, AUCTION_DATE, 112)) = '" & Year & Month & Day & "'" &
                       " ORDER BY INVOICE_NUMBER"
                    Case Else
                        StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                       " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER" &
                       " WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '" & Year & Month & Day & "'" &
                       " ORDER BY INVOICE_NUMBER"
                End Select

            Case Else

                ' Unlisted states also get an empty StateSQL, so callers should check for an empty
                ' string before running it.
                StateSQL = ""

        End Select

    End Function

    ''' <summary>
    ''' Range version of IMPAuctionDate. It returns the impound query and sets SQLWhereClause and
    ''' StateSQL in the same way, but uses an inclusive BETWEEN on the yyyymmdd text.
    ''' </summary>
    Friend Function IMPAuctionDateRange(
        StartDay As String, StartMonth As String, StartYear As String,
        EndDay As String, EndMonth As String, EndYear As String) As String

        ' All six date parts need zero-padding for the same reason as in the single-date method.
        StartDay = SqlStringLiteralText(StartDay)
        StartMonth = SqlStringLiteralText(StartMonth)
        StartYear = SqlStringLiteralText(StartYear)
        EndDay = SqlStringLiteralText(EndDay)
        EndMonth = SqlStringLiteralText(EndMonth)
        EndYear = SqlStringLiteralText(EndYear)

        Select Case SQL_DatabaseType
            Case "MDE"
                ' BETWEEN compares text here. Because every value is exactly eight digits, text
                ' order matches date order. For example, '20240315' falls between '20240301' and
                ' '20240331'. An unpadded end month, such as '2024331', would break this ordering.
                IMPAuctionDateRange = "SELECT " & FieldList_qry_IMPOUND_INFO() &
                    " FROM qry_IMPOUND_INFO" &
                    " WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" &
                    " ORDER BY INVOICE_NUMBER"
                ' The range condition is put in front of any existing SQLWhereClause text, as in
                ' the single-date method.
                SQLWhereClause = "(FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & SQLWhereClause
            Case "SQL"
                IMPAuctionDateRange = "SELECT " & FieldList_qry_IMPOUND_INFO() &
                    " FROM qry_IMPOUND_INFO" &
                    " WHERE (CONVERT(VARCHAR, AUCTION_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" &
                    " ORDER BY INVOICE_NUMBER"
                SQLWhereClause = "(CONVERT(VARCHAR, AUCTION_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & SQLWhereClause
            Case Else
                IMPAuctionDateRange = "SELECT " & FieldList_qry_IMPOUND_INFO() &
                    " FROM qry_IMPOUND_INFO" &
                    " WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" &
                    " ORDER BY INVOICE_NUMBER"
                SQLWhereClause = "(FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & SQLWhereClause
        End Select

        ' The state-specific lien queries repeat the main range filter; only CA and IN produce
        ' one.
        Select Case TowAdminWA.StateName

            Case "FL", "TX", "WA"

                StateSQL = ""

            Case "CA"
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' CA lien rows are joined to impound info by invoice number and filtered
                        ' by the same auction-date range.
                        StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                    " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER" &
                    " WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" &
                    " ORDER BY INVOICE_NUMBER"
                    Case "SQL"
                        StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                    " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER" &
                    " WHERE (CONVERT(VARCHAR, AUCTION_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" &
                    " ORDER BY INVOICE_NUMBER"
                    Case Else
                        StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                    " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER" &
                    " WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" &
                    " ORDER BY INVOICE_NUMBER"
                End Select

            Case "IN"
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' IN lien rows are joined and filtered the same way as the CA ones.
                        StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
               " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER" &
               " WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" &
               " ORDER BY INVOICE_NUMBER"
                    Case "SQL"
                        StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
               " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER" &
               " WHERE (CONVERT(VARCHAR, AUCTION_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" &
               " ORDER BY INVOICE_NUMBER"
                    Case Else
                        StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
               " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER" &
               " WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" &
               " ORDER BY INVOICE_NUMBER"
                End Select

            Case Else

                ' StateSQL is reset to empty for states with no lien query.
                StateSQL = ""

        End Select

    End Function

#End Region

#Region "Transport"

    ''' <summary>
    ''' Builds a transport query around a caller-supplied condition. SearchParameters is inserted
    ''' verbatim after WHERE, so it must be a complete, already-quoted condition. Empty text would
    ''' leave WHERE with nothing after it. This method does not touch SQLWhereClause.
    ''' </summary>
    Friend Function TRNCustomSearch(SearchParameters As String, parRCJoin As Boolean) As String
        ' When parRCJoin is True, tbl_RC_DATA is left-joined, so the condition may reference its
        ' columns. Transports with no RC row are still returned, with nulls in those columns.
        If parRCJoin Then
            TRNCustomSearch = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                " FROM qry_TRANSPORT_INFO LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_STD_INVOICE = qry_TRANSPORT_INFO.INVOICE_NUMBER" &
                " WHERE " & SearchParameters &
                " ORDER BY INVOICE_NUMBER"
        Else
            TRNCustomSearch = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                " FROM qry_TRANSPORT_INFO" &
                " WHERE " & SearchParameters &
                " ORDER BY INVOICE_NUMBER"
        End If
    End Function

    ''' <summary>
    ''' Returns every transport with no filter, ordered by invoice number. SQLWhereClause is left
    ''' unchanged.
    ''' </summary>
    Friend Function TRNAllInvoices() As String

        TRNAllInvoices = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
            " FROM qry_TRANSPORT_INFO" &
            " ORDER BY INVOICE_NUMBER"

    End Function

    ''' <summary>
    ''' Exact match on a single invoice number. Because INVOICE_NUMBER is compared as quoted text,
    ''' '0123' and '123' are different values.
    ''' </summary>
    Friend Function TRNInvoiceNumber(InvoiceNumber As String) As String

        InvoiceNumber = SqlStringLiteralText(InvoiceNumber)

        TRNInvoiceNumber = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
            " FROM qry_TRANSPORT_INFO" &
            " WHERE INVOICE_NUMBER = '" & InvoiceNumber & "'" &
            " ORDER BY INVOICE_NUMBER"

    End Function

    ''' <summary>
    ''' Returns transports whose invoice number lies between the two bounds, inclusive. It also puts
    ''' a matching condition in front of SQLWhereClause.
    ''' </summary>
    Friend Function TRNInvoiceRange(BeginInvoiceNumber As String, EndInvoiceNumber As String) As String

        BeginInvoiceNumber = SqlStringLiteralText(BeginInvoiceNumber)
        EndInvoiceNumber = SqlStringLiteralText(EndInvoiceNumber)

        ' The comparison is textual, so numbers of different lengths interleave. For example,
        ' BETWEEN '10' AND '20' also matches '100', because '100' sorts after '10' and before
        ' '20'.
        TRNInvoiceRange = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
            " FROM qry_TRANSPORT_INFO" &
            " WHERE INVOICE_NUMBER" &
            " BETWEEN '" & BeginInvoiceNumber & "' AND '" & EndInvoiceNumber & "'" &
            " ORDER BY INVOICE_NUMBER"

        ' This shared clause names the column as [tbl_TRANSPORTS.INVOICE_NUMBER], not as the
        ' qry_TRANSPORT_INFO column used in the returned query. Whoever consumes SQLWhereClause
        ' must be able to resolve that name.
        SQLWhereClause = "[tbl_TRANSPORTS.INVOICE_NUMBER] BETWEEN '" & BeginInvoiceNumber & "' AND '" & EndInvoiceNumber & "'" & SQLWhereClause

    End Function

    ''' <summary>
    ''' Builds the single-day transport query on TOW_START and puts the same date condition in front
    ''' of SQLWhereClause. Day, Month and Year must be zero-padded to two, two and four digits.
    ''' </summary>
    Friend Function TRNTransportDate(Day As String, Month As String, Year As String) As String

        Day = SqlStringLiteralText(Day)
        Month = SqlStringLiteralText(Month)
        Year = SqlStringLiteralText(Year)

        Select Case SQL_DatabaseType
            Case "MDE"
                TRNTransportDate = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                    " FROM qry_TRANSPORT_INFO" &
                    " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) = '" & Year & Month & Day & "'" &
                    " ORDER BY INVOICE_NUMBER"
                SQLWhereClause = "(FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) = '" & Year & Month & Day & "'" & SQLWhereClause
            Case "SQL"
                TRNTransportDate = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                    " FROM qry_TRANSPORT_INFO" &
                    " WHERE (CONVERT(VARCHAR, TOW_START, 112)) = '" & Year & Month & Day & "'" &
                    " ORDER BY INVOICE_NUMBER"
                ' Style 112 gives yyyymmdd from TOW_START on SQL Server, so any time on that day
                ' matches.
                SQLWhereClause = "(CONVERT(VARCHAR, TOW_START, 112)) = '" & Year & Month & Day & "'" & SQLWhereClause
            Case Else
                TRNTransportDate = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                    " FROM qry_TRANSPORT_INFO" &
                    " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) = '" & Year & Month & Day & "'" &
                    " ORDER BY INVOICE_NUMBER"
                SQLWhereClause = "(FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) = '" & Year & Month & Day & "'" & SQLWhereClause
        End Select
    End Function

    ''' <summary>
    ''' Builds a TOW_START date-range query, optionally left-joined to tbl_RC_DATA. The caller's
    ''' extra WhereClause is placed verbatim right after the BETWEEN test and before ORDER BY. It
    ''' must therefore begin with its own connector, such as " AND ...", or be empty.
    ''' </summary>
    Friend Function TRNTransportDateRange(
        StartDay As String, StartMonth As String, StartYear As String,
        EndDay As String, EndMonth As String, EndYear As String, WhereClause As String, parRCJoin As Boolean) As String

        ' Only the six date parts are quote-doubled here; WhereClause is used exactly as passed.
        StartDay = SqlStringLiteralText(StartDay)
        StartMonth = SqlStringLiteralText(StartMonth)
        StartYear = SqlStringLiteralText(StartYear)
        EndDay = SqlStringLiteralText(EndDay)
        EndMonth = SqlStringLiteralText(EndMonth)
        EndYear = SqlStringLiteralText(EndYear)

        Select Case SQL_DatabaseType
            Case "MDE"
                If parRCJoin Then
                    ' The RC join lets WhereClause refer to tbl_RC_DATA columns. Being a left
                    ' join, it still returns transports with no RC row.
                    TRNTransportDateRange = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                        " FROM qry_TRANSPORT_INFO LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_STD_INVOICE = qry_TRANSPORT_INFO.INVOICE_NUMBER" &
                         " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause &
                        " ORDER BY INVOICE_NUMBER"
                Else
                    TRNTransportDateRange = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                        " FROM qry_TRANSPORT_INFO" &
                        " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause &
                        " ORDER BY INVOICE_NUMBER"
                End If
                ' Only the date range goes into SQLWhereClause; the caller's WhereClause is not
                ' added to it. The shared clause therefore selects a wider set than the returned
                ' query whenever WhereClause is not empty.
                SQLWhereClause = "(FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & SQLWhereClause
            Case "SQL"
                If parRCJoin Then
                    TRNTransportDateRange = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                        " FROM qry_TRANSPORT_INFO LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_STD_INVOICE = qry_TRANSPORT_INFO.INVOICE_NUMBER" &
                        " WHERE (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause &
                        " ORDER BY INVOICE_NUMBER"
                Else
                    TRNTransportDateRange = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                        " FROM qry_TRANSPORT_INFO" &
                        " WHERE (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause &
                        " ORDER BY INVOICE_NUMBER"
                End If
                SQLWhereClause = "(CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & SQLWhereClause
            Case Else
                If parRCJoin Then
                    TRNTransportDateRange = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                        " FROM qry_TRANSPORT_INFO LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_STD_INVOICE = qry_TRANSPORT_INFO.INVOICE_NUMBER" &
                        " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause &
                        " ORDER BY INVOICE_NUMBER"
                Else
                    TRNTransportDateRange = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                        " FROM qry_TRANSPORT_INFO" &
                        " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause &
                        " ORDER BY INVOICE_NUMBER"
                End If
                SQLWhereClause = "(FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & SQLWhereClause
        End Select
    End Function

    ''' <summary>
    ''' Returns unpaid transports whose TOW_START is on or before the given date. Unlike the other
    ''' builders, it replaces SQLWhereClause instead of adding to the front of it.
    ''' </summary>
    Friend Function TRNTransportOverdue(parDay As String, parMonth As String, parYear As String) As String

        parDay = SqlStringLiteralText(parDay)
        parMonth = SqlStringLiteralText(parMonth)
        parYear = SqlStringLiteralText(parYear)

        Select Case SQL_DatabaseType
            Case "MDE"
                ' The RC join is always applied here. Rows are ordered by TOW_START, so the oldest
                ' unpaid tows come first.
                TRNTransportOverdue = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                    " FROM qry_TRANSPORT_INFO LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_STD_INVOICE = qry_TRANSPORT_INFO.INVOICE_NUMBER" &
                    " WHERE ((FORMAT(YEAR(qry_TRANSPORT_INFO.TOW_START), '000#') & FORMAT(MONTH(qry_TRANSPORT_INFO.TOW_START), '0#') & FORMAT(DAY(qry_TRANSPORT_INFO.TOW_START), '0#')) <= '" & parYear & parMonth & parDay & "')" &
                    " AND (qry_TRANSPORT_INFO.IS_PAID = FALSE)" &
                    " ORDER BY qry_TRANSPORT_INFO.TOW_START"
                ' This assignment overwrites SQLWhereClause completely; any condition set by an
                ' earlier call is discarded.
                SQLWhereClause = "((FORMAT(YEAR(qry_TRANSPORT_INFO.TOW_START), '000#') & FORMAT(MONTH(qry_TRANSPORT_INFO.TOW_START), '0#') & FORMAT(DAY(qry_TRANSPORT_INFO.TOW_START), '0#')) <= '" & parYear & parMonth & parDay & "')" &
                    " AND (qry_TRANSPORT_INFO.IS_PAID = FALSE)"
            Case "SQL"
                ' SQL Server stores IS_PAID as a bit, so unpaid is tested with 0. The Access
                ' branches compare it with FALSE instead.
                TRNTransportOverdue = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                    " FROM qry_TRANSPORT_INFO LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_STD_INVOICE = qry_TRANSPORT_INFO.INVOICE_NUMBER" &
                    " WHERE (((CONVERT(VARCHAR, TOW_START, 112)) <= '" & parYear & parMonth & parDay & "') AND (qry_TRANSPORT_INFO.IS_PAID = 0))" &
                    " ORDER BY qry_TRANSPORT_INFO.TOW_START"
                SQLWhereClause = "((CONVERT(VARCHAR, TOW_START, 112)) <= '" & parYear & parMonth & parDay & "') AND (qry_TRANSPORT_INFO.IS_PAID = 0)"
            Case Else
                TRNTransportOverdue = "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                    " FROM qry_TRANSPORT_INFO LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_STD_INVOICE = qry_TRANSPORT_INFO.INVOICE_NUMBER" &
                    " WHERE ((FORMAT(YEAR(qry_TRANSPORT_INFO.TOW_START), '000#') & FORMAT(MONTH(qry_TRANSPORT_INFO.TOW_START), '0#') & FORMAT(DAY(qry_TRANSPORT_INFO.TOW_START), '0#')) <= '" & parYear & parMonth & parDay & "')" &
                    " AND (qry_TRANSPORT_INFO.IS_PAID = FALSE)" &
                    " ORDER BY qry_TRANSPORT_INFO.TOW_START"
                SQLWhereClause = "((FORMAT(YEAR(qry_TRANSPORT_INFO.TOW_START), '000#') & FORMAT(MONTH(qry_TRANSPORT_INFO.TOW_START), '0#') & FORMAT(DAY(qry_TRANSPORT_INFO.TOW_START), '0#')) <= '" & parYear & parMonth & parDay & "')" &
                    " AND (qry_TRANSPORT_INFO.IS_PAID = FALSE)"
        End Select

    End Function

#End Region

#Region "Dispatch"

    ''' <summary>
    ''' Builds a dispatch query around a verbatim caller condition, ordered by CALL_NUMBER. The RC
    ''' join is by call number, not by invoice number as in the transport queries.
    ''' </summary>
    Friend Function DSPCustomSearch(SearchParameters As String, parRCJoin As Boolean) As String
        If parRCJoin Then
            DSPCustomSearch = "SELECT " & FieldList_tbl_DISPATCH() &
                    " FROM tbl_DISPATCH LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_DSP_CALL = tbl_DISPATCH.CALL_NUMBER" &
                      " WHERE " & SearchParameters &
                      " ORDER BY CALL_NUMBER"
        Else
            ' Even when no join is requested, a condition that mentions "RC_DATA_" still gets the
            ' join, so its columns can be resolved. String.Contains is case-sensitive, so
            ' "rc_data_" would not trigger the join. If SearchParameters is Nothing, this call
            ' throws a NullReferenceException.
            If SearchParameters.Contains("RC_DATA_") Then
                DSPCustomSearch = "SELECT " & FieldList_tbl_DISPATCH() &
                    " FROM tbl_DISPATCH LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_DSP_CALL = tbl_DISPATCH.CALL_NUMBER" &
                      " WHERE " & SearchParameters &
                      " ORDER BY CALL_NUMBER"
            Else
                DSPCustomSearch = "SELECT " & FieldList_tbl_DISPATCH() &
                     " FROM tbl_DISPATCH" &
                     " WHERE " & SearchParameters &
                     " ORDER BY CALL_NUMBER"
            End If
        End If
    End Function

    ''' <summary>
    ''' Exact match on one dispatch call number, with no ORDER BY. It leaves SQLWhereClause and
    ''' StateSQL untouched.
    ''' </summary>
    Friend Function DSPCallNumber(CallNumber As String) As String

        CallNumber = SqlStringLiteralText(CallNumber)

        DSPCallNumber = "SELECT " & FieldList_tbl_DISPATCH() &
            " FROM tbl_DISPATCH" &
            " WHERE CALL_NUMBER = '" & CallNumber & "'"

    End Function

    ''' <summary>
    ''' Builds the same statement as DSPCallNumber.
    ''' </summary>
    Friend Function DSPFindByCallNumber(CallNumber As String) As String

        CallNumber = SqlStringLiteralText(CallNumber)

        DSPFindByCallNumber = "SELECT " & FieldList_tbl_DISPATCH() &
            " FROM tbl_DISPATCH" &
            " WHERE CALL_NUMBER = '" & CallNumber & "'"

    End Function

    ''' <summary>
    ''' Substring match anywhere in CONTACT_NAME. An empty or Nothing name becomes LIKE '%%', which
    ''' matches every row with a non-null contact name.
    ''' </summary>
    Friend Function DSPFindByContactName(ContactName As String) As String

        ContactName = SqlStringLiteralText(ContactName)

        ' Quote-doubling does not escape % or _, so those characters in the input keep their
        ' wildcard meaning.
        DSPFindByContactName = "SELECT " & FieldList_tbl_DISPATCH() &
            " FROM tbl_DISPATCH" &
            " WHERE CONTACT_NAME LIKE '%" & ContactName & "%'"

    End Function

    ''' <summary>
    ''' Exact match on truck number. Unlike the name searches, no wildcards are added.
    ''' </summary>
    Friend Function DSPFindByTruckNumber(TruckNumber As String) As String

        TruckNumber = SqlStringLiteralText(TruckNumber)

        DSPFindByTruckNumber = "SELECT " & FieldList_tbl_DISPATCH() &
            " FROM tbl_DISPATCH" &
            " WHERE TRUCK_NUMBER = '" & TruckNumber & "'"

    End Function

    ''' <summary>
    ''' Substring match on BILLING_NAME, with the same wildcard and empty-input behavior as the
    ''' contact-name search.
    ''' </summary>
    Friend Function DSPFindByBillingName(BillingName As String) As String

        BillingName = SqlStringLiteralText(BillingName)

        DSPFindByBillingName = "SELECT " & FieldList_tbl_DISPATCH() &
            " FROM tbl_DISPATCH" &
            " WHERE BILLING_NAME LIKE '%" & BillingName & "%'"

    End Function

    ''' <summary>
    ''' Escapes text for use inside a single-quoted SQL literal by doubling each apostrophe. For
    ''' example, O'Neil becomes O''Neil, which the database reads back as O'Neil.
    ''' </summary>
    Private Function SqlStringLiteralText(value As String) As String
        ' Nothing is returned as is; it is not turned into an empty string here. String
        ' concatenation in the callers later treats it as empty.
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace("'", "''")
    End Function

#End Region

End Module
