' Loads rows from five database tables (transports, dispatch, impound charges, transport charges
' and commission) into one of two datasets kept on the form for each table. Each loader builds a
' SELECT from a field-list function plus caller-supplied WHERE text, opens the shared
' OleDbConnection1 if it is closed, clears and fills the chosen dataset, and returns the row count
' that the form's BindingContext reports. All five loaders share form-level flags. DBLocked drives
' the retry loop, DBLockedRetry counts attempts, DBLockedProceed decides whether a count is
' returned, DBLockedFail marks a load that gave up, and DBLockedPause holds each retry until other
' code clears it. Errors that DBException does not treat as a lock are logged and rethrown to an
' outer handler that shows a message box, so the caller gets 0 rather than an exception.
Option Strict Off
Option Explicit On

Partial Public Class Archive
    Inherits System.Windows.Forms.Form

#Region "Load Data Functions"

    ''' <summary>
    ''' parWhereClause is appended verbatim after the table name, so it must carry its own leading
    ''' space and WHERE keyword, or be empty to load every row. parDSID picks dataset 1 or 2. Any
    ''' other value fills nothing, but the loop still ends as a success and execution falls through
    ''' to the final Return 0.
    ''' </summary>
    Private Function Load_tbl_TRANSPORTS(parWhereClause As String, parDSID As Integer) As Integer

        Try

            ' Resets the shared flags before every load, so a failure left by an earlier load
            ' (DBLockedProceed False, DBLockedFail True) cannot stop this one from returning its
            ' count.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Repeats the whole query until it succeeds, the user declines to keep waiting, or a
            ' non-lock error occurs; each of these exits sets DBLocked to False.
            While DBLocked

                Try

                    ' The command text is rebuilt on every pass, so a retry always runs exactly
                    ' the same SELECT as the first attempt.
                    DA_tbl_TRANSPORTS.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRANSPORTS() & " FROM tbl_TRANSPORTS" & parWhereClause
                    ' The Finally below closes the connection after each attempt unless
                    ' KeepDBConnectionOpen is set, so every retry may need to reopen it here.
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    Select Case parDSID
                        Case 1
                            ' Clearing first makes the dataset hold only this query's rows;
                            ' without it, Fill would add them to rows left by an earlier load.
                            DS_tbl_TRANSPORTS1.Clear()
                            DA_tbl_TRANSPORTS.Fill(DS_tbl_TRANSPORTS1)
                        Case 2
                            DS_tbl_TRANSPORTS2.Clear()
                            DA_tbl_TRANSPORTS.Fill(DS_tbl_TRANSPORTS2)
                    End Select
                    ' This message appears only when at least one locked attempt came before this
                    ' success.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As System.Exception

                    ' DBException judges the error from its message text alone. True sends it down
                    ' the lock-retry path; False logs it and ends the load.
                    If DBException(ex.Message.ToString) Then

                        ' Trace: the first five lock failures see DBLockedRetry 0 to 4 and log
                        ' "Retry 1 of 5" through "Retry 5 of 5". The sixth sees 5 and asks the
                        ' user. Yes resets the counter to 0, so counting starts again at "Retry 1
                        ' of 5". No clears DBLocked to end the loop and clears DBLockedProceed so
                        ' no count is returned.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is raised only while the modal question is open, and
                            ' it is lowered before the one-second sleep.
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
                            Threading.Thread.Sleep(1000)
                        End If

                        ' Skipped after a "No" answer. Otherwise the empty While spins until other
                        ' code sets DBLockedPause to False, then sets it back to True so the next
                        ' lock failure waits again.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If

                    Else

                        ' Display the error and log 
                        AppendSB(Me.Name.ToString & ": Load Transport")
                        ' A non-lock error ends the load. The flags make the loop stop and the
                        ' count be skipped, and the rethrow runs the Finally before reaching the
                        ' outer Catch.
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        Throw ex

                    End If

                Finally

                    ' Runs after every attempt: success, lock failure and rethrow alike.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()

                End Try

            End While

            ' Restores DBLocked and DBLockedPause to True so the next load's lock wait blocks
            ' again. The outer Catch path skips these resets.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As System.Exception

            ' Reached by the rethrown non-lock error. DBLockedProceed is already False on that
            ' path, so after the message box the function returns 0.
            AppendSB(Me.Name.ToString & ": Load Transport (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' SplashPause and ProcessingPause stay raised while the error box is open, and both
            ' are lowered before the one-second sleep.
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Threading.Thread.Sleep(1000)

        Finally

            ' A second close of the same connection, applying the same KeepDBConnectionOpen rule
            ' after the outer handler too.
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()

        End Try

        ' The count comes from the form's BindingContext for the chosen dataset and table. After a
        ' clean fill this is the number of rows the SELECT returned; a declined wait or an error
        ' gives 0.
        If DBLockedProceed = True Then
            If parDSID = 1 Then
                Return Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count
            ElseIf parDSID = 2 Then
                Return Me.BindingContext(DS_tbl_TRANSPORTS2, "tbl_TRANSPORTS").Count
            End If
        Else
            Return 0
        End If
        ' Reached only when parDSID is neither 1 nor 2.
        Return 0

    End Function

    ''' <summary>
    ''' Same lock-retry pattern as Load_tbl_TRANSPORTS. Here the WHERE text parameter is named
    ''' WhereClause, and a parDSID other than 1 or 2 fills nothing yet returns the count of dataset
    ''' 1, i.e. whatever an earlier load left there.
    ''' </summary>
    Private Function Load_tbl_DISPATCH(WhereClause As String, parDSID As Integer) As Integer

        Try

            ' Clears any failure state left by an earlier load, as in the other loaders.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    ' WhereClause must begin with a space and WHERE, or be empty, since it is
                    ' joined straight after the table name.
                    DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH" & WhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    Select Case parDSID
                        Case 1
                            DS_tbl_DISPATCH1.Clear()
                            DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)
                        Case 2
                            DS_tbl_DISPATCH2.Clear()
                            DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH2)
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As System.Exception

                    ' Lock errors retry through the same five-then-ask cycle; any other error is
                    ' logged and rethrown.
                    If DBException(ex.Message.ToString) Then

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
                            Threading.Thread.Sleep(1000)
                        End If

                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits until other code clears DBLockedPause, then re-arms it for the
                            ' next lock failure.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If

                    Else

                        ' Display the error and log 
                        AppendSB(Me.Name.ToString & ": Load Dispatch")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        ' The rethrow runs the Finally and then the outer Catch, which shows the
                        ' message box.
                        Throw ex

                    End If

                Finally

                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()

                End Try

            End While

            ' Restores the blocking state for the next load; skipped when an error reached the
            ' outer Catch.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As System.Exception

            AppendSB(Me.Name.ToString & ": Load Dispatch (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Threading.Thread.Sleep(1000)

        Finally

            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()

        End Try

        If DBLockedProceed = True Then
            Select Case parDSID
                Case 1
                    Return Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").Count
                Case 2
                    Return Me.BindingContext(DS_tbl_DISPATCH2, "tbl_DISPATCH").Count
                ' A parDSID outside 1 and 2 falls back to dataset 1, which this call did not fill.
                Case Else
                    Return Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").Count
            End Select
        Else
            ' Nothing converts to 0 for an Integer return, so a declined wait or an error yields
            ' 0, as in the other loaders.
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Same lock-retry pattern as Load_tbl_TRANSPORTS, returning the row count of the chosen
    ''' impound-charges dataset or 0.
    ''' </summary>
    Private Function Load_tbl_CHARGES_IMPOUND(parWhereClause As String, parDSID As Integer) As Integer

        Try

            ' Resets the shared flags so an earlier failed load does not suppress this load's
            ' count.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    ' parWhereClause is joined directly after the table name, so it needs its own
                    ' leading space and WHERE.
                    DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_IMPOUND() & " FROM tbl_CHARGES_IMPOUND" & parWhereClause

                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    Select Case parDSID
                        Case 1
                            ' Cleared before Fill so the dataset holds only this query's rows.
                            DS_tbl_CHARGES_IMPOUND1.Clear()
                            DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND1)
                        Case 2
                            DS_tbl_CHARGES_IMPOUND2.Clear()
                            DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND2)
                    End Select

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As System.Exception

                    ' Only errors that DBException recognises as locks enter the retry path.
                    If DBException(ex.Message.ToString) Then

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
                            Threading.Thread.Sleep(1000)
                        End If

                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until other code sets DBLockedPause to False; the next line
                            ' re-arms it.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else

                        ' Display the error and log 
                        AppendSB(Me.Name.ToString & ": Load Impound Charges")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        ' The flags are already set to end the loop and skip the count before this
                        ' rethrow.
                        Throw ex

                    End If

                Finally

                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()

                End Try

            End While

            ' Resets run only when the loop ends normally or through the user's "No".
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As System.Exception
            ' Unlike the other loaders, this handler shows its own message text, logs only the
            ' exception message, and does not call LogGSB or raise SplashPause.
            ProcessingPause = True
            MsgBox("Unable to Load Information (IMPNewImpound1)" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.OkOnly, "Load Information Failed")
            ProcessingPause = False
            Threading.Thread.Sleep(1000)
            AppendSB("Load Dataset Failed - IMPNewImpound1")
            AppendSB(ex.Message)
        Finally
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try

        ' 0 comes back for a declined wait, an error, or a parDSID other than 1 or 2.
        If DBLockedProceed = True Then
            If parDSID = 1 Then
                Return Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count
            ElseIf parDSID = 2 Then
                Return Me.BindingContext(DS_tbl_CHARGES_IMPOUND2, "tbl_CHARGES_IMPOUND").Count
            End If
        Else
            Return 0
        End If
        Return 0

    End Function

    ''' <summary>
    ''' Same lock-retry pattern and return rules as Load_tbl_TRANSPORTS, applied to the
    ''' transport-charges table and its two datasets.
    ''' </summary>
    Private Function Load_tbl_CHARGES_TRANSPORT(parWhereClause As String, parDSID As Integer) As Integer

        Try

            ' Resets the shared flags at the start of this load.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    ' parWhereClause must start with a space and WHERE, or be empty to load all
                    ' rows.
                    DA_tbl_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_TRANSPORT() & " FROM tbl_CHARGES_TRANSPORT" & parWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    Select Case parDSID
                        Case 1
                            ' Cleared before Fill so earlier rows do not remain alongside the new
                            ' ones.
                            DS_tbl_CHARGES_TRANSPORT1.Clear()
                            DA_tbl_CHARGES_TRANSPORT.Fill(DS_tbl_CHARGES_TRANSPORT1)
                        Case 2
                            DS_tbl_CHARGES_TRANSPORT2.Clear()
                            DA_tbl_CHARGES_TRANSPORT.Fill(DS_tbl_CHARGES_TRANSPORT2)
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As System.Exception

                    If DBException(ex.Message.ToString) Then

                        ' After five counted retries the user decides; Yes restarts the count at
                        ' zero.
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
                            Threading.Thread.Sleep(1000)
                        End If

                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Each retry holds here until other code clears DBLockedPause.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If

                    Else

                        ' Display the error and log 
                        AppendSB(Me.Name.ToString & ": Load Transport Charges")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        ' The rethrow reaches the outer Catch after the Finally has run.
                        Throw ex

                    End If

                Finally

                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()

                End Try

            End While

            ' Re-arms the lock flags for the next load.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As System.Exception

            ' The rethrown error ends here; DBLockedProceed is False, so the function returns 0.
            AppendSB(Me.Name.ToString & ": Load Transport Charges (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Threading.Thread.Sleep(1000)

        Finally

            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()

        End Try

        ' The BindingContext count of the filled table becomes the result.
        If DBLockedProceed = True Then
            If parDSID = 1 Then
                Return Me.BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Count
            ElseIf parDSID = 2 Then
                Return Me.BindingContext(DS_tbl_CHARGES_TRANSPORT2, "tbl_CHARGES_TRANSPORT").Count
            End If
        Else
            Return 0
        End If
        Return 0

    End Function

    ''' <summary>
    ''' Loads commission rows, optionally narrowed by parType. "*" applies only parWhereClause; any
    ''' other value appends an AND on COMMISSION_TYPE, so parWhereClause must then already hold a
    ''' WHERE condition.
    ''' </summary>
    Private Function Load_tbl_COMMISSION(parWhereClause As String, parType As String, parDSID As Integer) As Integer

        Try

            ' Resets the shared flags before the commission load.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    If parType = "*" Then ' Load All
                        DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION" & parWhereClause
                    Else
                        ' Single quotes in parType are doubled so the value stays one SQL literal.
                        ' For example, A'B is written as 'A''B'.
                        DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION" & parWhereClause & " AND (COMMISSION_TYPE = '" & Replace(parType, "'", "''") & "')"
                    End If
                    ' Opened only if closed; the Finally may close it after each attempt.
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    Select Case parDSID
                        Case 1
                            ' Clear before Fill keeps only rows of the current type filter in the
                            ' dataset.
                            DS_tbl_COMMISSION1.Clear()
                            DA_tbl_COMMISSION.Fill(DS_tbl_COMMISSION1)
                        Case 2
                            DS_tbl_COMMISSION2.Clear()
                            DA_tbl_COMMISSION.Fill(DS_tbl_COMMISSION2)
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As System.Exception

                    If DBException(ex.Message.ToString) Then

                        ' The sixth consecutive lock failure prompts the user, as in the other
                        ' loaders.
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
                            Threading.Thread.Sleep(1000)
                        End If

                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits until other code clears DBLockedPause, then re-arms it.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If

                    Else

                        ' Display the error and log 
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        ' Passes the non-lock error to the outer Catch after logging it here.
                        Throw ex

                    End If

                Finally

                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()

                End Try

            End While

            ' Restores the blocking flags for the next load.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As System.Exception

            ' Logs under the same label as the inner handler, so a rethrown error appears twice in
            ' the log with identical headings.
            AppendSB(Me.Name.ToString & ": Load_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Threading.Thread.Sleep(1000)

        Finally

            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()

        End Try

        ' Returns the commission count, or 0 on a declined wait, an error, or an unknown parDSID.
        If DBLockedProceed = True Then
            If parDSID = 1 Then
                Return Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count
            ElseIf parDSID = 2 Then
                Return Me.BindingContext(DS_tbl_COMMISSION2, "tbl_COMMISSION").Count
            End If
        Else
            Return 0
        End If
        Return 0

    End Function

#End Region

End Class
