' Loads six tables over one OLE DB connection into their datasets. Each method builds a SELECT
' from a filter the caller passes in, clears its dataset and fills it through its data adapter,
' and retries when the database reports a lock. All six methods share the same form-level flags:
' DBLockedRetry counts retries, DBLocked keeps the retry loop running, DBLockedPause is the wait
' each retry spins on, and DBLockedProceed and DBLockedFail record how the load ended. Each method
' resets DBLockedRetry, DBLockedProceed, DBLocked and DBLockedFail on entry but not DBLockedPause.
' Because the flags are shared, two loads must not run at the same time. A lock failure is retried
' five times before the user is asked whether to keep waiting, and any other failure is logged and
' shown in a message box instead of reaching the caller.
Partial Public Class ConfigManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_tbl_COMPANY_INFO1 from tbl_COMPANY_INFO, using the column list returned by
    ''' FieldList_tbl_COMPANY_INFO. WhereClause is appended straight after the table name with
    ''' nothing in between, so it must be empty or begin with a space, as in " WHERE ...". No ORDER
    ''' BY is added here, so the clause may also carry its own sort.
    ''' </summary>
    Private Sub Load_tbl_COMPANY_INFO(ByVal WhereClause As String)

        Try
            ' Start from a clean state: no retries counted, proceeding allowed, the loop armed and
            ' no failure recorded. DBLockedPause is left as it is, so a False value left from
            ' before lets the first retry skip its wait.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass makes one attempt. Only a successful fill, a No answer to the wait prompt,
            ' or a non-lock error sets DBLocked to False.
            Do While DBLocked
                Try
                    With OleDbSelectCommand1
                        .CommandText = "SELECT " _
                     & FieldList_tbl_COMPANY_INFO() _
                     & " FROM tbl_COMPANY_INFO" _
                     & WhereClause
                    End With
                    ' The Finally below closes the connection after every attempt, so each pass
                    ' reopens it here. The state check only avoids opening a connection that is
                    ' already open.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Fill adds rows to whatever the dataset already holds, so clearing first
                    ' keeps an earlier load's rows out of the new result.
                    DS_tbl_COMPANY_INFO1.Clear()
                    DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)
                    ' A retry count above zero means at least one earlier pass failed on a lock,
                    ' so this success is reported as the lock clearing.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException judges from the message text alone whether the failure is a lock
                    ' worth retrying. Anything else goes to the Else branch and is rethrown.
                    If DBException(ex.Message.ToString) Then
                        ' Worked count: the first five lock failures retry without asking, showing
                        ' "Retry 1 of 5" through "Retry 5 of 5" and leaving DBLockedRetry at 5. So
                        ' the sixth failure in a row is the first to reach this prompt.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'pause      
                            ProcessingPause = True
                            ' A No answer ends the loop with DBLockedProceed False and
                            ' DBLockedFail True. No further attempt is made, and the dataset keeps
                            ' whatever the failed pass left after the Clear.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' The count restarts after either answer. After Yes, the block below
                            ' raises it back to 1, so the user is asked again once five more
                            ' retries have failed.
                            DBLockedRetry = 0
                            ProcessingPause = False
                            'pause
                        End If
                        ' This block is skipped after a No answer, so the loop ends without
                        ' waiting.
                        If DBLockedProceed Then
                            ' The number shown is the attempt about to be made, one more than the
                            ' count before the increment.
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause becomes False. Nothing in this method
                            ' clears it, so the delay between retries depends on whatever code
                            ' lowers the flag.
                            Do While DBLockedPause
                                'Pause for Retry
                            Loop
                            ' Re-arm the wait so the next lock failure pauses again.
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged with the form name and this method's label,
                        ' the message and the stack trace, followed by a call to LogGSB. The flags
                        ' are then set to a failed, finished state before the rethrow.
                        AppendSB(Me.Name.ToString & ": Load Company")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The outer Catch of this same method takes this exception after the
                        ' Finally has run, so the caller never receives it. DBLockedFail staying
                        ' True is the lasting record of the failure.
                        Throw ex
                    End If
                Finally
                    ' Runs after a success, after a lock retry and before the rethrow alike, so no
                    ' pass leaves the connection open.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Reached only when the loop ends normally, on success or after a No answer. DBLocked
            ' and DBLockedPause go back to True and the counter to zero, while DBLockedProceed and
            ' DBLockedFail keep this load's outcome.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' An error arriving here from the inner rethrow is logged a second time, having
            ' already been logged in the inner Else. The reset just above is skipped on this path,
            ' so DBLocked stays False.
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'pause      
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            'pause
        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Loads tbl_AGENCY into DS_tbl_AGENCY1 with the same lock-retry scheme and shared flags as
    ''' Load_tbl_COMPANY_INFO. Here the column list is fixed in the query and rows are sorted by
    ''' AGENCY_NAME.
    ''' </summary>
    Private Sub Load_tbl_AGENCY(ByVal WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    With OleDbSelectCommand4
                        ' ORDER BY is appended after WhereClause, so the clause must hold only a
                        ' filter starting with a space, or nothing. A sort inside it would produce
                        ' two ORDER BY clauses, and the resulting failure would be handled as a
                        ' non-lock error.
                        .CommandText = "SELECT AGENCY_ADDRESS, AGENCY_CITY, AGENCY_CODE, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENCY_PHONE, AGENCY_STATE, AGENCY_ZIP, INACTIVE FROM tbl_AGENCY" _
                  & WhereClause _
                  & " ORDER BY AGENCY_NAME ASC"
                    End With
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DS_tbl_AGENCY1.Clear()
                    DA_tbl_AGENCY.Fill(DS_tbl_AGENCY1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' As in the company load, the prompt comes on the sixth lock failure in a
                        ' row, after "Retry 5 of 5".
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'pause      
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            'pause
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The same shared DBLockedPause wait as the other loads, re-armed to
                            ' True right after it ends.
                            Do While DBLockedPause
                                'Pause for Retry
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Agency")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrow goes to this method's own outer Catch, which logs the error
                        ' again and shows it rather than passing it on.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restore the shared flags for the next load, leaving DBLockedProceed and DBLockedFail
            ' as the result of this one.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Agency")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'pause      
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            'pause
        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Loads tbl_COURT into DS_tbl_COURT1 with the same retry scheme, using a fixed column list and
    ''' sorting rows by COURT_PHONE.
    ''' </summary>
    Private Sub Load_tbl_COURT(ByVal WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    With OleDbSelectCommand5
                        ' WhereClause sits between the table name and ORDER BY, so it must be
                        ' empty or a filter beginning with a space.
                        .CommandText = "SELECT COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PHONE, COURT_STATE, COURT_ZIP, INACTIVE FROM tbl_COURT" _
                                     & WhereClause _
                                     & " ORDER BY COURT_PHONE ASC"
                    End With
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DS_tbl_COURT1.Clear()
                    DA_tbl_COURT.Fill(DS_tbl_COURT1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' The user is asked only after five automatic retries. A Yes answer
                        ' restarts the count, and a No answer ends the load with DBLockedFail
                        ' True.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'pause      
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            'pause
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                                'Pause for Retry
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Court")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every pass, so a retry always begins by
                    ' reopening it.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Skipped when a non-lock error was rethrown, which leaves DBLocked False until the
            ' next load resets it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Court")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'pause      
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            'pause
        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Loads tbl_EMPLOYEE into DS_tbl_EMPLOYEE1 with the same retry scheme, using a fixed column
    ''' list sorted by EMPLOYEE_NAME.
    ''' </summary>
    Private Sub Load_tbl_EMPLOYEE(ByVal WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    With OleDbSelectCommand2
                        ' INACTIVE is read like any other column, and nothing here excludes
                        ' inactive rows. Any such filtering must come in through WhereClause,
                        ' which needs a leading space.
                        .CommandText = "SELECT COMMENTS, EMPLOYEE_ADDRESS, EMPLOYEE_CITY, EMPLOYEE_CODE, EMPLOYEE_CONTACT, EMPLOYEE_CONTACT_NUMBER, EMPLOYEE_HOME_NUMBER, EMPLOYEE_LICENSE, EMPLOYEE_NAME, EMPLOYEE_STATE, EMPLOYEE_TEXT_ENABLED, EMPLOYEE_TEXT_NUMBER, EMPLOYEE_ZIP, INACTIVE FROM tbl_EMPLOYEE" _
                              & WhereClause _
                              & " ORDER BY EMPLOYEE_NAME ASC"
                    End With
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clearing before each attempt means a retried pass starts from an empty
                    ' dataset rather than adding to a partly filled one.
                    DS_tbl_EMPLOYEE1.Clear()
                    DA_tbl_EMPLOYEE.Fill(DS_tbl_EMPLOYEE1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'pause      
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            'pause
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Each retry waits here until the shared DBLockedPause is lowered.
                            Do While DBLockedPause
                                'Pause for Retry
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Employee")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The outer Catch below logs and shows this error, so the method returns
                        ' normally with DBLockedFail True.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Employee")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'pause      
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            'pause
        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Loads tbl_TRUCK into DS_tbl_TRUCK1 with the same retry scheme, using a fixed column list
    ''' sorted by TRUCK_NUMBER.
    ''' </summary>
    Private Sub Load_tbl_TRUCK(ByVal WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    With OleDbSelectCommand3
                        ' With ORDER BY fixed at the end, WhereClause may add only a filter that
                        ' begins with a space.
                        .CommandText = "SELECT INACTIVE, TRUCK_BODY, TRUCK_COLOR, TRUCK_COMMENTS, TRUCK_LICENSE_NUMBER, TRUCK_LICENSE_STATE, TRUCK_LICENSE_TYPE, TRUCK_LICENSE_YEAR, TRUCK_MAKE, TRUCK_MODEL, TRUCK_NUMBER, TRUCK_VIN, TRUCK_YEAR FROM tbl_TRUCK" _
                   & WhereClause _
                   & " ORDER BY TRUCK_NUMBER ASC"
                    End With
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DS_tbl_TRUCK1.Clear()
                    DA_tbl_TRUCK.Fill(DS_tbl_TRUCK1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' The prompt threshold is the same as in the other loads: five automatic
                        ' retries, then the question on the next lock failure.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'pause      
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            'pause
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                                'Pause for Retry
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Truck")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' This runs before the outer Catch sees a rethrown error, so the connection is
                    ' already closed when the error box appears.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Leave the shared flags ready for the next load.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Truck")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'pause      
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            'pause
        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Loads tbl_WS_TOWWEB into DS_tbl_WS_TOWWEB1 with the same retry scheme as the other loads.
    ''' Like the company load, it takes its columns from a field-list function and adds no sort.
    ''' </summary>
    Private Sub Load_tbl_WS_TOWWEB(ByVal WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    With OleDbSelectCommand6
                        ' The column list comes from FieldList_tbl_WS_TOWWEB, and WhereClause
                        ' follows the table name directly. The clause must be empty or begin with
                        ' a space, and it may include its own ORDER BY.
                        .CommandText = "SELECT " _
                                & FieldList_tbl_WS_TOWWEB() _
                                & " FROM tbl_WS_TOWWEB" _
                                & WhereClause
                    End With
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DS_tbl_WS_TOWWEB1.Clear()
                    DA_tbl_WS_TOWWEB.Fill(DS_tbl_WS_TOWWEB1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' After five automatic retries the user decides whether to keep waiting. A
                        ' No answer ends the loop without another attempt.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'pause      
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            'pause
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The wait is shared with every other load through DBLockedPause.
                            Do While DBLockedPause
                                'Pause for Retry
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Company")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' The flags reset here only when the loop ended normally. After an error, the outer
            ' Catch below runs instead.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'pause      
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            'pause
        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub

End Class
