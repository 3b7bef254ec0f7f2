' Loads and saves the form's data sets for impound charges, print manager rows, active billing
' records and a single impound invoice, all through the shared OleDbConnection1 and one data
' adapter per table. Except LoadIMPInvoice, each method runs its work inside a retry loop driven
' by the form-level flags DBLockedRetry, DBLockedProceed, DBLocked, DBLockedFail and
' DBLockedPause, which every call resets on entry. Errors for which DBException returns True are
' retried, and after every five retries the user is asked whether to keep waiting. Other errors go
' through AppendSB and LogGSB, and in most methods also to a message box. The connection is closed
' after every attempt, so each attempt opens it again.
Partial Public Class LienManagement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_tbl_CHARGES_IMPOUND1 and returns its row count as seen through BindingContext, or 0
    ''' when the user gave up waiting or a non-retryable error occurred. parSQLWhereClause is
    ''' appended directly after the table name, so it must begin with a space (for example " WHERE
    ''' ..."); an empty string loads every row.
    ''' </summary>
    Private Function Load_tbl_CHARGES_IMPOUND(parSQLWhereClause As String) As Integer
        Try
            ' DBLocked starts True so the loop body runs at least once; DBLockedProceed stays True
            ' unless the user declines to wait or a non-retryable error occurs.
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            Do While DBLocked
                Try
                    DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER FROM tbl_CHARGES_IMPOUND" & parSQLWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    ' Clearing first means a retry after a failed Fill starts from an empty data
                    ' set rather than appending to partial results.
                    DS_tbl_CHARGES_IMPOUND1.Clear()
                    DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND1)

                    ' DBLockedRetry above zero means at least one earlier attempt in this call
                    ' failed with a retryable error, so this success is reported as the lock
                    ' clearing.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Setting DBLocked False is the only normal exit from the retry loop.
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Retry counting: the first five retryable failures log "Retry 1 of 5"
                        ' through "Retry 5 of 5" and leave DBLockedRetry at 5; the sixth reaches
                        ' this prompt, where Yes resets the count to 0 and logs "Retry 1 of 5"
                        ' again, while No ends the loop with DBLockedProceed False.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the prompt is open.
                            ProcessingPause = True
                            '--------------------------------------------------------------------------------------------
                            '--Reference Exception Handling for Locked Apps
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits while DBLockedPause is True; the loop ends only once that flag
                            ' becomes False, and it is set back to True so the next retry waits
                            ' again.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-retryable error is logged here, then rethrown to the outer
                        ' handler, which logs it a second time and shows it to the user.
                        AppendSB(Me.Name.ToString & ": LoadChargesImpound (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                    'End Reference
                    '--------------------------------------------------------------------------------------------
                Finally
                    ' Runs after every attempt, successful or not, which is why the next attempt
                    ' must reopen the connection.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Reached only when the loop ends without an exception escaping; it restores the flags
            ' to their starting values.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadChargesImpound (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' SplashPause and ProcessingPause are raised only while the error message box is
            ' shown.
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try

        ' After the user declines to wait or after an error, DBLockedProceed is False and the
        ' count is not read.
        If DBLockedProceed Then
            Return BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Writes pending changes in DS_tbl_CHARGES_IMPOUND1 back to the database, using the same lock
    ''' retry loop as the loaders; it returns no result, and failures show up only through logging
    ''' and message boxes.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_IMPOUND()
        '--------------------------------------------------------------------------------------------
        '--Reference Exception Handling for Locked Apps
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            Do While DBLocked
                Try
                    ' Ends the edit in progress on the bound row so that values typed into
                    ' controls are part of the data set before GetChanges runs.
                    BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").EndCurrentEdit() 'Fix bindings
                    Dim l_DataTableValidation As DS_tbl_CHARGES_IMPOUND = New DS_tbl_CHARGES_IMPOUND

                    ' GetChanges returns Nothing when no rows were added, changed or deleted, and
                    ' in that case no database call is made.
                    l_DataTableValidation = CType(DS_tbl_CHARGES_IMPOUND1.GetChanges(), DS_tbl_CHARGES_IMPOUND)
                    If Not l_DataTableValidation Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Update sends the changed rows; Merge copies any values the adapter
                            ' wrote back into those rows into the main data set, and AcceptChanges
                            ' marks everything unchanged so a later save does not resend the same
                            ' rows.
                            DA_tbl_CHARGES_IMPOUND.Update(l_DataTableValidation)
                            DS_tbl_CHARGES_IMPOUND1.Merge(l_DataTableValidation)
                            DS_tbl_CHARGES_IMPOUND1.AcceptChanges()
                        Catch ex As Exception
                            ' Rethrowing hands the error to the outer handler below, which decides
                            ' whether it is a retryable lock.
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
                            '--------------------------------------------------------------------------------------------
                            '--Reference Exception Handling for Locked Apps
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-retryable save error is logged, then rethrown to the outer
                        ' handler, which logs it again and shows a message box.
                        AppendSB(Me.Name.ToString & ": SaveLienIN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                    'End Reference
                    '--------------------------------------------------------------------------------------------
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveLienIN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Fills DS_tbl_PRINT_MGR1 using the same retry loop; parWhereClause follows the table name
    ''' directly and needs a leading space. Unlike the charges loader, a non-retryable error is only
    ''' logged, not rethrown, so the caller sees no failure and the data set may be empty.
    ''' </summary>
    Private Sub Load_tbl_PRINT_MGR(parWhereClause As String)
        '--------------------------------------------------------------------------------------------
        '--Reference Exception Handling for Locked Apps
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            Do While DBLocked
                Try
                    DA_tbl_PRINT_MGR.SelectCommand.CommandText = "SELECT " & "PRINT_MGR_ID, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT_MGR_REPORT, PRINT_MGR_STATUS, PRINT_MGR_DATE" & " FROM tbl_PRINT_MGR" & parWhereClause
                    ' The data set is cleared before the connection is opened, so it is empty even
                    ' when opening fails.
                    DS_tbl_PRINT_MGR1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    DA_tbl_PRINT_MGR.Fill(DS_tbl_PRINT_MGR1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            '--------------------------------------------------------------------------------------------
                            '--Reference Exception Handling for Locked Apps
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load PrintMGR (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' No rethrow here: the loop ends and the method returns normally after
                        ' logging.
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                    End If
                    'End Reference
                    '--------------------------------------------------------------------------------------------
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load PrintMGR (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Saves pending changes in DS_tbl_PRINT_MGR1 in the same way as Save_tbl_CHARGES_IMPOUND, but
    ''' a non-retryable error is logged by both the inner and outer handlers, as "(1)" and then
    ''' "(2)", and is not shown in a message box.
    ''' </summary>
    Private Sub Save_tbl_PRINT_MGR()
        '--------------------------------------------------------------------------------------------
        '--Reference Exception Handling for Locked Apps
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            Do While DBLocked
                Try
                    ' Commits the edit in progress on the bound row so GetChanges includes it.
                    BindingContext(DS_tbl_PRINT_MGR1, "tbl_PRINT_MGR").EndCurrentEdit() 'Fix bindings
                    Dim l_DataTableValidation As DS_tbl_PRINT_MGR = New DS_tbl_PRINT_MGR

                    ' Nothing here means there is nothing to save, so the database is not touched.
                    l_DataTableValidation = CType(DS_tbl_PRINT_MGR1.GetChanges(), DS_tbl_PRINT_MGR)
                    If Not l_DataTableValidation Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            DA_tbl_PRINT_MGR.Update(l_DataTableValidation)
                            ' Merge and AcceptChanges keep the main data set in step with what was
                            ' written and clear its change markers.
                            DS_tbl_PRINT_MGR1.Merge(l_DataTableValidation)
                            DS_tbl_PRINT_MGR1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save PrintMGR1 (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' The rethrow lets the outer catch test the message with DBException
                            ' and retry when it returns True.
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
                            '--------------------------------------------------------------------------------------------
                            '--Reference Exception Handling for Locked Apps
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save PrintMGR1 (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' The error is not rethrown, so the outer handler and its message box are
                        ' not reached for this case.
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                    End If
                    'End Reference
                    '--------------------------------------------------------------------------------------------
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save PrintMGR1 (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Loads the active billing records into DS_tbl_BILLING1, sorted by BILLING_NAME, using the
    ''' same lock retry loop.
    ''' </summary>
    Private Sub Load_tbl_BILLING()
        '--------------------------------------------------------------------------------------------
        '--Reference Exception Handling for Locked Apps
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            Do While DBLocked
                Try
                    ' The inactive test is written as 0 when SQL_DatabaseType is "SQL" and as
                    ' FALSE for "MDE" or any other value.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING" & " WHERE (INACTIVE = FALSE) ORDER BY BILLING_NAME ASC"
                        Case "SQL"
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING" & " WHERE (INACTIVE = 0) ORDER BY BILLING_NAME ASC"
                        Case Else
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING" & " WHERE (INACTIVE = FALSE) ORDER BY BILLING_NAME ASC"
                    End Select

                    ' When CheckDBConnection(True) returns False, a new exception carrying a
                    ' "Database is in use" message is thrown into the catch below, where
                    ' DBException decides whether it counts as a retryable lock or ends the load
                    ' with an error.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_tbl_BILLING1.Clear()
                        DA_tbl_BILLING.Fill(DS_tbl_BILLING1)
                    Else
                        Dim Throwaway As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw Throwaway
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
                            '--------------------------------------------------------------------------------------------
                            '--Reference Exception Handling for Locked Apps
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-retryable error is logged and rethrown, so the outer handler logs
                        ' it again under the same label and shows a message box.
                        AppendSB(Me.Name.ToString & ": Load_tbl_BILLING")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                    'End Reference
                    '--------------------------------------------------------------------------------------------
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_BILLING")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Loads the impound row whose INVOICE_NUMBER equals InvoiceNumber into DS_IMP_Information1 and
    ''' returns True when at least one row came back. LoadOK receives the same value on a normal
    ''' run, but an exception leaves LoadOK unchanged while the function returns False. There is no
    ''' lock retry here: any error is logged and shown at once.
    ''' </summary>
    Private Function LoadIMPInvoice(ByVal InvoiceNumber As String, ByRef LoadOK As Boolean) As Boolean
        Dim blnSuccess As Boolean = False
        ' The ? placeholder is positional in OleDb, so the single parameter added below supplies
        ' it whatever name it is given.
        DA_Impounds.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?"
        ' Clears any parameters left on the shared select command so that exactly one value is
        ' bound.
        DA_Impounds.SelectCommand.Parameters.Clear()
        ' A Nothing invoice number is sent as an empty string.
        DA_Impounds.SelectCommand.Parameters.AddWithValue("INVOICE_NUMBER", If(InvoiceNumber, ""))
        Try
            DS_IMP_Information1.Clear()
            OleDbConnection1.Open()
            DA_Impounds.Fill(DS_IMP_Information1)
            ' With zero matching rows both results are False.
            If BindingContext(DS_IMP_Information1, "tbl_IMPOUNDS").Count > 0 Then
                blnSuccess = True
                LoadOK = True
            Else
                blnSuccess = False
                LoadOK = False
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadIMPInvoice")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        Finally
            OleDbConnection1.Close()
            ' Clearing the parameters again leaves DA_Impounds' select command without a bound
            ' value for its next use.
            DA_Impounds.SelectCommand.Parameters.Clear()
        End Try
        Return blnSuccess
    End Function
End Class
