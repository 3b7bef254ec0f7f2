' Loads this form's print and payment datasets from an OLE DB database, wrapping each DataAdapter
' fill in the same lock-retry loop. Each loader resets the form-level flags DBLockedRetry,
' DBLockedProceed, DBLocked and DBLockedFail, then loops while DBLocked stays True. Each pass
' opens OleDbConnection1 if it is closed, clears the target DataSet, fills it, and closes the
' connection in Finally. Failures that DBException accepts lead to five retries, each gated by
' DBLockedPause, and then a prompt asking whether to keep waiting. Any other failure is logged
' through AppendSB and LogGSB and rethrown to an outer handler that shows it in a message box. The
' three payment loaders share DA_qry_PAYMENTS_RECEIVED_TOTAL and rewrite its command text on every
' pass, so they depend on running one at a time.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports Telerik.WinControls

Partial Public Class ReceivePayments
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_qry_TRANSPORT_PRINT_DATA1 through DA_qry_TRANSPORT_PRINT_DATA using whatever select
    ''' command that adapter already carries, retrying while the database reports a lock; errors are
    ''' shown to the user here instead of reaching the caller.
    ''' </summary>
    Private Sub Load_qry_TRANSPORT_PRINT_DATA()
        Try
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' * Load data into the DA_qry_TRANSPORT_PRINT_DATA DataSet
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '
            ' LOCK DETECTION 
            DBLockedRetry = 0
            ' Start from a clean lock state: DBLocked True enters the loop, DBLockedProceed True
            ' allows retries, and DBLockedFail stays False until a failure is recorded. Every
            ' loader in this class shares these flags.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' CheckDBConnection(True) must pass before the connection is touched. When it
                    ' fails, the exception built below goes through the same Catch, where
                    ' DBException's verdict on its message decides between retrying and failing.
                    If CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                        ' Clearing first means a retried pass replaces rows instead of adding to
                        ' whatever an earlier pass may have loaded.
                        DS_qry_TRANSPORT_PRINT_DATA1.Clear()
                        DA_qry_TRANSPORT_PRINT_DATA.Fill(DS_qry_TRANSPORT_PRINT_DATA1)
                    Else
                        Dim excf As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw excf
                    End If
                    ' A nonzero count means at least one earlier pass hit a lock, so success is
                    ' announced on the status log; DBLocked False then ends the loop.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException judges from the message text alone whether the failure is a lock
                    ' worth waiting out; anything else takes the Else branch and aborts the load.
                    If DBException(ex.Message.ToString) = True Then
                        ' Count trace: failures one to five log "Retry 1 of 5" through "Retry 5 of
                        ' 5" and raise the count to 5, so the sixth failure reaches this prompt.
                        ' Yes resets the count to 0 and the cycle of five repeats; No clears
                        ' DBLockedProceed and DBLocked so the loop ends without another attempt.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the modal prompt is open.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo + vbDefaultButton1, "TowAdmin Database Locked") = vbNo Then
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
                            ' Busy-waits with no sleep while DBLockedPause is True. These loaders
                            ' only ever set the flag to True, here and after the loop, so each
                            ' wait lasts until the flag is cleared outside them.
                            While DBLockedPause
                            End While
                            ' Re-arms the pause so the next lock failure waits again.
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock failure: log the context, message and stack, mark the load
                        ' failed, then rethrow. Finally closes the connection, and the outer Catch
                        ' logs a second time and shows the error.
                        AppendSB(Me.Name.ToString & ": Load_qry_TRANSPORT_PRINT_DATA")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after every pass, successful or not, so the connection is never left
                    ' open between retries or after the method ends.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Restore the shared flags for the next loader. These lines are skipped when an
            ' exception reaches the outer Catch, which leaves DBLocked False and DBLockedFail
            ' True.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_qry_TRANSPORT_PRINT_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' SplashPause and ProcessingPause stay True only while the error box is open. The
            ' exception goes no further, so callers can learn of it only through DBLockedFail,
            ' which the rethrow path set to True.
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
    ''' Loads payments whose unapplied amount is above 0.005 in two passes over one adapter: rows
    ''' whose PAYMENT_ACCOUNT_TYPE equals SQLTrue() go to DS_qry_PAYMENTS_RECEIVED_TOTAL1, and rows
    ''' equal to SQLFalse() go to DS_qry_PAYMENTS_RECEIVED_TOTAL2.
    ''' </summary>
    Private Sub Load_qry_PAYMENTS_RECEIVED_TOTAL()
        Try
            'Load Cashier Tot
            '
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True
                Try
                    ' The threshold drops rows with nothing left to apply, including amounts under
                    ' half a cent: 0.004 is excluded and 0.01 is kept. The account-type literal
                    ' comes from SQLTrue() rather than a parameter, so the SQL text is complete
                    ' before Fill.
                    DA_qry_PAYMENTS_RECEIVED_TOTAL.SelectCommand.CommandText = "SELECT " &
                        "IMP_BASE_AMOUNT, " &
                        "IMP_TAX_PAID, " &
                        "INVOICE_NUMBER, " &
                        "PAYMENT_ACCOUNT_NAME, " &
                        "PAYMENT_ACCOUNT_TYPE, " &
                        "PAYMENT_CASHIER, " &
                        "PAYMENT_DATE, " &
                        "PAYMENT_ID, " &
                        "PAYMENT_NAME, " &
                        "PAYMENT_REFERENCE_NUMBER, " &
                        "PAYMENT_TYPE, " &
                        "STD_BASE_AMOUNT, " &
                        "STD_TAX_PAID, " &
                        "UNAPPLIED_PAYMENT " &
                        "FROM qry_PAYMENTS_RECEIVED_TOTAL WHERE (UNAPPLIED_PAYMENT > 0.005) AND (PAYMENT_ACCOUNT_TYPE = " & SQLTrue() & ")"

                    ' Unlike the other loaders here, this one runs no CheckDBConnection test
                    ' before opening the connection.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    ' Both fills share one pass, so a lock on the second fill makes the retry
                    ' rebuild the first query and clear and refill DS1 as well.
                    DS_qry_PAYMENTS_RECEIVED_TOTAL1.Clear()
                    DA_qry_PAYMENTS_RECEIVED_TOTAL.Fill(DS_qry_PAYMENTS_RECEIVED_TOTAL1)


                    ' Because the adapter is reused, its command text is left as this SQLFalse()
                    ' query when the method returns; the ID loaders overwrite it before their own
                    ' fills.
                    DA_qry_PAYMENTS_RECEIVED_TOTAL.SelectCommand.CommandText = "SELECT " &
                        "IMP_BASE_AMOUNT, " &
                        "IMP_TAX_PAID, " &
                        "INVOICE_NUMBER, " &
                        "PAYMENT_ACCOUNT_NAME, " &
                        "PAYMENT_ACCOUNT_TYPE, " &
                        "PAYMENT_CASHIER, " &
                        "PAYMENT_DATE, " &
                        "PAYMENT_ID, " &
                        "PAYMENT_NAME, " &
                        "PAYMENT_REFERENCE_NUMBER, " &
                        "PAYMENT_TYPE, " &
                        "STD_BASE_AMOUNT, " &
                        "STD_TAX_PAID, " &
                        "UNAPPLIED_PAYMENT " &
                        "FROM qry_PAYMENTS_RECEIVED_TOTAL WHERE (UNAPPLIED_PAYMENT > 0.005) AND (PAYMENT_ACCOUNT_TYPE = " & SQLFalse() & ")"

                    DS_qry_PAYMENTS_RECEIVED_TOTAL2.Clear()
                    DA_qry_PAYMENTS_RECEIVED_TOTAL.Fill(DS_qry_PAYMENTS_RECEIVED_TOTAL2)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo + vbDefaultButton1, "TowAdmin Database Locked") = vbNo Then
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
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_qry_PAYMENTS_RECEIVED_TOTAL")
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
            AppendSB(Me.Name.ToString & ": Load_qry_PAYMENTS_RECEIVED_TOTAL")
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
    ''' Loads the payment whose PAYMENT_ID equals parPaymentID into DS_qry_PAYMENTS_RECEIVED_TOTAL1,
    ''' with the same lock handling as the other loaders and no filter on unapplied amount or
    ''' account type.
    ''' </summary>
    Private Sub Load_qry_PAYMENTS_RECEIVED_TOTAL_ID_STD(parPaymentID As String)
        Try
            'Load Cashier Tot
            '
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True
                Try
                    ' OLE DB binds "?" placeholders by position, so the single parameter added
                    ' below fills this one whatever its "@PAYMENT_ID" name says.
                    DA_qry_PAYMENTS_RECEIVED_TOTAL.SelectCommand.CommandText = "SELECT " &
                        "IMP_BASE_AMOUNT, " &
                        "IMP_TAX_PAID, " &
                        "INVOICE_NUMBER, " &
                        "PAYMENT_ACCOUNT_NAME, " &
                        "PAYMENT_ACCOUNT_TYPE, " &
                        "PAYMENT_CASHIER, " &
                        "PAYMENT_DATE, " &
                        "PAYMENT_ID, " &
                        "PAYMENT_NAME, " &
                        "PAYMENT_REFERENCE_NUMBER, " &
                        "PAYMENT_TYPE, " &
                        "STD_BASE_AMOUNT, " &
                        "STD_TAX_PAID, " &
                        "UNAPPLIED_PAYMENT " &
                        "FROM qry_PAYMENTS_RECEIVED_TOTAL WHERE (PAYMENT_ID = ?)"
                    ' Clearing before adding keeps exactly one parameter on each pass, because a
                    ' retry re-enters here and the earlier pass may have failed before its own
                    ' clear after Fill.
                    DA_qry_PAYMENTS_RECEIVED_TOTAL.SelectCommand.Parameters.Clear()
                    ' If(parPaymentID, "") turns Nothing into an empty string, so the query runs
                    ' with a string value rather than a null one.
                    DA_qry_PAYMENTS_RECEIVED_TOTAL.SelectCommand.Parameters.AddWithValue("@PAYMENT_ID", If(parPaymentID, ""))

                    If CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                        DS_qry_PAYMENTS_RECEIVED_TOTAL1.Clear()
                        DA_qry_PAYMENTS_RECEIVED_TOTAL.Fill(DS_qry_PAYMENTS_RECEIVED_TOTAL1)
                        ' Removing the parameter after a successful fill leaves the shared adapter
                        ' with no parameters for the next loader that reuses it.
                        DA_qry_PAYMENTS_RECEIVED_TOTAL.SelectCommand.Parameters.Clear()
                    Else
                        Dim excf As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw excf
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo + vbDefaultButton1, "TowAdmin Database Locked") = vbNo Then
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
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' The log label names the totals loader, so entries from the two ID
                        ' loaders and from the totals loader read alike.
                        AppendSB(Me.Name.ToString & ": Load_qry_PAYMENTS_RECEIVED_TOTAL")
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
            AppendSB(Me.Name.ToString & ": Load_qry_PAYMENTS_RECEIVED_TOTAL")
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
    ''' Same single-payment lookup as the STD variant, but the result goes into
    ''' DS_qry_PAYMENTS_RECEIVED_TOTAL2, the dataset the totals loader uses for its SQLFalse() rows.
    ''' </summary>
    Private Sub Load_qry_PAYMENTS_RECEIVED_TOTAL_ID_IMP(parPaymentID As String)
        Try
            'Load Cashier Tot
            '
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True
                Try
                    DA_qry_PAYMENTS_RECEIVED_TOTAL.SelectCommand.CommandText = "SELECT " &
                        "IMP_BASE_AMOUNT, " &
                        "IMP_TAX_PAID, " &
                        "INVOICE_NUMBER, " &
                        "PAYMENT_ACCOUNT_NAME, " &
                        "PAYMENT_ACCOUNT_TYPE, " &
                        "PAYMENT_CASHIER, " &
                        "PAYMENT_DATE, " &
                        "PAYMENT_ID, " &
                        "PAYMENT_NAME, " &
                        "PAYMENT_REFERENCE_NUMBER, " &
                        "PAYMENT_TYPE, " &
                        "STD_BASE_AMOUNT, " &
                        "STD_TAX_PAID, " &
                        "UNAPPLIED_PAYMENT " &
                        "FROM qry_PAYMENTS_RECEIVED_TOTAL WHERE (PAYMENT_ID = ?)"
                    DA_qry_PAYMENTS_RECEIVED_TOTAL.SelectCommand.Parameters.Clear()
                    DA_qry_PAYMENTS_RECEIVED_TOTAL.SelectCommand.Parameters.AddWithValue("@PAYMENT_ID", If(parPaymentID, ""))

                    If CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                        ' Only DS2 is cleared here, so whatever DS1 holds from an earlier load
                        ' stays in place.
                        DS_qry_PAYMENTS_RECEIVED_TOTAL2.Clear()
                        DA_qry_PAYMENTS_RECEIVED_TOTAL.Fill(DS_qry_PAYMENTS_RECEIVED_TOTAL2)
                        DA_qry_PAYMENTS_RECEIVED_TOTAL.SelectCommand.Parameters.Clear()
                    Else
                        Dim excf As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw excf
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo + vbDefaultButton1, "TowAdmin Database Locked") = vbNo Then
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
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_qry_PAYMENTS_RECEIVED_TOTAL")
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
            AppendSB(Me.Name.ToString & ": Load_qry_PAYMENTS_RECEIVED_TOTAL")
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
    ''' Loads tbl_COMPANY_INFO rows into DS_tbl_COMPANY_INFO1 using a filter the caller supplies,
    ''' with the same lock-retry loop as the query loaders but no CheckDBConnection test.
    ''' </summary>
    Private Sub Load_tbl_COMPANY_INFO(WhereClause As String)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '
        ' Load Company Info
        '
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Try

            'tbl_COMPANY_INFO
            '
            'Load Data
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' The column list comes from FieldList_tbl_COMPANY_INFO(), and WhereClause is
                    ' appended directly after the table name, so it must bring its own leading
                    ' space and keyword. For example, " WHERE ID = 1" gives "... FROM
                    ' tbl_COMPANY_INFO WHERE ID = 1", and an empty string loads every row.
                    OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_COMPANY_INFO() & " FROM tbl_COMPANY_INFO" & WhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clearing before each fill keeps a retried pass from duplicating rows.
                    DS_tbl_COMPANY_INFO1.Clear()
                    DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo + vbDefaultButton1, "TowAdmin Database Locked") = vbNo Then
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
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' The log label here is "Load Company" rather than the method name, in
                        ' both this handler and the outer one.
                        AppendSB(Me.Name.ToString & ": Load Company")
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
            AppendSB(Me.Name.ToString & ": Load Company")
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
