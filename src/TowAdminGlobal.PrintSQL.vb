Imports System.Text

Partial Module TowAdminGlobal

    ''' <summary>
    ''' Builds two queries for one auction day. The returned query reads qry_IMPOUND_PRINT_DATA and
    ''' carries the sort text, while the query handed back through SQLAuction reads tbl_IMPOUNDS
    ''' with the same filter and no sort. AUCTION_DATE is turned into an eight-character yyyymmdd
    ''' key and compared with AuctionYear, AuctionMonth and AuctionDay joined in that order. Callers
    ''' must therefore pass a four-digit year and a zero-padded two-digit month and day; a month of
    ''' "7" instead of "07" gives a seven-character key that never matches.
    ''' </summary>
    Friend Function PrintAuctionSQL(ByVal Sort1 As String, ByVal Sort2 As String, ByVal Sort3 As String, ByVal Sort4 As String, ByVal Sort5 As String, ByVal AuctionDay As String, ByVal AuctionMonth As String, ByVal AuctionYear As String, ByVal parWhereClause As String, ByRef SQLAuction As String) As String
        Dim SQLString As New StringBuilder
        Dim SQLSecondary As New StringBuilder
        ' The branch is chosen by the shared SQL_DatabaseType setting. "MDE" and any unrecognised
        ' value both get the FORMAT-based expression; only "SQL" gets the SQL Server CONVERT form.
        Select Case SQL_DatabaseType
            Case "MDE"
                ' A non-empty parWhereClause is placed straight after the source name and followed
                ' by " AND", so it must already start with its own leading space and WHERE
                ' keyword. An empty one makes this branch write the WHERE itself.
                If parWhereClause <> "" Then
                    ' FORMAT(YEAR(x),'000#') pads the year to four digits and '0#' pads month and
                    ' day to two, so year 2, month 3, day 4 reads "00020304". Each piece must stay
                    ' fixed-width or the string comparison with the caller's key breaks.
                    SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA " & parWhereClause & " AND (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '")
                    SQLSecondary.Insert(0, "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS " & parWhereClause & " AND (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '")
                Else
                    SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '")
                    SQLSecondary.Insert(0, "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '")
                End If
                ' The builder is empty before the Insert at position 0, so that Insert acts like
                ' an Append. The date parts then land after the quote it left open, and the
                ' closing quote is added last.
                SQLString.Append(AuctionYear)
                SQLString.Append(AuctionMonth)
                SQLString.Append(AuctionDay)
                SQLString.Append("'")

                ' The secondary query gets the same key, so both queries select the same auction
                ' day.
                SQLSecondary.Append(AuctionYear)
                SQLSecondary.Append(AuctionMonth)
                SQLSecondary.Append(AuctionDay)
                SQLSecondary.Append("'")

            Case "SQL"
                If parWhereClause <> "" Then
                    ' CONVERT style 112 yields the same yyyymmdd shape as the FORMAT expression,
                    ' so callers pass identical date parts whichever database is selected.
                    SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA " & parWhereClause & " AND (CONVERT(VARCHAR, AUCTION_DATE, 112)) = '")
                    SQLSecondary.Insert(0, "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS " & parWhereClause & " AND (CONVERT(VARCHAR, AUCTION_DATE, 112)) = '")
                Else
                    SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (CONVERT(VARCHAR, AUCTION_DATE, 112)) = '")
                    SQLSecondary.Insert(0, "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE (CONVERT(VARCHAR, AUCTION_DATE, 112)) = '")
                End If

                SQLString.Append(AuctionYear)
                SQLString.Append(AuctionMonth)
                SQLString.Append(AuctionDay)
                SQLString.Append("'")

                SQLSecondary.Append(AuctionYear)
                SQLSecondary.Append(AuctionMonth)
                SQLSecondary.Append(AuctionDay)
                SQLSecondary.Append("'")

            Case Else
                If parWhereClause <> "" Then
                    SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA " & parWhereClause & " AND (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '")
                    SQLSecondary.Insert(0, "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS " & parWhereClause & " AND (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '")
                Else
                    SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '")
                    SQLSecondary.Insert(0, "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) = '")
                End If
                SQLString.Append(AuctionYear)
                SQLString.Append(AuctionMonth)
                SQLString.Append(AuctionDay)
                SQLString.Append("'")

                SQLSecondary.Append(AuctionYear)
                SQLSecondary.Append(AuctionMonth)
                SQLSecondary.Append(AuctionDay)
                SQLSecondary.Append("'")
        End Select
        ' This value is taken before the sort strings are appended, so the tbl_IMPOUNDS query
        ' holds the filter only and no ordering.
        SQLAuction = SQLSecondary.ToString
        ' Sort1 to Sort5 are appended with no separators, so together they must form valid
        ' trailing text, such as a leading " ORDER BY" in the first non-empty one. Empty strings
        ' add nothing, while a Nothing argument throws on ToString.
        SQLString.Append(Sort1.ToString)
        SQLString.Append(Sort2.ToString)
        SQLString.Append(Sort3.ToString)
        SQLString.Append(Sort4.ToString)
        SQLString.Append(Sort5.ToString)
        Return SQLString.ToString
    End Function

    ''' <summary>
    ''' Same shape as PrintAuctionSQL, with one query and no ByRef output. Here the AuctionDay,
    ''' AuctionMonth and AuctionYear values are matched against IMPOUND_START, so rows are selected
    ''' by the day the impound began, with the same padded yyyymmdd precondition.
    ''' </summary>
    Friend Function PrintIncidentSQL(ByVal Sort1 As String, ByVal Sort2 As String, ByVal Sort3 As String, ByVal Sort4 As String, ByVal Sort5 As String, ByVal AuctionDay As String, ByVal AuctionMonth As String, ByVal AuctionYear As String, ByVal parWhereClause As String) As String
        Dim SQLString As New StringBuilder
        Select Case SQL_DatabaseType
            Case "MDE"
                ' As in PrintAuctionSQL, a non-empty parWhereClause must supply its own leading
                ' space and WHERE, since only " AND" is added after it.
                If parWhereClause <> "" Then
                    SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA " & parWhereClause & " AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) = '")
                Else
                    SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) = '")
                End If
                SQLString.Append(AuctionYear)
                SQLString.Append(AuctionMonth)
                SQLString.Append(AuctionDay)
                SQLString.Append("'")
            ' Only "SQL" uses CONVERT style 112; every other SQL_DatabaseType value falls through
            ' to the FORMAT expression in Case Else.
            Case "SQL"
                If parWhereClause <> "" Then
                    SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA " & parWhereClause & " AND (CONVERT(VARCHAR, IMPOUND_START, 112)) = '")
                Else
                    SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) = '")
                End If
                SQLString.Append(AuctionYear)
                SQLString.Append(AuctionMonth)
                SQLString.Append(AuctionDay)
                SQLString.Append("'")
            Case Else
                If parWhereClause <> "" Then
                    SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA " & parWhereClause & " AND (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) = '")
                Else
                    SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) = '")
                End If
                SQLString.Append(AuctionYear)
                SQLString.Append(AuctionMonth)
                SQLString.Append(AuctionDay)
                SQLString.Append("'")
        End Select
        ' The sort text is appended exactly as given and follows the same rules as in
        ' PrintAuctionSQL.
        SQLString.Append(Sort1.ToString)
        SQLString.Append(Sort2.ToString)
        SQLString.Append(Sort3.ToString)
        SQLString.Append(Sort4.ToString)
        SQLString.Append(Sort5.ToString)
        Return SQLString.ToString
    End Function

    ''' <summary>
    ''' Returns the print query for a caller-built filter. As side effects it sets the shared
    ''' SQLWhereClause and StateSQL values, overwriting whatever an earlier builder left there.
    ''' </summary>
    Friend Function PrintInventorySQL(ByVal WhereClause As String, ByVal Sort1 As String, ByVal Sort2 As String, ByVal Sort3 As String, ByVal Sort4 As String, ByVal Sort5 As String) As String
        Dim SQLString As New StringBuilder
        SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA")
        ' Any mention of an RC_DATA_ column in the filter means the filter refers to tbl_RC_DATA,
        ' so that table is left-joined on invoice number. The left join keeps impounds that have
        ' no matching RC row.
        If WhereClause.Contains("RC_DATA_") = True Then
            SQLString.Append(" LEFT JOIN tbl_RC_DATA ON (tbl_RC_DATA.RC_DATA_IMP_INVOICE = qry_IMPOUND_PRINT_DATA.INVOICE_NUMBER)")
            ' The stored clause joins against tbl_IMPOUNDS.INVOICE_NUMBER rather than the view, so
            ' it only resolves in a query whose FROM names tbl_IMPOUNDS.
            SQLWhereClause = " LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_IMP_INVOICE = tbl_IMPOUNDS.INVOICE_NUMBER" + WhereClause
        Else
            SQLWhereClause = WhereClause
        End If
        ' WhereClause is appended directly after the table or join text with no space added, so it
        ' must begin with a space and carry its own WHERE if it filters.
        SQLString.Append(WhereClause)
        SQLString.Append(Sort1.ToString)
        SQLString.Append(Sort2.ToString)
        SQLString.Append(Sort3.ToString)
        SQLString.Append(Sort4.ToString)
        SQLString.Append(Sort5.ToString)
        ' StateSQL is chosen from TowAdminWA.StateName. CA and IN get a select of their own lien
        ' table joined to qry_IMPOUND_INFO by invoice number, with no filter or order. FL, TX, WA
        ' and every other state get an empty string.
        Select Case TowAdminWA.StateName
            Case "FL", "TX", "WA"
                StateSQL = ""
            Case "CA"
                StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER"
            Case "IN"
                StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER"
            Case Else
                StateSQL = ""
        End Select
        Return SQLString.ToString
    End Function

    ''' <summary>
    ''' Selects the rows whose IMPOUND_END falls on one day, matched as yyyymmdd against Year, Month
    ''' and Day joined in that order. Unlike the auction and incident builders there is no caller
    ''' filter, so the WHERE is always written here.
    ''' </summary>
    Friend Function PrintDispatchSQL(ByVal Day As String, ByVal Month As String, ByVal Year As String, ByVal Sort1 As String, ByVal Sort2 As String, ByVal Sort3 As String, ByVal Sort4 As String, ByVal Sort5 As String) As String
        Dim SQLString As New StringBuilder
        Select Case SQL_DatabaseType
            Case "MDE"
                SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) = '")
                SQLString.Append(Year)
                SQLString.Append(Month)
                SQLString.Append(Day)
                SQLString.Append("'")
            Case "SQL"
                SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) = '")
                SQLString.Append(Year)
                SQLString.Append(Month)
                SQLString.Append(Day)
                SQLString.Append("'")
            Case Else
                SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) = '")
                SQLString.Append(Year)
                SQLString.Append(Month)
                SQLString.Append(Day)
                SQLString.Append("'")
        End Select
        SQLString.Append(Sort1.ToString)
        SQLString.Append(Sort2.ToString)
        SQLString.Append(Sort3.ToString)
        SQLString.Append(Sort4.ToString)
        SQLString.Append(Sort5.ToString)
        Return SQLString.ToString
    End Function

    ''' <summary>
    ''' Range form of PrintDispatchSQL: IMPOUND_END must lie between the start and end keys, both
    ''' inclusive. BETWEEN on yyyymmdd strings works because with fixed widths text order equals
    ''' date order; within one year a key ending in 0131 sorts before one ending in 0201. If the
    ''' start key is greater than the end key, nothing matches.
    ''' </summary>
    Friend Function PrintDispatchRangeSQL(ByVal StartDay As String, ByVal StartMonth As String, ByVal StartYear As String, ByVal EndDay As String, ByVal EndMonth As String, ByVal EndYear As String, ByVal Sort1 As String, ByVal Sort2 As String, ByVal Sort3 As String, ByVal Sort4 As String, ByVal Sort5 As String) As String
        Dim SQLString As New StringBuilder
        Select Case SQL_DatabaseType
            Case "MDE"
                SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '")
                SQLString.Append(StartYear)
                SQLString.Append(StartMonth)
                SQLString.Append(StartDay)
                ' The closing quote of the start key and the opening quote of the end key are
                ' written together here.
                SQLString.Append("' AND '")
                SQLString.Append(EndYear)
                SQLString.Append(EndMonth)
                SQLString.Append(EndDay)
                SQLString.Append("'")
            Case "SQL"
                ' Only this branch uses CONVERT style 112; the other two branches use the same
                ' FORMAT text, so both key shapes match.
                SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (CONVERT(VARCHAR, IMPOUND_END, 112)) BETWEEN '")
                SQLString.Append(StartYear)
                SQLString.Append(StartMonth)
                SQLString.Append(StartDay)
                SQLString.Append("' AND '")
                SQLString.Append(EndYear)
                SQLString.Append(EndMonth)
                SQLString.Append(EndDay)
                SQLString.Append("'")
            Case Else
                SQLString.Insert(0, "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (FORMAT(YEAR(IMPOUND_END), '000#') & FORMAT(MONTH(IMPOUND_END), '0#') & FORMAT(DAY(IMPOUND_END), '0#')) BETWEEN '")
                SQLString.Append(StartYear)
                SQLString.Append(StartMonth)
                SQLString.Append(StartDay)
                SQLString.Append("' AND '")
                SQLString.Append(EndYear)
                SQLString.Append(EndMonth)
                SQLString.Append(EndDay)
                SQLString.Append("'")
        End Select
        SQLString.Append(Sort1.ToString)
        SQLString.Append(Sort2.ToString)
        SQLString.Append(Sort3.ToString)
        SQLString.Append(Sort4.ToString)
        SQLString.Append(Sort5.ToString)
        Return SQLString.ToString

    End Function

    ''' <summary>
    ''' Builds the company-and-date-range print query on IMPOUND_START. It also stores the same
    ''' filter in the shared SQLWhereClause, without the WHERE keyword and without OrderBy.
    ''' CompanyName passes through SQLStringPrepSQL before being quoted, while the date parts are
    ''' inserted as given and must be padded yyyymmdd pieces.
    ''' </summary>
    Friend Function PrintCompanyDateRangeSQL(ByVal StartDay As String, ByVal StartMonth As String, ByVal StartYear As String, ByVal EndDay As String, ByVal EndMonth As String, ByVal EndYear As String, ByVal CompanyName As String, ByVal OrderBy As String, ByVal parAgecyWhere As String) As String
        Dim SQLString As String
        Select Case SQL_DatabaseType
            Case "MDE"
                ' parAgecyWhere follows the closing parenthesis of the date test and OrderBy comes
                ' last. So parAgecyWhere must be empty or start with its own " AND" or " OR" text,
                ' and OrderBy must carry its own ORDER BY keyword.
                SQLString = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE COMPANY_NAME = '" + SQLStringPrepSQL(CompanyName) & "' AND ((FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "')" & parAgecyWhere & OrderBy
                SQLWhereClause = "COMPANY_NAME = '" + SQLStringPrepSQL(CompanyName) + "' AND ((FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "')" & parAgecyWhere
            Case "SQL"
                SQLString = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE COMPANY_NAME = '" + SQLStringPrepSQL(CompanyName) & "' AND ((CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "')" & parAgecyWhere & OrderBy
                SQLWhereClause = "COMPANY_NAME = '" + SQLStringPrepSQL(CompanyName) + "' AND ((CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "')" & parAgecyWhere
            Case Else
                SQLString = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE COMPANY_NAME = '" + SQLStringPrepSQL(CompanyName) & "' AND ((FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "')" & parAgecyWhere & OrderBy
                SQLWhereClause = "COMPANY_NAME = '" + SQLStringPrepSQL(CompanyName) + "' AND ((FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "')" & parAgecyWhere
        End Select
        Return SQLString
    End Function

    ''' <summary>
    ''' Selects impounds released or auctioned inside the range. A row matches if either
    ''' RELEASE_DATE or AUCTION_DATE gives a key between the bounds inclusive, so a row with one
    ''' date inside and one outside still counts. The result is always ordered by IMPOUND_END
    ''' ascending, and SQLWhereClause receives the bare condition without WHERE or ORDER BY.
    ''' </summary>
    Friend Function PrintReleaseRangeSQL(ByVal StartDay As String, ByVal StartMonth As String, ByVal StartYear As String, ByVal EndDay As String, ByVal EndMonth As String, ByVal EndYear As String) As String
        Dim SQLString As String
        Select Case SQL_DatabaseType
            Case "MDE"
                SQLString = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (((FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "') OR ((FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "')) ORDER BY IMPOUND_END ASC"
                SQLWhereClause = "(((FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "') OR ((FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'))"
            Case "SQL"
                ' In SQL Server a null date converts to null and its BETWEEN is unknown, so that
                ' arm fails and the row needs the other date in range to be selected.
                SQLString = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (((CONVERT(VARCHAR, RELEASE_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "') OR ((CONVERT(VARCHAR, AUCTION_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "')) ORDER BY IMPOUND_END ASC"
                SQLWhereClause = "(((CONVERT(VARCHAR, RELEASE_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "') OR ((CONVERT(VARCHAR, AUCTION_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'))"
            Case Else
                SQLString = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (((FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "') OR ((FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "')) ORDER BY IMPOUND_END ASC"
                SQLWhereClause = "(((FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "') OR ((FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'))"
        End Select
        Return SQLString
    End Function

    ''' <summary>
    ''' Builds the transport print query from a caller-built filter, always ordered by
    ''' INVOICE_NUMBER.
    ''' </summary>
    Friend Function TRNPrintSQL(ByVal WhereClause As String) As String
        Dim SQLString As String
        ' When the filter names an RC_DATA_ column, tbl_RC_DATA is left-joined on
        ' RC_DATA_STD_INVOICE, whereas the impound builder joins on RC_DATA_IMP_INVOICE. The join
        ' text ends with a space, but in the other branch WhereClause follows the view name
        ' directly and must bring its own leading space.
        If WhereClause.Contains("RC_DATA_") = True Then
            SQLString = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_STD_INVOICE = qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER " & WhereClause & " ORDER BY INVOICE_NUMBER"
        Else
            SQLString = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA" & WhereClause & " ORDER BY INVOICE_NUMBER"
        End If
        Return SQLString
    End Function

    ''' <summary>
    ''' Selects a single transport invoice by number. The value passes through SQLStringPrepSQL
    ''' before being placed inside quotes.
    ''' </summary>
    Friend Function TRNPrintInvoiceNumber(ByVal InvoiceNumber As String) As String
        Dim SQLString As String
        SQLString = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE INVOICE_NUMBER = '" & SQLStringPrepSQL(InvoiceNumber) & "' ORDER BY INVOICE_NUMBER"
        Return SQLString
    End Function

    ''' <summary>
    ''' Returns transport rows for one company whose TOW_START key lies between the start and end
    ''' yyyymmdd keys inclusive. It switches on SQL_DatabaseType the same way as the impound
    ''' builders and does not touch SQLWhereClause.
    ''' </summary>
    Friend Function TRNPrintDateRange(ByVal StartDay As String, ByVal StartMonth As String, ByVal StartYear As String, ByVal EndDay As String, ByVal EndMonth As String, ByVal EndYear As String, ByVal CompanyName As String) As String
        Dim SQLString As String
        Select Case SQL_DatabaseType
            Case "MDE"
                SQLString = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE COMPANY_NAME = '" & SQLStringPrepSQL(CompanyName) & "' AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
            Case "SQL"
                SQLString = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE COMPANY_NAME = '" & SQLStringPrepSQL(CompanyName) & "' AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
            Case Else
                SQLString = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE COMPANY_NAME = '" & SQLStringPrepSQL(CompanyName) & "' AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
        End Select
        Return SQLString
    End Function

    ''' <summary>
    ''' Lists a billing name's transport invoices that still owe money: rows with no PAYMENTS_TOTAL,
    ''' or whose COMBINED_CHARGES exceed payments by more than 0.02. For charges of 100.00 and
    ''' payments of 99.99 the test is 100.00 &gt; 100.01, which is false, so the row is left out.
    ''' With payments of 99.97 it is 100.00 &gt; 99.99 and the row is kept.
    ''' </summary>
    Friend Function TRNPrintBillingName(ByVal BillingName As String) As String
        Dim SQLString As String
        ' The one-argument ISNULL is the Access form, returning true for a null value. A null
        ' PAYMENTS_TOTAL would make the arithmetic comparison null, so this arm is what keeps
        ' invoices with no payments. Unlike the dated builders, no SQL_DatabaseType branch is
        ' taken here.
        SQLString = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE BILLING_NAME = '" & SQLStringPrepSQL(BillingName) & "' AND ((ISNULL(PAYMENTS_TOTAL)) OR (COMBINED_CHARGES > (0.02 + PAYMENTS_TOTAL))) ORDER BY INVOICE_NUMBER ASC"
        Return SQLString
    End Function

End Module
