Partial Module TowAdminGlobal

    ' *************************************************************************************************
    ' BEGIN VARIABLES THAT CAN BE USED TO PASS PARAMETERS TO SUB PROGRAMS
    ' *************************************************************************************************

    'IMP
    Friend Function IMPImpoundDate(ByVal Day As String, ByVal Month As String, ByVal Year As String) As String

        ' Builds the result query by assigning to the function name, then sets SQLWhereClause and
        ' StateSQL as side effects, so a caller must call this before reading either of them. Each
        ' branch compares a text key for IMPOUND_START with Year & Month & Day, joined in that
        ' order, so each part must arrive padded. With Month "3" and Day "7" after a four-digit
        ' year, the joined text has six digits against the column's eight, and nothing matches.
        Select Case SQL_DatabaseType
            ' Both date forms give eight digits with the year first. FORMAT with '000#' pads the
            ' year to four digits, and '0#' pads month and day to two, so a month of 3 becomes
            ' "03".
            Case "MDE"
                ' The SELECT text ends with ORDER BY and does not include SQLWhereClause. That
                ' variable is built separately, on the next line.
                IMPImpoundDate = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"
                ' The new condition goes in front of whatever SQLWhereClause already holds, so any
                ' earlier text must begin with its own connector, such as " AND ". An empty value
                ' leaves only the condition. Calling again without clearing SQLWhereClause stacks
                ' a second condition in front of the first.
                SQLWhereClause = "(FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) = '" & Year & Month & Day & "'" & SQLWhereClause
            Case "SQL"
                ' CONVERT with style 112 gives the same year-month-day digits as the FORMAT chain,
                ' so callers pass the same padded parts whatever the database type.
                IMPImpoundDate = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"
                SQLWhereClause = "(CONVERT(VARCHAR, IMPOUND_START, 112)) = '" & Year & Month & Day & "'" & SQLWhereClause
            ' Any database type other than "MDE" or "SQL", an unset one included, gets the same
            ' FORMAT text as "MDE".
            Case Else
                IMPImpoundDate = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"
                SQLWhereClause = "(FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) = '" & Year & Month & Day & "'" & SQLWhereClause
        End Select

        ' StateSQL is not declared in this function, so these assignments go to a variable outside
        ' it, which keeps its value after return. An empty string means there is no state-specific
        ' query.
        Select Case TowAdminWA.StateName
            ' These three states, and any state not named below, leave StateSQL empty.
            Case "FL", "TX", "WA"
                StateSQL = ""
            Case "CA"

                ' Joins the CA lien table to qry_IMPOUND_INFO on the invoice number, so only
                ' impounds that have a CA lien row come back. The inline If picks CONVERT only for
                ' "SQL". "MDE" and every other type get the FORMAT text, the same split as the
                ' Select Case above.
                StateSQL = "SELECT " + FieldList_tbl_LIEN_CA() + " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE " & If(SQL_DatabaseType = "SQL", "(CONVERT(VARCHAR, qry_IMPOUND_INFO.IMPOUND_START, 112))", "(FORMAT(YEAR(qry_IMPOUND_INFO.IMPOUND_START), '000#') & FORMAT(MONTH(qry_IMPOUND_INFO.IMPOUND_START), '0#') & FORMAT(DAY(qry_IMPOUND_INFO.IMPOUND_START), '0#'))") & " = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"

            Case "IN"

                ' Same shape as the CA query, with tbl_LIEN_IN joined on IN_INVOICE_NUMBER
                ' instead.
                StateSQL = "SELECT " + FieldList_tbl_LIEN_IN() + " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE " & If(SQL_DatabaseType = "SQL", "(CONVERT(VARCHAR, qry_IMPOUND_INFO.IMPOUND_START, 112))", "(FORMAT(YEAR(qry_IMPOUND_INFO.IMPOUND_START), '000#') & FORMAT(MONTH(qry_IMPOUND_INFO.IMPOUND_START), '0#') & FORMAT(DAY(qry_IMPOUND_INFO.IMPOUND_START), '0#'))") & " = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"

            Case Else
                ' Overwrites any state query left from an earlier call with a different state.
                StateSQL = ""
        End Select

    End Function

    ''' <summary>
    ''' Range form of the impound search. Each bound is a year-month-day text built like the
    ''' single-date key, and BETWEEN includes both bounds. The texts are fixed width with the year
    ''' first, so text order agrees with date order. Bounds given in reverse order match nothing.
    ''' WhereClause is pasted straight after the closing quote of the upper bound and before ORDER
    ''' BY, so a non-empty value needs a leading connector such as " AND ".
    ''' </summary>
    Friend Function IMPImpoundDateRange(ByVal StartDay As String, ByVal StartMonth As String, ByVal StartYear As String, ByVal EndDay As String, ByVal EndMonth As String, ByVal EndYear As String, ByVal WhereClause As String, ByVal parRCJoin As Boolean) As String

        Select Case SQL_DatabaseType
            Case "MDE"
                ' With parRCJoin True, the LEFT JOIN keeps impounds that have no tbl_RC_DATA row
                ' and lets WhereClause test tbl_RC_DATA columns. The selected columns do not
                ' change. An impound with several matching RC rows comes back once for each row.
                If parRCJoin = True Then
                    IMPImpoundDateRange = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_IMP_INVOICE = qry_IMPOUND_INFO.INVOICE_NUMBER WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY INVOICE_NUMBER"
                Else
                    ' The WHERE text is the same as in the joined form. Only the FROM part
                    ' differs.
                    IMPImpoundDateRange = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY INVOICE_NUMBER"
                End If
                ' SQLWhereClause receives only the date condition, in front of its earlier text.
                ' Neither the WhereClause argument nor the RC join is carried into it.
                SQLWhereClause = "(FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & SQLWhereClause
            Case "SQL"
                If parRCJoin = True Then
                    IMPImpoundDateRange = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_IMP_INVOICE = qry_IMPOUND_INFO.INVOICE_NUMBER WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY INVOICE_NUMBER"
                Else
                    IMPImpoundDateRange = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY INVOICE_NUMBER"
                End If


                ' Same prepend rule as the other branches: existing SQLWhereClause text follows
                ' the new condition.
                SQLWhereClause = "(CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & SQLWhereClause
            Case Else
                If parRCJoin = True Then
                    IMPImpoundDateRange = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO LEFT JOIN tbl_RC_DATA ON tbl_RC_DATA.RC_DATA_IMP_INVOICE = qry_IMPOUND_INFO.INVOICE_NUMBER WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY INVOICE_NUMBER"
                Else
                    IMPImpoundDateRange = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause & " ORDER BY INVOICE_NUMBER"
                End If

                ' Same text as the "MDE" branch, so unlisted database types behave like an Access
                ' file here.
                SQLWhereClause = "(FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & SQLWhereClause
        End Select


        ' The state queries below reuse WhereClause but never join tbl_RC_DATA, so a WhereClause
        ' that names RC columns fits the result query and not these. They also end without ORDER
        ' BY, unlike the result query.
        Select Case TowAdminWA.StateName
            Case "FL", "TX", "WA"
                StateSQL = ""
            Case "CA"
                ' The database type is chosen here with a nested Select Case rather than the
                ' inline If used in the single-date function. The FORMAT and CONVERT texts are the
                ' same.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_CA() + " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE (FORMAT(YEAR(qry_IMPOUND_INFO.IMPOUND_START), '000#') & FORMAT(MONTH(qry_IMPOUND_INFO.IMPOUND_START), '0#') & FORMAT(DAY(qry_IMPOUND_INFO.IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause
                    Case "SQL"
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_CA() + " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause
                    Case Else
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_CA() + " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE (FORMAT(YEAR(qry_IMPOUND_INFO.IMPOUND_START), '000#') & FORMAT(MONTH(qry_IMPOUND_INFO.IMPOUND_START), '0#') & FORMAT(DAY(qry_IMPOUND_INFO.IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause
                End Select

            Case "IN"

                ' Mirrors the CA block, with tbl_LIEN_IN joined on IN_INVOICE_NUMBER.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_IN() + " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE (FORMAT(YEAR(qry_IMPOUND_INFO.IMPOUND_START), '000#') & FORMAT(MONTH(qry_IMPOUND_INFO.IMPOUND_START), '0#') & FORMAT(DAY(qry_IMPOUND_INFO.IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause
                    Case "SQL"
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_IN() + " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause
                    Case Else
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_IN() + " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE (FORMAT(YEAR(qry_IMPOUND_INFO.IMPOUND_START), '000#') & FORMAT(MONTH(qry_IMPOUND_INFO.IMPOUND_START), '0#') & FORMAT(DAY(qry_IMPOUND_INFO.IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & WhereClause
                End Select

            Case Else
                ' Any state not named above leaves StateSQL empty, replacing any earlier value.
                StateSQL = ""
        End Select


    End Function

    ''' <summary>
    ''' Searches RELEASE_DATE instead of IMPOUND_START, using the same padded year-month-day key.
    ''' Here StateSQL is a ByRef parameter, which hides the outside variable of that name inside
    ''' this function. The state query therefore goes to the caller's argument, and the outside
    ''' StateSQL keeps its old value. Rows with no release date give a null key, which never equals
    ''' the text, so they are not returned.
    ''' </summary>
    Friend Function IMPReleaseDate(ByVal Day As String, ByVal Month As String, ByVal Year As String, ByRef StateSQL As String) As String

        Select Case SQL_DatabaseType
            Case "MDE"
                IMPReleaseDate = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"
                ' Prepends to SQLWhereClause in the same way as the impound search, so the same
                ' connector rule applies.
                SQLWhereClause = "(FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) = '" & Year & Month & Day & "'" & SQLWhereClause
            Case "SQL"
                IMPReleaseDate = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO WHERE (CONVERT(VARCHAR, RELEASE_DATE, 112)) = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"
                SQLWhereClause = "(CONVERT(VARCHAR, RELEASE_DATE, 112)) = '" & Year & Month & Day & "'" & SQLWhereClause
            Case Else
                IMPReleaseDate = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"
                SQLWhereClause = "(FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) = '" & Year & Month & Day & "'" & SQLWhereClause
        End Select


        ' Every path assigns to the ByRef parameter, so the caller's variable is overwritten, even
        ' in the empty cases.
        Select Case TowAdminWA.StateName
            Case "FL", "TX", "WA"
                StateSQL = ""
            Case "CA"
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' Compares RELEASE_DATE without a table prefix and, unlike the impound
                        ' range state queries, keeps ORDER BY INVOICE_NUMBER.
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_CA() + " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"
                    Case "SQL"
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_CA() + " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE (CONVERT(VARCHAR, RELEASE_DATE, 112)) = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_CA() + " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"
                End Select

            Case "IN"

                ' Mirrors the CA block, with tbl_LIEN_IN joined on IN_INVOICE_NUMBER.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_IN() + " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"
                    Case "SQL"
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_IN() + " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE (CONVERT(VARCHAR, RELEASE_DATE, 112)) = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_IN() + " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) = '" & Year & Month & Day & "' ORDER BY INVOICE_NUMBER"
                End Select

            Case Else
                ' A state not listed sets the caller's argument to an empty string.
                StateSQL = ""
        End Select


    End Function

    ''' <summary>
    ''' Range form of the release search. BETWEEN includes both bounds, and the same padding rule
    ''' applies. This function takes no extra where text and no RC join. Because StateSQL is not a
    ''' parameter here, it writes to the outside variable again.
    ''' </summary>
    Friend Function IMPReleaseDateRange(ByVal StartDay As String, ByVal StartMonth As String, ByVal StartYear As String, _
                                        ByVal EndDay As String, ByVal EndMonth As String, ByVal EndYear As String) As String

        Select Case SQL_DatabaseType
            Case "MDE"
                IMPReleaseDateRange = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
                ' Prepends the range condition to the existing SQLWhereClause text, as the other
                ' functions do.
                SQLWhereClause = "(FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & SQLWhereClause
            Case "SQL"
                IMPReleaseDateRange = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO WHERE (CONVERT(VARCHAR, RELEASE_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
                SQLWhereClause = "(CONVERT(VARCHAR, RELEASE_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & SQLWhereClause
            Case Else
                IMPReleaseDateRange = "SELECT " + FieldList_qry_IMPOUND_INFO() + " FROM qry_IMPOUND_INFO WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
                SQLWhereClause = "(FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'" & SQLWhereClause
        End Select

        ' These state queries keep ORDER BY INVOICE_NUMBER, unlike the impound range ones, which
        ' end at WhereClause.
        Select Case TowAdminWA.StateName
            Case "FL", "TX", "WA"
                StateSQL = ""
            Case "CA"
                Select Case SQL_DatabaseType
                    Case "MDE"
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_CA() + " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
                    Case "SQL"
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_CA() + " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE (CONVERT(VARCHAR, RELEASE_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_CA() + " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
                End Select
            Case "IN"

                Select Case SQL_DatabaseType
                    Case "MDE"
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_IN() + " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
                    Case "SQL"
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_IN() + " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE (CONVERT(VARCHAR, RELEASE_DATE, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
                    Case Else
                        StateSQL = "SELECT " + FieldList_tbl_LIEN_IN() + " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "' ORDER BY INVOICE_NUMBER"
                End Select

            Case Else
                ' Any state not named above leaves the outside StateSQL empty.
                StateSQL = ""
        End Select


    End Function

End Module
