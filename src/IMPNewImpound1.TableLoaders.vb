' Loads impound rows, impound charges, impound templates, template charges and invoice-number
' figures into the form's datasets over the shared OleDbConnection1. Each loader follows the same
' steps: build the SELECT, check the connection, open it, clear the target dataset, fill it, then
' close the connection in Finally. DBException decides which errors count as lock errors. Those
' are retried with a status message, and after five retries the user chooses whether to keep
' waiting. Any other error is logged, flagged in DBLockedFail and shown in a message box rather
' than thrown to the caller. All loaders share the form-level flags DBLocked, DBLockedProceed,
' DBLockedFail, DBLockedRetry and DBLockedPause, so two loaders running at once would overwrite
' each other's state.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Partial Public Class IMPNewImpound1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_tbl_IMPOUNDS2 with the tbl_IMPOUNDS rows that match WhereClause and returns the
    ''' number of rows the form's binding holds for that table. WhereClause is appended straight
    ''' after the table name, so it needs its own leading space, e.g. " WHERE X = 1"; an empty
    ''' string loads every row. parUseArchive is passed to SetConnectionString on every attempt.
    ''' When the load is abandoned (the user stops waiting, or a non-lock error occurs), the
    ''' function reaches its end without Return, so the caller gets 0.
    ''' </summary>
    Private Function Load_tbl_IMPOUNDS(ByVal WhereClause As String, ByVal parUseArchive As Boolean) As Integer
        Try
            ' Reset the shared lock state: the retry counter goes to zero, proceeding is assumed,
            ' and DBLocked is set True so the loop body runs at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' The connection string is rebuilt on every attempt, so the archive choice
                    ' holds across retries; the other loaders in this file never set it and use
                    ' whatever it was last set to.
                    OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, parUseArchive)

                    DA_tbl_IMPOUNDS.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS" & WhereClause

                    ' When CheckDBConnection returns False, the exception thrown below goes to the
                    ' same catch, where DBException decides whether it is retried as a lock.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Clearing just before the fill stops rows from an earlier call from
                        ' mixing with the new result; each retry clears the dataset again before
                        ' filling.
                        DS_tbl_IMPOUNDS2.Clear()
                        DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS2)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If

                    ' Logged only when at least one lock retry happened before this success.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    ' Retry count worked example: the first five lock errors log "Retry 1 of 5"
                    ' through "Retry 5 of 5". On the sixth, DBLockedRetry is already 5, so the
                    ' user is asked. Yes resets the counter to 0, and the next message reads
                    ' "Retry 1 of 5" again. No clears DBLocked and DBLockedProceed, so the loop
                    ' ends with nothing loaded and DBLockedFail True.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the modal question is open.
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            ' Waits until DBLockedPause becomes False; this file never sets it
                            ' False. Setting it back to True straight afterwards makes the next
                            ' retry wait again.
                            While DBLockedPause = True

                            End While

                            DBLockedPause = True

                        End If
                    Else
                        ' Any error that is not a lock is logged, marks the load failed, ends the
                        ' loop, and is rethrown so the outer handler reports it.
                        AppendSB(Me.Name.ToString & ": Load Impound (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, success or failure, so each retry reopens the
                    ' connection and no connection stays open between calls.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Restore the shared flags to their starting values for the next loader. The error
            ' path below skips this step, leaving DBLocked False and DBLockedFail True.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Mostly reached through the rethrow above: the error is logged a second time under
            ' "(2)" and shown in a message box, and the method then returns normally instead of
            ' propagating it.
            AppendSB(Me.Name.ToString & ": Load Impound (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try
        If DBLockedProceed Then
            ' The row count comes from the form's BindingContext for the tbl_IMPOUNDS member of
            ' DS_tbl_IMPOUNDS2, so it matches the list the bound controls see.
            Return Me.BindingContext(DS_tbl_IMPOUNDS2, "tbl_IMPOUNDS").Count
        Else
        End If
    End Function
    ''' <summary>
    ''' Fills two one-column datasets used for invoice sequencing.
    ''' DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1 gets the largest INVOICE_NUMBER read as a number, and
    ''' DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2 gets the count of non-null INVOICE_NUMBER values; both
    ''' use the column alias max_INVOICE_NUMBER. When DEFAutoSeqIMP is False nothing is queried, but
    ''' both datasets are still cleared. No connection string is set here, so the query runs against
    ''' whatever OleDbConnection1 was last pointed at.
    ''' </summary>
    Private Sub Load_tbl_IMPOUNDS_max()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' Both result sets are cleared on every attempt, so a retry or disabled
                    ' auto-sequencing leaves them empty rather than holding old figures.
                    DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.Clear()
                    DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2.Clear()

                    If DEFAutoSeqIMP Then
                        Try
                            ' "MDE" and any unrecognised type use the Access CDBL function; only
                            ' "SQL" uses CONVERT(FLOAT, ...).
                            Select Case SQL_DatabaseType
                                Case Is = "MDE"

                                    ' Converting to a number before MAX matters: for stored values
                                    ' "7", "12" and "9", the numeric maximum is 12, while a text
                                    ' comparison would return "9".
                                    DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT MAX(CDBL(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS"
                                Case Is = "SQL"

                                    DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT MAX(CONVERT(FLOAT, INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS"

                                Case Else
                                    DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT MAX(CDBL(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS"
                            End Select

                            If CheckDBConnection(True) Then
                                ' The connection is opened once here, so both fills below run on
                                ' the same open connection.
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.Fill(DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1)
                                ' The same adapter is reused with a new CommandText, so this query
                                ' must come after the first fill. The count is also aliased
                                ' max_INVOICE_NUMBER, so both datasets share one column name.
                                Select Case SQL_DatabaseType
                                    Case Is = "MDE"

                                        DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT CDBL(COUNT(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS"

                                    Case Is = "SQL"

                                        DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT CONVERT(FLOAT, COUNT(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS"

                                    Case Else
                                        DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT CDBL(COUNT(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS"
                                End Select
                                DA_tbl_IMPOUNDS_max_INVOICE_NUMBER.Fill(DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2)
                            Else
                                Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            End If

                        Catch ex As Exception
                            ' A non-numeric INVOICE_NUMBER makes the conversion fail. These two
                            ' message patterns switch auto-sequencing off instead of failing the
                            ' load; DEFAutoSeqIMP stays False for later calls, and the method ends
                            ' as a success with both datasets empty. Any other error falls through
                            ' to the lock handling below.
                            If ex.Message Like "*Data type mismatch*" Then
                                DEFAutoSeqIMP = False
                            ElseIf ex.Message Like "*converting data type*" Then
                                DEFAutoSeqIMP = False
                            Else
                                Throw ex
                            End If
                        End Try
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Same five-retry cycle and user prompt as Load_tbl_IMPOUNDS, shared
                        ' through the same form-level flags.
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            While DBLockedPause = True

                            End While

                            DBLockedPause = True

                        End If
                    Else
                        ' Uses the same log labels as Load_tbl_IMPOUNDS.
                        AppendSB(Me.Name.ToString & ": Load Impound (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' On normal exit, the shared flags go back to their starting values; DEFAutoSeqIMP
            ' keeps whatever value the conversion check left it with.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Impound (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Loads the tbl_CHARGES_IMPOUND rows that match WhereClause into DS_tbl_CHARGES_IMPOUND2,
    ''' using the same retry loop as Load_tbl_IMPOUNDS. WhereClause needs its leading space, and an
    ''' empty one loads every row.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_IMPOUND(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_IMPOUND() & " FROM tbl_CHARGES_IMPOUND" & WhereClause
                    If CheckDBConnection(True) Then
                        ' The dataset is cleared only after CheckDBConnection succeeds, so a
                        ' failed check leaves the previous charge rows in place.
                        DS_tbl_CHARGES_IMPOUND2.Clear()
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND2)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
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
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            While DBLockedPause = True

                            End While

                            DBLockedPause = True

                        End If
                    Else
                        ' Any error that is not a lock is logged, marks the load failed and is
                        ' rethrown to the outer handler below.
                        AppendSB(Me.Name.ToString & ": Load Impound Charges")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' This outer handler differs from the other loaders: it shows a shorter message first,
            ' then writes the message to the status text without the stack trace and without
            ' calling LogGSB.
            ProcessingPause = True
            MsgBox("Unable to Load Information (IMPNewImpound1)" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Load Information Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed - IMPNewImpound1")
            AppendSB(ex.Message)
        End Try
        If DBLockedProceed Then

        Else
        End If
    End Sub
    ''' <summary>
    ''' Loads impound templates into DS_tbl_TEMPLATE_IMPOUNDS1, sorted by TEMPLATE_NAME. Because
    ''' ORDER BY is appended after WhereClause, the clause may hold a WHERE condition but not its
    ''' own ORDER BY.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_IMPOUNDS(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    '!!! IMPORTANT: Changing the Order BY in the Fields, must also Change the Row Order Changing Routine in MDIBusiness() \/
                    OleDbSelectCommand3.CommandText = "SELECT " & FieldList_tbl_TEMPLATE_IMPOUNDS() & " FROM tbl_TEMPLATE_IMPOUNDS" & WhereClause & " ORDER BY TEMPLATE_NAME ASC"
                    If CheckDBConnection(True) Then
                        ' Cleared only once the connection check passes, so a failed check keeps
                        ' the previous template rows.
                        DS_tbl_TEMPLATE_IMPOUNDS1.Clear()
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DA_tbl_TEMPLATE_IMPOUNDS.Fill(DS_tbl_TEMPLATE_IMPOUNDS1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If


                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' After five lock retries the user is asked again; No ends the loop with
                        ' the template dataset cleared or untouched, depending on whether the
                        ' failed attempt got past CheckDBConnection.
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            While DBLockedPause = True

                            End While

                            DBLockedPause = True

                        End If
                    Else
                        ' Any error that is not a lock is logged under "(1)" and rethrown; the
                        ' outer handler logs it again under "(2)".
                        AppendSB(Me.Name.ToString & ": Load Impound Template (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' The normal exit resets the shared flags here, so the next loader starts from a clean
            ' state.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Impound Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try
        If DBLockedProceed Then

        Else
        End If
    End Sub
    ''' <summary>
    ''' Loads the tbl_TEMPLATE_CHARGES_IMPOUND rows that match WhereClause into
    ''' DS_tbl_TEMPLATE_CHARGES_IMPOUND1, with the same lock retry, logging and error reporting as
    ''' the template loader. WhereClause needs its own leading space.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_CHARGES_IMPOUND(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    DA_tbl_TEMPLATE_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TEMPLATE_CHARGES_IMPOUND() & " FROM tbl_TEMPLATE_CHARGES_IMPOUND" & WhereClause
                    If CheckDBConnection(True) Then
                        DS_tbl_TEMPLATE_CHARGES_IMPOUND1.Clear()
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DA_tbl_TEMPLATE_CHARGES_IMPOUND.Fill(DS_tbl_TEMPLATE_CHARGES_IMPOUND1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    ' If the user answers No, DS_tbl_TEMPLATE_CHARGES_IMPOUND1 is left cleared
                    ' when the failed attempt got past CheckDBConnection; otherwise it still holds
                    ' the previous rows.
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
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            While DBLockedPause = True

                            End While

                            DBLockedPause = True

                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": LOad Impound Charges Template (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closes the connection after every attempt, so the next loader or retry
                    ' starts from a closed connection and opens it itself.
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Logs the rethrown error a second time and shows it with its stack trace; the caller
            ' sees no exception, but the flags keep DBLockedFail True.
            AppendSB(Me.Name.ToString & ": Load Impound Charges Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try
        If DBLockedProceed Then

        Else
        End If
    End Sub

End Class
