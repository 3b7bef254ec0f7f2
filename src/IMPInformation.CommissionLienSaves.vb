' Saves pending edits from the form's commission, commission rate, RC data, lien sale and security
' log datasets back to the database through their data adapters, with one private routine per
' table. Each routine ends the bound edit, takes only the changed rows with GetChanges, writes
' them with the adapter, then merges them back and accepts them so the form's dataset holds no
' pending changes. All the routines share the form-level flags DBLocked, DBLockedRetry,
' DBLockedProceed, DBLockedFail and DBLockedPause, which drive a retry loop when DBException
' recognises a failure as a lock; after every five lock failures the user is asked whether to keep
' waiting. Errors that are not locks are logged through AppendSB and LogGSB, rethrown inside the
' routine, and finally shown in a message box rather than passed to the caller. The security log
' routine also folds in rows gathered in the shared GDS_tbl_SECLOG and empties it only after a
' save that was not abandoned.
Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

#Region "Local Stack Database Support Functions"
    ''' <summary>
    ''' Writes changed tbl_COMMISSION rows and returns nothing, so callers learn the outcome only
    ''' from the shared flags. DBLockedFail is True and DBLockedProceed is False when the user gave
    ''' up waiting or a non-lock error occurred. After a successful save, DBLockedFail is False and
    ''' DBLockedProceed is True.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION()

        Try 'Retry DataBase On Lock
            ' Resets the shared lock state before the first attempt so counts and outcomes from an
            ' earlier save do not carry over. DBLocked starting True is what lets the loop below
            ' run at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each pass is one save attempt. The loop ends only when a pass succeeds, when the
            ' user declines to wait, or when a non-lock error is rethrown out of it.
            While DBLocked = True
                Try
                    ' Commits any edit still in progress in the bound controls into the dataset
                    ' row first; otherwise the value being typed would not appear in GetChanges.
                    Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit() 'flush current edit
                    Dim SaveD1 As New DS_tbl_COMMISSION

                    'get any changes made to the dataset in this form during runtime
                    SaveD1 = DS_tbl_COMMISSION1.GetChanges

                    ' GetChanges returns Nothing when no row is added, modified or deleted. An
                    ' unchanged dataset therefore skips the database entirely but still counts as
                    ' a successful pass.
                    If SaveD1 IsNot Nothing Then ' make sure changes were made
                        Try
                            ' If CheckDBConnection returns False, the exception thrown below
                            ' reaches the outer catch like any other failure, and DBException
                            ' decides from its text whether it is retried as a lock.
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open() 'open database connection
                                End If

                                'merge changes
                                DA_tbl_COMMISSION.Update(SaveD1) 'save updates
                                ' Update writes only the change copy, so merging it back brings
                                ' whatever the adapter stored in those rows into the bound
                                ' dataset. AcceptChanges then marks every row unchanged, so the
                                ' next GetChanges does not send the same rows again.
                                DS_tbl_COMMISSION1.Merge(SaveD1)
                                DS_tbl_COMMISSION1.AcceptChanges()
                            Else
                                Throw New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' This runs even when Update throws, so a failed attempt closes the
                            ' connection before the next retry unless KeepDBConnectionOpen asks
                            ' for it to stay open.
                            If Not KeepDBConnectionOpen Then 'Not bulkupdating
                                OleDbConnection1.Close() 'close database connection
                            End If
                        End Try
                    End If

                    ' A nonzero retry count here means at least one earlier pass hit a lock, so
                    ' the status log records that the lock cleared.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception 'test for lock

                    ' Only messages that DBException accepts as a lock are retried; anything else
                    ' takes the Else branch and aborts the save.
                    If DBException(ex.Message.ToString) Then
                        ' Counting passes: failures 1 to 5 log "Retry 1 of 5" through "Retry 5 of
                        ' 5" and leave DBLockedRetry at 5. The sixth failure therefore lands here
                        ' and asks the user. Yes resets the count to 0, and that same failure is
                        ' then logged as "Retry 1 of 5", starting a new cycle of five.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is raised only while the modal question is open and
                            ' is lowered right after, whichever answer is given.
                            ProcessingPause = True ' autopausing (try closing other programs)

                            ' Answering No ends the loop without saving. Clearing DBLockedProceed
                            ' skips the retry block below, and the rows stay pending in
                            ' DS_tbl_COMMISSION1 because AcceptChanges never ran.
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

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry = DBLockedRetry + 1
                            ' Waits while DBLockedPause reads True, then sets it back to True, so
                            ' the next pass through here waits again for its own release before
                            ' retrying.
                            While DBLockedPause = True 'release only one
                            End While
                            DBLockedPause = True 'pause next releases

                            'loop round again
                        End If
                    Else
                        ' A non-lock failure is logged with its stack and leaves the flags in the
                        ' same failed state as a refusal. It is then rethrown to the outer
                        ' handler, which logs it a second time and shows it to the user.
                        AppendSB(Me.Name.ToString & ": Save_COMMISSION")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While

            ' Reached after a success or a refusal, but not after a rethrown error. It puts
            ' DBLocked and DBLockedPause back to True and zeroes the count, while DBLockedProceed
            ' and DBLockedFail keep the outcome for the caller.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Last stop for errors: the exception is logged and shown in a message box instead of
            ' reaching the caller, so the failure is visible to code only through DBLockedFail.
            AppendSB(Me.Name.ToString & ": Save_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause are held True only while the modal error box is
            ' open.
            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbCrLf _
                   & vbCrLf _
                   & ex.Message _
                   & vbCrLf _
                   & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False

        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Runs the same lock-retry save as Save_tbl_COMMISSION for tbl_COMMISSION_RATE through
    ''' DA_tbl_COMMISSION_RATE. Its log lines name Save_COMMISSION_RATE, so errors from the two
    ''' routines can be told apart.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION_RATE()

        Try 'Retry DataBase On Lock
            ' Clears any retry count or failure left by an earlier save on this form, because
            ' every save routine shares these flags.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True
                Try
                    ' Ends the pending edit on the commission rate binding so that the current
                    ' row's typed values are part of GetChanges.
                    Me.BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").EndCurrentEdit() 'flush current edit
                    Dim SaveD1 As New DS_tbl_COMMISSION_RATE

                    'get any changes made to the dataset in this form during runtime
                    SaveD1 = DS_tbl_COMMISSION_RATE1.GetChanges

                    ' With no changes, the pass skips the database and still clears DBLocked, so
                    ' the loop finishes after one pass.
                    If SaveD1 IsNot Nothing Then ' make sure changes were made
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open() 'open database connection
                                End If

                                'merge changes
                                DA_tbl_COMMISSION_RATE.Update(SaveD1) 'save updates
                                ' Merging and accepting happen only after Update returns. If
                                ' Update throws, the bound dataset keeps its pending rows for the
                                ' next retry.
                                DS_tbl_COMMISSION_RATE1.Merge(SaveD1)
                                DS_tbl_COMMISSION_RATE1.AcceptChanges()
                            Else
                                ' The text of this exception is what DBException inspects, so a
                                ' busy database can enter the same retry cycle as a lock.
                                Throw New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            If Not KeepDBConnectionOpen Then 'Not bulkupdating
                                OleDbConnection1.Close() 'close database connection
                            End If
                        End Try
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception 'test for lock

                    If DBException(ex.Message.ToString) Then
                        ' Five lock failures in a row lead here; the sixth asks the user whether
                        ' to keep waiting.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True ' autopausing (try closing other programs)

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

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry = DBLockedRetry + 1
                            ' Holds this pass until DBLockedPause reads False, then raises it
                            ' again for the following pass.
                            While DBLockedPause = True 'release only one
                            End While
                            DBLockedPause = True 'pause next releases

                            'loop round again
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_COMMISSION_RATE")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While

            ' The final reset leaves DBLockedRetry at 0 and DBLocked True, the same state the next
            ' save routine sets on entry.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_COMMISSION_RATE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbCrLf _
                   & vbCrLf _
                   & ex.Message _
                   & vbCrLf _
                   & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False

        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Saves tbl_RC_DATA with the same retry scheme. It differs from the other routines in forcing
    ''' NoEvents on for the whole save and in ending the edit through EndEdit.
    ''' </summary>
    Private Sub Save_tbl_RC_DATA()
        ' Holds the caller's NoEvents value so that the Finally block can put it back.
        Dim MyState As Boolean = False

        Try 'Retry DataBase On Lock
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' NoEvents is forced True before the first attempt and stays True through every retry
            ' and through the error dialog.
            MyState = NoEvents
            NoEvents = True

            While DBLocked = True
                Try
                    ' Passes this table's binding manager to EndEdit instead of calling
                    ' EndCurrentEdit directly, as the other save routines do.
                    EndEdit(Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA")) 'flush current edit
                    Dim SaveD1 As New DS_tbl_RC_DATA

                    'get any changes made to the dataset in this form during runtime
                    SaveD1 = DS_tbl_RC_DATA1.GetChanges

                    If SaveD1 IsNot Nothing Then ' make sure changes were made
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open() 'open database connection
                                End If

                                'merge changes
                                DA_tbl_RC_DATA.Update(SaveD1) 'save updates
                                ' Runs only after DA_tbl_RC_DATA.Update succeeds, so a failed
                                ' write leaves the bound dataset's changes in place for the retry.
                                DS_tbl_RC_DATA1.Merge(SaveD1)
                                DS_tbl_RC_DATA1.AcceptChanges()
                            Else
                                Throw New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            If Not KeepDBConnectionOpen Then 'Not bulkupdating
                                OleDbConnection1.Close() 'close database connection
                            End If
                        End Try
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception 'test for lock

                    If DBException(ex.Message.ToString) Then
                        ' The prompt comes after every fifth lock failure in a row. For example,
                        ' retries 1 to 5 fail, and the next failure asks the user.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True ' autopausing (try closing other programs)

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

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True 'release only one
                            End While
                            DBLockedPause = True 'pause next releases

                            'loop round again
                        End If
                    Else
                        ' Errors that DBException does not treat as locks stop the save at once
                        ' and are logged under Save_tbl_RC_DATA.
                        AppendSB(Me.Name.ToString & ": Save_tbl_RC_DATA")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbCrLf _
                   & vbCrLf _
                   & ex.Message _
                   & vbCrLf _
                   & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False

        Finally
            ' Restores NoEvents on every path, whether the save succeeds, the user declines to
            ' wait, or the error dialog is shown, so a failed save does not leave it at True.
            NoEvents = MyState
        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Saves tbl_LIEN_SALE through DA_tbl_LIEN_SALE using the shared lock-retry flags. Its success
    ''' and failure are reported to the caller only through DBLockedProceed and DBLockedFail.
    ''' </summary>
    Private Sub Save_tbl_LIEN_SALE()

        Try 'Retry DataBase On Lock
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True
                Try
                    ' Flushes the lien sale binding so that an edit still open in a control is
                    ' included in the changes sent below.
                    Me.BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").EndCurrentEdit() 'flush current edit
                    Dim SaveD1 As New DS_tbl_LIEN_SALE

                    'get any changes made to the dataset in this form during runtime
                    SaveD1 = DS_tbl_LIEN_SALE1.GetChanges

                    ' GetChanges yielding Nothing means nothing to save; the pass then counts as
                    ' successful without opening the connection.
                    If SaveD1 IsNot Nothing Then ' make sure changes were made
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open() 'open database connection
                                End If

                                'merge changes
                                DA_tbl_LIEN_SALE.Update(SaveD1) 'save updates
                                ' Merging the saved copy back and accepting it clears every row
                                ' state, so a second call with no new edits writes nothing.
                                DS_tbl_LIEN_SALE1.Merge(SaveD1)
                                DS_tbl_LIEN_SALE1.AcceptChanges()
                            Else
                                Throw New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            If Not KeepDBConnectionOpen Then 'Not bulkupdating
                                OleDbConnection1.Close() 'close database connection
                            End If
                        End Try
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception 'test for lock

                    If DBException(ex.Message.ToString) Then
                        ' The retry count reaches 5 only after five consecutive lock failures; the
                        ' user's Yes resets it to 0 for another round.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True ' autopausing (try closing other programs)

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

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True 'release only one
                            End While
                            DBLockedPause = True 'pause next releases

                            'loop round again
                        End If
                    Else
                        ' A non-lock error rethrows from here, so the reset that follows the loop
                        ' is skipped and the outer handler reports the error.
                        AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_SALE")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_SALE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbCrLf _
                   & vbCrLf _
                   & ex.Message _
                   & vbCrLf _
                   & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False

        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Saves tbl_SECLOG after merging in rows collected in the shared GDS_tbl_SECLOG, then empties
    ''' that shared table only if the save was not abandoned.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()

        Try 'Retry DataBase On Lock
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True
                Try
                    ' Rows gathered in GDS_tbl_SECLOG are merged into the form's log dataset
                    ' before GetChanges, so they are written along with any edits made here. The
                    ' merge runs again on every retry pass.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG) 'for data tracking, update data from the log
                    End If

                    ' Ends the edit only after the merge, so both the merged rows and any typed
                    ' values are in the dataset when the changes are taken.
                    Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit() 'flush current edit
                    Dim SaveD1 As New DS_tbl_SECLOG

                    'get any changes made to the dataset in this form during runtime
                    SaveD1 = DS_tbl_SECLOG1.GetChanges

                    If SaveD1 IsNot Nothing Then ' make sure changes were made
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open() 'open database connection
                                End If

                                'merge changes
                                DA_tbl_SECLOG.Update(SaveD1) 'save updates
                                ' Merging the change copy back and accepting it marks the saved
                                ' log rows as unchanged in DS_tbl_SECLOG1.
                                DS_tbl_SECLOG1.Merge(SaveD1)
                                DS_tbl_SECLOG1.AcceptChanges()
                            Else
                                Throw New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            If Not KeepDBConnectionOpen Then 'Not bulkupdating
                                OleDbConnection1.Close() 'close database connection
                            End If
                        End Try
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception 'test for lock

                    If DBException(ex.Message.ToString) Then
                        ' A sixth lock failure in a row brings up the wait prompt, as in the other
                        ' save routines.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True ' autopausing (try closing other programs)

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

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True 'release only one
                            End While
                            DBLockedPause = True 'pause next releases

                            'loop round again
                        End If
                    Else
                        ' A non-lock error sets DBLockedProceed False here, which later keeps the
                        ' shared log from being cleared.
                        AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbCrLf _
                   & vbCrLf _
                   & ex.Message _
                   & vbCrLf _
                   & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False

        End Try

        ' The shared log is emptied only when DBLockedProceed is still True, which happens after a
        ' successful pass. After a refusal or a non-lock error, its rows stay in GDS_tbl_SECLOG,
        ' so a later call to Save_tbl_SECLOG merges them again.
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear() 'clear the log, local should be updated
        Else
        End If

    End Sub


    ''' <summary>
    ''' Discards every row in the shared log without writing any of it. Unlike Save_tbl_SECLOG, it
    ''' touches neither the form's dataset nor the database.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub
#End Region

End Class
