' Loads rows from five database tables into one of two datasets per table on the Archive form,
' using an OleDb data adapter whose select text is a field list plus a where clause from the
' caller. Every loader runs the same loop: open the shared connection if it is closed, clear the
' chosen dataset, fill it, and on a lock error retry with status messages, asking the user after
' five retries whether to keep waiting. The loaders share form-level flags (DBLocked,
' DBLockedRetry, DBLockedProceed, DBLockedFail, DBLockedPause, ProcessingPause, SplashPause), so
' calls must not overlap. Only the court, parameter and report-code loaders force NoEvents during
' the load. Each loader returns the row count seen through the form's BindingContext, or 0 when
' the load is abandoned or fails.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Docking
Imports System.DATA
Imports Telerik.WinControls
Imports Interop
Imports Telerik.WinControls.Data
Imports System.Threading

Partial Public Class Archive
    Inherits System.Windows.Forms.Form

#Region "Load_Tables"

    ''' <summary>
    ''' Fills DS_tbl_COURT1 when parDSID is 1 and DS_tbl_COURT2 when it is 2. Any other parDSID
    ''' fills nothing, and the final Select Case returns no value, so the Integer result is 0.
    ''' parWhereClause is appended directly after the table name, so it must be empty or begin with
    ''' a space, as in " WHERE ...".
    ''' </summary>
    Private Function Load_tbl_COURT(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        Try
            ' Resets the shared lock flags so a previous load's outcome does not carry over.
            ' DBLocked starting True makes the loop below run at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' NoEvents is saved and forced True for the duration of the load, then restored after
            ' the loop. A non-lock error restores it before rethrowing.
            Dim noev As Boolean = NoEvents
            NoEvents = True
            While DBLocked
                Try
                    ' Rebuilds the command text on every pass, so each retry sends the same query.
                    DA_tbl_COURT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COURT() & " FROM tbl_COURT" & parWhereClause
                    ' Opens only a closed connection, so a connection left open under
                    ' KeepDBConnectionOpen is reused. Otherwise the Finally below closes it, and
                    ' each retry reopens it here.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case parDSID
                        Case 1
                            ' Fill adds to whatever the dataset already holds, so clearing first
                            ' makes the result reflect only this query.
                            DS_tbl_COURT1.Clear()

                            DA_tbl_COURT.Fill(DS_tbl_COURT1)
                        Case 2
                            DS_tbl_COURT2.Clear()

                            DA_tbl_COURT.Fill(DS_tbl_COURT2)
                    End Select
                    ' A nonzero DBLockedRetry means at least one earlier pass hit a lock, so this
                    ' message only appears after a recovery.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    ' Clearing DBLocked is the only way a successful pass leaves the loop.
                    DBLocked = False
                Catch ex As Exception
                    ' When DBException returns True for the message, the error is handled as a
                    ' lock and retried. Any other error goes to the Else branch, is logged and is
                    ' rethrown.
                    If DBException(ex.Message.ToString) Then
                        ' Worked trace: the first lock reports "Retry 1 of 5" and raises the
                        ' counter to 1, and the fifth reports "Retry 5 of 5" and raises it to 5.
                        ' The sixth lock reaches this prompt. Answering Yes resets the counter to
                        ' 0, so the same cycle of five starts again.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the modal prompt is open and
                            ' is cleared right after the answer.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' Answering No stops the loop without another attempt.
                                ' DBLockedProceed False makes the function return 0, and
                                ' DBLockedFail stays True after the method ends.
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            ' Waits one second after the prompt before the next attempt, whichever
                            ' answer was given.
                            Thread.Sleep(1000)
                        End If
                        ' Skipped after a No answer, so no retry message is shown and no pause is
                        ' awaited.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause becomes False. Nothing in this method
                            ' clears it, so the retry waits for that flag to be cleared elsewhere.
                            ' Setting it back to True afterwards makes the next lock wait again.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        NoEvents = noev
                        AppendSB(Me.Name.ToString & ": Load_tbl_COURT")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrow is caught by the outer Catch below, which logs the same
                        ' error a second time and shows it in a message box. Because
                        ' DBLockedProceed was set False just above, the function then returns 0
                        ' instead of propagating the exception.
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, successful or not, so when the connection is not
                    ' kept open each pass gets a fresh connection.
                    If Not KeepDBConnectionOpen Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            NoEvents = noev

            ' Restores the flags to their starting values for the next caller, including DBLocked,
            ' which a No answer had set False. DBLockedFail is not reset, so it still shows
            ' whether this load was abandoned.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_COURT")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            ' Closes the connection once more on every exit path unless it is meant to stay open.
            ' This covers exits that skipped the inner Finally.
            If Not KeepDBConnectionOpen Then
                OleDbConnection1.Close()
            End If
        End Try
        ' DBLockedProceed is False after a No answer or a non-lock error, and in both cases the
        ' caller receives 0 rather than a row count.
        If Not DBLockedProceed Then Return 0
        Select Case parDSID
            Case 1
                ' The count comes from the form's binding manager for the dataset and table name,
                ' that is, the rows in the list bound to tbl_COURT. It does not query the database
                ' again.
                Return BindingContext.Item(DS_tbl_COURT1, "tbl_COURT").Count()
            Case 2
                Return BindingContext.Item(DS_tbl_COURT2, "tbl_COURT").Count()
        End Select
    End Function
    ''' <summary>
    ''' Follows the same steps as Load_tbl_COURT for tbl_DB_PARAMETERS, filling
    ''' DS_tbl_DB_PARAMETERS1 or DS_tbl_DB_PARAMETERS2 according to parDSID. A parDSID other than 1
    ''' or 2 again yields 0.
    ''' </summary>
    Private Function Load_tbl_DB_PARAMETERS(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Saved before the loop, and restored both on the normal path and before a non-lock
            ' rethrow.
            Dim noev As Boolean = NoEvents
            NoEvents = True
            While DBLocked
                Try
                    DA_tbl_DB_PARAMETERS.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DB_PARAMETERS() & " FROM tbl_DB_PARAMETERS" & parWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case parDSID
                        Case 1
                            DS_tbl_DB_PARAMETERS1.Clear()

                            DA_tbl_DB_PARAMETERS.Fill(DS_tbl_DB_PARAMETERS1)
                        Case 2
                            DS_tbl_DB_PARAMETERS2.Clear()

                            DA_tbl_DB_PARAMETERS.Fill(DS_tbl_DB_PARAMETERS2)
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' A lock error loops back to rebuild and reissue the query, and the counter
                    ' and prompt follow the same cycle of five as in Load_tbl_COURT.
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
                            Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' NoEvents is restored before the rethrow, because the normal restore
                        ' after the loop is skipped when the exception leaves it.
                        NoEvents = noev
                        AppendSB(Me.Name.ToString & ": Load_tbl_DB_PARAMETERS")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            NoEvents = noev

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_DB_PARAMETERS")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            If Not KeepDBConnectionOpen Then
                OleDbConnection1.Close()
            End If
        End Try
        ' Returns 0 when the user declined to wait or a non-lock error was reported. Otherwise it
        ' returns the count seen through the binding for the chosen dataset.
        If Not DBLockedProceed Then Return 0
        Select Case parDSID
            Case 1
                Return BindingContext.Item(DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS").Count()
            Case 2
                Return BindingContext.Item(DS_tbl_DB_PARAMETERS2, "tbl_DB_PARAMETERS").Count()
        End Select
    End Function
    ''' <summary>
    ''' Same retry pattern for tbl_EMPLOYEE, but NoEvents is neither saved nor forced, so events
    ''' raised while the dataset is cleared and filled follow whatever NoEvents the caller set. The
    ''' log tags "(1)" and "(2)" tell the inner logging from the outer logging of the same error.
    ''' </summary>
    Private Function Load_tbl_EMPLOYEE(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' parWhereClause must again be empty or start with a space, because it follows
                    ' the table name directly.
                    DA_tbl_EMPLOYEE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_EMPLOYEE() & " FROM tbl_EMPLOYEE" & parWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case parDSID
                        Case 1
                            DS_tbl_EMPLOYEE1.Clear()

                            DA_tbl_EMPLOYEE.Fill(DS_tbl_EMPLOYEE1)
                        Case 2
                            DS_tbl_EMPLOYEE2.Clear()

                            DA_tbl_EMPLOYEE.Fill(DS_tbl_EMPLOYEE2)
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Worked trace: with locks on every attempt, passes one to five print
                        ' "Retry 1 of 5" through "Retry 5 of 5". Pass six asks the user, and a Yes
                        ' answer prints "Retry 1 of 5" again.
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
                            Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' The "(1)" tag marks logging inside the retry loop. The same error is
                        ' then logged again with "(2)" by the outer Catch after the rethrow.
                        AppendSB(Me.Name.ToString & ": Load_tbl_EMPLOYEE (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While

            ' Restores the starting flag values. No NoEvents restore is needed here because this
            ' loader never changed it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_EMPLOYEE (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            If Not KeepDBConnectionOpen Then
                OleDbConnection1.Close()
            End If
        End Try
        ' Returns 0 when the load was abandoned, so a result of 0 can mean either no rows or no
        ' load.
        If Not DBLockedProceed Then Return 0
        Select Case parDSID
            Case 1
                Return BindingContext.Item(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Count()
            Case 2
                Return BindingContext.Item(DS_tbl_EMPLOYEE2, "tbl_EMPLOYEE").Count()
        End Select
    End Function
    ''' <summary>
    ''' Same retry pattern for tbl_PROPERTY, without saving or forcing NoEvents. The inner and outer
    ''' log lines both use the tag ": xxx", so the log alone does not show which handler wrote them.
    ''' </summary>
    Private Function Load_tbl_PROPERTY(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' A lock retry rebuilds this same text, so parWhereClause is applied unchanged
                    ' on every attempt.
                    DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY" & parWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case parDSID
                        Case 1
                            DS_tbl_PROPERTY1.Clear()

                            DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY1)
                        Case 2
                            DS_tbl_PROPERTY2.Clear()

                            DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY2)
                    End Select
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
                            Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' As in the other loaders, each retry blocks here until DBLockedPause
                            ' is False, then rearms the flag for the next lock.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            ' Reset after the loop so the next loader starts with the loop armed and the pause
            ' engaged.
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
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            If Not KeepDBConnectionOpen Then
                OleDbConnection1.Close()
            End If
        End Try
        ' Returns 0 when DBLockedProceed was cleared, either by a No answer or by a non-lock
        ' error.
        If Not DBLockedProceed Then Return 0
        Select Case parDSID
            Case 1
                Return BindingContext.Item(DS_tbl_PROPERTY1, "tbl_PROPERTY").Count()
            Case 2
                Return BindingContext.Item(DS_tbl_PROPERTY2, "tbl_PROPERTY").Count()
        End Select
    End Function
    ''' <summary>
    ''' Same steps as Load_tbl_COURT for tbl_REPORT_CODES, including saving and forcing NoEvents.
    ''' parDSID 1 or 2 selects DS_tbl_REPORT_CODES1 or DS_tbl_REPORT_CODES2.
    ''' </summary>
    Private Function Load_tbl_REPORT_CODES(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Dim noev As Boolean = NoEvents
            NoEvents = True
            While DBLocked
                Try
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT " & FieldList_tbl_REPORT_CODES() & " FROM tbl_REPORT_CODES" & parWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case parDSID
                        Case 1
                            ' Cleared before Fill so a reload with a narrower where clause leaves
                            ' no rows from an earlier load.
                            DS_tbl_REPORT_CODES1.Clear()

                            DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES1)
                        Case 2
                            DS_tbl_REPORT_CODES2.Clear()

                            DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES2)
                    End Select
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
                            Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Restored here because the rethrow skips the restore after the loop. The
                        ' outer Catch does not touch NoEvents.
                        NoEvents = noev
                        AppendSB(Me.Name.ToString & ": Load_tbl_REPORT_CODES")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            ' Reached only when the loop ended through success or a No answer, so NoEvents returns
            ' to the caller's value in both cases.
            NoEvents = noev

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_REPORT_CODES")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            If Not KeepDBConnectionOpen Then
                OleDbConnection1.Close()
            End If
        End Try
        ' A No answer or a non-lock error ends here with 0. Otherwise the count for the selected
        ' dataset is returned, and a parDSID other than 1 or 2 falls through to 0.
        If Not DBLockedProceed Then Return 0
        Select Case parDSID
            Case 1
                Return BindingContext.Item(DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES").Count()
            Case 2
                Return BindingContext.Item(DS_tbl_REPORT_CODES2, "tbl_REPORT_CODES").Count()
        End Select
    End Function
#End Region

End Class
