Imports System.Data.OleDb
Imports Telerik.WinControls.UI

Partial Public Class DSPNewTransport1
    Inherits System.Windows.Forms.Form

#Region " Local Adapters "

    ''' <summary>
    ''' Loads tbl_TRANSPORTS rows into DS_tbl_TRANSPORTS1 and returns how many rows the binding
    ''' manager sees. WhereClause is pasted straight after the table name, so it must start with a
    ''' space (for example " WHERE INVOICE_NUMBER = '101'"); an empty string loads the whole table.
    ''' When the user gives up on a lock or an error is caught, the Else branch has no Return, so
    ''' Visual Basic returns the Integer default of 0.
    ''' </summary>
    Private Function Load_tbl_TRANSPORTS(ByVal WhereClause As String, ByVal parUseArchive As Boolean) As Integer
        Try
            ' These lock fields are shared by every loader and saver on the form, so each method
            ' resets them before its own retry loop; DBLocked keeps the loop running until one
            ' pass succeeds or the method gives up.
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            While DBLocked
                Try

                    ' The connection string is rebuilt on every pass from the SQL_* settings and
                    ' parUseArchive. Load_tbl_DISPATCH reuses whatever target this call leaves on
                    ' OleDbConnection1.
                    OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, parUseArchive)
                    DA_tbl_TRANSPORTS.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRANSPORTS() & " FROM tbl_TRANSPORTS" & WhereClause
                    ' A failed connection check is turned into an exception, so it goes through
                    ' the same catch (and DBException test) as a real database error.
                    If CheckDBConnection(True) = True Then
                        ' Clearing first stops rows from a previous call or a failed attempt from
                        ' piling up when Fill appends.
                        DS_tbl_TRANSPORTS1.Clear()
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        Me.DA_tbl_TRANSPORTS.Fill(DS_tbl_TRANSPORTS1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If

                    ' Only a pass that had failed at least once before reports that the lock
                    ' cleared; DBLocked = False then ends the loop.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException sorts lock-type messages, which are retried, from all other
                    ' errors, which are logged and rethrown.
                    If DBException(ex.Message.ToString) = True Then
                        ' The counter reaches 5 after five failed retries ("Retry 1 of 5" through
                        ' "Retry 5 of 5"), so the sixth lock failure asks the user whether to keep
                        ' waiting.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim Answer As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If Answer = vbNo Then
                                AppendSB("No")
                                ' Declining sets every flag so the loop stops; DBLockedProceed =
                                ' False makes the function skip its row count at the end.
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Resetting the counter after either answer means a Yes buys another
                            ' five retries before the next prompt.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1

                            ' Spins until DBLockedPause becomes False, then sets it back to True
                            ' so the next retry waits again.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString() & ": Load Transport (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True

                        ' The Finally below closes the connection before this rethrow reaches the
                        ' outer catch.
                        Throw ex
                    End If
                Finally
                    ' Runs on every pass, success or failure, so each retry opens a fresh
                    ' connection.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Puts the shared flags back to their resting values. This line is skipped when an
            ' exception leaves the loop, but every method resets them on entry.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            ' The outer catch only reports the error; DBLockedProceed was already cleared before
            ' the rethrow, so the caller gets no row count.
            AppendSB(Me.Name.ToString() & ": Load Transport (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' The pause flags are held True only while the modal message box is up.
            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Count comes from the CurrencyManager bound to the tbl_TRANSPORTS table, so it matches
        ' what bound controls navigate.
        If DBLockedProceed = True Then
            Return Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count
        Else

        End If
    End Function
    ''' <summary>
    ''' Writes pending changes in DS_tbl_TRANSPORTS1 to the database and returns True when nothing
    ''' stopped the save. That includes the case with no changes at all. After a save that went
    ''' through, it also writes a security-log entry.
    ''' </summary>
    Private Function Save_tbl_TRANSPORTS() As Boolean
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            While DBLocked
                Try
                    ' Pushes any value still being edited in a bound control into the dataset row,
                    ' so GetChanges sees it.
                    Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").EndCurrentEdit()

                    Dim DS_tbl_TRANSPORTS_SaveTEMP As New DS_tbl_TRANSPORTS
                    DS_tbl_TRANSPORTS_SaveTEMP = DS_tbl_TRANSPORTS1.GetChanges
                    ' GetChanges yields Nothing when no rows were added, changed or deleted. The
                    ' database is then not touched and the loop ends on its first pass.
                    If DS_tbl_TRANSPORTS_SaveTEMP Is Nothing Then
                    Else
                        If CheckDBConnection(True) Then
                            Try
                                ' The connection is opened unconditionally here; the inner Finally
                                ' and the outer Finally both close it.
                                OleDbConnection1.Open()
                                ' Only the changed rows are sent through the adapter's commands.
                                ' Merging them back copies any values the update wrote into them
                                ' into the bound dataset, and AcceptChanges marks everything
                                ' unchanged so a later save does not resend it.
                                DA_tbl_TRANSPORTS.Update(DS_tbl_TRANSPORTS_SaveTEMP)
                                DS_tbl_TRANSPORTS1.Merge(DS_tbl_TRANSPORTS_SaveTEMP)
                                DS_tbl_TRANSPORTS1.AcceptChanges()
                            Catch ex As Exception
                                AppendSB(Me.Name.ToString() & ": Save Transport (1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()

                                ' Rethrown so the outer handler can tell a duplicate key or a lock
                                ' apart from other failures.
                                Throw ex
                            Finally
                                OleDbConnection1.Close()
                            End Try
                        Else
                            ' A failed connection check is not retried here. The user is told the
                            ' save failed, and with no exception thrown, the loop still ends at
                            ' DBLocked = False below.
                            ProcessingPause = True
                            MsgBox("Your changes were not saved, please try again.", MsgBoxStyle.OkOnly, "Database Locked")
                            ProcessingPause = False
                            AppendSB(Me.Name.ToString() & ": Save Standard Tow (DB Locked)")
                            DBLockedProceed = False
                        End If
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Duplicate keys are recognised only by the text of the provider's message.
                    ' Any message containing "primary key" or "unique" matches, whatever the
                    ' database engine.
                    If ex.Message Like "*primary key*" _
                        Or ex.Message Like "*unique*" _
                        Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then

                        ProcessingPause = True
                        MsgBox("This Invoice Number already exists in the Database",
                               MsgBoxStyle.OkOnly, "Duplicate Invoice Number")
                        ProcessingPause = False

                        ' A duplicate invoice number ends the loop without logging or rethrowing.
                        ' The current edit is cancelled so the bound controls drop the rejected
                        ' values, and ShowNext = False is set; the save returns False.
                        DBLockedProceed = False : DBLocked = False : ShowNext = False
                        Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").CancelCurrentEdit()
                    ElseIf DBException(ex.Message.ToString) = True Then
                        ' Same five-retries-then-ask scheme as the loaders. A No answer makes the
                        ' save return False.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim Answer As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If Answer = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1

                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Any other error is logged, and the flags are cleared before the rethrow
                        ' so the method returns False after the outer handler reports it.
                        AppendSB(Me.Name.ToString() & ": Save Transport (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True

                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Reset to resting values only when the loop finished without an exception.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString() & ": Save Transport (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The security-log row is skipped while a sub-form is loading or events are suppressed.
        ' Save_tbl_SECLOG and the clearing of the global log table still run on every successful
        ' return.
        If DBLockedProceed = True Then
            If SubFormLoading <> True Then
                If NoEvents <> True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DISPATCH TO STD TOW INVOICE", "CREATE NEW", "NOTHING", "tbl_TRANSPORTS", txtInvoiceNumber.Text)
                End If
            End If
            Save_tbl_SECLOG()
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' When DEFAutoSeqTRN is on, fills DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1 with the largest
    ''' invoice number read as a number, and DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2 with the count of
    ''' invoice numbers. Both use the same column alias, so one dataset type serves both. For
    ''' invoice numbers "101", "205" and "99", the first gets 205 and the second gets 3.
    ''' </summary>
    Private Sub Load_tbl_TRANSPORTS_max()
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            While DBLocked
                Try
                    ' Both result sets are cleared up front, so a failed or skipped query leaves
                    ' them empty rather than stale.
                    DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.Clear()
                    DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2.Clear()
                    If DEFAutoSeqTRN = True Then
                        Try
                            ' "SQL" gets the CONVERT dialect. "MDE" and any other type get
                            ' Access-style CDBL, so an unrecognised type is queried as Access.
                            Select Case SQL_DatabaseType
                                Case "MDE"
                                    DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT MAX(CDBL(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
                                Case "SQL"
                                    DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT MAX(CONVERT(FLOAT, INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
                                Case Else
                                    DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT MAX(CDBL(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
                            End Select
                            If CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                                ' The one adapter is reused, so the order matters: fill the MAX
                                ' result first, then swap in the COUNT text and fill the second
                                ' dataset.
                                Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.Fill(Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1)

                                Select Case SQL_DatabaseType
                                    Case "MDE"
                                        DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT CDBL(COUNT(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
                                    Case "SQL"
                                        DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT CONVERT(FLOAT, COUNT(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
                                    Case Else
                                        DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT CDBL(COUNT(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
                                End Select
                                Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.Fill(Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2)
                            Else
                                Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            End If
                        Catch ex As Exception
                            ' A conversion error means some invoice number is not numeric.
                            ' Automatic sequencing is then switched off for later calls, and the
                            ' exception is swallowed so the loop ends normally with the datasets
                            ' as filled so far.
                            If ex.Message Like "*Data type mismatch*" Then
                                DEFAutoSeqTRN = False
                            ElseIf ex.Message Like "*converting data type*" Then
                                DEFAutoSeqTRN = False
                            Else
                                ' Any other error, including the "Database is in use" exception,
                                ' goes on to the lock-retry handler below.
                                Throw ex
                            End If
                        End Try
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim Answer As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If Answer = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1

                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString() & ": Load Transport (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True

                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString() & ": Load Transport (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then

        Else

        End If
    End Sub

    ''' <summary>
    ''' Loads tbl_DISPATCH rows into DS_tbl_DISPATCH1 using the same retry scheme. WhereClause
    ''' follows the same leading-space rule as Load_tbl_TRANSPORTS. No connection check is made and
    ''' the connection string is not set here; the query runs against whatever OleDbConnection1
    ''' already points to.
    ''' </summary>
    Private Sub Load_tbl_DISPATCH(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            While DBLocked
                Try

                    DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH" & WhereClause
                    ' Cleared before each attempt so retries do not duplicate rows.
                    DS_tbl_DISPATCH1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Me.DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Lock-type errors are retried up to five times before the user is asked, as
                    ' in the other loaders.
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim Answer As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If Answer = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1

                            ' Waits for DBLockedPause to be cleared, then re-arms it for the next
                            ' retry.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString() & ": Load Dispatch")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Flags are cleared first so the closing check logs a failed load after
                        ' the outer handler has shown the error.
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Restores the shared flags after a clean exit from the loop.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString() & ": Load Dispatch")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' A give-up on the lock prompt or a logged error both end here with DBLockedProceed False,
        ' and only that failure is recorded.
        If DBLockedProceed = True Then

        Else
            AppendSB("Load Dataset Failed")
        End If
    End Sub
#End Region

End Class
