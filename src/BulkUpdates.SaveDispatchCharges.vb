' Saves pending edits from five bound typed datasets back to the database through the shared
' OleDbConnection1, with one method per table: dispatch, impound charges, transport charges, and
' the impound and transport templates. Each method commits the current binding edit, sends only
' the changed rows through that table's data adapter, and merges the results back into the bound
' dataset. All five use the same form-level flags DBLocked, DBLockedRetry, DBLockedProceed,
' DBLockedFail and DBLockedPause, so running two at once would mix their retry state. An error
' that DBException reports as a lock is retried after a wait on DBLockedPause, and after five
' retries the user is asked whether to keep waiting. Any other error is logged, shown in a message
' box and not passed to the caller.
Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form

#Region " Component Designer generated code "

#End Region

    ''' <summary>
    ''' Writes the dispatch table's pending changes. The four methods below repeat this body with
    ''' their own dataset, adapter and log text, so a change to the retry logic has to be made in
    ''' each of them to keep them alike.
    ''' </summary>
    Private Sub Save_tbl_DISPATCH()
        Try
            ' Resets the retry state for this save but leaves DBLockedPause as it is, so it relies
            ' on the previous save having set DBLockedPause back to True after its loop.
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            ' Each pass is one attempt. The loop ends when an attempt succeeds, when a non-lock
            ' error is rethrown, or when the user declines to wait.
            Do While DBLocked = True
                Try
                    ' Commits any edit still open in controls bound to tbl_DISPATCH into its row.
                    ' Without this, a value typed into a field the user has not left would be
                    ' missing from the changes taken next.
                    Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").EndCurrentEdit()
                    Dim chgdt_tbl_DISPATCH As DS_tbl_DISPATCH = New DS_tbl_DISPATCH
                    ' GetChanges returns a copy holding only added, modified and deleted rows, or
                    ' Nothing when there are none. The bound rows are touched only after the write
                    ' succeeds.
                    chgdt_tbl_DISPATCH = DS_tbl_DISPATCH1.GetChanges
                    ' With no changes the connection is never opened, and the attempt still counts
                    ' as a success below.
                    If (Not (chgdt_tbl_DISPATCH) Is Nothing) Then
                        Try
                            ' The connection is opened only for this write and closed in the
                            ' Finally just below. The outer Finally closes it again, which has no
                            ' effect on a connection that is already closed.
                            OleDbConnection1.Open()
                            ' The adapter runs its insert, update and delete commands for each
                            ' changed row in the copy, so a failure partway through leaves the
                            ' earlier rows already written.
                            DA_tbl_DISPATCH.Update(chgdt_tbl_DISPATCH)
                            ' Merging the copy back brings into the bound dataset whatever the
                            ' adapter changed in those rows during Update. AcceptChanges then
                            ' marks every row unchanged, so the next GetChanges starts empty.
                            DS_tbl_DISPATCH1.Merge(chgdt_tbl_DISPATCH)
                            DS_tbl_DISPATCH1.AcceptChanges()
                        Catch ex As Exception
                            ' Every failed write is logged here with tag (1), lock errors
                            ' included, before the outer Catch decides whether it was a lock.
                            AppendSB(Me.Name.ToString & ": Save Dispatch (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' Rows written before the error are marked unchanged, so a retry
                            ' does not send them again.
                            DS_tbl_DISPATCH1.Merge(chgdt_tbl_DISPATCH)
                            ' Passes the error to the Catch below, which chooses between a retry
                            ' and giving up.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    ' DBLockedRetry above zero means at least one earlier attempt hit a lock, so
                    ' the log records that the lock cleared.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    ' Clearing DBLocked is what ends the loop after a good attempt.
                    DBLocked = False
                Catch ex As Exception
                    ' DBException looks only at the message text. True leads to the wait-and-retry
                    ' path, False to logging and giving up.
                    If DBException(ex.Message.ToString) = True Then ' Locked
                        ' Worked count: failures one to five print Retry 1 to Retry 5 of 5 and
                        ' raise DBLockedRetry to 5, so the sixth failure in a row reaches this
                        ' prompt.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' ProcessingPause stays True only while this question is open.
                            ' Answering No clears DBLocked so the loop stops after the Finally,
                            ' and the method returns without raising anything, leaving
                            ' DBLockedFail True for code that checks it.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Both answers restart the count, so a Yes buys five more retries
                            ' before the question comes back.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' After a No, DBLockedProceed is False, so the wait is skipped and the
                        ' loop ends at once.
                        If DBLockedProceed = True Then
                            ' The number shown is the retry about to happen. With DBLockedRetry at
                            ' 2 this prints Retry 3 of 5 and then raises the count to 3.
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins on this thread until other code sets DBLockedPause to False.
                            ' Nothing in this method clears it, so that is the only way out of the
                            ' wait.
                            Do While DBLockedPause = True
                            Loop
                            ' Setting the flag again makes the next lock failure wait as well,
                            ' instead of retrying at once.
                            DBLockedPause = True
                        End If
                    Else ' Another error
                        AppendSB(Me.Name.ToString & ": Save Dispatch (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' These flags stop the loop, but the rethrow below sends control to the
                        ' outer Catch first, so the user sees the error in a message box.
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, whether it succeeded or failed, so the connection
                    ' is not held open while waiting on DBLockedPause or on the user.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Reached only when the loop ends without an exception. It puts DBLockedPause back to
            ' True, which the next save depends on, and sets DBLocked to True for the next caller.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            ' A write error that is not a lock arrives here after being logged as (1) and (2), so
            ' it appears three times in the log. After the message box the method returns
            ' normally.
            AppendSB(Me.Name.ToString & ": Save Dispatch (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True ' Pause any background processes
            SplashPause = True ' Freeze SplashScreen
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf &
                   ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False ' Unfreeze SplashScreen
            ProcessingPause = False ' Resume any background processes
        End Try
        If DBLockedProceed = True Then ' Proceed with Next Step
        Else ' Failed and wants to exit (This is a big deal)
        End If
    End Sub
    ''' <summary>
    ''' Same attempt loop as Save_tbl_DISPATCH, applied to the impound charges dataset and
    ''' DA_tbl_CHARGES_IMPOUND, with log lines tagged Save Impound Charges.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_IMPOUND()
        Try
            ' The count starts again at zero, so retries used by an earlier save do not carry
            ' over.
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            Do While DBLocked = True
                Try
                    Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").EndCurrentEdit()
                    Dim chgdt_tbl_CHARGES_IMPOUND As DS_tbl_CHARGES_IMPOUND = New DS_tbl_CHARGES_IMPOUND
                    chgdt_tbl_CHARGES_IMPOUND = DS_tbl_CHARGES_IMPOUND1.GetChanges
                    ' Nothing here means no rows of tbl_CHARGES_IMPOUND were edited, and the loop
                    ' then ends on its first pass.
                    If (Not (chgdt_tbl_CHARGES_IMPOUND) Is Nothing) Then
                        Try
                            OleDbConnection1.Open()
                            DA_tbl_CHARGES_IMPOUND.Update(chgdt_tbl_CHARGES_IMPOUND)
                            DS_tbl_CHARGES_IMPOUND1.Merge(chgdt_tbl_CHARGES_IMPOUND)
                            DS_tbl_CHARGES_IMPOUND1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save Impound Charges (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' Runs only when the write failed, before the error is passed out to
                            ' choose between a retry and giving up.
                            DS_tbl_CHARGES_IMPOUND1.Merge(chgdt_tbl_CHARGES_IMPOUND)
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then ' Locked
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' A Yes resets DBLockedRetry to zero below, so the user is asked again
                            ' after each further run of five lock failures.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The same wait as in the dispatch save: it holds this thread until
                            ' DBLockedPause is cleared elsewhere.
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else ' Another error
                        AppendSB(Me.Name.ToString & ": Save Impound Charges (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Skipped when an error escapes the loop, and in that case DBLockedPause keeps
            ' whatever value it had.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save Impound Charges (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True ' Pause any background processes
            SplashPause = True ' Freeze SplashScreen
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf &
                   ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False ' Unfreeze SplashScreen
            ProcessingPause = False ' Resume any background processes
        End Try
        If DBLockedProceed = True Then ' Proceed with Next Step
        Else ' Failed and wants to exit (This is a big deal)
        End If
    End Sub
    ''' <summary>
    ''' Transport charges version of Save_tbl_DISPATCH, using DA_tbl_CHARGES_TRANSPORT and the
    ''' tbl_CHARGES_TRANSPORT binding.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_TRANSPORT()
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            Do While DBLocked = True
                Try
                    Me.BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").EndCurrentEdit()
                    Dim chgdt_tbl_CHARGES_TRANSPORT As DS_tbl_CHARGES_TRANSPORT = New DS_tbl_CHARGES_TRANSPORT
                    chgdt_tbl_CHARGES_TRANSPORT = DS_tbl_CHARGES_TRANSPORT1.GetChanges
                    If (Not (chgdt_tbl_CHARGES_TRANSPORT) Is Nothing) Then
                        Try
                            OleDbConnection1.Open()
                            DA_tbl_CHARGES_TRANSPORT.Update(chgdt_tbl_CHARGES_TRANSPORT)
                            DS_tbl_CHARGES_TRANSPORT1.Merge(chgdt_tbl_CHARGES_TRANSPORT)
                            DS_tbl_CHARGES_TRANSPORT1.AcceptChanges()
                        Catch ex As Exception
                            ' This first log tag has no (1), so in the log a failed write here
                            ' shows only by the missing number, next to the (2) and (3) entries.
                            AppendSB(Me.Name.ToString & ": Save Transport Charges")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DS_tbl_CHARGES_TRANSPORT1.Merge(chgdt_tbl_CHARGES_TRANSPORT)
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then ' Locked
                        ' Six lock failures in a row reach this prompt: five retries, then the
                        ' question.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Holds until DBLockedPause is cleared elsewhere, then the loop tries
                            ' the whole save again, starting with EndCurrentEdit.
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else ' Another error
                        AppendSB(Me.Name.ToString & ": Save Transport Charges (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' The rethrow below reaches the outer Catch, which shows the error and
                        ' lets the method return normally.
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save Transport Charges (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True ' Pause any background processes
            SplashPause = True ' Freeze SplashScreen
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf &
                   ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False ' Unfreeze SplashScreen
            ProcessingPause = False ' Resume any background processes
        End Try
        If DBLockedProceed = True Then ' Proceed with Next Step
        Else ' Failed and wants to exit (This is a big deal)
        End If
    End Sub
    ''' <summary>
    ''' Impound template version of Save_tbl_DISPATCH, writing through DA_tbl_TEMPLATE_IMPOUNDS.
    ''' </summary>
    Private Sub Save_tbl_TEMPLATE_IMPOUNDS()
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            Do While DBLocked = True
                Try
                    Me.BindingContext(DS_tbl_TEMPLATE_IMPOUNDS1, "tbl_TEMPLATE_IMPOUNDS").EndCurrentEdit()
                    Dim chgdt_tbl_TEMPLATE_IMPOUNDS As DS_tbl_TEMPLATE_IMPOUNDS = New DS_tbl_TEMPLATE_IMPOUNDS
                    chgdt_tbl_TEMPLATE_IMPOUNDS = DS_tbl_TEMPLATE_IMPOUNDS1.GetChanges
                    ' With no edited template rows, nothing is sent and DBLocked is cleared on the
                    ' first pass.
                    If (Not (chgdt_tbl_TEMPLATE_IMPOUNDS) Is Nothing) Then
                        Try
                            OleDbConnection1.Open()
                            DA_tbl_TEMPLATE_IMPOUNDS.Update(chgdt_tbl_TEMPLATE_IMPOUNDS)
                            DS_tbl_TEMPLATE_IMPOUNDS1.Merge(chgdt_tbl_TEMPLATE_IMPOUNDS)
                            DS_tbl_TEMPLATE_IMPOUNDS1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save Impound Template (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' The error is rethrown right after this Merge, so AcceptChanges is
                            ' skipped for this attempt.
                            DS_tbl_TEMPLATE_IMPOUNDS1.Merge(chgdt_tbl_TEMPLATE_IMPOUNDS)
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then ' Locked
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            ' The count rises by one per lock failure and goes back to zero only
                            ' at the prompt or when the method starts.
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else ' Another error
                        AppendSB(Me.Name.ToString & ": Save Impound Template (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Reached only on the normal exit path, whether the write succeeded or the user
            ' answered No.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save Impound Template (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True ' Pause any background processes
            SplashPause = True ' Freeze SplashScreen
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf &
                   ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False ' Unfreeze SplashScreen
            ProcessingPause = False ' Resume any background processes
        End Try
        If DBLockedProceed = True Then ' Proceed with Next Step
        Else ' Failed and wants to exit (This is a big deal)
        End If
    End Sub
    ''' <summary>
    ''' Transport template version of Save_tbl_DISPATCH, writing through DA_tbl_TEMPLATE_TRANSPORTS.
    ''' </summary>
    Private Sub Save_tbl_TEMPLATE_TRANSPORTS()
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            Do While DBLocked = True
                Try
                    Me.BindingContext(DS_tbl_TEMPLATE_TRANSPORTS1, "tbl_TEMPLATE_TRANSPORTS").EndCurrentEdit()
                    Dim chgdt_tbl_TEMPLATE_TRANSPORTS As DS_tbl_TEMPLATE_TRANSPORTS = New DS_tbl_TEMPLATE_TRANSPORTS
                    chgdt_tbl_TEMPLATE_TRANSPORTS = DS_tbl_TEMPLATE_TRANSPORTS1.GetChanges
                    If (Not (chgdt_tbl_TEMPLATE_TRANSPORTS) Is Nothing) Then
                        Try
                            OleDbConnection1.Open()
                            ' Only the rows in the change copy are sent, so unchanged template
                            ' rows are never rewritten.
                            DA_tbl_TEMPLATE_TRANSPORTS.Update(chgdt_tbl_TEMPLATE_TRANSPORTS)
                            DS_tbl_TEMPLATE_TRANSPORTS1.Merge(chgdt_tbl_TEMPLATE_TRANSPORTS)
                            DS_tbl_TEMPLATE_TRANSPORTS1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save Transport Template (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DS_tbl_TEMPLATE_TRANSPORTS1.Merge(chgdt_tbl_TEMPLATE_TRANSPORTS)
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Any message that DBException does not report as a lock goes to the Else
                    ' branch, ends the loop and is shown to the user.
                    If DBException(ex.Message.ToString) = True Then ' Locked
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Same wait on DBLockedPause as in the other saves, blocking this
                            ' thread until it is cleared elsewhere.
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else ' Another error
                        AppendSB(Me.Name.ToString & ": Save Transport Template (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Leaves DBLocked and DBLockedPause True and the count at zero for whichever save runs
            ' next.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save Transport Template (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True ' Pause any background processes
            SplashPause = True ' Freeze SplashScreen
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf &
                   ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False ' Unfreeze SplashScreen
            ProcessingPause = False ' Resume any background processes
        End Try
        If DBLockedProceed = True Then ' Proceed with Next Step
        Else ' Failed and wants to exit (This is a big deal)
        End If
    End Sub

End Class
