Partial Module TowAdminGlobal

#Region " Global Variables "
	' Global Variables
#End Region

#Region " Subs and Functions "

	''' <summary>
	''' Records a timestamped security event. It is written to the in-memory GlobalSecSB and also
	''' appended to sel.txt in the current directory. Once SecFailOver is True, the file is skipped
	''' and the entry goes to AppendSB instead. A failed file write turns SecFailOver on, so every
	''' later call in the run takes the AppendSB path, since nothing shown here sets it back to
	''' False.
	''' </summary>
	Friend Sub AppendSecurity(ByVal AddText As String)

		' When Security_Alias equals this literal, the whole method is a no-op. Nothing reaches
		' GlobalSecSB, the file or AppendSB.
		If Security_Alias <> "TALVETIA" Then
			Dim sb As New System.Text.StringBuilder

			Try
				' Each entry has the form "<Now as text>: <tab><AddText><newline>". Now is turned
				' into text by the default Date-to-String conversion, so the timestamp layout
				' follows the current culture.
				sb.Insert(0, Now)
				sb.Append(": ")
				sb.Append(vbTab)
				sb.Append(AddText)
				sb.Append(vbNewLine)

				' The entry goes into GlobalSecSB before the file is tried. The in-memory copy
				' therefore holds the entry even when the file write below throws.
				GlobalSecSB.Append(sb.ToString())

				' The file is only touched while SecFailOver is False. After the first failure,
				' entries are sent to AppendSB instead.
				If Not SecFailOver Then

					' The second argument True opens sel.txt for appending and creates it if it is
					' missing. The path comes from CurDir, so the file lands in whatever the
					' working directory is at the moment of the call.
					Dim sw As New System.IO.StreamWriter(CurDir.ToString &
                        "\sel.txt", True)

					sw.Write(sb.ToString)
					sw.Close()

				Else

					' This branch only runs when SecFailOver is already True. The entry is
					' redirected to AppendSB in place of the file.
					SecFailOver = True
					AppendSB(sb.ToString())

				End If

				sb.Remove(0, sb.Length)
			Catch ex As Exception
				' Any exception from building or writing the entry lands here. The error message,
				' the stack trace and the flag change are logged through AppendSB, and then the
				' entry itself is logged. sb still holds the entry text because the Remove call
				' was skipped.
				AppendSB("Unable to write to Security Event Log:")
				AppendSB("TowAdminGlobal: AppendSecurity")
				AppendSB("Message: " & ex.Message)
				AppendSB("Stack: " & ex.StackTrace)
				' From here on every call bypasses the file, because the check above reads this
				' flag first.
				SecFailOver = True
				AppendSB("SecFailOver = True")
				AppendSB(sb.ToString())
			End Try
		End If
	End Sub

	''' <summary>
	''' Accumulates conditions into the shared SQLWhereClause. FirstStatement is the caller's flag,
	''' passed ByRef. The caller sets it True before the first call, and this method sets it False
	''' after the first non-empty statement. Example: "A=1" sent with First=True, then "B=2" with
	''' UseOr=False, then "C=3" with UseOr=True gives "A=1 AND B=2 OR C=3". No parentheses are
	''' added, so SQL evaluates this as (A=1 AND B=2) OR C=3.
	''' </summary>
	Friend Sub BuildWhereClause(ByVal WhereStatement As String,
                                 ByRef FirstStatement As Boolean,
                                 ByVal UseOr As Boolean)

		' An empty statement adds nothing. If no condition has been taken yet, it clears
		' SQLWhereClause so a clause from an earlier search does not carry over. FirstStatement
		' stays True, so the next non-empty statement becomes the start.
		If WhereStatement = "" Then
			If FirstStatement = True Then
				SQLWhereClause = ""
			End If
		Else
			If FirstStatement = True Then
				' The first condition replaces whatever SQLWhereClause held, rather than appending
				' to it.
				SQLWhereClause = WhereStatement
				FirstStatement = False
			Else
				If UseOr = True Then
					SQLWhereClause = SQLWhereClause & " OR " & WhereStatement
				Else
					SQLWhereClause = SQLWhereClause & " AND " & WhereStatement
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Returns a SELECT for one impound invoice from tbl_IMPOUNDS. As side effects it sets
	''' SQLWhereClause to the bare condition and StateSQL to the matching lien query for the current
	''' state. Callers read both globals after this call returns.
	''' </summary>
	Friend Function SQL_InvoiceNumber_tbl_IMPOUNDS(
        ByVal parInvoiceNumber As String) As String

		' Doubling single quotes keeps a quote in the value from closing the SQL literal. For
		' example, AB'C becomes 'AB''C' in the query.
		parInvoiceNumber = Replace(parInvoiceNumber, "'", "''")

		Dim ModuleSQL As String = "SELECT " &
            FieldList_tbl_IMPOUNDS() &
            " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = '" &
            parInvoiceNumber &
            "' ORDER BY INVOICE_NUMBER"

		' This holds only the condition, without the WHERE keyword. The same filter can then be
		' reused by other statements.
		SQLWhereClause = "INVOICE_NUMBER = '" & parInvoiceNumber & "'"

		' Only CA and IN get a lien-table query. FL, TX, WA and any other state name leave
		' StateSQL as "", so callers must treat an empty StateSQL as "no state data".
		Select Case TowAdminWA.StateName
			Case "FL", "TX", "WA"
				StateSQL = ""

			Case "CA"
				' INNER JOIN returns only impounds that have a tbl_LIEN_CA row. An invoice without
				' a lien record yields no row here, even though ModuleSQL finds it.
				StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                    " FROM tbl_LIEN_CA INNER JOIN tbl_IMPOUNDS ON " &
                    "tbl_IMPOUNDS.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " &
                    "WHERE INVOICE_NUMBER = '" & parInvoiceNumber & "'"

			Case "IN"
				StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                    " FROM tbl_LIEN_IN INNER JOIN tbl_IMPOUNDS ON " &
                    "tbl_IMPOUNDS.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " &
                    "WHERE INVOICE_NUMBER = '" & parInvoiceNumber & "'"

			Case Else
				StateSQL = ""
		End Select

		Return ModuleSQL
	End Function

	''' <summary>
	''' Builds a tbl_IMPOUNDS query over an inclusive range of IMPOUND_START days. The bounds are
	''' the year, month and day strings joined as yyyymmdd text and compared as text. The parts must
	''' therefore be zero-padded: month "3" instead of "03" gives a 7-character bound that sorts
	''' wrongly. WhereClause is pasted right after the closing quote, so it must be empty or start
	''' with its own space and connector, such as " AND ...".
	''' </summary>
	Friend Function SQL_DateRange_tbl_IMPOUND(
        ByVal StartDay As String,
        ByVal StartMonth As String,
        ByVal StartYear As String,
        ByVal EndDay As String,
        ByVal EndMonth As String,
        ByVal EndYear As String,
        ByVal WhereClause As String) As String

		Dim ModuleSQL As String

		' "SQL" uses CONVERT style 112, which yields yyyymmdd text. "MDE" and any other value
		' build the same text with FORMAT: '000#' pads the year to four digits and '0#' pads the
		' month and day to two. Either way the time of day is dropped, so the end day is included
		' in full.
		Select Case SQL_DatabaseType
			Case "MDE"
				ModuleSQL = "SELECT " & FieldList_tbl_IMPOUNDS() &
                    " FROM tbl_IMPOUNDS WHERE (FORMAT(YEAR(IMPOUND_START), '000#') " &
                    "& FORMAT(MONTH(IMPOUND_START), '0#') & " &
                    "FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" &
                    StartYear & StartMonth & StartDay & "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & WhereClause &
                    " ORDER BY INVOICE_NUMBER"

				' The new SQLWhereClause is the date condition followed directly by whatever
				' SQLWhereClause held before the call. That earlier text must be empty or start
				' with its own separator. WhereClause does not go into this global.
				SQLWhereClause = "(FORMAT(YEAR(IMPOUND_START), '000#') " &
                    "& FORMAT(MONTH(IMPOUND_START), '0#') & " &
                    "FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" &
                    StartYear & StartMonth & StartDay & "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & SQLWhereClause
			Case "SQL"
				ModuleSQL = "SELECT " & FieldList_tbl_IMPOUNDS() &
                    " FROM tbl_IMPOUNDS WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" &
                    StartYear & StartMonth & StartDay & "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & WhereClause &
                    " ORDER BY INVOICE_NUMBER"

				SQLWhereClause = "(CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" &
                    StartYear & StartMonth & StartDay & "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & SQLWhereClause

			Case Else
				ModuleSQL = "SELECT " & FieldList_tbl_IMPOUNDS() &
                    " FROM tbl_IMPOUNDS WHERE (FORMAT(YEAR(IMPOUND_START), '000#') " &
                    "& FORMAT(MONTH(IMPOUND_START), '0#') & " &
                    "FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" &
                    StartYear & StartMonth & StartDay & "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & WhereClause &
                    " ORDER BY INVOICE_NUMBER"

				SQLWhereClause = "(FORMAT(YEAR(IMPOUND_START), '000#') " &
                    "& FORMAT(MONTH(IMPOUND_START), '0#') & " &
                    "FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" &
                    StartYear & StartMonth & StartDay & "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & SQLWhereClause
		End Select

		' The lien queries repeat the same date test and append WhereClause, so any column
		' WhereClause names must resolve in the joined query too. These queries have no ORDER BY.
		Select Case TowAdminWA.StateName
			Case "FL", "TX", "WA"
				StateSQL = ""

			Case "CA"
				Select Case SQL_DatabaseType
					Case "MDE"
						' Here IMPOUND_START is qualified with tbl_IMPOUNDS, because the join
						' brings in a second table.
						StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                            " FROM tbl_LIEN_CA INNER JOIN tbl_IMPOUNDS ON " &
                            "tbl_IMPOUNDS.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " &
                            "WHERE (FORMAT(YEAR(tbl_IMPOUNDS.IMPOUND_START), '000#') " &
                            "& FORMAT(MONTH(tbl_IMPOUNDS.IMPOUND_START), '0#') & " &
                            "FORMAT(DAY(tbl_IMPOUNDS.IMPOUND_START), '0#')) BETWEEN '" &
                            StartYear & StartMonth & StartDay &
                            "' AND '" &
                            EndYear & EndMonth & EndDay & "'" & WhereClause
					Case "SQL"
						StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                            " FROM tbl_LIEN_CA INNER JOIN tbl_IMPOUNDS ON " &
                            "tbl_IMPOUNDS.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " &
                            "WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" &
                            StartYear & StartMonth & StartDay &
                            "' AND '" &
                            EndYear & EndMonth & EndDay & "'" & WhereClause
					Case Else
						StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                            " FROM tbl_LIEN_CA INNER JOIN tbl_IMPOUNDS ON " &
                            "tbl_IMPOUNDS.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " &
                            "WHERE (FORMAT(YEAR(tbl_IMPOUNDS.IMPOUND_START), '000#') " &
                            "& FORMAT(MONTH(tbl_IMPOUNDS.IMPOUND_START), '0#') & " &
                            "FORMAT(DAY(tbl_IMPOUNDS.IMPOUND_START), '0#')) BETWEEN '" &
                            StartYear & StartMonth & StartDay &
                            "' AND '" &
                            EndYear & EndMonth & EndDay & "'" & WhereClause
				End Select

			Case "IN"
				Select Case SQL_DatabaseType
					Case "MDE"
						StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                            " FROM tbl_LIEN_IN INNER JOIN tbl_IMPOUNDS ON " &
                            "tbl_IMPOUNDS.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " &
                            "WHERE (FORMAT(YEAR(tbl_IMPOUNDS.IMPOUND_START), '000#') " &
                            "& FORMAT(MONTH(tbl_IMPOUNDS.IMPOUND_START), '0#') & " &
                            "FORMAT(DAY(tbl_IMPOUNDS.IMPOUND_START), '0#')) BETWEEN '" &
                            StartYear & StartMonth & StartDay &
                            "' AND '" &
                            EndYear & EndMonth & EndDay & "'" & WhereClause
					Case "SQL"
						StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                            " FROM tbl_LIEN_IN INNER JOIN tbl_IMPOUNDS ON " &
                            "tbl_IMPOUNDS.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " &
                            "WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" &
                            StartYear & StartMonth & StartDay &
                            "' AND '" &
                            EndYear & EndMonth & EndDay & "'" & WhereClause
					Case Else
						StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                            " FROM tbl_LIEN_IN INNER JOIN tbl_IMPOUNDS ON " &
                            "tbl_IMPOUNDS.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " &
                            "WHERE (FORMAT(YEAR(tbl_IMPOUNDS.IMPOUND_START), '000#') " &
                            "& FORMAT(MONTH(tbl_IMPOUNDS.IMPOUND_START), '0#') & " &
                            "FORMAT(DAY(tbl_IMPOUNDS.IMPOUND_START), '0#')) BETWEEN '" &
                            StartYear & StartMonth & StartDay &
                            "' AND '" &
                            EndYear & EndMonth & EndDay & "'" & WhereClause
				End Select

			Case Else
				StateSQL = ""
		End Select

		Return ModuleSQL
	End Function

	''' <summary>
	''' Single-invoice lookup in tbl_TRANSPORTS. It sets SQLWhereClause but does not assign
	''' StateSQL, which keeps the value from the last search that set it.
	''' </summary>
	Friend Function SQL_InvoiceNumber_tbl_TRANSPORTS(
        ByVal parInvoiceNumber As String) As String

		parInvoiceNumber = Replace(parInvoiceNumber, "'", "''")

		Dim ModuleSQL As String = "SELECT " &
        FieldList_tbl_TRANSPORTS() &
        " FROM tbl_TRANSPORTS WHERE INVOICE_NUMBER = '" &
        parInvoiceNumber & "'" &
        " ORDER BY INVOICE_NUMBER"

		SQLWhereClause = "INVOICE_NUMBER = '" & parInvoiceNumber & "'"

		Return ModuleSQL
	End Function

	''' <summary>
	''' Same date-range construction as the impound version, but it tests TOW_START. It sets only
	''' the returned SQL and SQLWhereClause, so StateSQL is left unchanged.
	''' </summary>
	Friend Function SQL_DateRange_tbl_TRANSPORTS(
        ByVal StartDay As String,
        ByVal StartMonth As String,
        ByVal StartYear As String,
        ByVal EndDay As String,
        ByVal EndMonth As String,
        ByVal EndYear As String,
        ByVal WhereClause As String) As String

		Dim ModuleSQL As String

		Select Case SQL_DatabaseType
			' The "MDE" case and Case Else build identical text, so any unrecognised database type
			' is treated like MDE.
			Case "MDE"
				ModuleSQL = "SELECT " & FieldList_tbl_TRANSPORTS() &
                    " FROM tbl_TRANSPORTS WHERE (FORMAT(YEAR(TOW_START), '000#') " &
                    "& FORMAT(MONTH(TOW_START), '0#') & " &
                    "FORMAT(DAY(TOW_START), '0#')) BETWEEN '" &
                    StartYear & StartMonth & StartDay &
                    "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & WhereClause &
                    " ORDER BY INVOICE_NUMBER"

				SQLWhereClause = "(FORMAT(YEAR(TOW_START), '000#') " &
                    "& FORMAT(MONTH(TOW_START), '0#') & " &
                    "FORMAT(DAY(TOW_START), '0#')) BETWEEN '" &
                    StartYear & StartMonth & StartDay &
                    "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & SQLWhereClause
			Case "SQL"
				ModuleSQL = "SELECT " & FieldList_tbl_TRANSPORTS() &
                    " FROM tbl_TRANSPORTS WHERE (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" &
                    StartYear & StartMonth & StartDay &
                    "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & WhereClause &
                    " ORDER BY INVOICE_NUMBER"

				SQLWhereClause = "(CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" &
                    StartYear & StartMonth & StartDay &
                    "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & SQLWhereClause
			Case Else
				ModuleSQL = "SELECT " & FieldList_tbl_TRANSPORTS() &
                    " FROM tbl_TRANSPORTS WHERE (FORMAT(YEAR(TOW_START), '000#') " &
                    "& FORMAT(MONTH(TOW_START), '0#') & " &
                    "FORMAT(DAY(TOW_START), '0#')) BETWEEN '" &
                    StartYear & StartMonth & StartDay &
                    "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & WhereClause &
                    " ORDER BY INVOICE_NUMBER"

				SQLWhereClause = "(FORMAT(YEAR(TOW_START), '000#') " &
                    "& FORMAT(MONTH(TOW_START), '0#') & " &
                    "FORMAT(DAY(TOW_START), '0#')) BETWEEN '" &
                    StartYear & StartMonth & StartDay &
                    "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & SQLWhereClause
		End Select

		Return ModuleSQL
	End Function

	''' <summary>
	''' Lookup by call number in tbl_DISPATCH. It has no ORDER BY and does not assign StateSQL.
	''' </summary>
	Friend Function SQL_CallNumber_tbl_DISPATCH(
        ByVal parCallNumber As String) As String

		parCallNumber = Replace(parCallNumber, "'", "''")

		Dim ModuleSQL As String = "SELECT " &
            FieldList_tbl_DISPATCH() &
            " FROM tbl_DISPATCH WHERE CALL_NUMBER = '" & parCallNumber & "'"

		SQLWhereClause = "CALL_NUMBER = '" & parCallNumber & "'"

		Return ModuleSQL
	End Function

	''' <summary>
	''' Date range on PICKUP_TIME_ACTUAL, with results ordered by that same time rather than by
	''' invoice. The padding and WhereClause rules match the impound version.
	''' </summary>
	Friend Function SQL_DateRange_tbl_DISPATCH(ByVal StartDay As String,
                                                ByVal StartMonth As String,
                                                ByVal StartYear As String,
                                                ByVal EndDay As String,
                                                ByVal EndMonth As String,
                                                ByVal EndYear As String,
                                                ByVal WhereClause As String) As String

		Dim ModuleSQL As String

		Select Case SQL_DatabaseType
			Case "MDE"
				ModuleSQL = "SELECT " & FieldList_tbl_DISPATCH() &
                    " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') " &
                    "& FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " &
                    "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) BETWEEN '" &
                    StartYear & StartMonth & StartDay &
                    "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & WhereClause &
                    " ORDER BY PICKUP_TIME_ACTUAL"

				SQLWhereClause = "(FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') " &
                    "& FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " &
                    "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) BETWEEN '" &
                    StartYear & StartMonth & StartDay &
                    "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & SQLWhereClause
			Case "SQL"
				ModuleSQL = "SELECT " & FieldList_tbl_DISPATCH() &
                    " FROM tbl_DISPATCH WHERE (CONVERT(VARCHAR, PICKUP_TIME_ACTUAL, 112)) BETWEEN '" &
                    StartYear & StartMonth & StartDay &
                    "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & WhereClause &
                    " ORDER BY PICKUP_TIME_ACTUAL"

				SQLWhereClause = "(CONVERT(VARCHAR, PICKUP_TIME_ACTUAL, 112)) BETWEEN '" &
                    StartYear & StartMonth & StartDay &
                    "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & SQLWhereClause
			Case Else
				ModuleSQL = "SELECT " & FieldList_tbl_DISPATCH() &
                    " FROM tbl_DISPATCH WHERE (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') " &
                    "& FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " &
                    "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) BETWEEN '" &
                    StartYear & StartMonth & StartDay &
                    "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & WhereClause &
                    " ORDER BY PICKUP_TIME_ACTUAL"

				SQLWhereClause = "(FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') " &
                    "& FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " &
                    "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) BETWEEN '" &
                    StartYear & StartMonth & StartDay &
                    "' AND '" &
                    EndYear & EndMonth & EndDay & "'" & SQLWhereClause
		End Select

		Return ModuleSQL
	End Function

	''' <summary>
	''' Free-form impound search. SearchParameters is placed after WHERE exactly as given, with no
	''' quote doubling here. It must therefore be a complete, non-empty condition with its literals
	''' already quoted; an empty string leaves "WHERE  ORDER BY", which is not valid SQL.
	''' </summary>
	Friend Function IMPCustomSearch(ByVal SearchParameters As String,
                                     ByVal parRCJoin As Boolean) As String

		Dim ModuleSQL As String

		' With parRCJoin, a LEFT JOIN to tbl_RC_DATA lets SearchParameters refer to RC_DATA_
		' columns. Impounds without an RC row still come back, with those columns NULL.
		If parRCJoin Then
			ModuleSQL = "SELECT " & FieldList_qry_IMPOUND_INFO() &
                " FROM qry_IMPOUND_INFO " &
                "LEFT JOIN tbl_RC_DATA ON " &
                "tbl_RC_DATA.RC_DATA_IMP_INVOICE = qry_IMPOUND_INFO.INVOICE_NUMBER " &
                "WHERE " & SearchParameters &
                " ORDER BY INVOICE_NUMBER"
		Else
			ModuleSQL = "SELECT " & FieldList_qry_IMPOUND_INFO() &
            " FROM qry_IMPOUND_INFO WHERE " &
            SearchParameters &
            " ORDER BY INVOICE_NUMBER"
		End If

		' The raw parameters are stored, so later reuse of SQLWhereClause applies the same filter
		' text.
		SQLWhereClause = SearchParameters

		Select Case TowAdminWA.StateName
			Case "FL", "TX", "WA"
				StateSQL = ""

			Case "CA"
				' The state query mirrors the parRCJoin choice. That way the same SearchParameters
				' resolve against the same set of tables in both statements.
				If parRCJoin = True Then
					StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                        " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON " &
                        "qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " &
                        "LEFT JOIN tbl_RC_DATA ON " &
                        "tbl_RC_DATA.RC_DATA_IMP_INVOICE = qry_IMPOUND_INFO.INVOICE_NUMBER " &
                        "WHERE " & SearchParameters &
                        " ORDER BY INVOICE_NUMBER"
				Else
					StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                        " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON " &
                        "qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " &
                        "WHERE " & SearchParameters &
                        " ORDER BY INVOICE_NUMBER"
				End If

			Case "IN"
				If parRCJoin = True Then
					StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                        " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON " &
                        "qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " &
                        "LEFT JOIN tbl_RC_DATA ON " &
                        "tbl_RC_DATA.RC_DATA_IMP_INVOICE = qry_IMPOUND_INFO.INVOICE_NUMBER " &
                        "WHERE " & SearchParameters &
                        " ORDER BY INVOICE_NUMBER"
				Else
					StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                        " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON " &
                        "qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " &
                        "WHERE " & SearchParameters &
                        " ORDER BY INVOICE_NUMBER"
				End If

			Case Else
				StateSQL = ""
		End Select

		Return ModuleSQL
	End Function

	''' <summary>
	''' Unfiltered list of every impound. SQLWhereClause is cleared so that later reuse applies no
	''' filter.
	''' </summary>
	Friend Function IMPAllInvoices() As String
		Dim ModuleSQL As String = "SELECT " &
            FieldList_qry_IMPOUND_INFO() &
            " FROM qry_IMPOUND_INFO ORDER BY INVOICE_NUMBER"

		' This must be reset here. Otherwise a filter left by an earlier search would carry into
		' anything built from SQLWhereClause.
		SQLWhereClause = ""

		Select Case TowAdminWA.StateName
			Case "FL", "TX", "WA"
				StateSQL = ""

			Case "CA"
				StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                    " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON " &
                    "qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " &
                    "ORDER BY INVOICE_NUMBER"

			Case "IN"
				StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                    " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON " &
                    "qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " &
                    "ORDER BY INVOICE_NUMBER"

			Case Else
				StateSQL = ""
		End Select

		Return ModuleSQL
	End Function

	''' <summary>
	''' Like SQL_InvoiceNumber_tbl_IMPOUNDS, but it reads from qry_IMPOUND_INFO and uses that
	''' query's field list.
	''' </summary>
	Friend Function IMPInvoiceNumber(ByVal InvoiceNumber As String) As String

		InvoiceNumber = Replace(InvoiceNumber, "'", "''")

		Dim ModuleSQL As String = "SELECT " & FieldList_qry_IMPOUND_INFO() &
            " FROM qry_IMPOUND_INFO WHERE INVOICE_NUMBER = '" &
            InvoiceNumber & "'" &
            " ORDER BY INVOICE_NUMBER"

		SQLWhereClause = "INVOICE_NUMBER = '" & InvoiceNumber & "'"

		Select Case TowAdminWA.StateName
			Case "FL", "TX", "WA"
				StateSQL = ""

			Case "CA"
				StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                    " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON " &
                    "qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " &
                    "WHERE INVOICE_NUMBER = '" & InvoiceNumber &
                    "' ORDER BY INVOICE_NUMBER"

			Case "IN"
				StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                    " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON " &
                    "qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " &
                    "WHERE INVOICE_NUMBER = '" & InvoiceNumber & "' " &
                    "ORDER BY INVOICE_NUMBER"

			Case Else
				StateSQL = ""
		End Select

		Return ModuleSQL
	End Function

	''' <summary>
	''' InvoiceList goes inside IN (...) unchanged, so the caller supplies a comma-separated,
	''' already-quoted list such as 'A1','B2'. An empty list produces "IN ()", which is not valid
	''' SQL.
	''' </summary>
	Friend Function IMPInvoiceNumberIN(ByVal InvoiceList As String) As String

		Dim ModuleSQL As String = "SELECT " &
            FieldList_qry_IMPOUND_INFO() & " " &
            "FROM qry_IMPOUND_INFO " &
            "WHERE INVOICE_NUMBER IN (" & InvoiceList & ") " &
            "ORDER BY INVOICE_NUMBER"

		SQLWhereClause = "INVOICE_NUMBER IN (" & InvoiceList & ")"

		Select Case TowAdminWA.StateName
			Case "FL", "TX", "WA"
				StateSQL = ""

			Case "CA"
				StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                    " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON " &
                    "qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " &
                    "WHERE INVOICE_NUMBER IN (" & InvoiceList & ") " &
                    "ORDER BY INVOICE_NUMBER"

			Case "IN"
				StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                    " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON " &
                    "qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " &
                    "WHERE INVOICE_NUMBER IN (" & InvoiceList & ") " &
                    "ORDER BY INVOICE_NUMBER"

			Case Else
				StateSQL = ""
		End Select

		Return ModuleSQL
	End Function
	''' <summary>
	''' Lookup by call number in qry_IMPOUND_INFO. It sets SQLWhereClause but leaves StateSQL as it
	''' was.
	''' </summary>
	Friend Function IMPCallNumber(ByVal CallNumber As String) As String
		CallNumber = Replace(CallNumber, "'", "''")

		Dim ModuleSQL As String = "SELECT " &
            FieldList_qry_IMPOUND_INFO() &
            " FROM qry_IMPOUND_INFO WHERE CALL_NUMBER = '" &
            CallNumber & "'" &
            " ORDER BY INVOICE_NUMBER"

		SQLWhereClause = "CALL_NUMBER = '" & CallNumber & "'"

		Return ModuleSQL
	End Function

	''' <summary>
	''' Inclusive BETWEEN on INVOICE_NUMBER with quoted bounds. On a text column the ordering is
	''' character by character, so '100' sorts before '99'. If the begin bound is greater than the
	''' end bound, no rows are returned.
	''' </summary>
	Friend Function IMPInvoiceRange(ByVal BeginInvoiceNumber As String,
                                     ByVal EndInvoiceNumber As String) As String

		BeginInvoiceNumber = Replace(BeginInvoiceNumber, "'", "''")
		EndInvoiceNumber = Replace(EndInvoiceNumber, "'", "''")

		Dim ModuleSQL As String = "SELECT " &
            FieldList_qry_IMPOUND_INFO() &
            " FROM qry_IMPOUND_INFO WHERE INVOICE_NUMBER BETWEEN '" &
            BeginInvoiceNumber &
            "' AND '" &
            EndInvoiceNumber & "' " &
            "ORDER BY INVOICE_NUMBER"

		SQLWhereClause = "INVOICE_NUMBER BETWEEN '" & BeginInvoiceNumber &
        "' AND '" & EndInvoiceNumber & "'"

		' The state lien queries use the same bounds, so they return lien rows only for invoices
		' inside the range.
		Select Case TowAdminWA.StateName
			Case "FL", "TX", "WA"
				StateSQL = ""

			Case "CA"
				StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() &
                    " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON " &
                    "qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " &
                    "WHERE INVOICE_NUMBER BETWEEN '" & BeginInvoiceNumber &
                    "' AND '" & EndInvoiceNumber & "' " &
                    "ORDER BY INVOICE_NUMBER"

			Case "IN"
				StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() &
                    " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON " &
                    "qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " &
                    "WHERE INVOICE_NUMBER BETWEEN '" & BeginInvoiceNumber & "' AND '" &
                    EndInvoiceNumber & "' " &
                    "ORDER BY INVOICE_NUMBER"

			Case Else
				StateSQL = ""
		End Select

		Return ModuleSQL
	End Function

#End Region

End Module
