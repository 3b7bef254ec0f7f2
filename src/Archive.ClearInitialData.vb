' Empties a fixed set of tables in a database, checks that the main ones really are empty, copies
' the live TowAdmin.mde file into an automatic backup folder, saves pending security-log rows, and
' reloads impound rows. ClearInitialData runs DELETE statements over OleDbConnection1 and then
' calls the Load_ functions against the second dataset set, treating any remaining row or a set
' DBLockedFail as failure. Save_tbl_SECLOG and Load_tbl_IMPOUNDS share form-level lock state
' (DBLockedRetry, DBLockedProceed, DBLocked, DBLockedFail, DBLockedPause), which they reset on
' entry and again after their retry loop. Callers read DBLockedProceed and DBLockedFail afterwards
' to learn the outcome. Whether the connection is closed after each step depends on
' KeepDBConnectionOpen.
Imports System.Data.OleDb
Imports System.IO
Imports System.Threading
Partial Public Class Archive
    Inherits System.Windows.Forms.Form

    Private Function ClearInitialData() As Boolean
        AppendSB("Start Clear Initial")
        Try
            ' The connection string is rebuilt on every call with True as the last
            ' SetConnectionString argument, and the Load_ calls below reuse OleDbConnection1
            ' without setting it again, so the verification reads from the same target the deletes
            ' ran against.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

            ' Each delete reuses an adapter's SelectCommand and runs it with ExecuteNonQuery.
            ' SQL_Delete is placed between DELETE and FROM for every table. Any failure from here
            ' down to tbl_WS_TOWWEB jumps to the outer Catch, skips the remaining tables and
            ' returns False.
            DA_tbl_IMPOUNDS.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_IMPOUNDS"
            DA_tbl_IMPOUNDS.SelectCommand.ExecuteNonQuery()

            DA_tbl_TRANSPORTS.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_TRANSPORTS"
            DA_tbl_TRANSPORTS.SelectCommand.ExecuteNonQuery()

            DA_tbl_DISPATCH.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_DISPATCH"
            DA_tbl_DISPATCH.SelectCommand.ExecuteNonQuery()

            DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_CHARGES_IMPOUND"
            DA_tbl_CHARGES_IMPOUND.SelectCommand.ExecuteNonQuery()

            DA_tbl_CHARGES_TRANSPORT.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_CHARGES_TRANSPORT"
            DA_tbl_CHARGES_TRANSPORT.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_COMMISSION"
            DA_tbl_COMMISSION.SelectCommand.ExecuteNonQuery()

            DA_tbl_INTERESTED_PARTIES.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_INTERESTED_PARTIES"
            DA_tbl_INTERESTED_PARTIES.SelectCommand.ExecuteNonQuery()

            DA_tbl_LIEN_CA.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_LIEN_CA"
            DA_tbl_LIEN_CA.SelectCommand.ExecuteNonQuery()

            DA_tbl_LIEN_IN.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_LIEN_IN"
            DA_tbl_LIEN_IN.SelectCommand.ExecuteNonQuery()

            DA_tbl_LIEN_SALE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_LIEN_SALE"
            DA_tbl_LIEN_SALE.SelectCommand.ExecuteNonQuery()

            DA_tbl_LINKED_FILES.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_LINKED_FILES"
            DA_tbl_LINKED_FILES.SelectCommand.ExecuteNonQuery()

            DA_tbl_NOTES.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_NOTES"
            DA_tbl_NOTES.SelectCommand.ExecuteNonQuery()

            DA_tbl_PAYMENTS_IMPOUND.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_PAYMENTS_IMPOUND"
            DA_tbl_PAYMENTS_IMPOUND.SelectCommand.ExecuteNonQuery()

            DA_tbl_PAYMENTS_TRANSPORT.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_PAYMENTS_TRANSPORT"
            DA_tbl_PAYMENTS_TRANSPORT.SelectCommand.ExecuteNonQuery()

            DA_tbl_RC_DATA.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_RC_DATA"
            DA_tbl_RC_DATA.SelectCommand.ExecuteNonQuery()

            DA_tbl_PRINT_AVR.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_PRINT_AVR"
            DA_tbl_PRINT_AVR.SelectCommand.ExecuteNonQuery()

            DA_tbl_PRINT_NOTICE_OF_CUSTODY.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_PRINT_NOTICE_OF_CUSTODY"
            DA_tbl_PRINT_NOTICE_OF_CUSTODY.SelectCommand.ExecuteNonQuery()

            DA_tbl_PRINT_NOTICE_OF_IMPOUND.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_PRINT_NOTICE_OF_IMPOUND"
            DA_tbl_PRINT_NOTICE_OF_IMPOUND.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_COMMISSION_RATE"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            ' From here on, DA_tbl_COMMISSION_RATE's command is reused for tables that have no
            ' adapter of their own in this method. Each assignment overwrites its CommandText, so
            ' once this method has run, that SelectCommand holds the last DELETE text until other
            ' code sets it again.
            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_DLSDATA"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_EMAIL"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_PRINT_LOG"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_PRINT_MGR"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_QB_HISTORY"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_QB_PPE"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_ROI_TRUCK"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_TASKS"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_TEMPLATE_CHARGES_IMPOUND"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_TEMPLATE_CHARGES_TRANSPORT"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_TEMPLATE_DISPATCH"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_TEMPLATE_IMPOUNDS"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_TEMPLATE_PRINT_SET"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_TEMPLATE_TRANSPORTS"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_TRUCK_MAINTENANCE"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_TXTMSGS"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_WS_AUCTION_HISTORY"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_WS_TOWWEB"
            DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()

            ' Only the tbl_ZIP delete has its own Try. A failure there is logged and the method
            ' carries on to the verification step, while a failure on any other table aborts the
            ' whole method.
            Try
                DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "DELETE " & SQL_Delete & " FROM tbl_ZIP"
                DA_tbl_COMMISSION_RATE.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Initial Archive Clearing")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try

            ' Each load fills the "2" dataset with every row (empty where clause) and returns the
            ' row count, so a nonzero count means the delete left rows behind. The DBLockedFail
            ' check catches a load that gave up, since that also returns 0. For example, if
            ' tbl_NOTES still held 3 rows, Load_tbl_NOTES would return 3 and the method would
            ' return False without checking the later tables. Only these fifteen tables are
            ' checked; the rest are deleted but not reloaded.
            If Load_tbl_IMPOUNDS("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If

            If Load_tbl_TRANSPORTS("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If

            If Load_tbl_DISPATCH("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If
            If Load_tbl_CHARGES_IMPOUND("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If

            If Load_tbl_CHARGES_TRANSPORT("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If

            ' Unlike the other loads, Load_tbl_COMMISSION takes an extra "*" argument before the
            ' dataset id.
            If Load_tbl_COMMISSION("", "*", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If
            If Load_tbl_INTERESTED_PARTIES("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If

            If Load_tbl_LIEN_CA("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If

            If Load_tbl_LIEN_IN("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If

            If Load_tbl_LIEN_SALE("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If
            If Load_tbl_LINKED_FILES("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If
            If Load_tbl_NOTES("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If
            If Load_tbl_PAYMENTS_IMPOUND("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If

            If Load_tbl_PAYMENTS_TRANSPORT("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If
            If Load_tbl_RC_DATA("", 2) > 0 OrElse DBLockedFail Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ' Any failure not handled above disables chkTerms and lnkTerms, logs the error and
            ' shows a message before returning False.
            chkTerms.Enabled = False
            lnkTerms.Enabled = False
            AppendSB(Me.Name.ToString & ": Initial Archive Clearing")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause stay set only while the modal message box is open.
            ' Both are cleared before the one-second sleep.
            ProcessingPause = True
            SplashPause = True
            MsgBox("There was an error in creating the Achive Database, please contact TALVETIA for assistance", , "Archive Data")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
            Return False
        Finally
            ' The Finally also runs after every Return inside the Try, so the connection is closed
            ' on success and on failure unless KeepDBConnectionOpen is True.
            If KeepDBConnectionOpen = False Then
                OleDbConnection1.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when DBLocation\TowAdmin.mde exists and was copied into
    ''' TAFiles\BACKUP\AUTO under a name built from AutoNumberGen(True). A missing source file
    ''' returns False with no message, while a failed copy returns False after logging and showing
    ''' the error.
    ''' </summary>
    Private Function CopyDB() As Boolean
        Dim BackupFName As String = ""
        Dim BackupFPath As String = ""
        CopyDB = False
        BackupFName = "TowAdmin_" & AutoNumberGen(True) & ".mde"
        BackupFPath = DBLocation & "\TAFiles\BACKUP\AUTO\" & BackupFName
        Try
            If File.Exists(DBLocation & "\TowAdmin.mde") Then
                ' If the generated name already exists, one new name is generated and is not
                ' checked again. If that name also exists, the two-argument File.Copy refuses to
                ' overwrite and throws, which lands in the Catch. A missing backup folder also
                ' throws and lands there.
                If File.Exists(BackupFPath) Then
                    BackupFName = "TowAdmin_" & AutoNumberGen(True) & ".mde"
                    BackupFPath = DBLocation & "\TAFiles\BACKUP\AUTO\" & BackupFName
                End If
                File.Copy(DBLocation & "\TowAdmin.mde", BackupFPath)
                CopyDB = True
            End If
        Catch ex As Exception
            CopyDB = False
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("Unable to back up live database before archiving:" & vbCrLf.ToString & vbCrLf.ToString & ex.Message)
            ProcessingPause = False
            Thread.Sleep(1000)
        End Try
    End Function

    Private Sub Save_tbl_SECLOG()
        Dim Connection As String = OleDbConnection1.ConnectionString
        ' The connection string is built with False as the last argument, unlike the True used in
        ' ClearInitialData, and is not set back before the method returns.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        Try
            ' The shared lock state is reset before the loop so that leftovers from an earlier
            ' call do not end the loop early or report a stale failure.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    ' When GDS_tbl_SECLOG holds no rows, the first pass sets DBLocked to False and
                    ' the loop ends without touching the database.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        ' Ending the current edit first commits any row still being edited through
                        ' the binding, so it is included in GetChanges.
                        BindingContext.Item(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim NewDS As New DS_tbl_SECLOG
                        ' GetChanges returns Nothing when no row is added, modified or deleted,
                        ' and in that case Update and the connection handling are skipped
                        ' entirely.
                        NewDS = DS_tbl_SECLOG1.GetChanges
                        If NewDS IsNot Nothing Then
                            Try
                                ' When CheckDBConnection fails, a plain exception is thrown. Its
                                ' message then goes through DBException in the outer handler,
                                ' which decides whether to retry or abort.
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(NewDS)
                                    'Add the changes to the existing - perhaps keeping the RowError for future use
                                    DS_tbl_SECLOG1.Merge(NewDS)
                                    ' AcceptChanges after the merge marks every row as unchanged,
                                    ' so the next save sends only rows added after this one.
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim NewEx As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw NewEx
                                End If
                            Catch NewEx As Exception
                                Throw NewEx
                            Finally
                                If KeepDBConnectionOpen = False Then
                                    OleDbConnection1.Close()
                                End If
                            End Try
                        End If
                    End If
                    ' The resolution line is logged only when at least one retry happened before
                    ' this pass succeeded.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    'See if this is a "record locked" error; if so wait else throw ex
                    If DBException(ex.Message.ToString) Then
                        'Locked exception
                        If DBLockedRetry >= 5 Then
                            ' The user is asked once DBLockedRetry reaches 5. Retries are logged
                            ' as 1 of 5 through 5 of 5, and the sixth lock failure brings up the
                            ' prompt. Answering Yes resets the count to 0, so five more retries
                            ' follow before the next prompt. Answering No ends the loop with
                            ' DBLockedFail set.
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' This is a tight spin on the current thread that does not return
                            ' until DBLockedPause becomes False. Since the value is set back to
                            ' True after every success, the first retry of any later call also
                            ' waits.
                            Do While DBLockedPause = True
                                'Wait for pause to be set by timer
                            Loop
                            ' The pause is re-armed so the next retry also waits for it to be
                            ' cleared.
                            DBLockedPause = True
                        End If
                    Else
                        'not an error we know what to do with 
                        AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' An error that DBException does not recognise stops the loop, marks the
                        ' call as failed and is rethrown to the outer Catch. That Catch logs it a
                        ' second time and shows it to the user.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            Loop
            ' DBLocked and DBLockedPause are put back to True and the retry count to 0 for the
            ' next caller. DBLockedProceed and DBLockedFail keep this call's outcome.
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
            MsgBox("An error has been detected: " & vbCrLf.ToString & vbCrLf.ToString & ex.Message & vbCrLf.ToString & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
        End Try
        ' Pending rows are discarded only if the loop was not abandoned. After a declined wait or
        ' an unrecognised error, DBLockedProceed is False and the rows stay in GDS_tbl_SECLOG for
        ' a later save.
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
            Connection = OleDbConnection1.ConnectionString
        End If
    End Sub
    ''' <summary>
    ''' Discards pending security-log rows without writing them anywhere.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub
    ''' <summary>
    ''' Returns the number of impound rows loaded into the dataset that parDSID selects (1 or 2). It
    ''' uses the same lock retry loop and shared state as Save_tbl_SECLOG, and ClearInitialData
    ''' relies on this count to confirm tbl_IMPOUNDS is empty.
    ''' </summary>
    Private Function Load_tbl_IMPOUNDS(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    ' parWhereClause is appended directly after the table name with no separator,
                    ' so a non-empty clause must supply its own leading space and keyword.
                    DA_tbl_IMPOUNDS.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS" & parWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' A parDSID other than 1 or 2 fills nothing, but the pass still counts as a
                    ' success and ends the loop.
                    Select Case parDSID
                        Case 1
                            ' Clearing before Fill stops rows from an earlier load from staying
                            ' behind and inflating the returned count.
                            DS_tbl_IMPOUNDS1.Clear()
                            DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
                        Case 2
                            DS_tbl_IMPOUNDS2.Clear()
                            DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS2)
                    End Select
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    'See if this is a "record locked" error; if so wait else throw ex
                    If DBException(ex.Message.ToString) Then
                        'Locked exception
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                                'Wait for pause to be set by timer
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        'not an error we know what to do with 
                        AppendSB(Me.Name.ToString & ": Load Impound")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after each attempt when KeepDBConnectionOpen is
                    ' False, so every retry opens it again.
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached when an unrecognised error is rethrown from the loop. At that point
            ' DBLockedProceed is already False, so the return step below yields 0.
            AppendSB(Me.Name.ToString & ": Load Impound (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf.ToString & vbCrLf.ToString & ex.Message & vbCrLf.ToString & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then
                OleDbConnection1.Close()
            End If
        End Try
        ' The result is the row count reported by the form's BindingContext for the chosen
        ' dataset's tbl_IMPOUNDS table, read after the Fill above.
        If DBLockedProceed Then
            Select Case parDSID
                Case 1
                    Return BindingContext.Item(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count
                Case 2
                    Return BindingContext.Item(DS_tbl_IMPOUNDS2, "tbl_IMPOUNDS").Count
                Case Else
                    Return Nothing
            End Select
        Else
            ' Nothing is 0 for an Integer result, so a declined wait, a failure or a parDSID other
            ' than 1 or 2 all return 0, the same as an empty table; ClearInitialData also checks
            ' DBLockedFail so a failed load is not read as cleared.
            Return Nothing
        End If
    End Function
End Class
