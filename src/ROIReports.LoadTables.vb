' Loads lookup tables for the ROI reports form into its typed datasets and keeps commission rows
' in step with the database. Each Load_ method runs the same loop: point the shared
' OleDbConnection1 at a source, clear the dataset, Fill it through its adapter, and on a failure
' whose message DBException accepts, retry, asking the user after every fifth failure. The loops
' read and write form-level flags (DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail,
' DBLockedPause, ProcessingPause, SplashPause), so these loads must run one at a time.
' Add_tbl_COMMISSION changes only the in-memory commission table, while Delete_tbl_COMMISSION
' issues database deletes for the rows currently held in it.
Partial Public Class ROIReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only closes the form; nothing here writes pending dataset changes to the database.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub
    ''' <summary>
    ''' Adds at most one row to the in-memory tbl_COMMISSION table and does not touch the database.
    ''' IsBase wins over IsMileage: with both True only the "BASE TOW" row using parBaseAmt is
    ''' added, and with both False nothing is added. The amount that is not chosen is ignored.
    ''' </summary>
    Private Sub Add_tbl_COMMISSION(parInvoiceNumber As String, parDate As Date, parEmployee As String, parBaseAmt As Single, parMileageAmt As Single, parType As String, IsBase As Boolean, IsMileage As Boolean)
        ' Passed to every added row as the same constant 0, like the other two fixed zero
        ' arguments.
        Dim DeleteCommissionYN As Integer = 0

        If IsBase Then
            DS_tbl_COMMISSION1.tbl_COMMISSION.Addtbl_COMMISSIONRow(parBaseAmt, parDate, "BASE TOW", parEmployee, 0, parInvoiceNumber, 0, DeleteCommissionYN, parType)
        ElseIf IsMileage Then
            DS_tbl_COMMISSION1.tbl_COMMISSION.Addtbl_COMMISSIONRow(parMileageAmt, parDate, "MILEAGE", parEmployee, 0, parInvoiceNumber, 0, DeleteCommissionYN, parType)
        End If
    End Sub
    ''' <summary>
    ''' Deletes from the database every commission row currently held in DS_tbl_COMMISSION1, one
    ''' parameterised DELETE per COMMISSION_ID. For example, three loaded rows give three DELETE
    ''' executions for rows 0, 1 and 2. The dataset rows themselves stay in place. With no rows it
    ''' does nothing and opens no connection.
    ''' </summary>
    Private Sub Delete_tbl_COMMISSION()
        Dim intRecCount As Integer
        Dim intCounter As Integer

        If Me.BindingContext.Item(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then
            intRecCount = 0
            intCounter = 0
            intRecCount = Me.BindingContext.Item(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count

            ' Moves the binding position to the first record; the loop below indexes rows directly
            ' and does not use this position.
            Me.BindingContext.Item(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = intCounter
            If intRecCount > 0 Then
                ' When CheckDBConnection(True) returns False, no delete runs and an exception goes
                ' to the caller, with no retry loop as in the Load_ methods.
                If CheckDBConnection(True) Then
                    Try

                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If

                        ' The count is taken once before the loop; intCounter indexes the typed
                        ' table directly from 0 to intRecCount - 1.
                        While (intCounter < intRecCount)
                            ' Command text and parameter are rebuilt on every pass; clearing
                            ' Parameters first keeps exactly one positional ? value, so each
                            ' execution targets only that row's ID.
                            DA_tbl_COMMISSION.DeleteCommand.CommandText = "DELETE FROM tbl_COMMISSION WHERE (COMMISSION_ID = ?)"
                            DA_tbl_COMMISSION.DeleteCommand.Parameters.Clear()
                            DA_tbl_COMMISSION.DeleteCommand.Parameters.AddWithValue("COMMISSION_ID", DS_tbl_COMMISSION1.tbl_COMMISSION(intCounter).COMMISSION_ID)
                            ' Runs directly on the open connection rather than through
                            ' DataAdapter.Update, so the row states in the dataset do not change.
                            DA_tbl_COMMISSION.DeleteCommand.ExecuteNonQuery()

                            intCounter = intCounter + 1
                        End While

                    Catch ex As Exception
                        Throw ex
                    Finally
                        ' The connection is closed after the deletes whether they all succeed or
                        ' one fails part way; no transaction is used, so rows already deleted stay
                        ' deleted.
                        OleDbConnection1.Close()
                    End Try
                Else
                    Dim e As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    Throw e
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills DS_tbl_PRINT_CONFIG1 from the local MDE source rather than the configured one by
    ''' temporarily swapping the shared connection string. It uses the same retry loop as the other
    ''' Load_ methods, described here once.
    ''' </summary>
    Private Sub Load_tbl_PRINT_CONFIG()
        Try
            ' Keeps the current connection string in TempSQLConnection; the Finally block below
            ' rebuilds the string from the SQL_ settings instead of reading this copy back.
            TempSQLConnection = OleDbConnection1.ConnectionString
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)

            ' Resets the shared retry flags so a previous load's outcome does not carry over: no
            ' retries yet, proceed allowed, loop entered, no failure recorded.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Repeats until a Fill succeeds, the user declines to keep waiting, or a non-retryable
            ' error is rethrown.
            While DBLocked
                Try
                    ' A False result becomes an exception so it goes through the catch below,
                    ' where DBException decides from its message whether it counts as retryable.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        'clear the dataset
                        DS_tbl_PRINT_CONFIG1.Clear()

                        ' The dataset is cleared before Fill, so a failed Fill leaves it empty
                        ' until a later attempt succeeds.
                        Me.DA_tbl_PRINT_CONFIG.Fill(DS_tbl_PRINT_CONFIG1)
                    Else
                        Dim e As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw e
                    End If
                    ' The recovery message is logged only when at least one earlier attempt
                    ' failed.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Ends the loop on success.
                    DBLocked = False
                Catch ex As Exception
                    ' Retry path for errors whose message DBException accepts; every other error
                    ' goes to the Else branch and ends the loop.
                    If DBException(ex.Message.ToString) Then
                        ' Worked count: failures 1 to 5 log "Retry 1 of 5" through "Retry 5 of 5"
                        ' and raise DBLockedRetry to 5, so the sixth failure reaches this prompt.
                        ' Answering Yes resets the count to 0 and the next message reads "Retry 1
                        ' of 5" again; answering No stops the loop without raising an error.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause stays True only while the prompt is open and is
                            ' cleared whatever the answer.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False 'cancel proceed
                                DBLocked = False 'exit locked loop
                                ' After No, the method returns normally with the dataset empty;
                                ' callers can tell this apart from success only through
                                ' DBLockedFail or DBLockedProceed.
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
                            ' Holds this retry until DBLockedPause is False; nothing inside the
                            ' loop changes it, so the wait ends only when the flag is cleared
                            ' elsewhere. It is then set back to True so the next retry waits
                            ' again.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-retryable error: logged, flags set so the loop cannot continue, then
                        ' rethrown to the outer Catch, which logs it a second time and shows it to
                        ' the user, so the exception does not leave this method.
                        AppendSB(Me.Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False 'cancel proceed
                        DBLocked = False 'exit locked loop
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Returns the shared flags to their resting values after the loop. These lines are
            ' skipped when an error is rethrown, though each Load_ method sets the flags again on
            ' entry.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Catches errors rethrown from the loop or raised before it; ProcessingPause and
            ' SplashPause are True only while the message box is open.
            AppendSB(Me.Name.ToString & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Runs on every exit path, so later loads use the configured database again; the
            ' string is rebuilt from SQL_DatabaseType, SQL_ServerName, SQL_ComputerName and
            ' gvUseArchive, not taken from TempSQLConnection.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Loads only active employees, ordered by EMPLOYEE_CODE, into DS_tbl_EMPLOYEE1 over the
    ''' configured connection, with the same retry and error handling as Load_tbl_PRINT_CONFIG.
    ''' </summary>
    Private Sub Load_tbl_EMPLOYEE()
        'updated SQL command to filter out inactive records
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    ' The Boolean literal depends on the database type: "MDE" compares INACTIVE
                    ' with FALSE, "SQL" compares it with 0, and any other value falls back to the
                    ' MDE form. The text is rebuilt from FieldList_tbl_EMPLOYEE() on each attempt.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = FALSE ORDER BY EMPLOYEE_CODE"
                        Case "SQL"
                            DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = 0 ORDER BY EMPLOYEE_CODE"
                        Case Else
                            DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE WHERE INACTIVE = FALSE ORDER BY EMPLOYEE_CODE"
                    End Select

                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        'clear the dataset
                        DS_tbl_EMPLOYEE1.Clear()

                        Me.DA_tbl_EMPLOYEE.Fill(DS_tbl_EMPLOYEE1)
                    Else
                        Dim e As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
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
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False 'cancel proceed
                                DBLocked = False 'exit locked loop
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
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False 'cancel proceed
                        DBLocked = False 'exit locked loop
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
            AppendSB(Me.Name.ToString & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Loads DS_tbl_COMMISSION1 with whatever SelectCommand DA_tbl_COMMISSION already holds, since
    ''' no query text is set here; retry and error handling match Load_tbl_PRINT_CONFIG. Clearing
    ''' first discards any rows added in memory by Add_tbl_COMMISSION.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        'clear the dataset
                        DS_tbl_COMMISSION1.Clear()

                        ' Replaces the table contents, so a later Delete_tbl_COMMISSION acts on
                        ' exactly the rows loaded here.
                        Me.DA_tbl_COMMISSION.Fill(DS_tbl_COMMISSION1)
                    Else
                        Dim e As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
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
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False 'cancel proceed
                                DBLocked = False 'exit locked loop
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
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' This label, written before the message, marks the entry in the AppendSB
                        ' log as coming from this method; the other methods use their own label
                        ' text.
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False 'cancel proceed
                        DBLocked = False 'exit locked loop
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
            AppendSB(Me.Name.ToString & ": Load_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Loads every commission-rate row, with no filter or ordering, into DS_tbl_COMMISSION_RATE1;
    ''' retry and error handling match Load_tbl_PRINT_CONFIG.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION_RATE()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    ' The column list comes from FieldList_tbl_COMMISSION_RATE() and is rebuilt on
                    ' each attempt.
                    DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION_RATE() & " FROM tbl_COMMISSION_RATE"

                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        'clear the dataset
                        DS_tbl_COMMISSION_RATE1.Clear()

                        Me.DA_tbl_COMMISSION_RATE.Fill(DS_tbl_COMMISSION_RATE1)
                    Else
                        Dim e As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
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
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False 'cancel proceed
                                DBLocked = False 'exit locked loop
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
                            End While
                            DBLockedPause = True
                        End If

                    Else
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False 'cancel proceed
                        DBLocked = False 'exit locked loop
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
            AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Loads active agencies sorted by AGENCY_NAME into DS_tbl_AGENCY1, with the same retry and
    ''' error handling as Load_tbl_PRINT_CONFIG.
    ''' </summary>
    Private Sub Load_tbl_AGENCY()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    ' With SQL_DatabaseType "SQL" the filter is INACTIVE = 0; with "MDE" or any
                    ' unrecognised value it is INACTIVE = FALSE, as in Load_tbl_EMPLOYEE.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_AGENCY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_AGENCY() & " FROM tbl_AGENCY WHERE (INACTIVE = FALSE) ORDER BY AGENCY_NAME ASC"
                        Case "SQL"
                            DA_tbl_AGENCY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_AGENCY() & " FROM tbl_AGENCY WHERE (INACTIVE = 0) ORDER BY AGENCY_NAME ASC"
                        Case Else
                            DA_tbl_AGENCY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_AGENCY() & " FROM tbl_AGENCY WHERE (INACTIVE = FALSE) ORDER BY AGENCY_NAME ASC"
                    End Select

                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        'clear the dataset
                        DS_tbl_AGENCY1.Clear()

                        Me.DA_tbl_AGENCY.Fill(DS_tbl_AGENCY1)
                    Else
                        Dim e As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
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
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False 'cancel proceed
                                DBLocked = False 'exit locked loop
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
                            End While
                            DBLockedPause = True
                        End If

                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_AGENCY")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False 'cancel proceed
                        DBLocked = False 'exit locked loop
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
            AppendSB(Me.Name.ToString & ": Load_tbl_AGENCY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

End Class
