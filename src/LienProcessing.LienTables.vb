Imports Telerik.WinControls.UI
Partial Public Class LienProcessing
    Inherits System.Windows.Forms.Form

#Region " Alert Routines "

#Region " Collect Data Modules (all)"
    ''' <summary>
    ''' Saves pending auction history edits, retrying while DBException reports a lock. If the
    ''' operator gives up on a lock, the routine ends quietly with DBLockedFail True. Any other
    ''' error is logged and shown in a message box; it is not raised to the caller.
    ''' </summary>
    Private Sub Save_tbl_WS_AUCTION_HISTORY()

        Try
            'Initial Lock is 0, is this New operation (initialize Logic)
            DBLockedRetry = 0
            ' These shared flags drive the retry loop and are reset here. Two of these routines
            ' must not run at once, or each overwrites the other's loop state.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Initial Lock is 0, as this a New operation (will use Global vars)
            'Start of Lock Logic
            While DBLocked

                ' EndCurrentEdit runs first so the row still being edited in bound controls is
                ' included in GetChanges. It runs again on every retry.
                Try
                    'Make the attempt  automatic

                    'Update the database file
                    Me.BindingContext(Me.DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").EndCurrentEdit()

                    Dim myChangedRecords As New DS_tbl_WS_AUCTION_HISTORY
                    ' GetChanges returns Nothing when no row was added, modified or deleted. In
                    ' that case the database is not touched and the pass counts as a success.
                    myChangedRecords = DS_tbl_WS_AUCTION_HISTORY1.GetChanges
                    If Not myChangedRecords Is Nothing Then
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            DA_tbl_WS_AUCTION_HISTORY.Update(myChangedRecords)
                            ' Merging the changes copy back carries any values the adapter wrote
                            ' into those rows during Update. AcceptChanges then marks the rows
                            ' unchanged, so the next save does not send them again.
                            DS_tbl_WS_AUCTION_HISTORY1.Merge(myChangedRecords)
                            DS_tbl_WS_AUCTION_HISTORY1.AcceptChanges()


                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save AuctionHistory (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' This log runs before the lock check below, so a locked database also
                            ' writes these lines on every failed attempt.
                            Throw ex
                        Finally
                            ' The connection is closed even on failure, so each retry reopens from
                            ' a closed state. The outer Finally closes it again, which has no
                            ' effect on a closed connection.
                            OleDbConnection1.Close()
                        End Try
                    End If

                    '================================ Exit on Success ========================
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    'Is this a locked Database issue?
                    If DBException(ex.Message.ToString) Then

                        'If we have auto retried 5 times, is this a Stall? Then ask operator
                        If DBLockedRetry >= 5 Then 'changed from 10

                            ' This is reached on the sixth consecutive lock failure, after
                            ' failures one to five have raised DBLockedRetry from 0 to 5. A Yes
                            ' resets the count, so the next prompt comes after five more failures.
                            AppendSB("Continue to Wait?")

                            'tell the system to pause all processing
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' Answering No ends the loop with no further attempt and no
                                ' exception. The caller learns of it only through DBLockedFail.
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            'Clear flag to ask the question
                            DBLockedRetry = 0

                            'Release processing, but flag is reset prior to answering the question
                            ProcessingPause = False
                        End If

                        If DBLockedProceed Then
                            ' The number shown is taken before the increment, so the first retry
                            ' reads "1 of 5", and the first retry after a Yes also reads "1 of 5".
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry += 1
                            ' This blocks the thread until other code sets DBLockedPause to False.
                            ' This routine itself only ever sets it True.
                            While DBLockedPause
                                'tight loop waiting for other thread to set false
                            End While
                            'In Main Form Timer, its a 1 second delay to retry.  By setting this Pause True, it will delay again
                            'giving the OS time to let go, in testing really never goes beyond 1 second.  If for testing it delays
                            'a couple of times, no matter, we just need to see the MsgBox is no longer appearing, meaning our
                            'code has stopped at the lock.  Yeah!

                            DBLockedPause = True

                        End If

                    Else
                        'Exception is NOT reporting a Locked database, so report the issue, log it
                        AppendSB(Me.Name.ToString & ": Save AuctionHistory (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        'set error logic
                        DBLockedProceed = False
                        ' A non-lock error ends the loop and goes to the outer catch, which logs
                        ' it again and shows it but does not rethrow.
                        DBLocked = False
                        DBLockedFail = True

                        'throw exception out to larger trap
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While

            'End of Lock Logic
            DBLocked = True
            ' Loop flags go back to their starting values for the next routine. DBLockedFail is
            ' left as set, so it still reports the outcome after return.
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save AuctionHistory (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            'tell the system to pause all processing
            ProcessingPause = True
            ' Both pause flags are held True only while the error box is open and are cleared once
            ' it closes.
            SplashPause = True

            'other wise an unknown error
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub
    ''' <summary>
    ''' Loads tbl_LIEN_CA rows into DS_Lien_CA1 under the same lock retry protocol as the auction
    ''' history save. SQLWhereClause is appended straight after the table name, so it must begin
    ''' with a space, as in " WHERE ...". An empty clause selects every row.
    ''' </summary>
    Private Sub Load_tbl_LIEN_CA(ByVal SQLWhereClause As String)
        Try
            'Initial Lock is 0, is this New operation (initialize Logic)
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Initial Lock is 0, as this a New operation (will use Global vars)
            'Start of Lock Logic
            While DBLocked

                Try
                    'Make the attempt  automatic

                    'Fill the dataset with the entire table
                    OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA" & SQLWhereClause
                    ' Fill would open and close a closed connection by itself. Opening it here
                    ' keeps it open until the Finally closes it.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    ' Clearing first means each load, including a retry after a partial Fill,
                    ' holds only the rows of this query. Without it, Fill would add to the rows of
                    ' the previous load.
                    DS_Lien_CA1.Clear()
                    DA_Lien_CA.Fill(DS_Lien_CA1)

                    '================================ Exit on Success ========================
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    'Is this a locked Database issue?
                    If DBException(ex.Message.ToString) Then

                        'If we have auto retried 5 times, is this a Stall? Then ask operator
                        If DBLockedRetry >= 5 Then 'changed from 10

                            ' As in the save routines, the sixth consecutive lock failure asks the
                            ' operator. A Yes starts the count over.
                            AppendSB("Continue to Wait?")

                            'tell the system to pause all processing
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            'Clear flag to ask the question
                            DBLockedRetry = 0

                            'Release processing, but flag is reset prior to answering the question
                            ProcessingPause = False
                        End If

                        If DBLockedProceed Then
                            ' The shown number is computed before the increment, so it runs 1 to
                            ' 5.
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry += 1
                            While DBLockedPause
                                'tight loop waiting for other thread to set false
                            End While
                            'In Main Form Timer, its a 1 second delay to retry.  By setting this Pause True, it will delay again
                            'giving the OS time to let go, in testing really never goes beyond 1 second.  If for testing it delays
                            'a couple of times, no matter, we just need to see the MsgBox is no longer appearing, meaning our
                            'code has stopped at the lock.  Yeah!

                            DBLockedPause = True

                        End If

                    Else
                        'Exception is NOT reporting a Locked database, so report the issue, log it
                        AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_CA (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        'set error logic
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        'throw exception out to larger trap
                        Throw ex
                    End If
                Finally
                    ' Close runs on success, on a lock retry and on the rethrow, so the next pass
                    ' finds the connection closed and the open above reopens it.
                    OleDbConnection1.Close()
                End Try
            End While

            'End of Lock Logic
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Only a non-lock error, or an error while handling one, reaches here. The load then
            ' ends with whatever rows DS_Lien_CA1 holds after the Clear.
            AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_CA (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            'tell the system to pause all processing
            ProcessingPause = True
            SplashPause = True

            'other wise an unknown error
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub
    ''' <summary>
    ''' Saves DS_Lien_CA1 the same way as the auction history save. Here the inner catch only
    ''' rethrows, so a lock failure writes no error log, and a non-lock error is logged once below.
    ''' </summary>
    Private Sub Save_tbl_LIEN_CA()

        Try
            'Initial Lock is 0, is this New operation (initialize Logic)
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Initial Lock is 0, as this a New operation (will use Global vars)
            'Start of Lock Logic
            While DBLocked

                Try
                    'Make the attempt  automatic

                    'Update the database file
                    Me.BindingContext(DS_Lien_CA1, "tbl_LIEN_CA").EndCurrentEdit()

                    Dim myChangedRecords As New DS_Lien_CA
                    myChangedRecords = DS_Lien_CA1.GetChanges()
                    If Not myChangedRecords Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            DA_Lien_CA.Update(myChangedRecords)
                            DS_Lien_CA1.Merge(myChangedRecords)
                            ' AcceptChanges follows the Merge, so rows written by this save are no
                            ' longer counted as changes.
                            DS_Lien_CA1.AcceptChanges()

                        Catch ex As Exception
                            ' The rethrow hands the error to the outer catch, where DBException
                            ' decides between a retry and a logged failure.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If

                    '================================ Exit on Success ========================
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    'Is this a locked Database issue?
                    If DBException(ex.Message.ToString) Then

                        'If we have auto retried 5 times, is this a Stall? Then ask operator
                        If DBLockedRetry >= 5 Then 'changed from 10

                            AppendSB("Continue to Wait?")

                            'tell the system to pause all processing
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            'Clear flag to ask the question
                            DBLockedRetry = 0

                            'Release processing, but flag is reset prior to answering the question
                            ProcessingPause = False
                        End If

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry += 1
                            While DBLockedPause
                                'tight loop waiting for other thread to set false
                            End While
                            'In Main Form Timer, its a 1 second delay to retry.  By setting this Pause True, it will delay again
                            'giving the OS time to let go, in testing really never goes beyond 1 second.  If for testing it delays
                            'a couple of times, no matter, we just need to see the MsgBox is no longer appearing, meaning our
                            'code has stopped at the lock.  Yeah!

                            DBLockedPause = True

                        End If

                    Else
                        'Exception is NOT reporting a Locked database, so report the issue, log it
                        AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_CA (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        'set error logic
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        'throw exception out to larger trap
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While

            'End of Lock Logic
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_CA (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            'tell the system to pause all processing
            ProcessingPause = True
            SplashPause = True

            'other wise an unknown error
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub
    ''' <summary>
    ''' Loads tbl_LIEN_IN rows into DS_tbl_LIEN_IN1 under the same protocol. The query text is set
    ''' on the adapter's own SelectCommand, and SQLWhereClause must again begin with a space.
    ''' </summary>
    Private Sub Load_tbl_LIEN_IN(ByVal SQLWhereClause As String)
        Try
            'Initial Lock is 0, is this New operation (initialize Logic)
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Initial Lock is 0, as this a New operation (will use Global vars)
            'Start of Lock Logic
            While DBLocked

                Try
                    'Make the attempt  automatic

                    'Fill the dataset with the entire table
                    DA_tbl_LIEN_IN.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN" & SQLWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    ' Clearing before Fill keeps a retry from leaving rows of an earlier load in
                    ' the dataset.
                    DS_tbl_LIEN_IN1.Clear()
                    DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)

                    '================================ Exit on Success ========================
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    'Is this a locked Database issue?
                    If DBException(ex.Message.ToString) Then

                        'If we have auto retried 5 times, is this a Stall? Then ask operator
                        If DBLockedRetry >= 5 Then 'changed from 10

                            AppendSB("Continue to Wait?")

                            'tell the system to pause all processing
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            'Clear flag to ask the question
                            DBLockedRetry = 0

                            'Release processing, but flag is reset prior to answering the question
                            ProcessingPause = False
                        End If

                        If DBLockedProceed Then
                            ' The count is shown before the increment, as in the other routines.
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry += 1
                            While DBLockedPause
                                'tight loop waiting for other thread to set false
                            End While
                            'In Main Form Timer, its a 1 second delay to retry.  By setting this Pause True, it will delay again
                            'giving the OS time to let go, in testing really never goes beyond 1 second.  If for testing it delays
                            'a couple of times, no matter, we just need to see the MsgBox is no longer appearing, meaning our
                            'code has stopped at the lock.  Yeah!

                            DBLockedPause = True

                        End If

                    Else
                        'Exception is NOT reporting a Locked database, so report the issue, log it
                        AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_IN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        'set error logic
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        'throw exception out to larger trap
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While

            'End of Lock Logic
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_IN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            'tell the system to pause all processing
            ProcessingPause = True
            SplashPause = True

            'other wise an unknown error
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub
    ''' <summary>
    ''' Saves DS_tbl_LIEN_IN1 the same way as Save_tbl_LIEN_CA. Nothing is sent when GetChanges
    ''' finds no pending rows.
    ''' </summary>
    Private Sub Save_tbl_LIEN_IN()

        Try
            'Initial Lock is 0, is this New operation (initialize Logic)
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Initial Lock is 0, as this a New operation (will use Global vars)
            'Start of Lock Logic
            While DBLocked

                Try
                    'Make the attempt  automatic

                    'Update the database file
                    Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_LIEN_IN").EndCurrentEdit()

                    Dim myChangedRecords As New DS_tbl_LIEN_IN
                    myChangedRecords = DS_tbl_LIEN_IN1.GetChanges()
                    If Not myChangedRecords Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            DA_tbl_LIEN_IN.Update(myChangedRecords)
                            DS_tbl_LIEN_IN1.Merge(myChangedRecords)
                            ' Rows accepted here are not resent by a later save.
                            DS_tbl_LIEN_IN1.AcceptChanges()

                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If

                    '================================ Exit on Success ========================
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    'Is this a locked Database issue?
                    If DBException(ex.Message.ToString) Then

                        'If we have auto retried 5 times, is this a Stall? Then ask operator
                        If DBLockedRetry >= 5 Then 'changed from 10

                            AppendSB("Continue to Wait?")

                            'tell the system to pause all processing
                            ProcessingPause = True

                            ' The operator is asked only after five automatic retries. A No leaves
                            ' the loop with DBLockedFail True and no exception.
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            'Clear flag to ask the question
                            DBLockedRetry = 0

                            'Release processing, but flag is reset prior to answering the question
                            ProcessingPause = False
                        End If

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry += 1
                            While DBLockedPause
                                'tight loop waiting for other thread to set false
                            End While
                            'In Main Form Timer, its a 1 second delay to retry.  By setting this Pause True, it will delay again
                            'giving the OS time to let go, in testing really never goes beyond 1 second.  If for testing it delays
                            'a couple of times, no matter, we just need to see the MsgBox is no longer appearing, meaning our
                            'code has stopped at the lock.  Yeah!

                            DBLockedPause = True

                        End If

                    Else
                        'Exception is NOT reporting a Locked database, so report the issue, log it
                        AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_IN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        'set error logic
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        'throw exception out to larger trap
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While

            'End of Lock Logic
            DBLocked = True
            ' These resets leave DBLocked and DBLockedPause True and the count at 0 for the next
            ' routine. DBLockedFail keeps this call's result.
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_IN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            'tell the system to pause all processing
            ProcessingPause = True
            SplashPause = True

            'other wise an unknown error
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Writes the form's data back through UpdateDataSet, retrying on locks. Unlike the routines
    ''' above it has no outer catch. A non-lock error is logged and the loop ends with DBLockedFail
    ''' True, but nothing is rethrown and no message is shown, so callers must check DBLockedFail.
    ''' </summary>
    Public Sub SaveDataset()
        Select Case TowAdminWA.StateName
            Case "FL"
            Case "CA"
                ' Only California runs a step before the save. The other listed states, and any
                ' unlisted value, go straight to the save.
                CA_NoNulls()
            Case "IN"
            Case "TX"
            Case "WA"
        End Select

        'Initial Lock is 0, is this New operation (initialize Logic)
        DBLockedRetry = 0
        DBLockedProceed = True
        DBLocked = True
        DBLockedFail = False

        'Initial Lock is 0, as this a New operation (will use Global vars)
        'Start of Lock Logic
        While DBLocked

            ' UpdateDataSet runs in full again on each retry, so any work it did before the lock
            ' error is repeated.
            Try
                'Rebuild the data from the application into the dataset (must be in roder to update the dataset from opened caseread
                UpdateDataSet()

                '================================ Exit on Success ========================
                If DBLockedRetry > 0 Then
                    AppendSB("Lock Resolved, Access Success")
                End If
                DBLocked = False

            Catch ex As Exception
                'Is this a locked Database issue?
                If DBException(ex.Message.ToString) Then

                    'If we have auto retried 5 times, is this a Stall? Then ask operator
                    If DBLockedRetry >= 5 Then

                        AppendSB("Continue to Wait?")

                        'tell the system to pause all processing
                        ProcessingPause = True

                        If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                            AppendSB("No")
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                        Else
                            AppendSB("Yes")
                        End If
                        'Clear flag to ask the question
                        DBLockedRetry = 0

                        'Release processing, but flag is reset prior to answering the question
                        ProcessingPause = False
                    End If

                    If DBLockedProceed Then
                        ' The shown number is taken before the increment, so it reads 1 to 5.
                        AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                        DBLockedRetry += 1
                        ' The thread waits here until other code sets DBLockedPause to False. It
                        ' is set True again below so that the next retry waits again.
                        While DBLockedPause
                            'tight loop waiting for other thread to set false
                        End While
                        'In Main Form Timer, its a 1 second delay to retry.  By setting this Pause True, it will delay again
                        'giving the OS time to let go, in testing really never goes beyond 1 second.  If for testing it delays
                        'a couple of times, no matter, we just need to see the MsgBox is no longer appearing, meaning our
                        'code has stopped at the lock.  Yeah!

                        DBLockedPause = True
                    End If

                Else  'other exception not lock
                    ' This branch neither rethrows nor shows a message. The failure reaches the
                    ' log and DBLockedFail only.
                    AppendSB(Me.Name.ToString & ": SaveDataset")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    'set error logic
                    DBLockedProceed = False
                    DBLocked = False
                    DBLockedFail = True

                End If
            End Try
        End While

        'End of Lock Logic
        DBLocked = True
        ' Loop flags return to their starting values. DBLockedFail still holds this call's result
        ' for the caller.
        DBLockedPause = True
        DBLockedRetry = 0

    End Sub
#End Region

End Class
