' Applies one queued change to a single dispatch record without showing any UI, then closes itself
' from inside its own Load handler. The load path builds the connection, selects the tbl_DISPATCH
' row whose CALL_NUMBER equals DSPSQLCriteria, and, only if a row came back, runs MakeChanges,
' Save_tbl_DISPATCH and TDSync in that order. The change is driven by DSPSQLField and
' DSPSQLNewValue, with DSPSQLOldValue used only when a status is un-cleared. Every loader and the
' saver reset and reuse the same shared lock-retry flags (DBLockedRetry, DBLockedProceed,
' DBLocked, DBLockedFail, DBLockedPause) and the same OleDbConnection1, so they must run one after
' another, never overlapping. The truck, employee and RC data loaders follow the same retry
' pattern but are not reached from the Load handler.
Public Partial Class DSPAutoUpdate

    ''' <summary>
    ''' All work happens synchronously in this handler. XProcessCount acts as a nesting counter:
    ''' only the outermost caller starts the progress object, and only the last one out clears
    ''' WorkingBit. Example: if another job already holds the count at 1, this one raises it to 2,
    ''' skips Start, lowers it back to 1 on exit and leaves WorkingBit True for the other job.
    ''' </summary>
    Private Sub DSPAutoUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The caller's SubFormLoading value is kept so it can be put back just before the form
        ' closes.
        Dim SavedSubFormLoading As Boolean = SubFormLoading
        SubFormLoading = True
        WorkingBit = True
        XProcessCount += 1
        ' The progress object is created on every load but started only by the outermost caller.
        Dim myXProClass As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            ' Clamping repairs a count that had drifted below zero; for example, -1 becomes 0
            ' after the increment, passes the test and is reset to 1.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            myXProClass.Start()
        End If

        ' ''''''''''''''''''''''''''''''''''''''''''''Create New Connection''''''''''''''''''''''''''''''''''''''''''''
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' OleDb placeholders are positional, so the single "?" is bound by order and the parameter
        ' name is only a label.
        DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE CALL_NUMBER = ?"
        DA_tbl_DISPATCH.SelectCommand.Parameters.Clear()
        ' If() substitutes an empty string when DSPSQLCriteria is Nothing, so the parameter always
        ' carries a string value.
        DA_tbl_DISPATCH.SelectCommand.Parameters.AddWithValue("CALL_NUMBER", If(DSPSQLCriteria, ""))
        ' A return of 0 covers both "no matching call" and "user gave up waiting on a lock or a
        ' non-lock error occurred"; in either case nothing is changed, saved or synced.
        If Load_tbl_DISPATCH() > 0 Then
            MakeChanges()
            Save_tbl_DISPATCH()
            TDSync()
        End If

        ' Mirrors the increment above, so the counter only returns to 0 once the outermost caller
        ' finishes.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            myXProClass = Nothing
            ' The progress object is released and a collection forced only when no other job is
            ' still counted.
            GC.Collect()
        End If
        SubFormLoading = SavedSubFormLoading
        ' Closing from within Load means the form is never meant to stay open; the whole update
        ' has already finished by this point.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works only on the first row, tbl_DISPATCH(0), of the loaded dataset. FieldChange stays False
    ''' only for recognised field and value combinations. It becomes True for unknown fields,
    ''' unknown statuses, and a move from one real truck to another. When it is True, the
    ''' last-updated stamp is not written.
    ''' </summary>
    Private Sub MakeChanges()
        Dim FieldChange As Boolean = False
        ' With no row bound, indexing row 0 would fail, so the whole edit is skipped.
        If BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").Count > 0 Then
            Select Case DSPSQLField
                ' Status is worked out from the incoming truck and the truck already stored,
                ' before the stored truck is overwritten.
                Case "TRUCK_NUMBER"
                    Select Case DSPSQLNewValue
                        ' Both casings of UNASSIGNED are accepted for the incoming value and for
                        ' the stored one.
                        Case "UNASSIGNED", "Unassigned"
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = "UNASSIGNED"
                        Case Else
                            Select Case DS_tbl_DISPATCH1.tbl_DISPATCH(0).TRUCK_NUMBER.ToString
                                Case "UNASSIGNED", "Unassigned"
                                    ' Moving from unassigned to a real truck sets NOT DISPATCHED
                                    ' only while the estimated pickup still holds the placeholder.
                                    ' Every placeholder test here uses Like "*1/1/1901*", which
                                    ' matches any text containing that date, for example "1/1/1901
                                    ' 12:00:00 AM". The test therefore depends on the current
                                    ' culture printing dates as month/day/year.
                                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = "NOT DISPATCHED"
                                Case Else
                                    ' Truck-to-truck reassignment changes only TRUCK_NUMBER and
                                    ' suppresses the timestamp.
                                    FieldChange = True
                            End Select
                    End Select
                    ' The new truck is always written, including the incoming casing of
                    ' "Unassigned".
                    DS_tbl_DISPATCH1.tbl_DISPATCH(0).TRUCK_NUMBER = DSPSQLNewValue

                ' Each later status fills in more still-unset time fields with the current time.
                ' DISPATCHED and RESPONDING fill the estimated pickup. LOADING adds the actual
                ' pickup. LOADED adds the estimated drop. COMPLETE and CLEAR add the actual drop.
                ' Times that already hold a real value are never overwritten.
                Case "CURRENT_STATUS"
                    Select Case DSPSQLNewValue
                        Case "UNASSIGNED"
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = "UNASSIGNED"
                            ' Unassigning by status also clears the truck, keeping the two fields
                            ' consistent.
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).TRUCK_NUMBER = "UNASSIGNED"
                        Case "NOT DISPATCHED"
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = "NOT DISPATCHED"
                            ' Resetting the estimated pickup to NullDate lets a later DISPATCHED
                            ' or RESPONDING stamp a fresh time.
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED = NullDate
                        Case "DISPATCHED"
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = "DISPATCHED"
                            ' FormatDateTime returns a string, so storing it into the date column
                            ' relies on implicit string-to-date conversion.
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED = FormatDateTime(Now, DateFormat.GeneralDate)
                        Case "RESPONDING"
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = "RESPONDING"
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED = FormatDateTime(Now, DateFormat.GeneralDate)
                        Case "LOADING"
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = "LOADING"
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED = FormatDateTime(Now, DateFormat.GeneralDate)
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL = FormatDateTime(Now, DateFormat.GeneralDate)
                        Case "LOADED"
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = "LOADED"
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED = FormatDateTime(Now, DateFormat.GeneralDate)
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL = FormatDateTime(Now, DateFormat.GeneralDate)
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ESTIMATED.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ESTIMATED = FormatDateTime(Now, DateFormat.GeneralDate)
                        Case "OFFLOADING"
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = "OFFLOADING"
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED = FormatDateTime(Now, DateFormat.GeneralDate)
                            ' Unlike LOADED, the estimated drop is filled only when the actual
                            ' pickup was also unset in this same call. Example: if actual pickup
                            ' already has a time and estimated drop is still the placeholder, the
                            ' estimated drop stays the placeholder.
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL.ToString Like "*1/1/1901*" Then
                                DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL = FormatDateTime(Now, DateFormat.GeneralDate)
                                If DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ESTIMATED.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ESTIMATED = FormatDateTime(Now, DateFormat.GeneralDate)
                            End If
                        Case "COMPLETE"
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = "COMPLETE"
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED = FormatDateTime(Now, DateFormat.GeneralDate)
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL = FormatDateTime(Now, DateFormat.GeneralDate)
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ESTIMATED.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ESTIMATED = FormatDateTime(Now, DateFormat.GeneralDate)
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ACTUAL.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ACTUAL = FormatDateTime(Now, DateFormat.GeneralDate)
                        Case "CLEAR"
                            ' The same DISPATCH_COMPLETE column receives 1 for an MDE backend and
                            ' True for SQL or any other type.
                            Select Case SQL_DatabaseType
                                Case "MDE"
                                    DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE = 1
                                Case "SQL"
                                    DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE = True
                                Case Else
                                    DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE = True

                            End Select
                            ' CLEAR records the status as COMPLETE rather than CLEAR, and fills
                            ' all four times exactly as COMPLETE does.
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = "COMPLETE"
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED = FormatDateTime(Now, DateFormat.GeneralDate)
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL = FormatDateTime(Now, DateFormat.GeneralDate)
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ESTIMATED.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ESTIMATED = FormatDateTime(Now, DateFormat.GeneralDate)
                            If DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ACTUAL.ToString Like "*1/1/1901*" Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ACTUAL = FormatDateTime(Now, DateFormat.GeneralDate)

                        ' Un-clearing resets the flag and restores whatever status the caller
                        ' placed in DSPSQLOldValue; no time fields are touched.
                        Case "UNCLEAR"
                            Select Case SQL_DatabaseType
                                Case "MDE"
                                    DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE = 0
                                Case "SQL"
                                    DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE = False
                                Case Else
                                    DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE = False
                            End Select
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = DSPSQLOldValue
                        ' Cancelling sets the complete flag but fills no time fields.
                        Case "CANCELLED"
                            Select Case SQL_DatabaseType
                                Case "MDE"
                                    DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE = 1
                                Case "SQL"
                                    DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE = True
                                Case Else
                                    DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE = True
                            End Select
                            DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS = "CANCELLED"
                        ' An unrecognised status changes nothing and suppresses the timestamp.
                        Case Else
                            FieldChange = True

                    End Select
                ' Any other field name changes nothing. After this Select, a False FieldChange
                ' stores DISPATCH_LAST_UPDATED as the local time passed through FormatDateTime and
                ' CDate, which drops fractions of a second, then converted to UTC.
                Case Else
                    FieldChange = True
            End Select
            'Add new date to database
            If FieldChange = False Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_LAST_UPDATED = CDate(FormatDateTime(Now, DateFormat.GeneralDate)).ToUniversalTime
        End If

    End Sub

    ''' <summary>
    ''' Whatever its prior value, gvTDSyncActive ends up False; no other work is done here.
    ''' </summary>
    Private Sub TDSync()
        If gvTDSyncActive Then gvTDSyncActive = False
    End Sub

#Region "DataBase Functions"
    ''' <summary>
    ''' Fills the dispatch dataset, retrying while the database reports a lock. It returns the row
    ''' count on success, or 0 when the user declines to keep waiting or a non-lock error occurs.
    ''' Neither failure reaches the caller as an exception.
    ''' </summary>
    Private Function Load_tbl_DISPATCH() As Integer
        Try
            ' The retry flags are shared with the other loaders and the saver, so each call starts
            ' by resetting them.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Try
                        ' The connection is opened only if closed, and the Finally below closes it
                        ' after every attempt, whether it succeeded, will retry or failed.
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Clearing before Fill stops a retried attempt from adding the same rows a
                        ' second time.
                        DS_tbl_DISPATCH1.Clear()
                        DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)
                        ' This message appears only when at least one lock retry preceded the
                        ' success.
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch e As Exception
                        ' DBException judges from the message text alone whether the failure
                        ' counts as a lock worth retrying.
                        If DBException(e.Message.ToString) = True Then
                            ' Five automatic retries come before the user is asked. Trace:
                            ' failures one to five print "Retry 1 of 5" to "Retry 5 of 5" and
                            ' raise the counter to 5, so the sixth failure prompts. Answering Yes
                            ' resets the counter and allows five more retries.
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ' ProcessingPause is held True only while the modal prompt is
                                ' open.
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
                            End If
                            If DBLockedProceed = True Then
                                ' The shown number is the attempt about to be made, one more than
                                ' the count so far.
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' The wait only ends when DBLockedPause is set False elsewhere. It
                                ' is then re-armed to True so the next lock waits again.
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' Non-lock errors are logged here, marked failed and rethrown to the
                            ' outer handler, which ends the loop.
                            AppendSB(Me.Name.ToString & ": xxx")
                            AppendSB("Message: " & e.Message)
                            AppendSB("Stack: " & e.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw e
                        End If
                    End Try
                Finally
                    ' Runs on every pass, so a retry always starts with the connection closed.
                    OleDbConnection1.Close()
                End Try
            End While
            ' The flags are left armed so the next caller starts from the locked state.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached only by rethrown non-lock errors. It logs a second time, shows the error
            ' with the pause flags raised and swallows it, so the function still returns.
            AppendSB(Me.Name.ToString & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed is False after a declined wait or a non-lock error. A successful load
        ' may still return 0 when no row matched.
        If DBLockedProceed Then
            Return DS_tbl_DISPATCH1.tbl_DISPATCH.Rows.Count
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Writes pending dispatch changes using the same lock-retry and prompt policy as the loaders.
    ''' Failures are logged and shown but not returned to the caller.
    ''' </summary>
    Private Sub Save_tbl_DISPATCH()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Ending the current edit commits any pending bound edit into the row so that
                    ' GetChanges sees it.
                    Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").EndCurrentEdit()
                    Dim DStblAV As New DS_tbl_DISPATCH
                    ' GetChanges yields Nothing when no row was modified, and then nothing is
                    ' written but the pass still counts as a success.
                    DStblAV = DS_tbl_DISPATCH1.GetChanges
                    If DStblAV Is Nothing Then
                    Else
                        'No Subs Between- Single Record Update
                        Try
                            ' Opened unconditionally because both this inner Finally and the outer
                            ' one close it after each attempt.
                            OleDbConnection1.Open()
                            DA_tbl_DISPATCH.Update(DStblAV)
                            ' Changes are accepted only after Update succeeds. If the write fails,
                            ' the rows stay modified and the next retry's GetChanges picks them up
                            ' again.
                            DS_tbl_DISPATCH1.Merge(DStblAV)
                            DS_tbl_DISPATCH1.AcceptChanges()
                        Catch ex As Exception
                            ' The error is passed to the loop's handler, which decides whether it
                            ' is a lock to retry.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try

                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch e As Exception
                    ''''If locked, wait for release by suspending save
                    If DBException(e.Message.ToString) = True Then
                        ' After five lock retries the user decides whether to keep waiting, as in
                        ' the loaders.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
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
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock save errors are logged, marked failed and rethrown to the outer
                        ' handler.
                        AppendSB(Me.Name.ToString & ": xxx")
                        AppendSB("Message: " & e.Message)
                        AppendSB("Stack: " & e.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw e
                    End If
                Finally
                    ' Closing again here also covers a failure raised before the inner block
                    ' opened the connection.
                    OleDbConnection1.Close()
                End Try
            End While
            ' The flags are re-armed for the next caller, as in the loaders.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ee As Exception
            ' Shows the error and swallows it. Afterwards only DBLockedProceed and DBLockedFail
            ' tell whether the write went through.
            AppendSB(Me.Name.ToString & ": xxx")
            AppendSB("Message: " & ee.Message)
            AppendSB("Stack: " & ee.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ee.Message & vbCrLf & ee.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Both outcome branches are empty, so the result is visible only through the shared flags.
        If DBLockedProceed Then
            ' After Effect for successful write
        Else
            ' Optional visual for unsuccessful write, if not leaving'
        End If

    End Sub

    ''' <summary>
    ''' parWhereClause is appended straight after the table name, so it must start with a space, as
    ''' in " WHERE ...", or be empty to load every row.
    ''' </summary>
    Private Function Load_tbl_RC_DATA(ByVal parWhereClause As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    DA_tbl_RC_DATA.SelectCommand.CommandText = "SELECT " & FieldList_tbl_RC_DATA() & " FROM tbl_RC_DATA" & parWhereClause
                    Try
                        ' If CheckDBConnection refuses, a "Database is in use" exception is raised
                        ' into the same handler, and DBException then decides whether it is
                        ' retried.
                        If CheckDBConnection(True) Then
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            DS_tbl_RC_DATA1.Clear()
                            DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA1)
                        Else
                            Dim Err1 As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw Err1
                        End If

                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch e As Exception
                        If DBException(e.Message.ToString) = True Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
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
                            End If
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
                            AppendSB("Message: " & e.Message)
                            AppendSB("Stack: " & e.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw e
                        End If
                    End Try
                Finally
                    ' Unlike the dispatch load and save, the connection stays open between
                    ' attempts when KeepDBConnectionOpen is True.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            ' The count comes from the binding manager over the table rather than from the row
            ' collection.
            Return Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Loads active trucks ordered by truck number. It returns nothing, so a caller learns the
    ''' outcome from DBLockedProceed and DBLockedFail after the call.
    ''' </summary>
    Private Sub Load_tbl_TRUCK()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The inactive filter is written as FALSE for MDE and for any unknown type,
                    ' and as 0 for SQL, matching each backend's boolean literal.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_TRUCK.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK WHERE INACTIVE = FALSE ORDER BY TRUCK_NUMBER ASC"
                        Case "SQL"
                            DA_tbl_TRUCK.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK WHERE INACTIVE = 0 ORDER BY TRUCK_NUMBER ASC"
                        Case Else
                            DA_tbl_TRUCK.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK WHERE INACTIVE = FALSE ORDER BY TRUCK_NUMBER ASC"
                    End Select
                    Try
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_TRUCK1.Clear()
                        DA_tbl_TRUCK.Fill(DS_tbl_TRUCK1)
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch e As Exception
                        If DBException(e.Message.ToString) = True Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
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
                            End If
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' The "(1)" label marks the inner non-lock log, while "(2)" marks the
                            ' outer handler's log of the same error.
                            AppendSB(Me.Name.ToString & ": Load_tbl_TRUCK (1)")
                            AppendSB("Message: " & e.Message)
                            AppendSB("Stack: " & e.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw e
                        End If
                    End Try
                Finally
                    ' The connection is closed only when KeepDBConnectionOpen is False, as in the
                    ' RC data loader.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_TRUCK (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Both outcome branches are empty, so nothing runs after the load.
        If DBLockedProceed Then
            ''''POST ADAPTER -Extra Actions After Load

        Else
            ''''POST ADAPTER-Actions after failed load
        End If
    End Sub

    ''' <summary>
    ''' Same retry pattern as the truck loader. It loads active employees ordered by employee code
    ''' and reports its outcome only through the shared flags.
    ''' </summary>
    Private Sub Load_tbl_EMPLOYEE()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The backend type selects FALSE or 0 for the inactive filter, as for trucks.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = FALSE ORDER BY EMPLOYEE_CODE ASC"
                        Case "SQL"
                            DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = 0 ORDER BY EMPLOYEE_CODE ASC"
                        Case Else
                            DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = FALSE ORDER BY EMPLOYEE_CODE ASC"
                    End Select
                    Try
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_EMPLOYEE1.Clear()
                        DA_tbl_EMPLOYEE.Fill(DS_tbl_EMPLOYEE1)
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch e As Exception
                        If DBException(e.Message.ToString) = True Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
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
                            End If
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' The "(1)" and "(2)" labels separate the inner and outer logs for the
                            ' same failure.
                            AppendSB(Me.Name.ToString & ": Load_tbl_EMPLOYEE (1)")
                            AppendSB("Message: " & e.Message)
                            AppendSB("Stack: " & e.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw e
                        End If
                    End Try
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_EMPLOYEE (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Both outcome branches are empty, so nothing runs after the load.
        If DBLockedProceed Then
            ''''POST ADAPTER -Extra Actions After Load

        Else
            ''''POST ADAPTER-Actions after failed load
        End If
    End Sub

#End Region


End Class
