' Loads the employee and company-info tables into their datasets and writes pending security and
' security-log changes back through OleDb data adapters. Every method runs the same retry loop
' over the shared flags DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause.
' A lock error, as judged by DBException, leads to a wait and another pass. A run of failed passes
' leads to a Yes/No prompt. Any other error is logged through AppendSB and LogGSB, rethrown, then
' caught once more and shown in a message box, so no exception leaves these methods. After the
' loop the shared flags go back to their starting values, except DBLockedProceed and DBLockedFail,
' which keep the outcome.
Partial Public Class Security
    Inherits System.Windows.Forms.Form

#Region " DataSet: DS_tbl_EMPLOYEE "

    ''' <summary>
    ''' Fills DS_tbl_EMPLOYEE1 and returns the row count seen by the form's binding manager for
    ''' tbl_EMPLOYEE, or 0 when the user gave up waiting on a lock or a non-lock error occurred.
    ''' </summary>
    Private Function Load_tbl_EMPLOYEE() As Integer
        Try
            ' Resets the shared retry state before the loop, because another load or save may have
            ' left DBLockedProceed False or DBLockedFail True.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each pass tries the fill once; DBLocked is cleared on success or when the attempt is
            ' abandoned, and is left True only to force another pass after a lock error.
            While DBLocked

                Try

                    ' When CheckDBConnection returns False, the exception thrown below goes into
                    ' the same lock handling as a database error, provided DBException accepts its
                    ' message.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        ' Clearing first means the fill replaces the earlier contents instead of
                        ' adding to them, and a retry after a partial fill starts over from an
                        ' empty set.
                        DS_tbl_EMPLOYEE1.Clear()
                        DA_tbl_EMPLOYEE.Fill(DS_tbl_EMPLOYEE1)
                    Else
                        Dim e As New Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                        Throw e
                    End If
                    ' A nonzero counter here means at least one earlier pass hit a lock, so the
                    ' recovery is logged.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Only errors that DBException accepts are retried; everything else takes the
                    ' Else branch, which ends the loop and rethrows.
                    If DBException(ex.Message.ToString) Then
                        ' Worked trace: the counter starts at 0 and each lock failure logs "Retry
                        ' n of 5" with n one above the counter, then adds one; the sixth failure
                        ' finds the counter at 5 and asks the user.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Database is Locked and 5 minutes has expired. Ask user if they want to keep waiting.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo + MsgBoxStyle.ApplicationModal, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' Exit immediatly. Do not attempt to load datagrid at all.
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Reset on both answers; after Yes the messages count from "Retry 1 of
                            ' 5" again, giving five more passes before the next prompt.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            ' Skipped after a No answer, so the loop ends with DBLocked False and
                            ' no wait.
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Busy-waits on the calling thread for as long as DBLockedPause stays
                            ' True; this loop itself never changes the flag.
                            While DBLockedPause
                                ' You in the loop
                            End While
                            ' Raised again so that the next retry also waits until the flag is
                            ' lowered.
                            DBLockedPause = True
                        End If
                    Else
                        ' Logs the error, then marks the attempt as failed before rethrowing, so
                        ' the outer handler sees DBLockedProceed False and the method returns 0.
                        AppendSB(Name.ToString & ": Load_tbl_EMPLOYEE")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection stays open only when KeepDBConnectionOpen is set; it is
                    ' checked on every pass, whether the pass succeeded or failed.
                    If Not KeepDBConnectionOpen Then
                        OleDbConnection1.Close()
                    End If
                End Try

            End While
            ' Puts the shared lock flags back into their starting state for the next operation;
            ' DBLockedProceed and DBLockedFail are left as they are, so the outcome can still be
            ' read.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached by rethrown non-lock errors and by failures in the lock handling itself; the
            ' error is logged and shown and then swallowed, so the caller only sees the return
            ' value.
            AppendSB(Name.ToString & ": Load_tbl_EMPLOYEE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are raised while the modal error box is open and lowered once it is
            ' dismissed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The count comes from the BindingContext manager for the table, not from the DataTable
        ' itself.
        If DBLockedProceed Then
            Return BindingContext.Item(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Count
        Else
            Return 0
        End If
    End Function

#End Region

#Region " DataSet: DS_tbl_COMPANY_INFO "

    ''' <summary>
    ''' Fills DS_tbl_COMPANY_INFO1 using a SELECT built from FieldList_tbl_COMPANY_INFO and the
    ''' given clause, and returns the bound row count in every outcome.
    ''' </summary>
    Private Function Load_tbl_COMPANY_INFO(ByVal parSQLWhereClause As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try
                    ' The clause is appended straight after the table name, so it must start with
                    ' a space, as in " WHERE ..."; an empty string selects every row. The command
                    ' text is rebuilt on each retry pass.
                    DA_tbl_COMPANY_INFO.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMPANY_INFO() & " FROM tbl_COMPANY_INFO" & parSQLWhereClause
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_tbl_COMPANY_INFO1.Clear()
                        DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)
                    Else
                        Dim e As New Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                        Throw e
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Database is Locked and 5 minutes has expired. Ask user if they want to keep waiting.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo + MsgBoxStyle.ApplicationModal, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' Exit immediatly. Do not attempt to load datagrid at all.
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
                            While DBLockedPause
                                ' You in the loop
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Load_tbl_COMPANY_INFO")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Unlike the employee load, this one closes the connection after every pass
                    ' whatever KeepDBConnectionOpen says.
                    OleDbConnection1.Close()
                End Try

            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Load_tbl_COMPANY_INFO")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Both branches are empty, so the result below does not depend on whether the user gave up
        ' waiting.
        If DBLockedProceed Then
            'Default
        Else
            'Default
        End If

        ' After an abandoned or failed load this returns whatever count the binding manager
        ' reports, which is 0 if the Clear ran before the failure.
        Return BindingContext.Item(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").Count
    End Function

#End Region

#Region " DataSet: DS_tbl_SECURITY "

    ''' <summary>
    ''' Writes pending edits in DS_tbl_SECURITY1 to the database through DA_tbl_SECURITY, using the
    ''' same lock retry loop; no result is returned.
    ''' </summary>
    Private Sub Save_tbl_SECURITY()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try
                    ' Commits any edit still open in a bound control so that the row is included
                    ' in GetChanges.
                    Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").EndCurrentEdit()
                    Dim DS_tbl_SECURITY11 As New DS_tbl_SECURITY
                    ' GetChanges returns Nothing when no row is added, modified or deleted, and in
                    ' that case the database is not touched at all.
                    DS_tbl_SECURITY11 = DS_tbl_SECURITY1.GetChanges
                    If Not DS_tbl_SECURITY11 Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                ' The adapter writes only the change set, so unchanged rows are
                                ' never sent back to the database.
                                DA_tbl_SECURITY.Update(DS_tbl_SECURITY11)
                                ' Merging the change set back carries into the bound dataset any
                                ' values the update set on those rows; AcceptChanges then marks
                                ' every row unchanged, so the next save does not send them again.
                                DS_tbl_SECURITY1.Merge(DS_tbl_SECURITY11)
                                DS_tbl_SECURITY1.AcceptChanges()
                            Else
                                Dim e As New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                                Throw e
                            End If
                        Catch ex As Exception
                            ' Rethrows into the outer catch of this pass, which decides between
                            ' retrying on a lock and failing.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Database is Locked and 5 minutes has expired. Ask user if they want to keep waiting.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo + MsgBoxStyle.ApplicationModal, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' Exit immediatly. Do not attempt to load datagrid at all.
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
                            While DBLockedPause
                                ' You in the loop
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Save_tbl_SECURITY")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed a second time after each pass, whether or not the
                    ' inner save ran.
                    OleDbConnection1.Close()
                End Try

            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Save_tbl_SECURITY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            'Default
        Else
            'Default
        End If

    End Sub

#End Region

#Region " DataSet: DS_tbl_SECLOG "

    ''' <summary>
    ''' Saves pending changes in DS_tbl_SECLOG1 through DA_tbl_SECLOG using the lock retry loop, and
    ''' logs how many changed rows it is about to send.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try
                    Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                    Dim DS_tbl_SECLOG11 As New DS_tbl_SECLOG
                    DS_tbl_SECLOG11 = DS_tbl_SECLOG1.GetChanges
                    If Not DS_tbl_SECLOG11 Is Nothing Then
                        ' Logs the number of rows in the change set, not the number of rows in the
                        ' full table.
                        AppendSB(DS_tbl_SECLOG11.tbl_SECLOG.Count.ToString)
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                DA_tbl_SECLOG.Update(DS_tbl_SECLOG11)
                                DS_tbl_SECLOG1.Merge(DS_tbl_SECLOG11)
                                DS_tbl_SECLOG1.AcceptChanges()
                            Else
                                Dim e As New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                                Throw e
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' Here the connection is kept open when KeepDBConnectionOpen is set;
                            ' the outer Finally of this method does nothing.
                            If Not KeepDBConnectionOpen Then
                                OleDbConnection1.Close()
                            End If
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Database is Locked and 5 minutes has expired. Ask user if they want to keep waiting.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo + MsgBoxStyle.ApplicationModal, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' Exit immediatly. Do not attempt to load datagrid at all.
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
                            While DBLockedPause
                                ' You in the loop
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Save_tbl_SECLOG")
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
            AppendSB(Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            'Default
        Else
            'Default
        End If

    End Sub

    ''' <summary>
    ''' Moves the log rows collected in GDS_tbl_SECLOG into DS_tbl_SECLOG1, saves them through
    ''' DA_tbl_SECLOG, and empties GDS_tbl_SECLOG only when the save was not abandoned.
    ''' </summary>
    Private Sub Save_GDS_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try
                    ' With an empty buffer nothing is merged or saved, and the pass counts as a
                    ' success.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        ' The merge runs inside the loop, so every retry after a lock merges the
                        ' buffer into DS_tbl_SECLOG1 once more before GetChanges is called.
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim DS_tbl_SECLOG11 As New DS_tbl_SECLOG
                        ' The change set holds the merged buffer rows together with any other
                        ' pending edits already in DS_tbl_SECLOG1.
                        DS_tbl_SECLOG11 = DS_tbl_SECLOG1.GetChanges
                        If Not DS_tbl_SECLOG11 Is Nothing Then
                            Try
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then
                                        OleDbConnection1.Open()
                                    End If
                                    DA_tbl_SECLOG.Update(DS_tbl_SECLOG11)
                                    DS_tbl_SECLOG1.Merge(DS_tbl_SECLOG11)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim e As New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                                    Throw e
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                If Not KeepDBConnectionOpen Then
                                    OleDbConnection1.Close()
                                End If
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Database is Locked and 5 minutes has expired. Ask user if they want to keep waiting.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo + MsgBoxStyle.ApplicationModal, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' Exit immediatly. Do not attempt to load datagrid at all.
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
                            While DBLockedPause
                                ' You in the loop
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Save_tbl_SECLOG")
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
            AppendSB(Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            ' The buffer is emptied only on success; after a No answer or a non-lock error
            ' DBLockedProceed is False, so the rows stay in GDS_tbl_SECLOG for a later save.
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
            'Default
        End If

    End Sub

    ''' <summary>
    ''' Drops every buffered log row without writing it to the database.
    ''' </summary>
    Private Sub Clear_GDS_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

#End Region

End Class
