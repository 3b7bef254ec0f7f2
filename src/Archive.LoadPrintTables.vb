' Loads rows from four database tables into one of two data sets each, through the form's OleDb
' connection and one data adapter per table, and returns how many rows the form's binding sees
' afterwards. Every loader follows the same sequence: reset the form-wide lock-resolution flags,
' suppress cell-change events with NoEvents, then repeat the fill until it succeeds, the user
' stops waiting, or a non-lock error occurs. DBException decides from the message text whether an
' error counts as a lock. The DBLocked fields, NoEvents and the pause flags are shared by all four
' loaders, so each call starts by setting them again.
Imports Telerik.WinControls.UI
Imports Telerik.Windows.Documents
Imports Microsoft.VisualBasic
Imports System
Imports System.Web
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices


Partial Public Class Archive
    Inherits System.Windows.Forms.Form

#Region " DataSets "

    ''' <summary>
    ''' Fills DS_tbl_PAYMENTS_TRANSPORT1 when parDSID is 1 or DS_tbl_PAYMENTS_TRANSPORT2 when it is
    ''' 2, using the columns FieldList_tbl_PAYMENTS_TRANSPORT returns. parWhereClause is appended
    ''' straight after the table name, so it must either be empty, which loads every row, or begin
    ''' with a space and its own WHERE keyword.
    ''' </summary>
    Private Function Load_tbl_PAYMENTS_TRANSPORT(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        Try
            '----- INITIALIZE LOCK RESOLUTION CONTROL FIELDS -----------------------------------
            DBLockedRetry = 0
            ' DBLockedProceed stays True unless the user stops waiting or a non-lock error occurs,
            ' and it alone decides at the end whether a count or 0 is returned. DBLockedFail is
            ' not reset on exit, so after either of those outcomes it remains True.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            '----- PREVENT PROCESSING EVENTS DUE TO CELL VALUE CHANGES DURING LOAD SEQUENCE ----
            Dim PrevNoEvents As Boolean = NoEvents
            ' The caller's setting is saved first, so a load started while events were already
            ' suppressed does not switch them back on when it finishes.
            NoEvents = True

            ' Each pass is one fill attempt. Only a successful fill, a No at the wait prompt, or a
            ' non-lock error clears DBLocked and ends the loop.
            While DBLocked   '----- PROCESS LOCK RESOLUTION LOOP -----------------------------
                Try
                    ' The command text is rebuilt on every pass, so one adapter serves every
                    ' filter passed in.
                    DA_tbl_PAYMENTS_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PAYMENTS_TRANSPORT() & " FROM tbl_PAYMENTS_TRANSPORT" & parWhereClause
                    ' The connection is opened only when it is closed, which lets
                    ' KeepDBConnectionOpen keep one connection in use across several loads.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' A parDSID other than 1 or 2 fills nothing but still counts as success. The
                    ' function then reaches the end of the Select below without a Return and
                    ' yields the Integer default of 0.
                    Select Case parDSID
                        Case 1
                            ' Clearing first makes the data set hold only this query's rows rather
                            ' than adding them to the previous load's. It also drops whatever a
                            ' failed attempt had already read before the next retry.
                            DS_tbl_PAYMENTS_TRANSPORT1.Clear()
                            DA_tbl_PAYMENTS_TRANSPORT.Fill(DS_tbl_PAYMENTS_TRANSPORT1)
                        Case 2
                            DS_tbl_PAYMENTS_TRANSPORT2.Clear()
                            DA_tbl_PAYMENTS_TRANSPORT.Fill(DS_tbl_PAYMENTS_TRANSPORT2)
                    End Select

                    '--- CLEAR DBLOCK FOR EXCEPTION EXIT -----------------------------------------
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    ' Clearing DBLocked here is the only way a successful pass leaves the loop.
                    DBLocked = False
                Catch ex As Exception
                    ' True takes the retry path. False logs the error and rethrows it.
                    If DBException(ex.Message.ToString) = True Then
                        '----- DATABASE IS LOCKED, RETRY -------------------------------------------
                        If DBLockedRetry >= 5 Then
                            '----- FIVE RETRIES FAILED, ASK TO EITHER CONTINUE OR ABORT ------------
                            AppendSB("Continue to Wait?")
                            ' This block runs on the sixth consecutive lock failure. Failures one
                            ' to five each add one to DBLockedRetry, so the count is 5 when the
                            ' sixth arrives. ProcessingPause is held True while the modal question
                            ' is open.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                '----- STOP THE LOOPING AN INVOKE FAILURE ----------------------------
                                AppendSB("No")
                                ' Answering No sets all three flags so that the loop ends without
                                ' a fill, the function returns 0 and DBLockedFail stays True.
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                '----- KEEP ON TRUCKIN' ----------------------------------------------
                                AppendSB("Yes")
                            End If
                            ' The counter restarts for either answer. After Yes it is raised to 1
                            ' below, so the log reads Retry 1 of 5 and five more automatic retries
                            ' follow before the next prompt.
                            DBLockedRetry = 0
                            ProcessingPause = False
                            ' The one-second sleep runs after either answer, before the next
                            ' attempt or before the loop exits.
                            Call System.Threading.Thread.Sleep(1000)
                        End If
                        ' After a No this is skipped, because DBLockedProceed is then False and
                        ' the loop is already ending.
                        If DBLockedProceed Then
                            '----- KEEP TRYING TO LOAD THE DATA TABLE --------------------------------------------------------
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            ' Example: on the first lock failure DBLockedRetry is 0, so the log
                            ' reads Retry 1 of 5 and the counter becomes 1.
                            DBLockedRetry += 1
                            '----- GIVE POTENTIAL EVENT PROCESSES A CHANCE TO OCCUR ------------------------------------
                            While DBLockedPause = True
                                '----- SETTY TIMER GOES OFF PUTTING US ON TIMEOUT AFTER 1 SECOND  --------------------------
                            End While
                            ' The empty loop above only ends once other code sets DBLockedPause to
                            ' False. Setting it back to True here makes the next lock failure wait
                            ' again.
                            DBLockedPause = True
                        End If
                    Else
                        '----- CAUSE FOR LOCKED DATABASE FAILED, LOG ERROR AND EXIT --------------------------------------
                        AppendSB(Me.Name.ToString & ": Load_tbl_PAYMENTS_TRANSPORT")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        ' A non-lock error aborts the load. The flags end the loop, and NoEvents
                        ' is restored here because the rethrow skips the restore after the loop.
                        ' The inner Finally still closes the connection.
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        NoEvents = PrevNoEvents
                        ' The outer handler below catches this rethrow, so the same details are
                        ' appended and logged a second time and then shown to the user.
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While

            '----- RESTORE NOEVENTS TO PREVIOUS CONDITION --------------------------------------
            NoEvents = PrevNoEvents
            ' These resets run only after a normal loop exit. DBLockedPause is set again so that
            ' the wait loop pauses on the next load's first lock failure.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached from the rethrow above. The method does not rethrow again, so callers only
            ' see the return value of 0.
            AppendSB(Me.Name.ToString & ": Load_tbl_PAYMENTS_TRANSPORT")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are True only while the modal error box is open.
            ' Both are cleared afterwards, followed by a one-second pause.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Call System.Threading.Thread.Sleep(1000)
        Finally
            ' This runs on every exit path. With KeepDBConnectionOpen False it closes the
            ' connection even if the inner Finally already did, which OleDbConnection allows.
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try

        ' The count comes from the form's BindingContext manager for the table in the chosen data
        ' set, which is the number of rows bindings see after the fill. A declined wait or a
        ' logged error returns 0 instead.
        If DBLockedProceed = True Then
            Select Case parDSID
                Case 1
                    Return Me.BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Count
                Case 2
                    Return Me.BindingContext(DS_tbl_PAYMENTS_TRANSPORT2, "tbl_PAYMENTS_TRANSPORT").Count
            End Select
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Runs the same load-and-retry sequence as the payments loader, but for tbl_PRINT_AVR. It
    ''' fills DS_tbl_PRINT_AVR1 or DS_tbl_PRINT_AVR2 and returns that table's bound row count, or 0.
    ''' </summary>
    Private Function Load_tbl_PRINT_AVR(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        Try
            '----- INITIALIZE LOCK RESOLUTION CONTROL FIELDS -----------------------------------
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            '----- PREVENT PROCESSING EVENTS DUE TO CELL VALUE CHANGES DURING LOAD SEQUENCE ----
            Dim PrevNoEvents As Boolean = NoEvents
            NoEvents = True

            While DBLocked   '----- PROCESS LOCK RESOLUTION LOOP -----------------------------
                Try
                    ' Only PRINT_ID, INVOICE_NUMBER and PRINT_DATE are selected. A where clause
                    ' may filter on other columns, but the data set holds just these three.
                    DA_tbl_PRINT_AVR.SelectCommand.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_AVR" & parWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case parDSID
                        Case 1
                            DS_tbl_PRINT_AVR1.Clear()
                            DA_tbl_PRINT_AVR.Fill(DS_tbl_PRINT_AVR1)
                        Case 2
                            DS_tbl_PRINT_AVR2.Clear()
                            DA_tbl_PRINT_AVR.Fill(DS_tbl_PRINT_AVR2)
                    End Select

                    '--- CLEAR DBLOCK FOR EXCEPTION EXIT -----------------------------------------
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Any exception raised by the open, the clear or the fill goes through this
                    ' classification, not only errors from the database.
                    If DBException(ex.Message.ToString) = True Then
                        '----- DATABASE IS LOCKED, RETRY -------------------------------------------
                        If DBLockedRetry >= 5 Then
                            '----- FIVE RETRIES FAILED, ASK TO EITHER CONTINUE OR ABORT ------------
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                '----- STOP THE LOOPING AN INVOKE FAILURE ----------------------------
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                '----- KEEP ON TRUCKIN' ----------------------------------------------
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Call System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            '----- KEEP TRYING TO LOAD THE DATA TABLE --------------------------------------------------------
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            ' With the counter at 3, for instance, the log reads Retry 4 of 5 and
                            ' the counter becomes 4. The message is built before the increment,
                            ' which is why it adds one.
                            DBLockedRetry += 1
                            '----- GIVE POTENTIAL EVENT PROCESSES A CHANCE TO OCCUR ------------------------------------
                            While DBLockedPause = True
                                '----- SETTY TIMER GOES OFF PUTTING US ON TIMEOUT AFTER 1 SECOND  --------------------------
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        '----- CAUSE FOR LOCKED DATABASE FAILED, LOG ERROR AND EXIT --------------------------------------
                        AppendSB(Me.Name.ToString & ": Load_tbl_PRINT_AVR")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        NoEvents = PrevNoEvents
                        ' NoEvents must be restored before the rethrow, because control then jumps
                        ' straight to the outer Catch and skips the restore after the loop.
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While

            '----- RESTORE NOEVENTS TO PREVIOUS CONDITION --------------------------------------
            NoEvents = PrevNoEvents
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_PRINT_AVR")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Call System.Threading.Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try

        ' After a No, the data set was cleared on the failed attempts and may be empty or partly
        ' filled, but 0 is returned whatever it holds.
        If DBLockedProceed = True Then
            Select Case parDSID
                Case 1
                    Return Me.BindingContext(DS_tbl_PRINT_AVR1, "tbl_PRINT_AVR").Count
                Case 2
                    Return Me.BindingContext(DS_tbl_PRINT_AVR2, "tbl_PRINT_AVR").Count
            End Select
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Loads tbl_PRINT_NOTICE_OF_CUSTODY into DS_tbl_PRINT_NOTICE_OF_CUSTODY1 or 2, using the three
    ''' print columns and the same lock handling. It returns the bound row count, or 0 after a
    ''' declined wait or an error.
    ''' </summary>
    Private Function Load_tbl_PRINT_NOTICE_OF_CUSTODY(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        Try
            '----- INITIALIZE LOCK RESOLUTION CONTROL FIELDS -----------------------------------
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            '----- PREVENT PROCESSING EVENTS DUE TO CELL VALUE CHANGES DURING LOAD SEQUENCE ----
            Dim PrevNoEvents As Boolean = NoEvents
            NoEvents = True

            While DBLocked   '----- PROCESS LOCK RESOLUTION LOOP -----------------------------
                Try
                    ' parWhereClause is joined as given. For example, " WHERE PRINT_ID = 7" gives
                    ' FROM tbl_PRINT_NOTICE_OF_CUSTODY WHERE PRINT_ID = 7, while an empty string
                    ' loads the whole table.
                    DA_tbl_PRINT_NOTICE_OF_CUSTODY.SelectCommand.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_NOTICE_OF_CUSTODY" & parWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case parDSID
                        Case 1
                            DS_tbl_PRINT_NOTICE_OF_CUSTODY1.Clear()
                            DA_tbl_PRINT_NOTICE_OF_CUSTODY.Fill(DS_tbl_PRINT_NOTICE_OF_CUSTODY1)
                        Case 2
                            DS_tbl_PRINT_NOTICE_OF_CUSTODY2.Clear()
                            DA_tbl_PRINT_NOTICE_OF_CUSTODY.Fill(DS_tbl_PRINT_NOTICE_OF_CUSTODY2)
                    End Select

                    '--- CLEAR DBLOCK FOR EXCEPTION EXIT -----------------------------------------
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        '----- DATABASE IS LOCKED, RETRY -------------------------------------------
                        If DBLockedRetry >= 5 Then
                            '----- FIVE RETRIES FAILED, ASK TO EITHER CONTINUE OR ABORT ------------
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                '----- STOP THE LOOPING AN INVOKE FAILURE ----------------------------
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                '----- KEEP ON TRUCKIN' ----------------------------------------------
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Call System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            '----- KEEP TRYING TO LOAD THE DATA TABLE --------------------------------------------------------
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            '----- GIVE POTENTIAL EVENT PROCESSES A CHANCE TO OCCUR ------------------------------------
                            While DBLockedPause = True
                                '----- SETTY TIMER GOES OFF PUTTING US ON TIMEOUT AFTER 1 SECOND  --------------------------
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        '----- CAUSE FOR LOCKED DATABASE FAILED, LOG ERROR AND EXIT --------------------------------------
                        AppendSB(Me.Name.ToString & ": Load_tbl_PRINT_NOTICE_OF_CUSTODY")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        NoEvents = PrevNoEvents
                        Throw ex
                    End If
                Finally
                    ' Closing after every attempt when KeepDBConnectionOpen is False means each
                    ' retry reopens the connection at the top of the loop.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While

            '----- RESTORE NOEVENTS TO PREVIOUS CONDITION --------------------------------------
            NoEvents = PrevNoEvents
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' On this path DBLocked stays False and DBLockedRetry keeps its value, because the
            ' resets after the loop were skipped. The next loader's initialisation sets them
            ' again.
            AppendSB(Me.Name.ToString & ": Load_tbl_PRINT_NOTICE_OF_CUSTODY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Call System.Threading.Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try

        If DBLockedProceed = True Then
            Select Case parDSID
                Case 1
                    ' Data set 1 and data set 2 are separate, so the count reflects only the one
                    ' named by parDSID.
                    Return Me.BindingContext(DS_tbl_PRINT_NOTICE_OF_CUSTODY1, "tbl_PRINT_NOTICE_OF_CUSTODY").Count
                Case 2
                    Return Me.BindingContext(DS_tbl_PRINT_NOTICE_OF_CUSTODY2, "tbl_PRINT_NOTICE_OF_CUSTODY").Count
            End Select
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Loads tbl_PRINT_NOTICE_OF_IMPOUND into one of its two data sets, with the same columns,
    ''' filter handling and lock loop as the other print-table loaders.
    ''' </summary>
    Private Function Load_tbl_PRINT_NOTICE_OF_IMPOUND(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        Try
            '----- INITIALIZE LOCK RESOLUTION CONTROL FIELDS -----------------------------------
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            '----- PREVENT PROCESSING EVENTS DUE TO CELL VALUE CHANGES DURING LOAD SEQUENCE ----
            Dim PrevNoEvents As Boolean = NoEvents
            NoEvents = True

            While DBLocked   '----- PROCESS LOCK RESOLUTION LOOP -----------------------------
                Try
                    DA_tbl_PRINT_NOTICE_OF_IMPOUND.SelectCommand.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_NOTICE_OF_IMPOUND" & parWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case parDSID
                        Case 1
                            ' Each data set is filled on its own, so data sets 1 and 2 can hold
                            ' the results of different where clauses at the same time.
                            DS_tbl_PRINT_NOTICE_OF_IMPOUND1.Clear()
                            DA_tbl_PRINT_NOTICE_OF_IMPOUND.Fill(DS_tbl_PRINT_NOTICE_OF_IMPOUND1)
                        Case 2
                            DS_tbl_PRINT_NOTICE_OF_IMPOUND2.Clear()
                            DA_tbl_PRINT_NOTICE_OF_IMPOUND.Fill(DS_tbl_PRINT_NOTICE_OF_IMPOUND2)
                    End Select

                    '--- CLEAR DBLOCK FOR EXCEPTION EXIT -----------------------------------------
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        '----- DATABASE IS LOCKED, RETRY -------------------------------------------
                        If DBLockedRetry >= 5 Then
                            '----- FIVE RETRIES FAILED, ASK TO EITHER CONTINUE OR ABORT ------------
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Only a No answer ends the waiting. A Yes keeps the loop going with a
                            ' fresh count of five retries.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                '----- STOP THE LOOPING AN INVOKE FAILURE ----------------------------
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                '----- KEEP ON TRUCKIN' ----------------------------------------------
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Call System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            '----- KEEP TRYING TO LOAD THE DATA TABLE --------------------------------------------------------
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            '----- GIVE POTENTIAL EVENT PROCESSES A CHANCE TO OCCUR ------------------------------------
                            While DBLockedPause = True
                                '----- SETTY TIMER GOES OFF PUTTING US ON TIMEOUT AFTER 1 SECOND  --------------------------
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        '----- CAUSE FOR LOCKED DATABASE FAILED, LOG ERROR AND EXIT --------------------------------------
                        AppendSB(Me.Name.ToString & ": Load_tbl_PRINT_NOTICE_OF_IMPOUND")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        NoEvents = PrevNoEvents
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While

            '----- RESTORE NOEVENTS TO PREVIOUS CONDITION --------------------------------------
            NoEvents = PrevNoEvents
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_PRINT_NOTICE_OF_IMPOUND")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' The error box shows the exception message and its stack trace after a blank line,
            ' with the form's title in the caption.
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Call System.Threading.Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try

        If DBLockedProceed = True Then
            Select Case parDSID
                Case 1
                    ' Example: a filter matching 12 rows into data set 1 returns 12, while the
                    ' same call answered No at the prompt returns 0.
                    Return Me.BindingContext(DS_tbl_PRINT_NOTICE_OF_IMPOUND1, "tbl_PRINT_NOTICE_OF_IMPOUND").Count
                Case 2
                    Return Me.BindingContext(DS_tbl_PRINT_NOTICE_OF_IMPOUND2, "tbl_PRINT_NOTICE_OF_IMPOUND").Count
            End Select
        Else
            Return 0
        End If

    End Function

#End Region

End Class
