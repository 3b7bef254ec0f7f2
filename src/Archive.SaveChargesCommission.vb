' Saves pending edits from the form's impound-charge, transport-charge and commission datasets to
' the database through OleDbConnection1, with one function per table and the same steps in each. A
' save commits the open bound edit, extracts the changed rows, and sends them through the table's
' data adapter. It then merges those rows back into the chosen dataset copy and accepts them. A
' retry loop wraps each save: lock errors recognised by DBException are retried, and after five in
' a row the user is asked whether to keep waiting, while other errors are logged and rethrown to
' an outer handler that displays them. All three functions share the form fields DBLocked,
' DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause, and each resets them on entry
' and on exit.
Partial Public Class Archive
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' parDSID picks dataset copy 1 or 2; any other value matches no Case, so nothing is written
    ''' and the result is True. No exception leaves this function: a non-lock failure is shown in a
    ''' message box and the result is False.
    ''' </summary>
    Private Function Save_tbl_CHARGES_IMPOUND(ByVal parDSID As Integer) As Boolean
        Try
            ' DBLocked keeps the While running until a pass succeeds or gives up, DBLockedProceed
            ' becomes the return value, and DBLockedRetry counts lock failures since the last
            ' prompt.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass is a whole save attempt, so after a lock error EndCurrentEdit and
            ' GetChanges run again on the next pass.
            While DBLocked = True
                Try
                    Select Case parDSID
                        Case 1
                            ' Pushes any edit still open in a bound control into its dataset row,
                            ' so GetChanges below includes it.
                            Me.BindingContext.Item(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").EndCurrentEdit()
                            Dim objDST_tbl_CHARGES_IMPOUND As New DS_tbl_CHARGES_IMPOUND
                            ' GetChanges returns Nothing when no row was added, changed or
                            ' deleted; the adapter is then skipped and the pass counts as a
                            ' success.
                            objDST_tbl_CHARGES_IMPOUND = DS_tbl_CHARGES_IMPOUND1.GetChanges()
                            If objDST_tbl_CHARGES_IMPOUND IsNot Nothing Then
                                Try
                                    ' Opens only when closed, so a connection kept open under
                                    ' KeepDBConnectionOpen is reused.
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_CHARGES_IMPOUND.Update(objDST_tbl_CHARGES_IMPOUND)
                                    ' Update runs on the change copy, so merging it back carries
                                    ' any values the adapter set on those rows into the bound
                                    ' dataset. AcceptChanges then marks every row unchanged so a
                                    ' later save does not submit them again.
                                    DS_tbl_CHARGES_IMPOUND1.Merge(objDST_tbl_CHARGES_IMPOUND)
                                    DS_tbl_CHARGES_IMPOUND1.AcceptChanges()
                                Catch exSQL1 As Exception
                                    AppendSB(Name.ToString & ": " & "Save Impound Charges (1)")
                                    AppendSB("Message: " & exSQL1.Message)
                                    AppendSB("Stack: " & exSQL1.StackTrace)
                                    LogGSB()
                                    ' Rethrown after logging so the handler below can test the
                                    ' message for a lock error.
                                    Throw exSQL1
                                Finally
                                    ' Unless KeepDBConnectionOpen is set, the connection is closed
                                    ' after each attempt, failed or not, so a retry reopens it.
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If

                        Case 2
                            ' Same steps against the second dataset instance; both copies go
                            ' through DA_tbl_CHARGES_IMPOUND.
                            Me.BindingContext.Item(DS_tbl_CHARGES_IMPOUND2, "tbl_CHARGES_IMPOUND").EndCurrentEdit()
                            Dim objDST_tbl_CHARGES_IMPOUND As New DS_tbl_CHARGES_IMPOUND
                            objDST_tbl_CHARGES_IMPOUND = DS_tbl_CHARGES_IMPOUND2.GetChanges()
                            If objDST_tbl_CHARGES_IMPOUND IsNot Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_CHARGES_IMPOUND.Update(objDST_tbl_CHARGES_IMPOUND)
                                    DS_tbl_CHARGES_IMPOUND2.Merge(objDST_tbl_CHARGES_IMPOUND)
                                    DS_tbl_CHARGES_IMPOUND2.AcceptChanges()
                                Catch exSQL2 As Exception
                                    AppendSB(Name.ToString & ": " & "Save Impound Charges (2)")
                                    AppendSB("Message: " & exSQL2.Message)
                                    AppendSB("Stack: " & exSQL2.StackTrace)
                                    LogGSB()
                                    Throw exSQL2
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    ' A nonzero count means earlier passes hit a lock, so the log notes that it
                    ' cleared.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' True from DBException sends the error down the retry path; any other message
                    ' is logged and rethrown.
                    If DBException(ex.Message.ToString) = True Then
                        ' Trace: the first five lock errors log "Retry 1 of 5" through "Retry 5 of
                        ' 5" and leave the count at 5, so the sixth reaches this prompt. Yes
                        ' resets the count to 0 and the next line reads "Retry 1 of 5" again; No
                        ' clears DBLocked and DBLockedProceed so the loop ends and the function
                        ' returns False.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?",
                                      MsgBoxStyle.YesNo,
                                      "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Holds the retry until DBLockedPause reads False, then sets it True
                            ' again so the next lock error waits the same way.
                            While DBLockedPause = True : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": " & "Save Impound Charges (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Marks failure before rethrowing so the outer handler leaves
                        ' DBLockedProceed False and the function returns False.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after every pass, so the connection is closed between retries unless
                    ' KeepDBConnectionOpen is set.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            ' Returns the shared flags to their starting state, with DBLockedPause left True.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Catches rethrown non-lock errors and anything thrown outside the loop; the error is
            ' logged and shown, not passed to the caller.
            AppendSB(Name.ToString & ": " & "Save Impound Charges (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are held True only while the error dialog is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,
                   MsgBoxStyle.OkOnly,
                   Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try

        ' Mirrors DBLockedProceed: True after a successful pass, no pending changes, or an
        ' unmatched parDSID; False when the user stopped waiting or a non-lock error was caught.
        Save_tbl_CHARGES_IMPOUND = False
        If DBLockedProceed = True Then
            Save_tbl_CHARGES_IMPOUND = True
        Else
            Save_tbl_CHARGES_IMPOUND = False
        End If
    End Function

    ''' <summary>
    ''' Same save-and-retry steps as the impound save, applied to the transport-charge dataset
    ''' copies and DA_tbl_CHARGES_TRANSPORT.
    ''' </summary>
    Private Function Save_tbl_CHARGES_TRANSPORT(ByVal parDSID As Integer) As Boolean
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Select Case parDSID
                        Case 1
                            ' Commits the open bound edit so GetChanges sees it.
                            Me.BindingContext.Item(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").EndCurrentEdit()
                            Dim objDST_tbl_CHARGES_TRANSPORT As New DS_tbl_CHARGES_TRANSPORT
                            ' Nothing here means no pending rows, so the adapter is not called.
                            objDST_tbl_CHARGES_TRANSPORT = DS_tbl_CHARGES_TRANSPORT1.GetChanges()
                            If objDST_tbl_CHARGES_TRANSPORT IsNot Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_CHARGES_TRANSPORT.Update(objDST_tbl_CHARGES_TRANSPORT)
                                    ' Merge brings adapter-set values back into the bound copy,
                                    ' and AcceptChanges stops those rows from being sent again.
                                    DS_tbl_CHARGES_TRANSPORT1.Merge(objDST_tbl_CHARGES_TRANSPORT)
                                    DS_tbl_CHARGES_TRANSPORT1.AcceptChanges()
                                Catch exSQL2 As Exception
                                    AppendSB(Name.ToString & ": " & "Save Transport Charges")
                                    AppendSB("Message: " & exSQL2.Message)
                                    AppendSB("Stack: " & exSQL2.StackTrace)
                                    LogGSB()
                                    Throw exSQL2
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If

                        Case 2
                            ' Second copy; it goes through the same adapter as copy 1.
                            Me.BindingContext.Item(DS_tbl_CHARGES_TRANSPORT2, "tbl_CHARGES_TRANSPORT").EndCurrentEdit()
                            Dim objDST_tbl_CHARGES_TRANSPORT As New DS_tbl_CHARGES_TRANSPORT
                            objDST_tbl_CHARGES_TRANSPORT = DS_tbl_CHARGES_TRANSPORT2.GetChanges()
                            If objDST_tbl_CHARGES_TRANSPORT IsNot Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_CHARGES_TRANSPORT.Update(objDST_tbl_CHARGES_TRANSPORT)
                                    DS_tbl_CHARGES_TRANSPORT2.Merge(objDST_tbl_CHARGES_TRANSPORT)
                                    DS_tbl_CHARGES_TRANSPORT2.AcceptChanges()
                                Catch exSQL2 As Exception
                                    AppendSB(Name.ToString & ": " & "Save Transport Charges")
                                    AppendSB("Message: " & exSQL2.Message)
                                    AppendSB("Stack: " & exSQL2.StackTrace)
                                    LogGSB()
                                    Throw exSQL2
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' After five consecutive lock errors the user decides: Yes restarts the
                        ' count at 0, No ends the loop with a False result.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?",
                                      MsgBoxStyle.YesNo,
                                      "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits for DBLockedPause to read False before the next attempt, then
                            ' raises it again.
                            While DBLockedPause = True : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": " & "Save Transport Charges (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' A non-lock error ends the loop with DBLockedProceed False before being
                        ' rethrown to the outer handler.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            ' Resets the shared loop flags for the next save.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Logs and displays the error instead of passing it to the caller; the result then
            ' depends on DBLockedProceed.
            AppendSB(Name.ToString & ": " & "Save Transport Charges (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,
                   MsgBoxStyle.OkOnly,
                   Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try

        ' True unless the user declined to wait or a non-lock error was caught.
        Save_tbl_CHARGES_TRANSPORT = False
        If DBLockedProceed = True Then
            Save_tbl_CHARGES_TRANSPORT = True
        Else
            Save_tbl_CHARGES_TRANSPORT = False
        End If
    End Function

    ''' <summary>
    ''' Same save-and-retry steps for the commission dataset copies through DA_tbl_COMMISSION;
    ''' parDSID values other than 1 or 2 write nothing and return True.
    ''' </summary>
    Private Function Save_tbl_COMMISSION(ByVal parDSID As Integer) As Boolean
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Select Case parDSID
                        Case 1
                            ' Commits the open bound edit before the changed rows are taken.
                            Me.BindingContext.Item(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit()
                            Dim objDST_tbl_COMMISSION As New DS_tbl_COMMISSION
                            ' GetChanges gives Nothing when there is nothing to save, and the pass
                            ' then succeeds without touching the database.
                            objDST_tbl_COMMISSION = DS_tbl_COMMISSION1.GetChanges()
                            If objDST_tbl_COMMISSION IsNot Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_COMMISSION.Update(objDST_tbl_COMMISSION)
                                    ' Update writes the change copy; Merge and AcceptChanges then
                                    ' align the bound dataset and clear its pending state.
                                    DS_tbl_COMMISSION1.Merge(objDST_tbl_COMMISSION)
                                    DS_tbl_COMMISSION1.AcceptChanges()
                                Catch exSQL2 As Exception
                                    AppendSB(Name.ToString & ": " & "Save Commission")
                                    AppendSB("Message: " & exSQL2.Message)
                                    AppendSB("Stack: " & exSQL2.StackTrace)
                                    LogGSB()
                                    Throw exSQL2
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If

                        Case 2
                            ' Second commission copy, sharing DA_tbl_COMMISSION with the first.
                            Me.BindingContext.Item(DS_tbl_COMMISSION2, "tbl_COMMISSION").EndCurrentEdit()
                            Dim objDST_tbl_COMMISSION As New DS_tbl_COMMISSION
                            objDST_tbl_COMMISSION = DS_tbl_COMMISSION2.GetChanges()
                            If objDST_tbl_COMMISSION IsNot Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_COMMISSION.Update(objDST_tbl_COMMISSION)
                                    DS_tbl_COMMISSION2.Merge(objDST_tbl_COMMISSION)
                                    DS_tbl_COMMISSION2.AcceptChanges()
                                Catch exSQL2 As Exception
                                    AppendSB(Name.ToString & ": " & "Save Commission")
                                    AppendSB("Message: " & exSQL2.Message)
                                    AppendSB("Stack: " & exSQL2.StackTrace)
                                    LogGSB()
                                    Throw exSQL2
                                Finally
                                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Lock errors are retried; anything else is logged, ends the loop and is
                    ' rethrown.
                    If DBException(ex.Message.ToString) = True Then
                        ' Prompts after five lock errors in a row; No makes the function return
                        ' False.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?",
                                      MsgBoxStyle.YesNo,
                                      "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Blocks until DBLockedPause reads False, then sets it True for the
                            ' next wait.
                            While DBLockedPause = True : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": " & "Save_COMMISSION")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Non-lock failure: DBLockedProceed stays False so the result is False
                        ' after the outer handler runs.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            ' Restores the shared flags after the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Shows the error to the user and swallows it; the caller only sees the Boolean
            ' result.
            AppendSB(Name.ToString & ": " & "Save_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,
                   MsgBoxStyle.OkOnly,
                   Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try

        ' True after a successful pass or when nothing was pending; False when the user declined
        ' to wait or a non-lock error was caught.
        Save_tbl_COMMISSION = False
        If DBLockedProceed = True Then
            Save_tbl_COMMISSION = True
        Else
            Save_tbl_COMMISSION = False
        End If
    End Function

End Class
