' Loads impound records, the lien record for the current state, web-service rows, auction-history
' rows and database parameters from one OLE DB connection into the form's typed datasets, and
' writes edited impound rows back. Every method wraps its database work in the same retry loop,
' driven by the form-level flags DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and
' DBLockedPause, so two of these methods must not run at the same time. A lock error, as judged by
' DBException, is retried until the user declines to wait. Any other error is logged through
' AppendSB and LogGSB, shown in a message box, and not passed to the caller.
Imports System.Data.OleDb

Partial Public Class LienProcessing
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Declarations "

#End Region

#Region " Utilities / Functions "

    ''' <summary>
    ''' Builds the select text for the impound row and the state's lien row from IMPSQLCriteria and
    ''' StateName, so both must be set before the call. Doubling each single quote keeps an invoice
    ''' number such as O'NEIL inside the SQL literal. If the user gives up on a lock, DBLockedFail
    ''' is left True after return and the datasets may be empty or partly filled.
    ''' </summary>
    Public Sub Load_Tables()
        'Impound
        OleDbSelectCommand_IMP.CommandText = "SELECT " + FieldList_tbl_IMPOUNDS() _
            + " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = '" + Replace(IMPSQLCriteria, "'", "''") + "' ORDER BY INVOICE_NUMBER ASC"

        ' FL, TX and WA take no lien table here, so only the impound query is prepared for them.
        ' Any state not listed also leaves the lien commands as they were.
        Select Case StateName
            Case "FL", "TX", "WA"
            Case "CA"
                OleDbSelectCommand1.CommandText = "SELECT " + FieldList_tbl_LIEN_CA() _
                    + " FROM tbl_LIEN_CA WHERE CA_INVOICE_NUMBER = '" + Replace(IMPSQLCriteria, "'", "''") + "' ORDER BY CA_INVOICE_NUMBER ASC"
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = "SELECT " + FieldList_tbl_LIEN_IN() _
                    + " FROM tbl_LIEN_IN WHERE IN_INVOICE_NUMBER = '" + Replace(IMPSQLCriteria, "'", "''") + "' ORDER BY IN_INVOICE_NUMBER ASC"
        End Select

        Try
            ' The connection is opened inside the loop, stays open across later retries and is
            ' closed once, in the Finally below.
            DBLockedRetry = 0
            ' The flags are reset on entry so a failure or retry count from an earlier call cannot
            ' carry over. DBLocked = True is what lets the loop run its first pass.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass repeats every fill from the start, so a lock hit partway through never
            ' leaves one dataset refreshed and another stale.
            While DBLocked

                Try
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    ' Both datasets are cleared before filling because Fill adds rows to those
                    ' already present. Without the clear, every retry or reload would add
                    ' duplicate rows.
                    DS_IMP_Information1.Clear()
                    DS_tbl_IMPOUNDS1.Clear()
                    'Impound
                    DA_tbl_Impounds.Fill(DS_IMP_Information1)
                    DA_tbl_Impounds.Fill(DS_tbl_IMPOUNDS1)

                    ' This mirrors the state choice above, so only the lien dataset whose select
                    ' text was just prepared is cleared and filled.
                    Select Case StateName
                        Case "FL", "TX", "WA"
                        Case "CA"
                            DS_Lien_CA1.Clear()
                            DA_Lien_CA.Fill(DS_Lien_CA1)

                        Case "IN"
                            DS_tbl_LIEN_IN1.Clear()
                            DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)

                        Case Else
                    End Select

                    ' Logs recovery only when at least one earlier pass failed on a lock.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    ' DBException reads only the message text. A false result sends the error down
                    ' the non-retry path, which logs it and ends the loop.
                    If DBException(ex.Message.ToString) Then
                        ' After five counted retries the user is asked whether to keep waiting.
                        ' Answering Yes resets the counter to 0, which allows five more retries
                        ' before the next prompt. ProcessingPause stays True while the dialog is
                        ' open.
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

                        ' The first lock failure shows "Retry 1 of 5" and moves the counter from 0
                        ' to 1. The fifth failure shows "Retry 5 of 5" and leaves it at 5, so the
                        ' sixth failure triggers the prompt. Once the user has answered No,
                        ' DBLockedProceed is False and this block is skipped, so the loop ends.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' This wait ends only when DBLockedPause becomes False. Nothing in
                            ' this file sets it to False, so the delay between retries comes from
                            ' code elsewhere.
                            While DBLockedPause
                                'Waiting...
                            End While
                            ' The pause is armed again so that the next lock failure also waits.
                            DBLockedPause = True
                        End If
                    Else
                        ' Anything that is not a lock stops the loop at once. It is logged here
                        ' and rethrown, so the outer handler logs it a second time and shows it to
                        ' the user.
                        AppendSB(Me.Name.ToString + ": ReloadDataset (1)")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                End Try
            End While
            ' The flags are restored to their idle values so the next load or save starts armed.
            ' DBLockedFail is not reset and keeps its value for the caller.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": ReloadDataset (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are held True only while the error dialog is open,
            ' then cleared again.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' This runs after success, after the user gives up, and after an error, so the
            ' connection is closed once on every path.
            OleDbConnection1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Fills the web-service dataset. WhereClause is appended straight after the table name, so it
    ''' must start with a space, as in " WHERE ...", or be empty to load every row. Unlike
    ''' Load_Tables, the inner Finally closes the connection after each attempt, so each retry opens
    ''' it again.
    ''' </summary>
    Private Sub Load_tbl_WS_TOWWEB(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try
                    ' The select text is rebuilt on every pass, but WhereClause is a fixed
                    ' argument, so every retry runs the same query.
                    OleDbSelectCommand2.CommandText = "SELECT " + FieldList_tbl_WS_TOWWEB() _
                        + " FROM tbl_WS_TOWWEB" _
                        + WhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    DS_tbl_WS_TOWWEB1.Clear()
                    ' Only the adapter is shown here. It runs whichever select command it was
                    ' configured with.
                    DA_tbl_WS_TOWWEB.Fill(DS_tbl_WS_TOWWEB1)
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                                'Waiting...
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": Load Company")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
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
            AppendSB(Me.Name.ToString + ": Load Company")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Fills the auction-history dataset, using the same leading-space rule for WhereClause as the
    ''' web-service load. It also fills in a missing inventory id, which makes the load write to the
    ''' database as well as read from it.
    ''' </summary>
    Private Sub Load_tbl_WS_AUCTION_HISTORY(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try
                    ' The column list is spelled out here instead of coming from a field-list
                    ' helper, so a new column has to be added to this text.
                    OleDbSelectCommand4.CommandText = "SELECT " _
                        + "WS_AUCTION_HISTORY_AUCTION_DATE, " _
                        + "WS_AUCTION_HISTORY_AUCTION_ID, " _
                        + "WS_AUCTION_HISTORY_FULL_VIN, " _
                        + "WS_AUCTION_HISTORY_ID, " _
                        + "WS_AUCTION_HISTORY_INVOICE_NUMBER, " _
                        + "WS_AUCTION_HISTORY_MAKE, " _
                        + "WS_AUCTION_HISTORY_MODEL, " _
                        + "WS_AUCTION_HISTORY_STATUS, " _
                        + "WS_AUCTION_HISTORY_UPLOAD_DATE, " _
                        + "WS_AUCTION_HISTORY_VIN5, " _
                        + "WS_AUCTION_HISTORY_YEAR, " _
                        + "WS_AUCTION_HISTORY_INVENTORY_ID " _
                        + "FROM tbl_WS_AUCTION_HISTORY" _
                        + WhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    DS_tbl_WS_AUCTION_HISTORY1.Clear()
                    DA_tbl_WS_AUCTION_HISTORY.Fill(DS_tbl_WS_AUCTION_HISTORY1)
                    ' Only the first returned row is checked. If its inventory id is null, it is
                    ' set to an empty string and saved straight away, so later code reading that
                    ' field on row 0 does not meet DBNull. The save runs inside this try, so its
                    ' exceptions are handled by the catch below.
                    If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Count > 0 Then
                        If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).IsNull("WS_AUCTION_HISTORY_INVENTORY_ID") Then
                            DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID = ""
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                                'Waiting...
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": Load Load AuctionHistory (1)")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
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
            AppendSB(Me.Name.ToString + ": Load AuctionHistory (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Fills the parameters dataset using whatever select command DA_tbl_DB_PARAMETERS already
    ''' holds. The retry and error handling is the same as in the other loads.
    ''' </summary>
    Private Sub Load_tbl_DB_PARAMETERS(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    DS_tbl_DB_PARAMETERS1.Clear()
                    ' With no select text set here, the rows returned depend entirely on how the
                    ' adapter was configured.
                    DA_tbl_DB_PARAMETERS.Fill(DS_tbl_DB_PARAMETERS1)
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                                'Waiting...
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": Load Company")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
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
            AppendSB(Me.Name.ToString + ": Load Company")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Writes pending impound edits back through DA_tbl_Impounds using the same lock-retry loop.
    ''' The connection is opened only when there is something to write.
    ''' </summary>
    Private Sub Save_tbl_IMPOUNDS()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try
                    ' Commits the edit still in progress in any control bound to tbl_IMPOUNDS.
                    ' Without this, the value the user last typed would be missing from
                    ' GetChanges.
                    Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").EndCurrentEdit()
                    Dim changes As New DS_tbl_IMPOUNDS
                    ' GetChanges returns only the added, modified and deleted rows. It returns
                    ' Nothing when there are none, and in that case the database is never touched.
                    changes = DS_tbl_IMPOUNDS1.GetChanges()
                    If changes IsNot Nothing Then
                        Try
                            ' Open is called here without a state check. The nested Finally closes
                            ' the connection right after the update, and the outer Finally closes
                            ' it again, so every path ends with it closed.
                            OleDbConnection1.Open()
                            DA_tbl_Impounds.Update(changes)
                            ' Merging the copy that Update worked on carries any values written
                            ' into it during the update back into the dataset the form is bound
                            ' to.
                            DS_tbl_IMPOUNDS1.Merge(changes)
                            ' Marks every row unchanged so the next save does not send the same
                            ' inserts, updates or deletes again.
                            DS_tbl_IMPOUNDS1.AcceptChanges()
                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    ' A lock during Update runs the whole pass again, including EndCurrentEdit and
                    ' GetChanges. Rows not yet accepted are therefore sent again on the retry.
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                                'Waiting...
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": xxx")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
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

            ' The idle values are restored as in the loads, so a later load or save starts with
            ' DBLocked and DBLockedPause armed and the retry count at zero.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": xxx")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

#End Region

End Class
