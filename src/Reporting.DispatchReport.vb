' Loads dispatch rows for the report whose actual pickup date matches the date pickers, either one
' day or an inclusive range, into DS_tbl_DISPATCH1, then loads RC data through Load_tbl_RC_DATA.
' Both functions build the same yyyymmdd string filter, using Access FORMAT expressions or SQL
' Server CONVERT style 112 depending on SQL_DatabaseType. They append the caller's extra clause
' and run the query through the shared adapter DA_tbl_DISPATCH on OleDbConnection1.
' DispatchReportAll also accepts rows whose PICKUP_TIME_ACTUAL is earlier than 1/2/1901. Each
' returns True on success, or False after logging and showing the exception, and closes the
' connection afterwards unless KeepDBConnectionOpen is set.
Imports Microsoft
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Reporting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by both report functions, which overwrite its SelectCommand text before each Fill;
    ''' the SelectCommand must already exist because that text is assigned before the Try block,
    ''' where nothing would catch a failure.
    ''' </summary>
    Friend WithEvents DA_tbl_DISPATCH As System.Data.OleDb.OleDbDataAdapter

#Region "DispatchReport"
    ''' <summary>
    ''' Keeps only rows whose PICKUP_TIME_ACTUAL day equals the start date, or falls between the
    ''' start and end dates inclusive. parAndWhereOrderBy is appended unchanged after the WHERE
    ''' clause, so it must be empty or begin with AND or ORDER BY text for the SQL to stay valid.
    ''' </summary>
    Private Function DispatchReportActual(ByVal parAndWhereOrderBy As String) As Boolean
        ' Stays True unless something inside the Try block throws.
        Dim ReturnValue As Boolean = True

        Dim SQL_DateDay As String
        Dim SQL_DateMonth As String
        Dim SQL_DateYr As String
        Dim SQL As String
        Dim SQL_Add As String
        Dim SearchDateDayEnd As String
        Dim SearchDateMonthEnd As String
        Dim SearchDateYrEnd As String

        'Get dates from DTP controls
        SQL_DateDay = DatePart(DateInterval.Day, dtpStartDate.Value)
        ' DatePart returns integers that are stored here as strings by implicit conversion; the
        ' later "< 10" tests convert them back to numbers.
        SQL_DateMonth = DatePart(DateInterval.Month, dtpStartDate.Value)
        SQL_DateYr = DatePart(DateInterval.Year, dtpStartDate.Value)

        'Get End dates from DTP controls
        SearchDateDayEnd = DatePart(DateInterval.Day, dtpEndDate.Value)
        SearchDateMonthEnd = DatePart(DateInterval.Month, dtpEndDate.Value)
        SearchDateYrEnd = DatePart(DateInterval.Year, dtpEndDate.Value)

        'Add ZEROS to day if <10
        If SQL_DateDay < 10 Then
            ' Padding to two digits makes every date an eight-character yyyymmdd string, e.g. 5
            ' March 2024 gives "2024" & "03" & "05" = "20240305", so plain string comparison in
            ' SQL orders the dates chronologically.
            SQL_DateDay = "0" & SQL_DateDay
        End If

        If SQL_DateMonth < 10 Then
            SQL_DateMonth = "0" & SQL_DateMonth
        End If

        'Add ZEROS to day if <10
        If SearchDateDayEnd < 10 Then
            SearchDateDayEnd = "0" & SearchDateDayEnd
        End If

        If SearchDateMonthEnd < 10 Then
            SearchDateMonthEnd = "0" & SearchDateMonthEnd
        End If

        SQL = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH"
        If radSpecificDate.Checked = True Then
            ' Any value other than "SQL" falls to the Access FORMAT form; '000#' pads the year to
            ' four digits and '0#' pads month and day to two, so the result matches the padded
            ' picker values.
            Select Case SQL_DatabaseType
                Case "MDE"
                    SQL_Add = " WHERE " _
                            & "(FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & " _
                            & "FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " _
                            & "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) " _
                            & "= '" & SQL_DateYr & SQL_DateMonth & SQL_DateDay & "'"
                Case "SQL"
                    ' CONVERT style 112 yields yyyymmdd, which drops the time part so only the
                    ' calendar day is compared.
                    SQL_Add = " WHERE (CONVERT(VARCHAR, PICKUP_TIME_ACTUAL, 112)) = '" & SQL_DateYr & SQL_DateMonth & SQL_DateDay & "'"
                Case Else   'Assume MDE
                    SQL_Add = " WHERE " _
                            & "(FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & " _
                            & "FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " _
                            & "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) " _
                            & "= '" & SQL_DateYr & SQL_DateMonth & SQL_DateDay & "'"
            End Select
        Else
            Select Case SQL_DatabaseType
                Case "MDE"
                    ' BETWEEN on yyyymmdd strings is inclusive at both ends, so 20240301 to
                    ' 20240305 returns all five days; a start date later than the end date returns
                    ' no rows.
                    SQL_Add = " WHERE " _
                            & "(FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & " _
                            & "FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " _
                            & "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) " _
                            & "BETWEEN '" & SQL_DateYr & SQL_DateMonth & SQL_DateDay & "'" _
                            & " AND '" & SearchDateYrEnd & SearchDateMonthEnd & SearchDateDayEnd & "'"
                Case "SQL"
                    SQL_Add = " WHERE " _
                            & "(CONVERT(VARCHAR, PICKUP_TIME_ACTUAL, 112)) " _
                            & "BETWEEN '" & SQL_DateYr & SQL_DateMonth & SQL_DateDay & "'" _
                            & " AND '" & SearchDateYrEnd & SearchDateMonthEnd & SearchDateDayEnd & "'"
                Case Else   'Assume MDE
                    SQL_Add = " WHERE " _
                            & "(FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & " _
                            & "FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " _
                            & "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) " _
                            & "BETWEEN '" & SQL_DateYr & SQL_DateMonth & SQL_DateDay & "'" _
                            & " AND '" & SearchDateYrEnd & SearchDateMonthEnd & SearchDateDayEnd & "'"
            End Select
        End If
        SQL = SQL & SQL_Add & parAndWhereOrderBy
        DA_tbl_DISPATCH.SelectCommand.CommandText = SQL

        ' Clearing first keeps rows from a previous run from being merged into this result by
        ' Fill.
        DS_tbl_DISPATCH1.Clear()
        Try
            ' Opens only when closed, so a connection kept open under KeepDBConnectionOpen is
            ' reused.
            If OleDbConnection1.State = ConnectionState.Closed Then
                OleDbConnection1.Open()
            End If

            DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)

            ' RC data is loaded inside the same Try, so a failure there also makes the function
            ' return False; the filter skips rows whose RC_DATA_DSP_CALL is '.' or 'NONE'.
            Load_tbl_RC_DATA(" WHERE ((RC_DATA_DSP_CALL <> '.') AND (RC_DATA_DSP_CALL <> 'NONE'))")

            ReturnValue = True
        Catch ex As Exception
            ReturnValue = False
            AppendSB(Name.ToString & ": DispatchReport")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are raised only while the modal message box is shown and are
            ' lowered once it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                   ex.Message & vbNewLine & ex.StackTrace,
                   MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' The empty Then branch leaves the connection open for later calls when
            ' KeepDBConnectionOpen is True; otherwise the connection is closed whether or not the
            ' Fill succeeded.
            If KeepDBConnectionOpen = True Then
            Else
                OleDbConnection1.Close()
            End If
        End Try

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Follows the same flow as DispatchReportActual, but each WHERE clause becomes (date match) OR
    ''' (PICKUP_TIME_ACTUAL earlier than 1/2/1901), so rows with such an early pickup time are
    ''' returned whatever dates are chosen.
    ''' </summary>
    Private Function DispatchReportAll(ByVal parAndWhereOrderBy As String) As Boolean
        Dim ReturnValue As Boolean = True

        Dim SQL_DateDay As String
        Dim SQL_DateMonth As String
        Dim SQL_DateYr As String
        Dim SQL As String
        Dim SQL_Add As String
        Dim SearchDateDayEnd As String
        Dim SearchDateMonthEnd As String
        Dim SearchDateYrEnd As String

        'Get dates from DTP controls
        SQL_DateDay = DatePart(DateInterval.Day, dtpStartDate.Value)
        SQL_DateMonth = DatePart(DateInterval.Month, dtpStartDate.Value)
        SQL_DateYr = DatePart(DateInterval.Year, dtpStartDate.Value)

        'Get End dates from DTP controls
        SearchDateDayEnd = DatePart(DateInterval.Day, dtpEndDate.Value)
        SearchDateMonthEnd = DatePart(DateInterval.Month, dtpEndDate.Value)
        SearchDateYrEnd = DatePart(DateInterval.Year, dtpEndDate.Value)

        'Add ZEROS to day if <10
        If SQL_DateDay < 10 Then
            SQL_DateDay = "0" & SQL_DateDay
        End If

        If SQL_DateMonth < 10 Then
            SQL_DateMonth = "0" & SQL_DateMonth
        End If

        'Add ZEROS to day if <10
        If SearchDateDayEnd < 10 Then
            SearchDateDayEnd = "0" & SearchDateDayEnd
        End If

        If SearchDateMonthEnd < 10 Then
            SearchDateMonthEnd = "0" & SearchDateMonthEnd
        End If

        SQL = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH"
        If radSpecificDate.Checked = True Then
            Select Case SQL_DatabaseType
                Case "MDE"
                    ' The outer parentheses keep the OR grouped, so an AND clause appended from
                    ' parAndWhereOrderBy restricts both alternatives rather than only the second.
                    SQL_Add = " WHERE " _
                            & "(( (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & " _
                            & "FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " _
                            & "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) " _
                            & "= '" & SQL_DateYr & SQL_DateMonth & SQL_DateDay & "' )" _
                            & " OR (PICKUP_TIME_ACTUAL < #1/2/1901#) )"
                Case "SQL"
                    ' For SQL Server the cutoff is a quoted string that the server converts to a
                    ' date, while the Access branches use the #1/2/1901# date literal.
                    SQL_Add = " WHERE (( (CONVERT(VARCHAR, PICKUP_TIME_ACTUAL, 112)) " _
                            & "= '" & SQL_DateYr & SQL_DateMonth & SQL_DateDay & "')" _
                            & " OR (PICKUP_TIME_ACTUAL < '1/2/1901') )"
                Case Else   'Assume MDE
                    SQL_Add = " WHERE " _
                            & "(( (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & " _
                            & "FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " _
                            & "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) " _
                            & "= '" & SQL_DateYr & SQL_DateMonth & SQL_DateDay & "' )" _
                            & " OR (PICKUP_TIME_ACTUAL < #1/2/1901#) )"
            End Select
        Else
            Select Case SQL_DatabaseType
                Case "MDE"
                    ' Example: for a range of 1 to 5 March 2024, a row passes if its formatted day
                    ' is between "20240301" and "20240305" or its pickup time is before the
                    ' cutoff.
                    SQL_Add = " WHERE " _
                            & "(( (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & " _
                            & "FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " _
                            & "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) " _
                            & "BETWEEN '" & SQL_DateYr & SQL_DateMonth & SQL_DateDay & "'" _
                            & " AND '" & SearchDateYrEnd & SearchDateMonthEnd & SearchDateDayEnd & "' )" _
                            & " OR (PICKUP_TIME_ACTUAL < #1/2/1901#) )"
                Case "SQL"
                    SQL_Add = " WHERE " _
                            & "(( (CONVERT(VARCHAR, PICKUP_TIME_ACTUAL, 112)) " _
                            & "BETWEEN '" & SQL_DateYr & SQL_DateMonth & SQL_DateDay & "'" _
                            & " AND '" & SearchDateYrEnd & SearchDateMonthEnd & SearchDateDayEnd & "' )" _
                            & " OR (PICKUP_TIME_ACTUAL < '1/2/1901') )"
                Case Else   'Assume MDE
                    SQL_Add = " WHERE " _
                            & "(( (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & " _
                            & "FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " _
                            & "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) " _
                            & "BETWEEN '" & SQL_DateYr & SQL_DateMonth & SQL_DateDay & "'" _
                            & " AND '" & SearchDateYrEnd & SearchDateMonthEnd & SearchDateDayEnd & "' )" _
                            & " OR (PICKUP_TIME_ACTUAL < #1/2/1901#) )"
            End Select
        End If
        SQL = SQL & SQL_Add & parAndWhereOrderBy
        DA_tbl_DISPATCH.SelectCommand.CommandText = SQL

        DS_tbl_DISPATCH1.Clear()
        Try
            If OleDbConnection1.State = ConnectionState.Closed Then
                OleDbConnection1.Open()
            End If

            DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)

            Load_tbl_RC_DATA(" WHERE ((RC_DATA_DSP_CALL <> '.') AND (RC_DATA_DSP_CALL <> 'NONE'))")

            ReturnValue = True
        Catch ex As Exception
            ReturnValue = False
            ' The log label reads DispatchReport in both functions, so only the stack trace tells
            ' the two apart.
            AppendSB(Name.ToString & ": DispatchReport")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                   ex.Message & vbNewLine & ex.StackTrace,
                   MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            If KeepDBConnectionOpen = True Then
            Else
                OleDbConnection1.Close()
            End If
        End Try

        Return ReturnValue

    End Function

#End Region

End Class
