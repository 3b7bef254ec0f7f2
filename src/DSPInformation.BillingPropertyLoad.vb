' Loads billing, property and linked-file rows into the form's datasets through OLE DB data
' adapters, and retries while the database reports a lock. Every loader follows one pattern and
' uses one set of form-level flags. DBLocked drives the retry loop, DBLockedRetry counts attempts
' toward a user prompt, DBLockedProceed and DBLockedFail record whether the load gave up, and
' DBLockedPause gates each retry. The standard loaders build their own SELECT for the current
' SQL_DatabaseType and fill two datasets. The CAMPAM loaders run caller-supplied SQL through the
' same adapter into a third dataset. The flags are reset at the start and end of each load, so one
' load's state does not carry into the next.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System
Imports System.Data
Imports System.Data.OleDb
Partial Public Class DSPInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_tbl_BILLING1 and DS_tbl_BILLING2 with active billing rows sorted by BILLING_NAME.
    ''' On a lock it retries; on any other error it logs, shows a message box and returns normally,
    ''' so callers learn of a failure only through DBLockedFail.
    ''' </summary>
    Private Sub Load_tbl_BILLING()
        Try
            ' Reset the shared lock flags so state left by an earlier load cannot end this loop
            ' early or skip retries: DBLocked True enters the loop, DBLockedProceed True allows
            ' retries, and DBLockedFail stays False until a failure is recorded.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    ' Access (MDE) accepts the FALSE literal for a Yes/No column, while SQL Server
                    ' needs 0 for a bit column; any other type value falls to Case Else and gets
                    ' the Access form.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            ' FieldList_tbl_BILLING supplies the column list, so all three
                            ' branches select the same columns and differ only in the inactive
                            ' test.
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " + FieldList_tbl_BILLING() + " FROM tbl_BILLING " +
                                "WHERE (INACTIVE = FALSE) " +
                                "ORDER BY BILLING_NAME ASC"
                        Case "SQL"
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " + FieldList_tbl_BILLING() + " FROM tbl_BILLING " +
                                "WHERE (INACTIVE = 0) " +
                                "ORDER BY BILLING_NAME ASC"
                        Case Else
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " + FieldList_tbl_BILLING() + " FROM tbl_BILLING " +
                                "WHERE (INACTIVE = FALSE) " +
                                "ORDER BY BILLING_NAME ASC"
                    End Select
                    ' The connection is opened only when it is closed, so a connection kept open
                    ' under KeepDBConnectionOpen is reused; otherwise the Finally below closes it
                    ' after every attempt.
                    If (OleDbConnection1.State = ConnectionState.Closed) Then OleDbConnection1.Open()
                    ' Both datasets are cleared before filling so Fill does not add to rows from
                    ' an earlier load. If the second Fill fails, the first dataset already holds
                    ' fresh rows while the second stays empty until a retry refills both.
                    DS_tbl_BILLING1.Clear()
                    DS_tbl_BILLING2.Clear()
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING1)
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING2)
                    ' Reached only when both fills succeed; a nonzero retry count means at least
                    ' one lock was hit first, so the recovery is logged before DBLocked False ends
                    ' the loop.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
                    ' DBException is given only the message text and decides whether the error is
                    ' a lock worth retrying; anything else goes to the Else branch and is
                    ' rethrown.
                    If DBException(ex.Message.ToString) Then
                        ' Retry counting, traced: the first lock failure sees 0, logs Retry 1 of 5
                        ' and sets the count to 1; the fifth logs Retry 5 of 5 and leaves 5, so
                        ' the sixth consecutive failure is the first to reach this prompt.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' ProcessingPause is held True while the modal prompt is up. Answering
                            ' No ends the loop without data and marks DBLockedFail; answering Yes
                            ' zeroes the count so five more retries run before the next prompt.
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
                            ' After a Yes answer the count was just reset, so this again reads
                            ' Retry 1 of 5.
                            AppendSB("Database is Locked, Retry " + CStr(DBLockedRetry + 1) + " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins without sleeping for as long as DBLockedPause is True; the
                            ' flag is then set True again so the next retry also waits for it to
                            ' be released.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Any non-lock error is logged with its message and stack, the flags are
                        ' set to end the loop as failed, and the exception is rethrown to the
                        ' outer Catch, which shows it to the user.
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
                    ' Runs after every attempt, whether it succeeded, hit a lock or rethrew, so
                    ' unless KeepDBConnectionOpen is set each retry opens a fresh connection.
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            Loop
            ' Restore the flags to their resting values after the loop; this also runs when the
            ' user declined to wait, but is skipped when a non-lock error was rethrown.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            ' Handles the rethrown non-lock error or any error outside the loop. SplashPause and
            ' ProcessingPause bracket the modal message box and are cleared once it is dismissed.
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
        If DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Runs the caller's complete SQL text through DA_tbl_BILLING into DS_tbl_BILLING3 only, with
    ''' the same lock retry and error handling as Load_tbl_BILLING. The text is used exactly as
    ''' given, with no filter or ordering added.
    ''' </summary>
    Private Sub Load_CAMPAM_tbl_BILLING(ByVal CAMPAM_SQL As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    ' This replaces the adapter's shared SelectCommand text, which stays in place
                    ' until Load_tbl_BILLING sets its own query again.
                    DA_tbl_BILLING.SelectCommand.CommandText = CAMPAM_SQL
                    If (OleDbConnection1.State = ConnectionState.Closed) Then OleDbConnection1.Open()
                    ' Only the third dataset is cleared and refilled; DS_tbl_BILLING1 and
                    ' DS_tbl_BILLING2 keep whatever the last standard load put there.
                    DS_tbl_BILLING3.Clear()
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING3)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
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
                            AppendSB("Database is Locked, Retry " + CStr(DBLockedRetry + 1) + " of 5 in One Moment...")
                            ' Counting works as in Load_tbl_BILLING: the prompt comes on the sixth
                            ' consecutive lock failure.
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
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
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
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
        If DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Fills DS_tbl_PROPERTY1 and DS_tbl_PROPERTY2 with active properties ordered by PROPERTY_NAME.
    ''' The thirty columns are listed inline rather than through a field-list function, and the
    ''' retry and error flow matches Load_tbl_BILLING.
    ''' </summary>
    Private Sub Load_tbl_PROPERTY()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    ' The three queries differ only in the PROPERTY_INACTIVE test: 0 for SQL, and
                    ' FALSE for MDE and every other type. A column added here must be added to all
                    ' three strings.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT PROPERTY_ACCOUNT_NUMBER, PROPERTY_ADDRESS, PROPERTY_BILLING_CODE, PROPERTY_BILLING_NAME, PROPERTY_CITY, PROPERTY_COMMENTS, PROPERTY_COMPANY, PROPERTY_CONTRACT_TYPE, PROPERTY_COURT, PROPERTY_DAILY_RATE, PROPERTY_DESCRIPTION, PROPERTY_EFFECTIVE_DATE, PROPERTY_FAX, PROPERTY_HOURLY_RATE, PROPERTY_INACTIVE, PROPERTY_MAILING_ADDRESS, PROPERTY_MAILING_CITY, PROPERTY_MAILING_STATE, PROPERTY_MAILING_ZIP, PROPERTY_NAME, PROPERTY_OWNER_ADDRESS, PROPERTY_OWNER_CITY, PROPERTY_OWNER_NAME, PROPERTY_OWNER_PHONE, PROPERTY_OWNER_STATE, PROPERTY_OWNER_ZIP, PROPERTY_PHONE, PROPERTY_RENEWAL_DATE, PROPERTY_STATE, PROPERTY_ZIP FROM tbl_PROPERTY WHERE PROPERTY_INACTIVE = FALSE ORDER BY PROPERTY_NAME ASC"
                        Case "SQL"
                            DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT PROPERTY_ACCOUNT_NUMBER, PROPERTY_ADDRESS, PROPERTY_BILLING_CODE, PROPERTY_BILLING_NAME, PROPERTY_CITY, PROPERTY_COMMENTS, PROPERTY_COMPANY, PROPERTY_CONTRACT_TYPE, PROPERTY_COURT, PROPERTY_DAILY_RATE, PROPERTY_DESCRIPTION, PROPERTY_EFFECTIVE_DATE, PROPERTY_FAX, PROPERTY_HOURLY_RATE, PROPERTY_INACTIVE, PROPERTY_MAILING_ADDRESS, PROPERTY_MAILING_CITY, PROPERTY_MAILING_STATE, PROPERTY_MAILING_ZIP, PROPERTY_NAME, PROPERTY_OWNER_ADDRESS, PROPERTY_OWNER_CITY, PROPERTY_OWNER_NAME, PROPERTY_OWNER_PHONE, PROPERTY_OWNER_STATE, PROPERTY_OWNER_ZIP, PROPERTY_PHONE, PROPERTY_RENEWAL_DATE, PROPERTY_STATE, PROPERTY_ZIP FROM tbl_PROPERTY WHERE PROPERTY_INACTIVE = 0 ORDER BY PROPERTY_NAME ASC"
                        Case Else
                            DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT PROPERTY_ACCOUNT_NUMBER, PROPERTY_ADDRESS, PROPERTY_BILLING_CODE, PROPERTY_BILLING_NAME, PROPERTY_CITY, PROPERTY_COMMENTS, PROPERTY_COMPANY, PROPERTY_CONTRACT_TYPE, PROPERTY_COURT, PROPERTY_DAILY_RATE, PROPERTY_DESCRIPTION, PROPERTY_EFFECTIVE_DATE, PROPERTY_FAX, PROPERTY_HOURLY_RATE, PROPERTY_INACTIVE, PROPERTY_MAILING_ADDRESS, PROPERTY_MAILING_CITY, PROPERTY_MAILING_STATE, PROPERTY_MAILING_ZIP, PROPERTY_NAME, PROPERTY_OWNER_ADDRESS, PROPERTY_OWNER_CITY, PROPERTY_OWNER_NAME, PROPERTY_OWNER_PHONE, PROPERTY_OWNER_STATE, PROPERTY_OWNER_ZIP, PROPERTY_PHONE, PROPERTY_RENEWAL_DATE, PROPERTY_STATE, PROPERTY_ZIP FROM tbl_PROPERTY WHERE PROPERTY_INACTIVE = FALSE ORDER BY PROPERTY_NAME ASC"
                    End Select
                    If (OleDbConnection1.State = ConnectionState.Closed) Then OleDbConnection1.Open()
                    ' Clearing both before either Fill keeps the two datasets from accumulating
                    ' rows across loads.
                    DS_tbl_PROPERTY1.Clear()
                    DS_tbl_PROPERTY2.Clear()
                    DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY1)
                    DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY2)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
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
                            AppendSB("Database is Locked, Retry " + CStr(DBLockedRetry + 1) + " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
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
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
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
        If DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Fills DS_tbl_PROPERTY3 alone from caller-supplied SQL on the property adapter. It leaves the
    ''' adapter's SelectCommand holding that text until Load_tbl_PROPERTY sets its query again.
    ''' </summary>
    Private Sub Load_CAMPAM_tbl_PROPERTY(ByVal CAMPAM_SQL As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    DA_tbl_PROPERTY.SelectCommand.CommandText = CAMPAM_SQL
                    If (OleDbConnection1.State = ConnectionState.Closed) Then OleDbConnection1.Open()
                    DS_tbl_PROPERTY3.Clear()
                    ' A lock here leaves DS_tbl_PROPERTY3 empty, because it was cleared just
                    ' before; the retry clears and fills it again.
                    DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY3)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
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
                            AppendSB("Database is Locked, Retry " + CStr(DBLockedRetry + 1) + " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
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
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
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
        If DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Fills the single dataset DS_tbl_LINKED_FILES1 with the same retry handling. It sets no
    ''' command text, so it runs whatever SELECT DA_tbl_LINKED_FILES already holds.
    ''' </summary>
    Private Sub Load_tbl_LINKED_FILES()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    If (OleDbConnection1.State = ConnectionState.Closed) Then OleDbConnection1.Open()
                    DS_tbl_LINKED_FILES1.Clear()
                    DA_tbl_LINKED_FILES.Fill(DS_tbl_LINKED_FILES1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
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
                            AppendSB("Database is Locked, Retry " + CStr(DBLockedRetry + 1) + " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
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
                    ' Unless KeepDBConnectionOpen is set, the connection is closed after each
                    ' attempt, as in the other loaders.
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            Loop
            ' Reset as in the other loaders, leaving DBLocked and DBLockedPause True for the next
            ' load.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            ' A non-lock failure reaches this handler after the inner handler has already logged
            ' it and called LogGSB, so the same error is recorded twice before the message box
            ' appears.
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
        If DBLockedProceed Then
        Else
        End If
    End Sub
End Class
