' Loads TowAdmin tables into the form's typed datasets through OLE DB data adapters, wrapping each
' set of Fill calls in the same lock-retry loop. That loop runs on shared form fields (DBLocked,
' DBLockedRetry, DBLockedProceed, DBLockedFail, DBLockedPause). A failure that DBException
' classifies as a lock is retried after spinning on DBLockedPause, and after five lock failures in
' a row the user is asked whether to keep waiting; any other failure is logged through AppendSB
' and LogGSB and ends the loop. Each loader restores DBLocked, DBLockedPause and DBLockedRetry on
' the way out so the next loader starts from the same state. A failure loading parameters and
' versions exits the process, while the web-service loaders report the error and continue.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Data
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI.Data


Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "TowAdmin Variables Enviornment"

#End Region

#Region "TowAdmin Functions/Subs"


    ''' <summary>
    ''' Fills the state-specific lien dataset chosen by TowAdminWA.StateName; other callers can read
    ''' DBLockedFail afterwards to see whether the fill was abandoned.
    ''' </summary>
    Private Sub StateFillDataSet()
        Try
            ' Opens the connection only when it is closed, so a connection kept open by
            ' KeepDBConnectionOpen is reused rather than reopened.
            If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()

            ' Arms the retry loop: DBLocked keeps it running, DBLockedProceed says retrying is
            ' still allowed, and DBLockedFail records a give-up.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    Select Case TowAdminWA.StateName
                        ' These states have no lien table to load, so the loop exits on its first
                        ' pass with nothing filled.
                        Case "FL", "TX", "WA"
                        Case "CA"
                            DS_Lien_CA1.Clear()
                            DA_Lien_CA.Fill(DS_Lien_CA1)
                        Case "IN"
                            DS_tbl_LIEN_IN1.Clear()
                            DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)
                    End Select

                    ' A success after at least one retry is logged, so the status log shows the
                    ' lock cleared.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text whether this is a lock; only locks
                    ' are retried, and every other error ends the loop at once.
                    If DBException(ex.Message.ToString) Then
                        ' Retries 0 to 4 log "Retry 1 of 5" through "Retry 5 of 5"; the sixth lock
                        ' failure arrives with DBLockedRetry = 5 and prompts the user instead.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                AppendSB("Impound Locked")
                                AppendSB(ex.ToString)
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Whichever answer is given, the counter restarts, so answering Yes
                            ' allows five more retries, again shown as 1 of 5 onward.
                            DBLockedRetry = 0
                            SplashPause = False
                            ProcessingPause = False
                        End If

                        ' Skipped when the user declined, because DBLockedProceed is then False
                        ' and DBLocked is already False, so the loop ends.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Busy-waits for as long as DBLockedPause stays True; nothing in these
                            ' methods sets it False, so the wait ends only when some other part of
                            ' the program clears it.
                            While DBLockedPause
                            End While
                            ' Re-arms the pause so the next lock failure waits again.
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged and stops the loop without rethrowing, so the
                        ' method returns normally with DBLockedFail set.
                        AppendSB(Me.Name.ToString & ": StateFillDataset (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                End Try
            End While

            ' Restores the shared lock fields to their resting values for the next loader that
            ' uses them.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached by failures outside the retry loop, such as opening the connection; these
            ' are logged and passed to the caller.
            AppendSB(Me.Name.ToString & ": StateFillDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            ' The connection stays open only when KeepDBConnectionOpen is set; the other loaders
            ' in this file always close it.
            If Not KeepDBConnectionOpen Then
                oConnTowAdmin.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Loads the database parameters and version history, which the application cannot run without;
    ''' a lock the user will not wait for, or any outer failure, sets a load error and terminates
    ''' the process.
    ''' </summary>
    Private Sub Load_tbl_DB_PARAMETERS_tbl_VERSIONS()
        Try
            If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    ' Only the versions dataset is cleared before filling; the parameters dataset
                    ' is filled into whatever rows it already holds.
                    DS_tbl_VERSIONS1.Clear()
                    DA_tbl_DB_PARAMETERS.Fill(DS_tbl_DB_PARAMETERS1)
                    DA_tbl_VERSIONS.Fill(DS_tbl_VERSIONS1)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            SplashPause = True
                            ' Answering No here does not just abandon the load: it logs, tells the
                            ' user, records load error 1 and exits the application.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                AppendSB("Parameters Locked")
                                LogGSB()
                                SplashPause = True
                                MsgBox("The Tow Administrator is unable to access the database. Please contact TALVETIA if the problem persists. Failure Code: Parameters Table", MsgBoxStyle.OkOnly, "Load Tow Administrator Failure")
                                SplashPause = False
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                                LogGSB()
                                SetLoadError(1)
                                ' Environment.Exit ends the whole process, so the flag assignments
                                ' just above only matter to the log, not to any caller.
                                Environment.Exit(0)
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            SplashPause = False
                        End If

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error inside the loop is only logged and flagged; unlike the
                        ' outer handler it does not exit the application.
                        AppendSB(Me.Name.ToString & ": Load (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Any exception escaping the retry loop, including failing to open the connection, is
            ' shown to the user twice, recorded as load error 1, and ends the process.
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine _
                   & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            MsgBox("The Tow Administrator is unable to access the Database Parameters. Please contact TALVETIA if the problem persists." & vbNewLine & vbNewLine & ex.Message & vbNewLine _
                   & ex.StackTrace, MsgBoxStyle.OkOnly, "Load Tow Administrator Error")

            SplashPause = False
            ProcessingPause = False

            LogGSB()
            SetLoadError(1)
            Environment.Exit(0)
        Finally
            ' Always closes the connection, ignoring KeepDBConnectionOpen.
            oConnTowAdmin.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Loads tbl_WS_TOWWEB rows selected by WhereClause and derives the global auction and dispatch
    ''' settings from the first row.
    ''' </summary>
    Private Sub Load_tbl_WS_TOWWEB(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    ' WhereClause is appended directly after the table name, so it must carry its
                    ' own leading space: " WHERE X = 1" yields "...FROM tbl_WS_TOWWEB WHERE X =
                    ' 1", and an empty string selects every row. The column list comes from
                    ' FieldList_tbl_WS_TOWWEB.
                    OleDbSelectCommand18.CommandText = "SELECT " & FieldList_tbl_WS_TOWWEB() & " FROM tbl_WS_TOWWEB" & WhereClause
                    ' The connection is opened on every attempt because the inner Finally closes
                    ' it after each one, whether it succeeds or fails.
                    If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()

                    DS_tbl_WS_TOWWEB1.Clear()
                    DA_tbl_WS_TOWWEB.Fill(DS_tbl_WS_TOWWEB1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            SplashPause = False
                            ProcessingPause = False
                        End If

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Company")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' A non-lock error is rethrown to the outer handler, which shows it to the
                        ' user but does not rethrow, so the method still returns to its caller.
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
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
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine _
                   & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Settings are applied only when the load was not abandoned. A declined lock or a non-lock
        ' loop error leaves DBLockedProceed False and skips this block, while an error outside the
        ' loop leaves it True and this block still runs.
        If DBLockedProceed = True Then
            ' The row count is read through the form's BindingContext for the tbl_WS_TOWWEB table
            ' of the dataset.
            If Me.BindingContext.Item(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
                ' All three branches disable TowDispatch sync, set both dispatch IDs to the
                ' literal string "NULL" and turn off auto-auction admin; only an active auction on
                ' the first row also sets gvTABusinessId from its member ID.
                If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE = True Then
                    gvTABusinessId = DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_MEMBER_ID.ToString
                    gvTDSyncActive = False
                    gvTowDispatchID1 = "NULL"
                    gvTowDispatchID2 = "NULL"
                    gvEnableAutoAuctionAdmin = False
                Else
                    gvTDSyncActive = False
                    gvTowDispatchID1 = "NULL"
                    gvTowDispatchID2 = "NULL"
                    gvEnableAutoAuctionAdmin = False
                End If
            Else
                gvTDSyncActive = False
                gvTowDispatchID1 = "NULL"
                gvTowDispatchID2 = "NULL"
                gvEnableAutoAuctionAdmin = False
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Loads tbl_WS_AUCTION_HISTORY rows matching WhereClause, with the same leading-space rule for
    ''' the clause as Load_tbl_WS_TOWWEB.
    ''' </summary>
    Private Sub Load_tbl_WS_AUCTION_HISTORY(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    OleDbSelectCommand19.CommandText = "SELECT WS_AUCTION_HISTORY_AUCTION_DATE, WS_AUCTION_HISTORY_AUCTION_ID, WS_AUCTION_HISTORY_FULL_VIN, WS_AUCTION_HISTORY_ID, WS_AUCTION_HISTORY_INVOICE_NUMBER, WS_AUCTION_HISTORY_MAKE, WS_AUCTION_HISTORY_MODEL, WS_AUCTION_HISTORY_STATUS, WS_AUCTION_HISTORY_UPLOAD_DATE, WS_AUCTION_HISTORY_VIN5, WS_AUCTION_HISTORY_YEAR, WS_AUCTION_HISTORY_INVENTORY_ID FROM tbl_WS_AUCTION_HISTORY" & WhereClause
                    If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()

                    DS_tbl_WS_AUCTION_HISTORY1.Clear()
                    DA_tbl_WS_AUCTION_HISTORY.Fill(DS_tbl_WS_AUCTION_HISTORY1)

                    ' Only the first returned row is checked. A null inventory ID there is
                    ' replaced with an empty string and saved back straight away.
                    If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Count > 0 Then
                        If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).IsNull("WS_AUCTION_HISTORY_INVENTORY_ID") Then
                            DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID = ""
                            ' The save runs inside the retry Try, so a lock raised while saving
                            ' sends the whole clear, fill and save sequence through the retry path
                            ' again.
                            Save_tbl_WS_AUCTION_HISTORY()
                        End If
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            SplashPause = False
                            ProcessingPause = False
                        End If

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Load AuctionHistory (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrown to the outer handler, which reports it in a message box and
                        ' returns to the caller without rethrowing.
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Reached by errors rethrown from the loop or raised outside it; the user sees the
            ' message and loading continues.
            AppendSB(Me.Name.ToString & ": Load AuctionHistory (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine _
                   & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        If DBLockedProceed = True Then
        Else

        End If
    End Sub

#End Region


End Class
