' Loads and saves the form's impound charge and payment data sets, loads the billing table, and
' fetches impound rows by invoice number, all over the single OleDbConnection1. Every load or save
' except the invoice fetch wraps its database work in the same retry loop, driven by form-level
' flags. DBException classifies a failure as a lock, locked attempts are retried with a count, and
' after five retries the user is asked whether to keep waiting. DBLockedProceed carries the
' outcome past the loop, and the flags are reset after a completed loop for the next caller. Other
' failures are logged through AppendSB and LogGSB and shown in a message box rather than reaching
' the caller.
Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' parSQLWhereClause is appended straight after the table name, so a filter must start with a
    ''' space, e.g. " WHERE INVOICE_NUMBER = '123'", and an empty string loads every row. The return
    ''' is 0 when the user stops waiting on a lock or a non-lock error occurs, since both paths
    ''' clear DBLockedProceed.
    ''' </summary>
    Private Function Load_tbl_CHARGES_IMPOUND(ByVal parSQLWhereClause As String) As Integer

        Try
            ' Resets the shared flags for this run. DBLocked stays True until an attempt succeeds
            ' or the run is abandoned, and that is what keeps the While loop going.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = _
                       "SELECT " & _
                       "CHARGE_BASE_RATE, " & _
                       "CHARGE_CODE, " & _
                       "CHARGE_COMMISSION, " & _
                       "CHARGE_DESCRIPTION, " & _
                       "CHARGE_ID, " & _
                       "CHARGE_QTY, " & _
                       "CHARGE_TAX_RATE, " & _
                       "INVOICE_NUMBER " & _
                       "FROM tbl_CHARGES_IMPOUND" & parSQLWhereClause

                    ' Opens only when closed, so a connection left open by an earlier call is
                    ' reused. The Finally below closes it after every attempt, successful or not.
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    ' Clearing first makes each fill replace the previous result rather than add
                    ' to it.
                    Me.DS_tbl_CHARGES_IMPOUND1.Clear()
                    Me.DA_tbl_CHARGES_IMPOUND.Fill(Me.DS_tbl_CHARGES_IMPOUND1)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text alone whether the failure is a
                    ' lock, and only then is the attempt retried.
                    If DBException(ex.Message.ToString) Then
                        ' Retry count trace: failures one to five log "Retry 1 of 5" through
                        ' "Retry 5 of 5" and raise DBLockedRetry to 5, so the sixth failure
                        ' reaches this prompt. Yes resets the count, so the next message reads
                        ' "Retry 1 of 5" again. No ends the loop with DBLockedProceed False.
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause is False, then sets it True again so the
                            ' next locked attempt waits once more. This wait is the only delay
                            ' between retries.
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If
                    Else
                        'Throw exception on other than lock
                        AppendSB(Me.Name.ToString & ": LoadChargesImpound (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Clearing DBLockedProceed here is what makes the method return 0 after
                        ' the outer handler has shown the error.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrown so the outer handler reports it. The reset steps after the loop
                        ' are then skipped.
                        Throw ex
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Reached only when the loop ends normally. It puts the shared flags back to their
            ' starting state, with DBLockedPause True so the next locked retry in any of these
            ' methods waits again.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Receives the rethrown non-lock errors, logs them and shows them. SplashPause and
            ' ProcessingPause are raised only while the modal box is open, and nothing is rethrown
            ' to the caller.
            AppendSB(Me.Name.ToString & ": LoadChargesImpound (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
            ' The count comes from the currency manager bound to tbl_CHARGES_IMPOUND, so it equals
            ' the rows just filled. For example, three charge rows matching the filter give 3.
            Return Me.BindingContext(Me.DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count
        Else
            Return 0
        End If


    End Function

    ''' <summary>
    ''' Sends the pending rows of DS_tbl_CHARGES_IMPOUND1 through DA_tbl_CHARGES_IMPOUND inside the
    ''' same lock retry loop as the loads. Nothing is returned, so success or failure shows only in
    ''' the shared flags and the log.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_IMPOUND()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Ends the edit in progress on the bound controls, so a value still being
                    ' typed becomes a row change that GetChanges can see.
                    Me.BindingContext(Me.DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").EndCurrentEdit()
                    Dim objDataSet As New DS_tbl_CHARGES_IMPOUND
                    ' GetChanges returns Nothing when no row is added, changed or deleted, so a
                    ' save with no edits never opens the connection.
                    objDataSet = Me.DS_tbl_CHARGES_IMPOUND1.GetChanges
                    If Not objDataSet Is Nothing Then
                        Try
                            Me.OleDbConnection1.Open()
                            ' Update runs on DS_tbl_CHARGES_IMPOUND1 itself, so each row it
                            ' writes is accepted there at once. A retry then builds its change
                            ' set only from the rows still pending.
                            Me.DA_tbl_CHARGES_IMPOUND.Update(Me.DS_tbl_CHARGES_IMPOUND1)
                            ' Merging the change snapshot back and then calling AcceptChanges
                            ' leaves every row Unchanged, so the next GetChanges picks up only
                            ' later edits.
                            Me.DS_tbl_CHARGES_IMPOUND1.Merge(objDataSet)
                            Me.DS_tbl_CHARGES_IMPOUND1.AcceptChanges()
                        Catch ex As Exception
                            ' Rethrown so the enclosing Catch can classify it as a lock or not.
                            Throw ex
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If
                    Else
                        'Throw exception on other than lock
                        AppendSB(Me.Name.ToString & ": SaveLienIN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' A non-lock failure is logged under the label SaveLienIN, ends the loop
                        ' with the fail flags set, and reaches the outer handler through the
                        ' rethrow.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' The error is shown but not rethrown, so a caller can tell a failed save from a
            ' successful one only through the shared flags such as DBLockedFail.
            AppendSB(Me.Name.ToString & ": SaveLienIN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Takes its columns from FieldList_tbl_PAYMENTS_IMPOUND, and WhereClause needs a leading space
    ''' just as in the charges load. Unlike that load, it returns nothing and checks
    ''' CheckDBConnection(True) before touching the database.
    ''' </summary>
    Private Sub Load_tbl_PAYMENTS_IMPOUND(ByVal WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    DA_tbl_PAYMENTS_IMPOUND.SelectCommand.CommandText = _
                        "SELECT " & _
                        FieldList_tbl_PAYMENTS_IMPOUND() & _
                        " FROM tbl_PAYMENTS_IMPOUND" & WhereClause
                    ' When CheckDBConnection reports False, the thrown "Database is in use"
                    ' exception goes through DBException like any other failure. It is retried
                    ' only if DBException treats that message as a lock; otherwise it ends the
                    ' load with an error box.
                    If CheckDBConnection(True) Then
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                        Me.DS_tbl_PAYMENTS_IMPOUND1.Clear()
                        Me.DA_tbl_PAYMENTS_IMPOUND.Fill(Me.DS_tbl_PAYMENTS_IMPOUND1)
                    Else
                        Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw ex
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If
                    Else
                        ' The inner and outer handlers log under the same label, so one non-lock
                        ' failure appears twice in the status log.
                        AppendSB(Me.Name.ToString & ": Load_tbl_PAYMENTS_IMPOUND")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_PAYMENTS_IMPOUND")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If


    End Sub

    ''' <summary>
    ''' Unlike the charges save, Update runs on the change copy objDataSet rather than on
    ''' DS_tbl_PAYMENTS_IMPOUND1. The bound data set keeps its pending flags until the Merge and
    ''' AcceptChanges that follow an update that completes.
    ''' </summary>
    Private Sub Save_tbl_PAYMENTS_IMPOUND()


        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Me.BindingContext(Me.DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").EndCurrentEdit()
                    Dim objDataSet As New DS_tbl_PAYMENTS_IMPOUND
                    objDataSet = Me.DS_tbl_PAYMENTS_IMPOUND1.GetChanges
                    If Not objDataSet Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                                Me.DA_tbl_PAYMENTS_IMPOUND.Update(objDataSet)
                                ' Carries the copy's rows, as they stand after Update, back into
                                ' the bound data set. AcceptChanges then clears every pending
                                ' flag.
                                Me.DS_tbl_PAYMENTS_IMPOUND1.Merge(objDataSet)
                                Me.DS_tbl_PAYMENTS_IMPOUND1.AcceptChanges()
                            Else
                                ' The message text matches the other save's label, and DBException
                                ' decides whether it counts as a lock.
                                Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' The outer Finally closes the connection again, and calling Close on
                            ' a closed connection has no effect.
                            Me.OleDbConnection1.Close()
                        End Try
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock failure stops the loop and is logged here and again in the
                        ' outer handler.
                        AppendSB(Me.Name.ToString & ": Save_tbl_PAYMENTS_IMPOUND")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_PAYMENTS_IMPOUND")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Loads every row of tbl_BILLING, using the columns from FieldList_tbl_BILLING. It applies no
    ''' filter and uses the same connection check and lock retry as the payments load.
    ''' </summary>
    Private Sub Load_tbl_BILLING()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    DA_tbl_BILLING.SelectCommand.CommandText = _
                    "SELECT " & _
                    FieldList_tbl_BILLING() & _
                    " FROM tbl_BILLING"
                    If CheckDBConnection(True) Then
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                        ' Cleared first so a reload replaces the rows instead of adding to them.
                        Me.DS_tbl_BILLING1.Clear()
                        Me.DA_tbl_BILLING.Fill(Me.DS_tbl_BILLING1)
                    Else
                        ' The message names LoadDS, the same text the payments load uses, so this
                        ' log line alone does not tell which table was being loaded.
                        Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw ex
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_BILLING")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Restores the shared flags for the next caller once the loop has ended normally.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Shows the error without rethrowing, so the caller gets no signal beyond the flags
            ' and the log.
            AppendSB(Me.Name.ToString & ": Load_tbl_BILLING")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    'Column:Invoice Number
    Private Function LoadIMPInvoice(ByVal InvoiceNumber As String, ByRef LoadOK As Boolean, Optional ByVal CloseConn As Boolean = True) As Boolean
        ' Fills DS_IMP_Information1 with the tbl_IMPOUNDS rows for one invoice and reports whether
        ' any were found, both as the return value and through LoadOK. There is no lock retry
        ' here, so a lock error goes straight to the log and a message box.
        Dim Loaded As Boolean = False
        ' The ? is a positional OleDb placeholder, so the single parameter added below fills it
        ' regardless of its name, and the invoice value never enters the SQL text.
        DA_Impounds.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS" & " WHERE INVOICE_NUMBER = ?"
        DA_Impounds.SelectCommand.Parameters.Clear()
        ' A Nothing invoice number is sent as an empty string, which matches only rows whose
        ' INVOICE_NUMBER equals an empty string.
        DA_Impounds.SelectCommand.Parameters.AddWithValue("INVOICE_NUMBER", If(InvoiceNumber, ""))
        Try
            DS_IMP_Information1.Clear()
            If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
            Me.DA_Impounds.Fill(Me.DS_IMP_Information1)
            ' Trace: two matching rows give a count of 2, so both Loaded and LoadOK become True,
            ' while zero rows set both to False.
            If Me.BindingContext(Me.DS_IMP_Information1, "tbl_IMPOUNDS").Count > 0 Then
                Loaded = True
                LoadOK = True
            Else
                Loaded = False
                LoadOK = False
            End If
        Catch ex As Exception
            ' If Clear, Open or Fill throws, Loaded stays False and LoadOK keeps whatever value
            ' the caller passed in, because the assignments above were never reached.
            AppendSB(Me.Name.ToString & ": LoadIMPInvoice")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Clearing the parameters in Finally leaves the select command of DA_Impounds without
            ' a stale parameter for its next use, even after a failure.
            DA_Impounds.SelectCommand.Parameters.Clear()
            ' Passing CloseConn as False leaves the connection open for a caller that runs further
            ' queries. The default closes it.
            If CloseConn Then Me.OleDbConnection1.Close()
        End Try
        Return Loaded
    End Function
End Class
