' Loads rows from five database tables into numbered copies of their typed datasets on the Archive
' form, and returns the row count that the form's BindingContext reports for the filled table.
' Each loader builds a SELECT from the table's field-list function plus a clause supplied by the
' caller. It opens the shared OleDbConnection1 if it is closed, then clears and fills the dataset
' chosen by parDSID. Failures that DBException recognises as a database lock are retried in a
' loop, with a Yes/No prompt after every five retries; any other failure is logged through
' AppendSB and LogGSB, shown in a message box, and results in a return of 0. All loaders share the
' form-level DBLocked* flags and reset them when they start, so those flags describe only the most
' recent load.
Imports System.Threading
Imports System.Data.OleDb

Partial Public Class Archive
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_tbl_RC_DATA1, 2 or 3 according to parDSID. parWhereClause is appended directly
    ''' after the table name, so it must begin with a space: " WHERE ID = 5" gives "SELECT
    ''' &lt;fields&gt; FROM tbl_RC_DATA WHERE ID = 5", and an empty string loads the whole table. If
    ''' parDSID is outside 1 to 3, nothing is filled, the loop still ends, and the function returns
    ''' the Integer default 0.
    ''' </summary>
    Private Function Load_tbl_RC_DATA(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer

        Try
            ' Starting with DBLocked True keeps the loop running until a fill succeeds or a
            ' failure path clears it. DBLockedProceed is the flag that decides between returning a
            ' count and returning 0.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' The caller's NoEvents value is saved and NoEvents is held True while the fill runs.
            ' The saved value is restored both after the loop and just before the non-lock
            ' rethrow, so neither exit leaves it forced to True.
            Dim bNoEvents As Boolean = NoEvents
            NoEvents = True
            'Check for DBLocked
            Do Until DBLocked = False
                Try
                    'Set up DA
                    DA_tbl_RC_DATA.SelectCommand.CommandText = "SELECT " & FieldList_tbl_RC_DATA() & " FROM tbl_RC_DATA" & parWhereClause
                    'Open DB
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clear runs before Fill because Fill adds rows to whatever the table already
                    ' holds. Without it, rows from an earlier load into the same slot would stay
                    ' alongside the new ones.
                    Select Case parDSID
                        Case Is = 1
                            DS_tbl_RC_DATA1.Clear()
                            DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA1)
                        Case Is = 2
                            DS_tbl_RC_DATA2.Clear()
                            DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA2)
                        Case Is = 3
                            DS_tbl_RC_DATA3.Clear()
                            DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA3)
                    End Select
                    ' This line is written only when at least one lock retry happened first. It
                    ' closes the sequence of "Retry n of 5" lines in the log.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    ' A successful fill is the normal way out of the Do Until loop.
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text alone whether the failure is a
                    ' lock. True goes to the retry path; False goes to the log-and-rethrow path.
                    If DBException(ex.Message.ToString) = True Then
                        ' After five retries (DBLockedRetry 0→5), the sixth lock failure brings up
                        ' the prompt. ProcessingPause is held True only while the box is open.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Answering No clears DBLocked so the loop ends. It also clears
                            ' DBLockedProceed, so the function returns 0 rather than a count.
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' The counter is reset after either answer. After Yes, the next
                            ' message reads "Retry 1 of 5" and a fresh round of five begins.
                            DBLockedRetry = 0
                            ProcessingPause = False
                            Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            ' The message uses the count before it is incremented. With
                            ' DBLockedRetry = 0 it shows "Retry 1 of 5", then the counter becomes
                            ' 1.
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' This spins until DBLockedPause is False, then sets it back to True
                            ' so the next retry waits again. The code shown here only ever sets
                            ' the flag to True, so leaving the wait depends on the flag having
                            ' been cleared somewhere else.
                            Do Until DBLockedPause = False : Loop
                            DBLockedPause = True
                        End If
                    Else
                        'An error other than Database Locked occurred
                        AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
                        ' For a non-lock error, the flags below end the loop with DBLockedProceed
                        ' False. The rethrow is caught by the outer Catch of this same function,
                        ' which logs again and shows a message box, so the exception does not
                        ' reach the caller and the return value is 0.
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        NoEvents = bNoEvents
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every attempt unless KeepDBConnectionOpen is
                    ' set. The State check at the top of the next attempt reopens it.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            Loop
            'Re-Enable Module Level Events
            NoEvents = bNoEvents
            ' These flags are put back to their armed state (locked, paused, zero retries) once
            ' the loop is done, matching what the next loader expects at its start.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' This block is reached by the rethrown non-lock error, or by anything thrown outside
            ' the inner Try. It does not change DBLockedProceed, so the value that flag already
            ' holds decides the return below.
            AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are True only while the error box is open and are
            ' cleared once it is dismissed. The one-second sleep follows after that.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf &
                           ex.Message & vbCrLf & ex.StackTrace,
                           MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            ' This second close also covers the path through the outer Catch. Closing an
            ' OleDbConnection that is already closed has no effect.
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
        ' The count comes from the CurrencyManager that BindingContext holds for the dataset's
        ' tbl_RC_DATA table, not from the fill's own result. A parDSID with no matching case falls
        ' off the end and returns 0.
        If DBLockedProceed Then
            Select Case parDSID
                Case Is = 1
                    Return BindingContext.Item(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count
                Case Is = 2
                    Return BindingContext.Item(DS_tbl_RC_DATA2, "tbl_RC_DATA").Count
                Case Is = 3
                    Return BindingContext.Item(DS_tbl_RC_DATA3, "tbl_RC_DATA").Count
                Case Else
            End Select
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Loads tbl_AGENCY into DS_tbl_AGENCY1 or 2, using the same lock-retry, logging and NoEvents
    ''' handling as Load_tbl_RC_DATA. There is no slot 3, so parDSID = 3 fills nothing and returns
    ''' 0.
    ''' </summary>
    Private Function Load_tbl_AGENCY(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Dim bNoEvents As Boolean = NoEvents
            NoEvents = True
            'Check for DBLocked
            Do Until DBLocked = False
                Try
                    'Set up DA
                    DA_tbl_AGENCY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_AGENCY() & " FROM tbl_AGENCY" & parWhereClause
                    'Open DB
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Only slots 1 and 2 exist. For any other value the Try body still reaches
                    ' DBLocked = False, so the loop exits without touching a dataset.
                    Select Case parDSID
                        Case Is = 1
                            DS_tbl_AGENCY1.Clear()
                            DA_tbl_AGENCY.Fill(DS_tbl_AGENCY1)
                        Case Is = 2
                            DS_tbl_AGENCY2.Clear()
                            DA_tbl_AGENCY.Fill(DS_tbl_AGENCY2)
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' Worked trace: five lock failures raise DBLockedRetry from 0 to 5. The
                        ' sixth failure opens the prompt; Yes resets the counter to 0 and waits
                        ' one second, then the retry message shows "Retry 1 of 5".
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' This waits on the same shared DBLockedPause flag as the other
                            ' loaders, so a lock wait in one loader uses the flag state left by
                            ' the last one.
                            Do Until DBLockedPause = False : Loop
                            DBLockedPause = True
                        End If
                    Else
                        'An error other than Database Locked occurred
                        AppendSB(Me.Name.ToString & ": Load_tbl_AGENCY")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        NoEvents = bNoEvents
                        ' NoEvents has already been restored above, so the outer Catch, which does
                        ' not touch NoEvents, leaves the caller's value in place.
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            Loop
            'Re-Enable Module Level Events
            NoEvents = bNoEvents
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
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf &
                           ex.Message & vbCrLf & ex.StackTrace,
                           MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
        ' A No answer at the lock prompt or a non-lock error leaves DBLockedProceed False, which
        ' gives 0. A successful fill gives the row count seen by the binding.
        If DBLockedProceed Then
            Select Case parDSID
                Case Is = 1
                    Return BindingContext.Item(DS_tbl_AGENCY1, "tbl_AGENCY").Count
                Case Is = 2
                    Return BindingContext.Item(DS_tbl_AGENCY2, "tbl_AGENCY").Count
                Case Else
            End Select
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Loads tbl_BILLING into DS_tbl_BILLING1 or 2. It follows the same retry flow as the other
    ''' loaders, but it neither saves nor changes NoEvents, so event suppression during this fill is
    ''' left to the caller.
    ''' </summary>
    Private Function Load_tbl_BILLING(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'Check for DBLocked
            Do Until DBLocked = False
                Try
                    'Set up DA
                    DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING" & parWhereClause
                    'Open DB
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case parDSID
                        Case Is = 1
                            DS_tbl_BILLING1.Clear()
                            ' As in the other loaders, Clear before Fill keeps the slot holding
                            ' only the rows matched by this query.
                            DA_tbl_BILLING.Fill(DS_tbl_BILLING1)
                        Case Is = 2
                            DS_tbl_BILLING2.Clear()
                            DA_tbl_BILLING.Fill(DS_tbl_BILLING2)
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' A non-lock error takes the Else branch: it is logged under "Load Billing",
                    ' then rethrown into the outer Catch.
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            ' Each increment counts one lock retry toward the five allowed before
                            ' the wait-or-give-up prompt.
                            DBLockedRetry = DBLockedRetry + 1
                            Do Until DBLockedPause = False : Loop
                            DBLockedPause = True
                        End If
                    Else
                        'An error other than Database Locked occurred
                        AppendSB(Me.Name.ToString & ": Load Billing")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrow leaves DBLockedProceed False, so after the outer Catch
                        ' reports the error the function returns 0.
                        Throw ex
                    End If
                Finally
                    ' Between lock retries this closes the connection unless KeepDBConnectionOpen
                    ' is set. Open is called again only when State is Closed.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            Loop
            ' No NoEvents restore is needed here because this loader never changed NoEvents.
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
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf &
                           ex.Message & vbCrLf & ex.StackTrace,
                           MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
        ' The count is read through BindingContext on tbl_BILLING of the chosen slot. A slot other
        ' than 1 or 2 returns 0.
        If DBLockedProceed Then
            Select Case parDSID
                Case Is = 1
                    Return BindingContext.Item(DS_tbl_BILLING1, "tbl_BILLING").Count
                Case Is = 2
                    Return BindingContext.Item(DS_tbl_BILLING2, "tbl_BILLING").Count
                Case Else
            End Select
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Loads tbl_CHARGES into DS_tbl_CHARGES1 or 2. It has the same structure as Load_tbl_RC_DATA,
    ''' including saving NoEvents, holding it True during the fill, and restoring it on the normal
    ''' exit and before the rethrow.
    ''' </summary>
    Private Function Load_tbl_CHARGES(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Dim bNoEvents As Boolean = NoEvents
            NoEvents = True
            'Check for DBLocked
            Do Until DBLocked = False
                Try
                    'Set up DA
                    DA_tbl_CHARGES.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES() & " FROM tbl_CHARGES" & parWhereClause
                    'Open DB
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' An unsupported parDSID skips the fill but still counts as success, so no
                    ' lock retry happens for it.
                    Select Case parDSID
                        Case Is = 1
                            DS_tbl_CHARGES1.Clear()
                            DA_tbl_CHARGES.Fill(DS_tbl_CHARGES1)
                        Case Is = 2
                            DS_tbl_CHARGES2.Clear()
                            DA_tbl_CHARGES.Fill(DS_tbl_CHARGES2)
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' Reaching this check requires DBException to have matched the message as
                        ' a lock. Other messages never enter the counter or the prompt.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' If DBLockedPause is already False when this loop is reached, it
                            ' exits at once and the flag is set back to True.
                            Do Until DBLockedPause = False : Loop
                            DBLockedPause = True
                        End If
                    Else
                        'An error other than Database Locked occurred
                        AppendSB(Me.Name.ToString & ": Load_tbl_CHARGES")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        NoEvents = bNoEvents
                        ' Rethrowing sends the error into the outer Catch of this same method,
                        ' which logs it a second time and shows the error box.
                        Throw ex
                    End If
                Finally
                    ' The inner Finally runs on success, on every lock retry and before the
                    ' rethrow, so with KeepDBConnectionOpen False the connection never stays open
                    ' between attempts.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            Loop
            'Re-Enable Module Level Events
            NoEvents = bNoEvents
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_CHARGES")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf &
                           ex.Message & vbCrLf & ex.StackTrace,
                           MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
        ' The return is taken from the binding's view of tbl_CHARGES. It reflects the rows just
        ' filled only when DBLockedProceed is still True.
        If DBLockedProceed Then
            Select Case parDSID
                Case Is = 1
                    Return BindingContext.Item(DS_tbl_CHARGES1, "tbl_CHARGES").Count
                Case Is = 2
                    Return BindingContext.Item(DS_tbl_CHARGES2, "tbl_CHARGES").Count
                Case Else
            End Select
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Loads tbl_COMPANY_INFO into DS_tbl_COMPANY_INFO1 or 2, using the same lock-retry loop as
    ''' Load_tbl_BILLING and likewise leaving NoEvents unchanged. As in every loader here,
    ''' parWhereClause is concatenated directly after the table name.
    ''' </summary>
    Private Function Load_tbl_COMPANY_INFO(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'Check for DBLocked
            Do Until DBLocked = False
                Try
                    'Set up DA
                    DA_tbl_COMPANY_INFO.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMPANY_INFO() & " FROM tbl_COMPANY_INFO" & parWhereClause
                    'Open DB
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clearing the slot first means a query that matches no rows leaves the table
                    ' empty, so the count returned is 0.
                    Select Case parDSID
                        Case Is = 1
                            DS_tbl_COMPANY_INFO1.Clear()
                            DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)
                        Case Is = 2
                            DS_tbl_COMPANY_INFO2.Clear()
                            DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO2)
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' On the sixth consecutive lock failure the user chooses between another
                        ' round of five retries and giving up with a return of 0.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' The retry waits on DBLockedPause rather than on a timer. How long it
                            ' waits therefore depends on when that shared flag becomes False.
                            Do Until DBLockedPause = False : Loop
                            DBLockedPause = True
                        End If
                    Else
                        'An error other than Database Locked occurred
                        AppendSB(Me.Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' DBLockedFail is left True for the non-lock case, as it is for a No
                        ' answer at the lock prompt.
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            Loop
            ' The shared lock flags are restored to their armed values for the next loader call.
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
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf &
                           ex.Message & vbCrLf & ex.StackTrace,
                           MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Thread.Sleep(1000)
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
        ' The count is read from the binding on tbl_COMPANY_INFO of slot 1 or 2. Any other
        ' parDSID, or a load that did not proceed, gives 0.
        If DBLockedProceed Then
            Select Case parDSID
                Case Is = 1
                    Return BindingContext.Item(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").Count
                Case Is = 2
                    Return BindingContext.Item(DS_tbl_COMPANY_INFO2, "tbl_COMPANY_INFO").Count
                Case Else
            End Select
        Else
            Return 0
        End If

    End Function
End Class
