' Holds the DSPInformation form's Apply and Cancel button handlers and the routines that fill its
' dispatch, truck, employee and company-info datasets. Apply and wizard-mode Cancel share one save
' sequence: commit comments, clear nulls, save the security log, dispatch and RC data, then call
' TDSync. Both wrap that sequence in the shared XProcessCount nesting counter, so only the
' outermost caller starts and tears down the progress display. Every Load routine uses the same
' lock-retry loop, driven by shared flags (DBLocked, DBLockedProceed, DBLockedFail, DBLockedRetry,
' DBLockedPause) that the caller can inspect afterwards.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Threading
Partial Public Class DSPInformation
    Inherits System.Windows.Forms.Form

    Private Sub IMPbtnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click

        ' MyWizardButtons gates the whole save path below, and the line that follows assigns it
        ' True on both branches.
        Dim MyWizardButtons As Boolean = False
        If WizardButtons = True Then MyWizardButtons = True Else MyWizardButtons = True

        If MyWizardButtons = True Then
            WorkingBit = True
            ' XProcessCount counts nested busy operations. Only the call that takes it from 0 to 1
            ' starts the progress message, so a save started while another is running does not
            ' open a second one.
            XProcessCount = XProcessCount + 1
            Dim MyXProcessMsg As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                MyXProcessMsg.Start()
            End If

            ' SaveComments and NoNulls run before any table is saved, so comment text and null
            ' replacements are already in the dataset when it is written.
            SaveComments()
            NoNulls()

            ' SplashProgressMax was set to 100, so this moves the progress from 1 to 61 when this
            ' call started the display.
            SplashProgress = SplashProgress + 60

            Save_tbl_SECLOG()

            ' Pushes any value still being edited in a bound control into the current tbl_DISPATCH
            ' row. Without it, the last field the user typed into would not be in the row that is
            ' timestamped and saved.
            Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").EndCurrentEdit()

            ' Formatting Now as a general date and parsing it back drops fractional seconds before
            ' conversion to UTC. Row 0 is used, so the dataset must hold at least one dispatch row
            ' or this line throws.
            DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_LAST_UPDATED = CDate(FormatDateTime(Now, DateFormat.GeneralDate)).ToUniversalTime

            ' The dispatch and RC data are saved after the security log, and TDSync runs only once
            ' all three saves have been issued.
            Save_tbl_DISPATCH()
            Save_tbl_RC_DATA()

            TDSync()

            ' DBLockedProceed is a shared flag read as the preceding database calls left it. False
            ' means the user gave up waiting on a lock, so the saves may be incomplete.
            If DBLockedProceed = True Then
            Else
                ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed")
            End If
            LogGSB()

            ' Undoes the increment above. Only when the count returns to 0 is the busy state
            ' cleared and the progress object released, so an enclosing operation keeps its
            ' display.
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                MyXProcessMsg = Nothing
                GC.Collect()
            End If

            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' With WizardButtons set, Cancel still saves everything, like Apply but without EndCurrentEdit
    ''' or the timestamp, and can open the template dialog. Otherwise it discards the user's
    ''' changes.
    ''' </summary>
    Private Sub IMPbtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        If WizardButtons = True Then
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim MyXProcessMsg As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                MyXProcessMsg.Start()
            End If

            SaveComments()
            NoNulls()

            SplashProgress = SplashProgress + 60

            Save_tbl_SECLOG()
            Save_tbl_DISPATCH()
            Save_tbl_RC_DATA()

            TDSync()

            ' The template step runs only when CreateTemplate is already True. It passes the
            ' dialog its context through the shared TemplateType and TemplateBUSQL values, then
            ' clears both flags after the modal dialog returns.
            If CreateTemplate = True Then
                CreateTemplate = True
                TemplateType = "DSP"
                TemplateBUSQL = DSPSQLCriteria
                Dim MyBulkUpdates As New BulkUpdates
                ' ShowDialog blocks until BulkUpdates closes, so the resets below run only after
                ' the template work is finished.
                MyBulkUpdates.ShowDialog(Me)
                SubFormLoading = False
                CreateTemplate = False
                TemplateType = ""
            End If


            If DBLockedProceed = True Then
            Else
                ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed")
            End If

            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                MyXProcessMsg = Nothing
                GC.Collect()
            End If

            Me.Close()

        Else

            ' Non-wizard cancel clears the pending security-log entries and rolls every table in
            ' the dispatch dataset back to its last accepted values before closing.
            Clear_tbl_SECLOG()

            DS_tbl_DISPATCH1.RejectChanges()

            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Reloads the dispatch dataset through DA_tbl_DISPATCH's existing select command, retrying
    ''' while the database reports a lock. On return, DBLockedProceed False together with
    ''' DBLockedFail True tells callers the load was abandoned.
    ''' </summary>
    Private Sub Load_tbl_DISPATCH()

        Try
            ' Resets the shared lock flags at entry, so a failure left over from an earlier call
            ' does not end this load early.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' The loop repeats the fill until a success, a user refusal or a non-lock error sets
            ' DBLocked False.
            Do While DBLocked = True

                Try

                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    ' Clearing first makes the fill replace the rows rather than merge them into
                    ' rows left from a previous load.
                    DS_tbl_DISPATCH1.Clear()
                    DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False


                Catch ex As Exception

                    ' When DBException returns True for the message, the failure is handled as a
                    ' retryable lock. Any other exception is logged and rethrown.
                    If DBException(ex.Message.ToString) = True Then

                        ' Example: lock failures one to five log "Retry 1 of 5" through "Retry 5
                        ' of 5" and raise the counter to 5. The sixth failure prompts the user.
                        ' Yes resets the counter to 0, giving another five retries, while No ends
                        ' the loop with DBLockedProceed False.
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_DISPATCH (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrow runs the Finally block first and is then caught by the outer
                        ' Catch below. So a non-lock error is logged twice, as (1) and (2), and
                        ' ends in a message box instead of leaving this method.
                        Throw (ex)
                    End If

                Finally

                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()

                End Try

            Loop

            ' Leaves DBLocked and DBLockedPause True and the counter at 0, the state the retry
            ' loop expects, for the next routine that uses these shared flags.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_DISPATCH (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are held True only while the modal error box is
            ' open, and are cleared as soon as it is dismissed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Uses the same retry scheme as Load_tbl_DISPATCH, but first rebuilds the truck query so that
    ''' only active trucks, ordered by truck number, are loaded.
    ''' </summary>
    Private Sub Load_tbl_TRUCK()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked = True

                Try

                    ' The "SQL" database type compares INACTIVE to 0. "MDE" and any other or empty
                    ' type use the literal FALSE, so an unrecognised type gets the MDE syntax.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_TRUCK.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK WHERE INACTIVE = FALSE ORDER BY TRUCK_NUMBER ASC"
                        Case "SQL"
                            DA_tbl_TRUCK.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK WHERE INACTIVE = 0 ORDER BY TRUCK_NUMBER ASC"
                        Case Else
                            DA_tbl_TRUCK.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRUCK() & " FROM tbl_TRUCK WHERE INACTIVE = FALSE ORDER BY TRUCK_NUMBER ASC"
                    End Select

                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    DS_tbl_TRUCK1.Clear()
                    DS_tbl_TRUCK2.Clear()
                    ' The adapter is run twice, so both datasets receive the same rows from two
                    ' separate queries and are independent copies rather than one shared table.
                    DA_tbl_TRUCK.Fill(DS_tbl_TRUCK1)
                    DA_tbl_TRUCK.Fill(DS_tbl_TRUCK2)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False


                Catch ex As Exception

                    If DBException(ex.Message.ToString) = True Then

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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_TRUCK (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw (ex)
                    End If

                Finally

                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()

                End Try

            Loop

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
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Loads active employees ordered by employee code into two datasets, using the same
    ''' database-type switch and lock-retry loop as Load_tbl_TRUCK.
    ''' </summary>
    Private Sub Load_tbl_EMPLOYEE()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked = True

                Try

                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = FALSE ORDER BY EMPLOYEE_CODE ASC"
                        Case "SQL"
                            DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = 0 ORDER BY EMPLOYEE_CODE ASC"
                        Case Else
                            DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = FALSE ORDER BY EMPLOYEE_CODE ASC"
                    End Select

                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    DS_tbl_EMPLOYEE1.Clear()
                    DS_tbl_EMPLOYEE2.Clear()
                    ' Each Fill runs the query again, so a lock can strike on the second fill
                    ' after the first has succeeded. The retry then clears and refills both
                    ' datasets.
                    DA_tbl_EMPLOYEE.Fill(DS_tbl_EMPLOYEE1)
                    DA_tbl_EMPLOYEE.Fill(DS_tbl_EMPLOYEE2)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False


                Catch ex As Exception

                    If DBException(ex.Message.ToString) = True Then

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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_EMPLOYEE (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw (ex)
                    End If

                Finally

                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()

                End Try

            Loop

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
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Loads every company-info row with no filter or ordering, using the same lock-retry loop. Its
    ''' log lines tag errors as "xxx" rather than with the routine name.
    ''' </summary>
    Private Sub Load_tbl_COMPANY_INFO()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked = True

                Try

                    ' The select text is rebuilt on every attempt from FieldList_tbl_COMPANY_INFO,
                    ' so the adapter always queries the current field list.
                    DA_tbl_COMPANY_INFO.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMPANY_INFO() & " FROM tbl_COMPANY_INFO"

                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    DS_tbl_COMPANY_INFO1.Clear()
                    DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False


                Catch ex As Exception

                    If DBException(ex.Message.ToString) = True Then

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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw (ex)
                    End If

                Finally

                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()

                End Try

            Loop

            ' Restores the shared lock flags to their ready state, as the other load routines do,
            ' before control returns to the caller.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
        Else
        End If

    End Sub

End Class
