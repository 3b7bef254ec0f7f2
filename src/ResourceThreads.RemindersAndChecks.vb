' Checks for due task reminders and due text messages, runs a connection check and the security
' e-mail, and loads and saves the tasks table, all against the shared connection oConnTowAdmin.
' Every method wraps its work in the same retry loop, which is driven by form-level fields.
' MyDBLocked keeps the loop going, MyDBLockedRetry counts lock retries, MyDBLockedProceed decides
' whether the work after the loop may run, and MyDBLockedPause with MyLoopCount form the wait
' between tries. After a normal exit from the loop, each method sets MyDBLocked back to True, and
' the Run methods rely on this because they enter the loop without setting it. Errors are
' collected through TowAdminGlobal.AppendSB and written out by LogGSB.
Partial Public Class ResourceThreads
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks whether any tasks are active for today. If so, it sets TowAdminGlobal.ShowReminder
    ''' and plays the alarm; otherwise it clears ShowReminder. The query text comes from
    ''' TowAdminGlobal.ActiveTasks, built from today's day, month and year strings.
    ''' </summary>
    Private Sub RunREMINDER()
        Dim strDay As String = CStr(DatePart(DateInterval.Day, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim strMonth As String = CStr(DatePart(DateInterval.Month, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Dim strYear As String = CStr(DatePart(DateInterval.Year, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

        ' strDay holds text, but comparing it with 10 converts it to a number, so days 1 to 9 get
        ' a leading zero: day 7 becomes "07", while day 23 stays "23". Months are padded the same
        ' way, and the year is not padded.
        If strDay < 10 Then
            strDay = "0" + strDay
        End If
        If strMonth < 10 Then
            strMonth = "0" + strMonth
        End If

        ' The SELECT text is placed on the adapter once, before the loop, so every retry reuses
        ' the same date strings.
        Dim tmpSQL As String = TowAdminGlobal.ActiveTasks(strDay, strMonth, strYear)

        DA_tbl_TASKS.SelectCommand.CommandText = tmpSQL

        Try
            ' The retry count and the proceed flag are reset on each call, but MyDBLocked is not,
            ' so the loop below runs only if an earlier method left it True.
            MyDBLockedRetry = 0
            MyDBLockedProceed = True

            Do While MyDBLocked
                Try
                    Try
                        ' The dataset is cleared before each attempt so rows left from an earlier
                        ' run or attempt are not counted again.
                        DS_tbl_TASKS1.Clear()
                        ' When CheckDBConnection(False) returns False, the failure is logged but
                        ' not retried. The code falls through to set MyDBLocked False with the
                        ' dataset empty, so the reminder step sees zero rows and clears
                        ' ShowReminder.
                        If TowAdminGlobal.CheckDBConnection(False) Then
                            If oConnTowAdmin.State = ConnectionState.Closed Then
                                oConnTowAdmin.Open()
                            End If
                            DA_tbl_TASKS.Fill(DS_tbl_TASKS1)
                        Else
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "DB Locked - " & MyQueryType.ToString)
                        End If
                        If MyDBLockedRetry > 0 Then
                            TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                        End If
                        ' This line is reached only when no exception was raised, and it ends the
                        ' loop.
                        MyDBLocked = False
                    Catch ex As Exception
                        ' DBException classifies the message. Only messages it accepts as lock
                        ' errors are retried; anything else is logged and rethrown.
                        If TowAdminGlobal.DBException(ex.Message.ToString) Then
                            ' Trace: lock failures with MyDBLockedRetry at 0 to 4 log retries 1 to
                            ' 5 and increment it. The sixth lock failure finds 5 and gives up:
                            ' MyDBLockedProceed turns False so the step after the loop is skipped,
                            ' and MyDBLocked False ends the loop. So at most six attempts are
                            ' made.
                            If MyDBLockedRetry >= 5 Then
                                TowAdminGlobal.AppendSB("Continue to Wait?")
                                TowAdminGlobal.AppendSB("No")
                                MyDBLockedProceed = False
                                MyDBLocked = False
                                MyDBLockedRetry = 0
                            End If

                            If MyDBLockedProceed Then
                                TowAdminGlobal.AppendSB("Database is Locked, Retry " & MyDBLockedRetry + 1 & " of 5 in One Moment...")
                                MyDBLockedRetry += 1
                                ' The pause spins on MyLoopCount without sleeping or yielding.
                                ' MyLoopCount is set back to 0 after each pause, so every later
                                ' pause spins the full count again.
                                Do While MyDBLockedPause
                                    If MyLoopCount < 100000 Then
                                        MyLoopCount += 1
                                    Else
                                        MyDBLockedPause = False
                                    End If
                                Loop
                                MyDBLockedPause = True
                                MyLoopCount = 0
                            End If
                        Else
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & MyQueryType.ToString)
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            MyDBLockedProceed = False
                            MyDBLocked = False
                            ' The outer Catch below receives the rethrow and logs the error a
                            ' second time, then returns normally. Because MyDBLockedProceed is
                            ' False, the reminder step is skipped.
                            Throw ex
                        End If
                    End Try
                Finally
                    ' This runs after every attempt, success or failure, so the connection is
                    ' closed between retries and after the last one.
                    oConnTowAdmin.Close()
                End Try
            Loop
            ' Restores the loop flags for the next method that uses the retry loop. This is
            ' reached only when the loop ends without an exception escaping.
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString)
            TowAdminGlobal.AppendSB("QueryType: " & MyQueryType)
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
        End Try

        If MyDBLockedProceed Then
            Try
                ' The count comes from the currency manager bound to the tbl_TASKS table of
                ' DS_tbl_TASKS1, so it equals the number of rows just filled.
                If Me.BindingContext(DS_tbl_TASKS1, "tbl_TASKS").Count > 0 Then
                    TowAdminGlobal.ShowReminder = True
                    ClassMySounds.PlayAlarm()
                Else
                    TowAdminGlobal.ShowReminder = False
                End If
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString)
                TowAdminGlobal.AppendSB("QueryType: " & MyQueryType)
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
            Finally
                DS_Tasks1.Clear()
            End Try
        Else
        End If
    End Sub

    ''' <summary>
    ''' Finds queued text messages that are due and opens the TextMessaging form once per message.
    ''' Each message is passed through TowAdminGlobal fields, with flags set so the form loads and
    ''' sends it automatically. The query is rebuilt inside each attempt, so a retry uses the
    ''' current time.
    ''' </summary>
    Private Sub RunTXTMSG()
        Try
            MyDBLockedRetry = 0
            MyDBLockedProceed = True

            Do While MyDBLocked
                Try
                    Try
                        DS_tbl_TXTMSGS1.Clear()
                        If TowAdminGlobal.CheckDBConnection(False) Then
                            Select Case TowAdminGlobal.SQL_DatabaseType
                                Case "MDE"
                                    ' Picks rows with TXTMSG_STATUS 2 and a date at or before Now.
                                    ' Access takes the date between # marks and the SQL type
                                    ' between quotes; any other database type uses the Access
                                    ' form. Now is inserted as text, month first for the Access
                                    ' form and as an ISO date for SQL, whatever the culture.
                                    DA_tbl_TXTMSGS.SelectCommand.CommandText = "SELECT TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_ID, TXTMSG_RECIPIENT, TXTMSG_STATUS, TXTMSG_SUBJECT FROM tbl_TXTMSGS WHERE (TXTMSG_STATUS = 2) AND (TXTMSG_DATE <= #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#)"
                                Case "SQL"
                                    DA_tbl_TXTMSGS.SelectCommand.CommandText = "SELECT TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_ID, TXTMSG_RECIPIENT, TXTMSG_STATUS, TXTMSG_SUBJECT FROM tbl_TXTMSGS WHERE (TXTMSG_STATUS = 2) AND (TXTMSG_DATE <= '" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"
                                Case Else
                                    DA_tbl_TXTMSGS.SelectCommand.CommandText = "SELECT TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_ID, TXTMSG_RECIPIENT, TXTMSG_STATUS, TXTMSG_SUBJECT FROM tbl_TXTMSGS WHERE (TXTMSG_STATUS = 2) AND (TXTMSG_DATE <= #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#)"
                            End Select

                            If oConnTowAdmin.State = ConnectionState.Closed Then
                                oConnTowAdmin.Open()
                            End If
                            DA_tbl_TXTMSGS.Fill(DS_tbl_TXTMSGS1)
                        Else
                            ' When CheckDBConnection returns False, the dataset stays empty, so no
                            ' dialogs open in this run.
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "DB Locked - " & MyQueryType.ToString)
                        End If
                        If MyDBLockedRetry > 0 Then
                            TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                        End If
                        MyDBLocked = False
                    Catch ex As Exception
                        If TowAdminGlobal.DBException(ex.Message.ToString) Then
                            If MyDBLockedRetry >= 5 Then
                                TowAdminGlobal.AppendSB("Continue to Wait?")
                                TowAdminGlobal.AppendSB("No")
                                MyDBLockedProceed = False
                                MyDBLocked = False
                                MyDBLockedRetry = 0
                            End If

                            If MyDBLockedProceed Then
                                TowAdminGlobal.AppendSB("Database is Locked, Retry " & MyDBLockedRetry + 1 & " of 5 in One Moment...")
                                MyDBLockedRetry += 1
                                Do While MyDBLockedPause
                                    If MyLoopCount < 100000 Then
                                        MyLoopCount += 1
                                    Else
                                        MyDBLockedPause = False
                                    End If
                                Loop
                                MyDBLockedPause = True
                                MyLoopCount = 0
                            End If
                        Else
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": ResourceThreads: TXTMSG (1)")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            MyDBLockedProceed = False
                            MyDBLocked = False
                            ' The outer handler below catches this and logs it under the (2) tag.
                            ' MyDBLockedProceed is already False, so no dialogs open.
                            Throw ex
                        End If
                    End Try
                Finally
                    oConnTowAdmin.Close()
                End Try
            Loop
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": ResourceThreads: TXTMSG (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
        End Try

        If MyDBLockedProceed Then
            Dim i As Integer = 0
            ' MsgCount is read once before the loop. Rows are then read by index from the typed
            ' table, not through the binding position set below.
            Dim MsgCount As Integer = Me.BindingContext(DS_tbl_TXTMSGS1, "tbl_TXTMSGS").Count

            If MsgCount > 0 Then
                Me.BindingContext(DS_tbl_TXTMSGS1, "tbl_TXTMSGS").Position = 0
                Do While i < MsgCount
                    ' The TXTMSG globals are overwritten for each row just before its dialog
                    ' opens, so they hold only the current message. The body is BODY1 followed
                    ' directly by BODY2, with no separator.
                    TowAdminGlobal.TXTMSGID = DS_tbl_TXTMSGS1.tbl_TXTMSGS(i).TXTMSG_ID
                    TowAdminGlobal.TXTMSGBody = DS_tbl_TXTMSGS1.tbl_TXTMSGS(i).TXTMSG_BODY1 & DS_tbl_TXTMSGS1.tbl_TXTMSGS(i).TXTMSG_BODY2
                    TowAdminGlobal.TXTMSGSubject = DS_tbl_TXTMSGS1.tbl_TXTMSGS(i).TXTMSG_SUBJECT
                    TowAdminGlobal.TXTMSGRecipient = DS_tbl_TXTMSGS1.tbl_TXTMSGS(i).TXTMSG_RECIPIENT
                    TowAdminGlobal.TXTMSGAutoLoad = True
                    TowAdminGlobal.TXTMSGAutoLoadType = "DELAYEDTXT"
                    TowAdminGlobal.TXTMSGAutoSend = True
                    TowAdminGlobal.LoadHistory = True
                    Dim TextMessaging As New TextMessaging
                    ' ShowDialog blocks until the form is closed, so messages are handled one at a
                    ' time, in table order.
                    TextMessaging.ShowDialog(Me)
                    i += 1
                Loop
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Runs the shared retry loop, but nothing in its body contacts the database, so it ends on the
    ''' first pass. The net effect is that the Finally closes oConnTowAdmin and the loop flags are
    ''' restored. No work runs after the loop in either branch.
    ''' </summary>
    Private Sub RunDBCHECK()
        Try
            MyDBLockedRetry = 0
            MyDBLockedProceed = True
            Do While MyDBLocked
                Try
                    Try
                        If MyDBLockedRetry > 0 Then
                            TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                        End If
                        MyDBLocked = False
                    Catch ex As Exception
                        If TowAdminGlobal.DBException(ex.Message.ToString) Then
                            If MyDBLockedRetry >= 5 Then
                                TowAdminGlobal.AppendSB("Continue to Wait?")
                                TowAdminGlobal.AppendSB("No")
                                MyDBLockedProceed = False
                                MyDBLocked = False
                                MyDBLockedRetry = 0
                            End If

                            If MyDBLockedProceed Then
                                TowAdminGlobal.AppendSB("Database is Locked, Retry " & MyDBLockedRetry + 1 & " of 5 in One Moment...")
                                MyDBLockedRetry += 1
                                Do While MyDBLockedPause
                                    If MyLoopCount < 100000 Then
                                        MyLoopCount += 1
                                    Else
                                        MyDBLockedPause = False
                                    End If
                                Loop
                                MyDBLockedPause = True
                                MyLoopCount = 0
                            End If
                        Else
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": DBCHECK (1)")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            MyDBLockedProceed = False
                            MyDBLocked = False
                            Throw ex
                        End If
                    End Try
                Finally
                    ' This is the only step in the method that touches the connection; it closes
                    ' whatever state an earlier method left it in.
                    oConnTowAdmin.Close()
                End Try
            Loop
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": DBCHECK (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
        End Try

        If MyDBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Sends the accumulated security log by e-mail and then empties it. The retry loop contains no
    ''' database call, so it ends on the first pass, and its Finally closes oConnTowAdmin before the
    ''' e-mail step.
    ''' </summary>
    Private Sub RunSECURITY()
        Try
            MyDBLockedRetry = 0
            MyDBLockedProceed = True

            Do While MyDBLocked
                Try
                    Try
                        If MyDBLockedRetry > 0 Then
                            TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                        End If
                        MyDBLocked = False
                    Catch ex As Exception
                        If TowAdminGlobal.DBException(ex.Message.ToString) Then
                            If MyDBLockedRetry >= 5 Then
                                TowAdminGlobal.AppendSB("Continue to Wait?")
                                TowAdminGlobal.AppendSB("No")
                                MyDBLockedProceed = False
                                MyDBLocked = False
                                MyDBLockedRetry = 0
                            End If

                            If MyDBLockedProceed Then
                                TowAdminGlobal.AppendSB("Database is Locked, Retry " & MyDBLockedRetry + 1 & " of 5 in One Moment...")
                                MyDBLockedRetry += 1
                                Do While MyDBLockedPause
                                    If MyLoopCount < 100000 Then
                                        MyLoopCount += 1
                                    Else
                                        MyDBLockedPause = False
                                    End If
                                Loop
                                MyDBLockedPause = True
                                MyLoopCount = 0
                            End If
                        Else
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": ResourceThreads: SENDSEC (1)")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            MyDBLockedProceed = False
                            MyDBLocked = False
                            Throw ex
                        End If
                    End Try
                Finally
                    oConnTowAdmin.Close()
                End Try
            Loop
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": ResourceThreads: SENDSEC (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
        End Try

        If MyDBLockedProceed Then
            ' EmailSecurity receives the buffer itself, the current subject and the company name
            ' from TowAdminCo.
            TowAdminGlobal.EmailSecurity(TowAdminGlobal.GlobalSecSB, TowAdminGlobal.GlobalSecSubject, TowAdminCo.CompanyName1)
            ' Remove(0, Length) empties the buffer in place, so later entries start a new log
            ' instead of being added to what was just sent. The subject then goes back to its
            ' default text.
            TowAdminGlobal.GlobalSecSB.Remove(0, TowAdminGlobal.GlobalSecSB.Length)
            TowAdminGlobal.GlobalSecSubject = "TA Security Log"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Loads the open tasks whose TASK_LOCATION is "Invoice " followed by parInvoice into
    ''' DS_tbl_TASKS2, and returns how many rows are there. Unlike the Run methods, it sets
    ''' MyDBLocked and MyLoopCount itself, so it does not depend on the state another method left
    ''' behind. It does not call CheckDBConnection.
    ''' </summary>
    Private Function LOAD_tbl_TASKS(ByVal parInvoice As String, ByVal KeepConnOpen As Boolean) As Integer
        MyLoopCount = 0
        MyDBLocked = True
        Try
            MyDBLockedRetry = 0
            MyDBLockedProceed = True
            Do While MyDBLocked
                Try
                    Try
                        ' Doubling each single quote keeps the value inside the SQL string
                        ' literal: 12'A becomes 12''A.
                        Dim safeInvoice As String = Replace(parInvoice, "'", "''")
                        ' Only the completion test differs between branches: Access compares with
                        ' False, SQL with 0, and any other type uses the Access form. For invoice
                        ' 1234, the location filter is TASK_LOCATION = 'Invoice 1234'.
                        Select Case TowAdminGlobal.SQL_DatabaseType
                            Case "MDE"
                                DA_tbl_TASKS.SelectCommand.CommandText = "SELECT TASK_ASSIGNED_TO, TASK_COMPLETE, TASK_CREATED_BY, TASK_DESCRIPTION, TASK_END_TIME, TASK_ID, TASK_LOCATION, TASK_PRIORITY, TASK_REMINDER, TASK_REMINDER_TIME, TASK_START_TIME, TASK_SUBJECT, TASK_TYPE FROM tbl_TASKS WHERE (TASK_COMPLETE = False) AND (TASK_LOCATION = 'Invoice " & safeInvoice & "')"
                            Case "SQL"
                                DA_tbl_TASKS.SelectCommand.CommandText = "SELECT TASK_ASSIGNED_TO, TASK_COMPLETE, TASK_CREATED_BY, TASK_DESCRIPTION, TASK_END_TIME, TASK_ID, TASK_LOCATION, TASK_PRIORITY, TASK_REMINDER, TASK_REMINDER_TIME, TASK_START_TIME, TASK_SUBJECT, TASK_TYPE FROM tbl_TASKS WHERE (TASK_COMPLETE = 0) AND (TASK_LOCATION = 'Invoice " & safeInvoice & "')"
                            Case Else
                                DA_tbl_TASKS.SelectCommand.CommandText = "SELECT TASK_ASSIGNED_TO, TASK_COMPLETE, TASK_CREATED_BY, TASK_DESCRIPTION, TASK_END_TIME, TASK_ID, TASK_LOCATION, TASK_PRIORITY, TASK_REMINDER, TASK_REMINDER_TIME, TASK_START_TIME, TASK_SUBJECT, TASK_TYPE FROM tbl_TASKS WHERE (TASK_COMPLETE = False) AND (TASK_LOCATION = 'Invoice " & safeInvoice & "')"
                        End Select

                        ' The dataset is cleared on each attempt so a retry does not add rows on
                        ' top of those from an earlier call or attempt.
                        DS_tbl_TASKS2.Clear()
                        If oConnTowAdmin.State = ConnectionState.Closed Then
                            oConnTowAdmin.Open()
                        End If
                        DA_tbl_TASKS.Fill(DS_tbl_TASKS2)
                        If MyDBLockedRetry > 0 Then
                            TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                        End If
                        MyDBLocked = False
                    Catch ex As Exception
                        If TowAdminGlobal.DBException(ex.Message.ToString) Then
                            If MyDBLockedRetry >= 5 Then
                                TowAdminGlobal.AppendSB("Continue to Wait?")
                                TowAdminGlobal.AppendSB("No")
                                MyDBLockedProceed = False
                                MyDBLocked = False
                                MyDBLockedRetry = 0
                            End If

                            If MyDBLockedProceed Then
                                TowAdminGlobal.AppendSB("Database is Locked, Retry " & MyDBLockedRetry + 1 & " of 5 in One Moment...")
                                MyDBLockedRetry += 1
                                Do While MyDBLockedPause
                                    If MyLoopCount < 100000 Then
                                        MyLoopCount += 1
                                    Else
                                        MyDBLockedPause = False
                                    End If
                                Loop
                                MyDBLockedPause = True
                                MyLoopCount = 0
                            End If
                        Else
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": LOAD_tbl_TASKS (1)")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            MyDBLockedProceed = False
                            MyDBLocked = False
                            Throw ex
                        End If
                    End Try
                Finally
                    ' With KeepConnOpen True, the connection stays open after the attempt, on
                    ' success or failure, and closing it is left to the caller.
                    If KeepConnOpen = False Then
                        oConnTowAdmin.Close()
                    End If
                End Try
            Loop
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": LOAD_tbl_TASKS (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
        End Try
        ' The count is read after the handlers, so it is returned even when loading gave up or
        ' failed. It is then whatever DS_tbl_TASKS2 holds, for example 0 after the Clear, so the
        ' return value alone does not separate a failure from an invoice with no open tasks.
        Return BindingContext(DS_tbl_TASKS2, "tbl_TASKS").Count
    End Function

    ''' <summary>
    ''' Writes pending changes in DS_tbl_TASKS1 back through DA_tbl_TASKS, retrying on lock errors
    ''' in the same way as the loads. Only changed rows are sent, and the dataset is marked
    ''' unchanged only after a successful update.
    ''' </summary>
    Private Sub SAVE_tbl_TASKS()
        MyLoopCount = 0
        MyDBLocked = True
        Try
            MyDBLockedRetry = 0
            MyDBLockedProceed = True
            Do While MyDBLocked
                Try
                    ' Commits any edit still open in bound controls into the DataSet; without
                    ' this, the current row's edit would not appear in GetChanges.
                    Me.BindingContext(DS_tbl_TASKS1, "tbl_TASKS").EndCurrentEdit()
                    Dim tmpNewDB As New DS_tbl_TASKS
                    ' GetChanges returns a separate dataset of the added, changed and deleted
                    ' rows, or Nothing when there are none. With Nothing, no connection is opened
                    ' and the loop ends at once.
                    tmpNewDB = DS_tbl_TASKS1.GetChanges()
                    If Not (tmpNewDB Is Nothing) Then
                        Try
                            ' When CheckDBConnection(True) returns False, the failure is turned
                            ' into an exception. Unlike in the Run methods, this case then goes
                            ' through DBException and is retried only if that message counts as a
                            ' lock.
                            If TowAdminGlobal.CheckDBConnection(True) Then
                                If oConnTowAdmin.State = ConnectionState.Closed Then
                                    oConnTowAdmin.Open()
                                End If
                                DA_tbl_TASKS.Update(tmpNewDB)
                                ' Merge copies the rows back as they stand after Update, and
                                ' AcceptChanges then marks every row unchanged so the next save
                                ' does not send them again.
                                DS_tbl_TASKS1.Merge(tmpNewDB)
                                DS_tbl_TASKS1.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' Closes the connection after each attempt, whether the update worked
                            ' or not; this method has no option to keep it open.
                            oConnTowAdmin.Close()
                        End Try
                    End If
                    If MyDBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    MyDBLocked = False
                Catch ex As Exception
                    ' Because GetChanges works on a copy, a failed Update leaves DS_tbl_TASKS1
                    ' still marked as changed, so the next attempt collects and sends the same
                    ' rows again.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        If MyDBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.AppendSB("No")
                            MyDBLockedProceed = False
                            MyDBLocked = False
                            MyDBLockedRetry = 0
                        End If

                        If MyDBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & MyDBLockedRetry + 1 & " of 5 in One Moment...")
                            MyDBLockedRetry += 1
                            Do While MyDBLockedPause
                                If MyLoopCount < 100000 Then
                                    MyLoopCount += 1
                                Else
                                    MyDBLockedPause = False
                                End If
                            Loop
                            MyDBLockedPause = True
                            MyLoopCount = 0
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": SAVE_tbl_TASKS (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        MyDBLockedProceed = False
                        MyDBLocked = False
                        Throw ex
                    End If
                Finally
                End Try
            Loop
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": SAVE_tbl_TASKS (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
        End Try
    End Sub

End Class
